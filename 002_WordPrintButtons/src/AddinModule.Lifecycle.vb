' Hosts a Word add-in that shows configurable print buttons, either on the ribbon or on a classic
' command bar, depending on the Word version detected at startup. Initialization records the
' host's version and bitness, and startup completion creates the log, applies demo-mode defaults
' and launches a background worker. The settings routine loads XML and user settings, then
' discards most user settings unless the license state allows them. The toolbar routines read the
' shared settings object and map each control's numeric Tag onto a slot in the WorkButtons array
' to decide its caption, icon, tooltip and visibility.
Imports Microsoft.Office.Core
Imports AddinExpress.MSO
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Creates the component container lazily on first request and returns that same instance on
    ''' every later call, so components added by the designer and at run time share one container.
    ''' </summary>
    Public Overrides Function GetContainer() As System.ComponentModel.IContainer
        If (Me.components Is Nothing) Then
            Me.components = New System.ComponentModel.Container()
        End If
        Return Me.components
    End Function
    #Region " Add-in Express automatic code"

    ' Required by Add-in Express - do not modify
    ' the methods within this region

    <System.Runtime.InteropServices.ComRegisterFunctionAttribute()> _
    Public Shared Sub AddinRegister(ByVal t As Type)
        ' COM registration hook: registering the assembly for COM runs this with the module's type
        ' and hands it to the Add-in Express registration routine.
        ADXAddinModule.ADXRegister(t)
    End Sub

    <System.Runtime.InteropServices.ComUnregisterFunctionAttribute()> _
    Public Shared Sub AddinUnregister(ByVal t As Type)
        ADXAddinModule.ADXUnregister(t)
    End Sub

    ''' <summary>
    ''' Only defers to the base implementation; it is kept here so the override point exists inside
    ''' the generated region.
    ''' </summary>
    Public Overrides Sub UninstallControls()
        MyBase.UninstallControls()
    End Sub

    #End Region

    ''' <summary>
    ''' Declared WithEvents so handlers elsewhere in the class can react to its events; progress
    ''' reporting and cancellation are switched on at startup just before it is started.
    ''' </summary>
    Private WithEvents bgworker As New System.ComponentModel.BackgroundWorker
    Private noframework3 As Boolean = False

    ''' <summary>
    ''' Returns the host as a Word application object, or Nothing when the host is missing or is not
    ''' Word, because the failed cast is caught. Every caller in this class checks for Nothing
    ''' before using it.
    ''' </summary>
    Public ReadOnly Property WordApp() As Microsoft.Office.Interop.Word._Application
        Get
            Try
                Return DirectCast(HostApplication, Microsoft.Office.Interop.Word._Application)

            Catch ex As Exception

            End Try
            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' Asks the user for confirmation, then removes the current user's stored CommandBars and
    ''' Controls keys for this add-in so the toolbar state can be rebuilt from scratch. Answering No
    ''' leaves the registry untouched.
    ''' </summary>
    Public Sub RebuildToolbar()
        mylog.AddLogData("Manual Removing:", "RestoreQuestion", False)
        Dim result As MsgBoxResult = MsgBox(language.Getlangtext(1080), MsgBoxStyle.YesNo, language.Getlangtext(1081))
        If result = MsgBoxResult.Yes Then
            mylog.AddLogData("TimerEvent:", "User does Restore", False)
            Currentuser_Delkey("Software\Microsoft\Office\Word\Addins\WordPrintButtons.AddinModule\CommandBars", "WPB-CommandBar-Cleaner")
            Currentuser_Delkey("Software\Microsoft\Office\Word\Addins\WordPrintButtons.AddinModule\Controls", "WPB-Controls-Cleaner")
            MsgBox("OK")
        End If
    End Sub
    Public Sub ShowSettings()
        DoSettings()
    End Sub
    ''' <summary>
    ''' Sets defaults of 120 and 32-bit first so that both values are defined even if the host query
    ''' fails.
    ''' </summary>
    Private Sub AddinModule_AddinInitialize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyClass.AddinInitialize
        mywordversion = 120
        mywordversionis64 = False
        Try
            ' The sender is read late-bound as Object, so a missing member only raises an
            ' exception; the empty Catch then leaves the 32-bit default in place. Any non-zero
            ' bitness counts as 64-bit.
            If sender.hostbitness = 0 Then
            Else
                mywordversionis64 = True
            End If
        Catch ex As Exception
        End Try
        If Not (WordApp Is Nothing) Then
            ' Turns the version string into an integer scaled by ten: Val("16.0") gives 16, so the
            ' stored value is 160, and "12.0" gives 120. Toolbar selection compares against 120.
            mywordversion = Val(WordApp.Version) * 10
        End If
    End Sub
    ''' <summary>
    ''' Does nothing unless the host is Word, so no log, limits or worker exist otherwise.
    ''' </summary>
    Private Sub AddinModule_AddinStartupComplete(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyClass.AddinStartupComplete
        Try
            If Not (WordApp Is Nothing) Then
                ' The log is created first because every later step, and the Catch below, write to
                ' it.
                mylog = New logvalues()
                mylog.AddLogData("AddinStartupComplete:", "Load Settings", False)
                ' Starts in demo mode with a cap of 5 print buttons. The toolbar routines hide or
                ' blank every button slot at or beyond this cap.
                MaxPrintButtons = 5
                actualusertype = usertype.demouser
                bgworker.WorkerReportsProgress = True
                bgworker.WorkerSupportsCancellation = True
                bgworker.RunWorkerAsync()
            End If
        Catch ex As Exception
            mylog.AddLogData("AddinStartupComplete:", ex.Message, True)
        End Try
    End Sub
    ''' <summary>
    ''' The order matters here. XML settings load first, then the settings object is created and
    ''' filled from its own saved path, and the registry is read before the license check.
    ''' </summary>
    Private Sub loadall()
        LoadXML_Settings("")
        loadfremdapplication = False
        mysettings = New Settingsm
        ' Passing the path already stored in the new settings object loads from that default
        ' location.
        loadsettings(mysettings.loadavepathb, True)
        ' Records the path the settings were actually loaded from, which may differ from the one
        ' requested. A new install has no file yet (empty path) and keeps the requested one.
        If CurrentSettingsLoadedFrom <> "" Then mysettings.loadavepathb = CurrentSettingsLoadedFrom
        getregistr()
        ' Keeps the loaded user settings only for the advanced registered type, or for a demo user
        ' with days remaining. For example, a demo user with daysleft = 0 falls into the Else
        ' branch.
        If actualusertype = usertype.registadvanced Or (actualusertype = usertype.demouser And mysettings.mygeneralsett.daysleft > 0) Then
        Else
            ' Saves the two values that must survive the reset, creates fresh XML settings, and
            ' then writes the two values back. Every other user setting returns to its default.
            Dim SET_OFFICE_120 As Object = UserSettings.SET_OFFICE_120
            Dim AUTO_RESTORE_OLD_TOOLBAR As Object = UserSettings.AUTO_RESTORE_OLD_TOOLBAR
            UserSettings = New serialize.XMLSettings(True)
            UserSettings.SET_OFFICE_120 = SET_OFFICE_120
            UserSettings.AUTO_RESTORE_OLD_TOOLBAR = AUTO_RESTORE_OLD_TOOLBAR
        End If
        DalleRa.QualaRio.FluentModule.SetLicensee("YOUR_LICENCE_KEY")
        ' External buttons are bound only after the license decision, so they see the settings
        ' that were either kept or reset.
        serialize.loadandbindexternalbuttons()
    End Sub


    ''' <summary>
    ''' Finds the first ribbon control whose Tag equals the requested button number and disables it
    ''' while the action runs, which blocks a second click meanwhile. The action still runs when no
    ''' match is found; in that case there is simply no button to re-enable.
    ''' </summary>
    Private Sub printoutx(ByVal mytag As Integer)
        Dim mywdbutt As ADXRibbonButton

        For i As Long = 0 To AdxRibbonGroup1.Controls.Count - 1
            Try
                ' An exception on any single control, such as a failed cast, is swallowed so the
                ' search moves on to the next control.
                If AdxRibbonGroup1.Controls(i).Tag = mytag Then
                    mywdbutt = AdxRibbonGroup1.Controls(i)
                    mywdbutt.Enabled = False
                    Exit For
                End If
            Catch ex As Exception
            End Try
        Next
        Currentprintclass.DoButtonAktion(mytag)
        Try
            ' Re-enables the button after the action returns. If the action throws, the exception
            ' leaves this method before this line and the button stays disabled.
            If Not IsNothing(mywdbutt) Then mywdbutt.Enabled = True
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Toggles the visibility of every stamp in the active document. The document must be
    ''' unprotected for the change, so the shared flag flips only when unprotection succeeds, and
    ''' protection is restored afterwards.
    ''' </summary>
    Private Sub DoChangeStampVisibleState()
        Try
            If Not WordApp.ActiveDocument Is Nothing Then
                Dim mydoc As New mydoc(WordApp.ActiveDocument)
                ' Screen updating is turned off while the stamps change and turned back on in both
                ' the normal path and the Catch path, so Word never stays frozen.
                WordApp.ScreenUpdating = False
                mydoc.NewPrintSession()
                If mydoc.unprotectdoc() = True Then
                    ' The flag holds the last state that was applied, so each call alternates
                    ' between showing and hiding the stamps.
                    laststampvisstate = Not (laststampvisstate)
                    If laststampvisstate = True Then
                        Stempel.AlleStempelanzeigen(mydoc.ActDoc)
                    Else
                        Stempel.AlleStempelausblenden(mydoc.ActDoc)
                    End If
                    mydoc.reprotectdoc()
                    mydoc.dispose()
                    mydoc = Nothing
                End If
                WordApp.ScreenUpdating = True
            End If
        Catch ex As Exception
            mylog.AddLogData("ChangeStampVisState:", ex.Message, True)
            WordApp.ScreenUpdating = True
        End Try
    End Sub

    ''' <summary>
    ''' Two gates come before the options dialog: a user-authorization flag that can block it
    ''' silently, and an optional password. A wrong password shows a message and returns without
    ''' opening the dialog.
    ''' </summary>
    Private Sub DoSettings()
        Try
            If Not WordApp Is Nothing Then
                If UserSettings.Userauth.ALLOW_OPEN_SETTING_DIALOG = False Then Exit Sub
                If My.Settings.usepassword = True Then
                    Dim antwort As String = InputBox(language.Getlangtext(501), language.Getlangtext(500))
                    If Not antwort = My.Settings.password Then
                        MsgBox(language.Getlangtext(503))
                        Exit Sub
                    End If
                End If
                Dim myfo As fOptionb = New fOptionb
                If Not mywordversionis64 Then
                    ' Labels the host bitness detected during initialization next to Word's own
                    ' version string.
                    myfo.lblwordvers.Text = "Word *32 " + WordApp.Version.ToString
                Else
                    myfo.lblwordvers.Text = "Word *64 " + WordApp.Version.ToString
                End If
                ' Builds the version label from the Major, Minor and Revision parts of the
                ' assembly version; the Build part is not shown.
                myfo._lblVersion_1.Text = "Version " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & " Build " & My.Application.Info.Version.Revision
                Try
                    myfo.ShowDialog()
                    myfo.Dispose()
                    ' Reapplies the toolbar after the dialog closes so that changed captions and
                    ' button settings take effect at once.
                    doSetButtons()
                Catch ex As Exception
                    MsgBox("Bitte entschuldigen Sie diesen Abbruch. Bitte melden Sie dieses Fehlverhalten unter support@vendor.example")
                End Try
            End If
        Catch ex As Exception
            mylog.AddLogData("DoSettings:", ex.Message, True)
        End Try
    End Sub

    Private Sub doSetButtons()
        If WordApp Is Nothing Then Exit Sub
        ' A scaled version of 120 or higher (Word 12.0 and later) uses the ribbon controls;
        ' anything lower uses the command bar.
        If Not mywordversion < 120 Then
            NewToolbar()
        Else
            OldToolbar()
        End If
    End Sub
    ''' <summary>
    ''' Applies the settings to the ribbon. A caption of "OFF", in any letter case, hides the
    ''' related control, and the stamp button is also hidden when stamps are not allowed.
    ''' </summary>
    Private Sub NewToolbar()
        Dim mywdbutt As AddinExpress.MSO.ADXRibbonButton
        Dim mybutton As ADXRibbonItem
        Try
            AdxRibbonButton17.Caption = mysettings.Stampbuttonbez.Trim
            If AdxRibbonButton17.Caption.ToUpper = "OFF" Or mysettings.mygeneralsett.Stampallowed = False Then
                AdxRibbonButton17.Visible = False
            Else
                If AdxRibbonButton17.Visible = False Then AdxRibbonButton17.Visible = True
            End If
            AdxRibbonButton19.Caption = mysettings.StandPrintButtonBez.Trim
            If AdxRibbonButton19.Caption.ToUpper = "OFF" Then
                ' An "OFF" caption on the standard print button hides its whole group, not just
                ' the single button.
                AdxRibbonGroup2.Visible = False
            Else
                If AdxRibbonGroup2.Visible = False Then AdxRibbonGroup2.Visible = True
            End If
            AdxRibbonButton18.Caption = mysettings.SettingsButtonBez.Trim
            If AdxRibbonButton18.Caption.ToUpper = "OFF" Then
                AdxRibbonButton18.Visible = False
            Else
                If AdxRibbonButton18.Visible = False Then AdxRibbonButton18.Visible = True
            End If
        Catch ex As Exception
            mylog.AddLogData("NewToolbar standard buttons:", ex.Message, True)
            ' An error in the fixed buttons ends the method, so the print buttons below are not
            ' updated on this pass.
            Exit Sub
        End Try
        Try
            For i As Long = 0 To AdxRibbonGroup1.Controls.Count - 1
                Try
                    ' Tag 99 marks the gallery used for the compact toolbar. It is shown only when
                    ' UseSmalToolbar is set; otherwise it is hidden.
                    If AdxRibbonGroup1.Controls(i).Tag = 99 Then
                        Dim mygal As ADXRibbonGallery = AdxRibbonGroup1.Controls(i)
                        If mysettings.UseSmalToolbar = True Then
                            mygal.Visible = True
                            AdxRibbonGallery1.Caption = language.Getlangtext(2000)
                            With AdxRibbonGroup1.Controls(i).AsRibbon
                                Dim myitemnum As Integer = AdxRibbonGroup1.Controls(i).Tag
                                For Each mybutton In .Items
                                    ' Gallery items are tagged from 101 upward, so subtracting 101
                                    ' gives the WorkButtons index: tag 103 gives slot 2. Slots at
                                    ' or past MaxPrintButtons get placeholder image 6, and unused
                                    ' slots (OrderNumber of 0) get image 5.
                                    myitemnum = mybutton.Tag - 101
                                    If myitemnum < MaxPrintButtons Then
                                        If mysettings.WorkButtons(myitemnum).OrderNumber > 0 Then
                                            ' Button icons are offset by 10, so icon index 0
                                            ' becomes image 10, which keeps them apart from the
                                            ' low placeholder images.
                                            mybutton.Image = mysettings.WorkButtons(myitemnum).ButtonIconIndex + 10
                                            mybutton.Caption = mysettings.WorkButtons(myitemnum).OCaption_Butt.Trim
                                            mybutton.ScreenTip = GetTooltiptext(myitemnum, False)
                                            mybutton.SuperTip = SuperTip
                                        Else
                                            mybutton.Image = 5
                                            mybutton.Caption = ""
                                            mybutton.ScreenTip = ""
                                            mybutton.SuperTip = ""
                                        End If
                                    Else
                                        mybutton.Image = 6
                                        mybutton.Caption = ""
                                        mybutton.ScreenTip = ""
                                        mybutton.SuperTip = ""
                                    End If
                                Next
                            End With
                        Else
                            mygal.Visible = False
                        End If
                    End If
                    ' Every other positive tag is a full-size button: tag n maps to slot n-1. It
                    ' is visible only when its slot is flagged visible, has an order number, lies
                    ' below the cap and the compact toolbar is off, so turning the compact mode on
                    ' hides all of them.
                    If AdxRibbonGroup1.Controls(i).Tag > 0 And Not AdxRibbonGroup1.Controls(i).Tag = 99 Then
                        Dim myitemnum As Integer = AdxRibbonGroup1.Controls(i).Tag
                        myitemnum = myitemnum - 1
                        mywdbutt = AdxRibbonGroup1.Controls(i)
                        If mysettings.WorkButtons(myitemnum).OVisible_Butt = True And mysettings.WorkButtons(myitemnum).OrderNumber > 0 And myitemnum < MaxPrintButtons And mysettings.UseSmalToolbar = False Then
                            mywdbutt.Caption = mysettings.WorkButtons(myitemnum).OCaption_Butt.Trim
                            mywdbutt.Size = ADXRibbonXControlSize.Large
                            mywdbutt.Image = mysettings.WorkButtons(myitemnum).ButtonIconIndex + 10
                            mywdbutt.ScreenTip = GetTooltiptext(myitemnum, False)
                            mywdbutt.SuperTip = SuperTip
                            mywdbutt.Visible = True
                        Else
                            mywdbutt.Visible = False

                        End If
                    End If
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
            mylog.AddLogData("NewToolbar def buttons:", ex.Message, True)
        End Try
    End Sub


    ''' <summary>
    ''' Performs the command-bar counterpart of NewToolbar, applying the same "OFF" and stamp rules.
    ''' Each property is written only when it differs from the current value, and tooltips come from
    ''' the command-bar variant of GetTooltiptext.
    ''' </summary>
    Private Sub OldToolbar()
        Dim mywdbutt As AddinExpress.MSO.ADXCommandBarButton
        Dim isadditional As Boolean = False
        Try
            If Not AdxCommandBarButton18.Caption = mysettings.Stampbuttonbez.Trim Then
                AdxCommandBarButton18.Caption = mysettings.Stampbuttonbez.Trim
            End If
            If AdxCommandBarButton18.Caption.ToUpper = "OFF" Or mysettings.mygeneralsett.Stampallowed = False Then
                If AdxCommandBarButton18.Visible = True Then AdxCommandBarButton18.Visible = False
            Else
                If AdxCommandBarButton18.Visible = False Then AdxCommandBarButton18.Visible = True
            End If
            If Not AdxCommandBarButton19.Caption = mysettings.StandPrintButtonBez.Trim Then
                AdxCommandBarButton19.Caption = mysettings.StandPrintButtonBez.Trim
            End If
            If AdxCommandBarButton19.Caption.ToUpper = "OFF" Then
                If AdxCommandBarButton19.Visible = True Then AdxCommandBarButton19.Visible = False
            Else
                If AdxCommandBarButton19.Visible = False Then AdxCommandBarButton19.Visible = True
            End If
            If Not AdxCommandBarButton17.Caption = mysettings.SettingsButtonBez.Trim Then
                AdxCommandBarButton17.Caption = mysettings.SettingsButtonBez.Trim
            End If
            If AdxCommandBarButton17.Caption.ToUpper = "OFF" Then
                If AdxCommandBarButton17.Visible = True Then AdxCommandBarButton17.Visible = False
            Else
                If AdxCommandBarButton17.Visible = False Then AdxCommandBarButton17.Visible = True
            End If
        Catch ex As Exception
            mylog.AddLogData("Old ToolbarB:", ex.Message, True)
        End Try
        Try
            For i As Long = 0 To AdxCommandBar1.Controls.Count - 1
                Try
                    ' Tags 1 to 98 are print buttons. Tags above MaxPrintButtons are always
                    ' hidden; for example, with a cap of 5, tag 6 is hidden while tag 5 maps to
                    ' slot 4.
                    If AdxCommandBar1.Controls(i).Tag > 0 And AdxCommandBar1.Controls(i).Tag < 99 Then
                        Dim myitemnum As Integer = AdxCommandBar1.Controls(i).Tag
                        mywdbutt = AdxCommandBar1.Controls(i)
                        If myitemnum > 0 And myitemnum <= MaxPrintButtons Then
                            myitemnum = myitemnum - 1
                            If mysettings.WorkButtons(myitemnum).OVisible_Butt = True And mysettings.WorkButtons(myitemnum).OrderNumber > 0 And mysettings.UseSmalToolbar = False Then
                                If Not mywdbutt.Caption = mysettings.WorkButtons(myitemnum).OCaption_Butt.Trim Then
                                    mywdbutt.Caption = mysettings.WorkButtons(myitemnum).OCaption_Butt.Trim
                                End If
                                If Not mywdbutt.Image = mysettings.WorkButtons(myitemnum).ButtonIconIndex + 10 Then
                                    mywdbutt.Image = mysettings.WorkButtons(myitemnum).ButtonIconIndex + 10
                                End If
                                If Not mywdbutt.TooltipText = GetTooltiptext(myitemnum, True).Trim Then
                                    mywdbutt.TooltipText = GetTooltiptext(myitemnum, True).Trim
                                End If
                                If mywdbutt.Visible = False Then mywdbutt.Visible = True
                            Else
                                If mywdbutt.Visible = True Then mywdbutt.Visible = False
                            End If
                        Else
                            If mywdbutt.Visible = True Then mywdbutt.Visible = False
                        End If
                    End If
                    ' In compact mode, the popup with tag 99 holds its own set of buttons tagged 1
                    ' to MaxPrintButtons, filled by the same slot rules but without the
                    ' compact-mode check.
                    If AdxCommandBar1.Controls(i).Tag = 99 And mysettings.UseSmalToolbar = True Then
                        AdxCommandBarPopup1.Caption = language.Getlangtext(2000)
                        For ix As Long = 0 To AdxCommandBarPopup1.Controls.Count - 1
                            Dim myitemnum As Integer = AdxCommandBarPopup1.Controls(ix).Tag
                            mywdbutt = AdxCommandBarPopup1.Controls(ix)
                            If myitemnum > 0 And myitemnum <= MaxPrintButtons Then
                                myitemnum = myitemnum - 1
                                If mysettings.WorkButtons(myitemnum).OVisible_Butt = True And mysettings.WorkButtons(myitemnum).OrderNumber > 0 Then
                                    If Not mywdbutt.Caption = mysettings.WorkButtons(myitemnum).OCaption_Butt.Trim Then
                                        mywdbutt.Caption = mysettings.WorkButtons(myitemnum).OCaption_Butt.Trim
                                    End If
                                    If Not mywdbutt.Image = mysettings.WorkButtons(myitemnum).ButtonIconIndex + 10 Then
                                        mywdbutt.Image = mysettings.WorkButtons(myitemnum).ButtonIconIndex + 10
                                    End If
                                    If Not mywdbutt.TooltipText = GetTooltiptext(myitemnum, True).Trim Then
                                        mywdbutt.TooltipText = GetTooltiptext(myitemnum, True).Trim
                                    End If
                                    If mywdbutt.Visible = False Then mywdbutt.Visible = True
                                Else
                                    If mywdbutt.Visible = True Then mywdbutt.Visible = False
                                End If
                            Else
                                If mywdbutt.Visible = True Then mywdbutt.Visible = False
                            End If
                        Next
                    End If
                Catch ex As Exception
                End Try
            Next
            ' The popup's visibility follows the compact-mode setting, so the popup and the
            ' individual buttons are never shown together from the same settings.
            If Not AdxCommandBarPopup1.Visible = mysettings.UseSmalToolbar Then
                AdxCommandBarPopup1.Visible = mysettings.UseSmalToolbar
            End If
        Catch ex As Exception
            mylog.AddLogData("Old ToolbarA:", ex.Message, True)
        End Try
        ' Runs outside both Try blocks, so the command bar is refreshed from the controls even
        ' when an update step above failed.
        AdxCommandBar1.UpdateCommandBarObj(Me)
    End Sub

End Class
