#Region "Imports"

Imports AddinExpress.MSO
Imports DalleRa
Imports Microsoft.Win32
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports sevSoft
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class fOptionb
	Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared Public, unlike the Friend controls below. Because the class itself is Friend, it
    ''' still cannot be reached from outside the assembly.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
	
	'fopt_MaxPrintButtons: maximum number of buttons that can be displayed in the toolbar
	'CurrentTab: shows which page is selected in the modal options dialog (only internally needed)
	Private fopt_MaxPrintButtons As Short
	''' <summary>
	''' A Const is compiled into every place that uses it, so changing it requires a rebuild. As a
	''' Short it cannot go above 32767.
	''' </summary>
	Const cmaxbuttons As Short = 30

    Private isintimer As Boolean 'used to prevent problems with timer-based triggers

    ''' <summary>
    ''' At class level, Dim declares a Private field, the same as the Private fields above.
    ''' </summary>
    Dim currentviewstate As viewstates

End Class
