' A plain stand-in for Add-in Express (command bars of Word below 12), written from the calls in AddinModule*.vb.
' A bar the add-in has created in Word is recorded under the add-in's key (CommandBars\name, Controls\tag); Word
' keeps such a bar, and while the record stays the bar is not created again.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.Win32

Public Class ADXCommandBar
    Inherits Component

    Public Property CommandBarName As String
    Public Property CommandBarTag As String
    Public Property Protection As ADXMsoBarProtection
    Public Property SupportedApps As ADXOfficeHostApp
    Public Property UpdateCounter As Integer
    ''' <summary>A bar shows once the add-in makes it visible.</summary>
    Public Property Visible As Boolean
    Public ReadOnly Property Controls As New List(Of ADXCommandBarControl)
    ''' <summary>True while the bar exists in Word.</summary>
    Public ReadOnly Property IsConnected As Boolean

    Public Sub New(container As IContainer)
        container.Add(Me)
    End Sub

    Friend Function IsRecorded(addin As ADXAddinModule) As Boolean
        Using k = Registry.CurrentUser.OpenSubKey(ADXAddinModule.AddinKey(addin.GetType()) & "\CommandBars\" & CommandBarName)
            Return k IsNot Nothing
        End Using
    End Function

    ''' <summary>Creates the bar in Word unless Word has it or the add-in's record says it was created already.</summary>
    Public Sub UpdateCommandBarObj(addin As ADXAddinModule)
        If IsConnected OrElse IsRecorded(addin) Then Exit Sub
        Dim key = ADXAddinModule.AddinKey(addin.GetType())
        Registry.CurrentUser.CreateSubKey(key & "\CommandBars\" & CommandBarName).SetValue("Tag", CommandBarTag)
        For Each c In Controls
            Registry.CurrentUser.CreateSubKey(key & "\Controls\" & c.ControlTag).SetValue("Caption", c.Caption)
        Next
        Connect()
    End Sub

    Friend Sub Connect()
        _IsConnected = True
        For Each c In Controls
            c.connected = True
        Next
    End Sub

    ''' <summary>Host side: the bar is gone from Word (the user removed it).</summary>
    Public Sub Disconnect()
        _IsConnected = False
        For Each c In Controls
            c.connected = False
        Next
    End Sub
End Class

Public Class ADXCommandBarControl
    Inherits Component

    Public Property Caption As String
    Public Property ControlTag As String
    Public Property Tag As String
    Public Property UpdateCounter As Integer
    Public Property Visible As Boolean = True
    Friend connected As Boolean

    Public ReadOnly Property IsConnected As Boolean
        Get
            Return connected
        End Get
    End Property

    Public Sub New(container As IContainer)
        container.Add(Me)
    End Sub
End Class

Public Class ADXCommandBarButton
    Inherits ADXCommandBarControl

    Public Event Click(sender As Object)

    Public Property DescriptionText As String
    Public Property Image As Integer
    Public Property ImageList As ImageList
    Public Property ImageTransparentColor As Color
    Public Property Style As ADXMsoButtonStyle
    Public Property ToolTipText As String

    Public Sub New(container As IContainer)
        MyBase.New(container)
    End Sub

    ''' <summary>Host side: the user clicked the button.</summary>
    Public Sub RaiseClick()
        RaiseEvent Click(Me)
    End Sub
End Class

Public Class ADXCommandBarPopup
    Inherits ADXCommandBarControl

    Public ReadOnly Property Controls As New List(Of ADXCommandBarControl)

    Public Sub New(container As IContainer)
        MyBase.New(container)
    End Sub
End Class

Public Enum ADXMsoBarProtection
    msoBarNoCustomize = 1
End Enum

''' <summary>Office's button styles; the designer and the code name the styles with and without the adx prefix.</summary>
Public Enum ADXMsoButtonStyle
    msoButtonIconAndCaption = 3
    adxMsoButtonIconAndWrapCaption = 7
    msoButtonIconAndWrapCaptionBelow = 15
End Enum
