#Region " Imports "
Imports System.ComponentModel
Imports Word = Microsoft.Office.Interop.Word
Imports Microsoft.Office.Core
Imports AddinExpress.MSO
Imports AE = AddinExpress.MSO
Imports System.Windows.Forms
Imports System.Management
Imports System.Drawing
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.Data.SQLite
Imports Microsoft.Office.Interop
Imports sev.OutBar.Office2K7

#End Region
' ReSharper disable UseNullPropagation
Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule

#Region " Private members "

#End Region

End Class
' ReSharper restore UseNullPropagation
