' Partial form class that declares two buttons and four version labels, plus private state for the
' current tab, viewed button and stamp, a changed-list flag and password values. New builds the
' controls through InitializeComponent, and Dispose frees the component container before handing
' off to the base form.
Partial Friend Class fOptionb
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Public WithEvents cmdAbort As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents _lblVersion_3 As System.Windows.Forms.Label
    Public WithEvents _lblVersion_2 As System.Windows.Forms.Label
    Public WithEvents _lblVersion_1 As System.Windows.Forms.Label
    Public WithEvents _lblVersion_0 As System.Windows.Forms.Label

    Private currenttab As Integer = 1
    Private viewedbutt As Integer = -1
    Private viewedbutt_Sourceid As Integer = -1
    Private viewedstamp As Integer = -1
    Private stamplistchanged As Boolean = False
    Private currentbuttonpassword As String = ""

    Private temp_MySettingspassword As String = ""
    Private temp_MySettingsusepassword As Boolean = False

    Private currentpdfviewstate As pdfviewstate = pdfviewstate.none

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, never from the
        ' finalizer path.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form must be disposed on both paths, so this call sits outside the If.
        MyBase.Dispose(disposing)
    End Sub

End Class
