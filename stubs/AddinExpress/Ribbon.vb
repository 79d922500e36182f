' A plain stand-in for Add-in Express (the ribbon of Word 12 and later), written from the calls in AddinModule*.vb.
' The host reads tabs, groups and controls from these objects and raises OnClick/OnAction when the user clicks.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

''' <summary>The control a ribbon event comes from.</summary>
Public Interface IRibbonControl
End Interface

Public Class ADXRibbonControl
    Inherits Component
    Implements IRibbonControl

    Public Property Id As String
    Public Property Caption As String
    Public Property Tag As Integer
    Public Property Visible As Boolean = True
    Public Property Ribbons As ADXRibbons
    Public Property Image As Integer
    Public Property ImageList As ImageList
    Public Property ImageTransparentColor As Color
    Public Property ScreenTip As String
    Public Property SuperTip As String

    Public Sub New(container As IContainer)
        container.Add(Me)
    End Sub

    ''' <summary>The control itself, reached late-bound (a gallery's Items).</summary>
    Public ReadOnly Property AsRibbon As Object
        Get
            Return Me
        End Get
    End Property
End Class

Public Class ADXRibbonTab
    Inherits ADXRibbonControl

    Public ReadOnly Property Controls As New List(Of ADXRibbonGroup)

    Public Sub New(container As IContainer)
        MyBase.New(container)
    End Sub
End Class

Public Class ADXRibbonGroup
    Inherits ADXRibbonControl

    Public ReadOnly Property Controls As New List(Of ADXRibbonControl)

    Public Sub New(container As IContainer)
        MyBase.New(container)
    End Sub
End Class

Public Class ADXRibbonButton
    Inherits ADXRibbonControl

    Public Event OnClick(sender As Object, control As IRibbonControl, pressed As Boolean)

    Public Property Enabled As Boolean = True
    Public Property Size As ADXRibbonXControlSize

    Public Sub New(container As IContainer)
        MyBase.New(container)
    End Sub

    ''' <summary>Host side: the user clicked the button.</summary>
    Public Sub RaiseOnClick()
        RaiseEvent OnClick(Me, Me, False)
    End Sub
End Class

Public Class ADXRibbonGallery
    Inherits ADXRibbonControl

    Public Event OnAction(sender As Object, Control As IRibbonControl, selectedId As String, selectedIndex As Integer)

    Public Property Columns As Integer
    Public Property Rows As Integer
    Public ReadOnly Property Items As New List(Of ADXRibbonItem)

    Public Sub New(container As IContainer)
        MyBase.New(container)
    End Sub

    ''' <summary>Host side: the user picked item number index.</summary>
    Public Sub RaiseOnAction(index As Integer)
        RaiseEvent OnAction(Me, Me, Items(index).Id, index)
    End Sub
End Class

Public Class ADXRibbonItem
    Inherits ADXRibbonControl

    Public Sub New(container As IContainer)
        MyBase.New(container)
    End Sub
End Class

Public Class ADXRibbonSeparator
    Inherits ADXRibbonControl

    Public Sub New(container As IContainer)
        MyBase.New(container)
    End Sub
End Class

Public Enum ADXRibbons
    msoRibbonWordDocument = 1
End Enum

''' <summary>The designer writes RibbonControlSizeLarge, the code Large: one size under both names.</summary>
Public Enum ADXRibbonXControlSize
    Large = 1
    RibbonControlSizeLarge = 1
End Enum
