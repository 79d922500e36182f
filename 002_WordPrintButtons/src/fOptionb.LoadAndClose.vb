' Sets up the options dialog when it opens, and handles the OK and Cancel buttons and closing. On
' load it builds temp copies of buttons and stamps, then stacks every content panel on one
' rectangle beside OutBar1, and builds each view with one shared list style. It then applies the
' per-user permission flags and opens on the settings view. OK writes the viewer and settings page
' back into the temp copies and promotes them to the work copies, while Cancel keeps nothing. Both
' paths end in FormClosing, which stops the timer and disposes the option controls.
Imports System.Data.SQLite
Imports System.Threading
Imports AddinExpress.MSO
Imports sevSoft.OutBar
Imports System.Management
Imports DalleRa.QualaRio
Imports System.Xml
Imports System.Drawing.Printing
Partial Friend Class fOptionb
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on every close, whether from cmdOK, cmdAbort or the window frame, since both buttons
    ''' only call Me.Close.
    ''' </summary>
    Private Sub fOptionb_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Disables the timer first so no new tick starts, then waits in 100 ms steps until
        ' isintimer is false, so the controls below are not disposed while that flag is set. The
        ' wait blocks the closing thread and has no time limit.
        Timer1.Enabled = False
        While isintimer
            System.Threading.Thread.Sleep(100)
        End While

        ' Each control is disposed in its own Try with an empty Catch, so one failing Dispose is
        ' ignored and does not stop the remaining controls from being disposed.
        Try
            lstListPrinter1.Dispose()
        Catch ex As Exception
        End Try
        Try
            lstListOtherPageTray3.Dispose()
        Catch ex As Exception
        End Try
        Try
            lstListFirstPageTray2.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_printoptions.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_heften.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_color.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_aftticket.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_duplex.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_befticket.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_hochform.Dispose()
        Catch ex As Exception
        End Try
        Try
            cb_advopt.Dispose()
        Catch ex As Exception
        End Try
        Try
            cb_falzm.Dispose()
        Catch ex As Exception
        End Try
        Try
            txtMessage.Dispose()
        Catch ex As Exception
        End Try
        Try
            txtTooltip.Dispose()
        Catch ex As Exception
        End Try
        Try
            txtCaption.Dispose()
        Catch ex As Exception
        End Try
        Try
            txtStamp.Dispose()
        Catch ex As Exception
        End Try
        Try
            lstNaeButton.Dispose()
        Catch ex As Exception
        End Try
        Try
            lstListPrintopt5.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbxImage.Dispose()
        Catch ex As Exception
        End Try
        Try
            lstKonzeptdr.Dispose()
        Catch ex As Exception
        End Try
        Try
            chksort.Dispose()
        Catch ex As Exception
        End Try
        Try
            lstpages.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_saveas.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_videotut.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_access.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_reg.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_protdoc.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_toolbarart.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_langsett.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_aufgaben.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_wasver.Dispose()
        Catch ex As Exception
        End Try
        Try
            lstpagespdf.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_dfxpsopt.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_wordsaveopt.Dispose()
        Catch ex As Exception
        End Try
        Try
            txt_path.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_fname3.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_fname2.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_fname1.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_filetype.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_Nrconnection.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_NrFormate.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_Nroptions.Dispose()
        Catch ex As Exception
        End Try
        Try
            Txt_NrFormat.Dispose()
        Catch ex As Exception
        End Try
        Try
            txt_stampname.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_stamptype.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_aufgabenst.Dispose()
        Catch ex As Exception
        End Try
        Try
            txt_stampname.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_stamptype.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_stampposition.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_stamppage.Dispose()
        Catch ex As Exception
        End Try
        Try
            txt_stamptext.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_stampsize.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_stampstyle.Dispose()
        Catch ex As Exception
        End Try
        Try
            cbo_scalepagesize.Dispose()
        Catch ex As Exception
        End Try
        Try
            ' The two OutBars are disposed last, after all the option controls.
            OutBar1.Dispose()
        Catch ex As Exception
        End Try
        Try
            OutBar2.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The steps run in a fixed order: the temp copies first, then the layout, the OutBar captions
    ''' and the views built from them, then permissions, captions and tab order, and finally the
    ''' start view. Most steps sit in their own Try that logs under "Load Settings:" and lets the
    ''' load go on.
    ''' </summary>
    Private Sub fOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Both viewed indices are reset to -1 on every load, before any list is filled.
        viewedbutt = -1
        viewedbutt_Sourceid = -1
        ' The maximum number of print buttons is read once here, so later changes to Registr
        ' during the dialog are not seen.
        fopt_MaxPrintButtons = Registr.MaxPrintButtons

        Try
            ' Builds the temp copies that the dialog edits. They must exist before
            ' outb1_createPrintbuttons and outb1_createStamps run further down.
            mysettings.CreateTempButtons(True)
        Catch ex As Exception
            mylog.AddLogData("Load Settings:", "Error while create tempbuttons", True)
        End Try

        Try
            mysettings.CreateTempStamps(True, False)
        Catch ex As Exception
            mylog.AddLogData("Load Settings:", "Error while create tempstamps", True)
        End Try

        ' The dialog works on copies of the password values. Only cmdOK writes them back to
        ' My.Settings, so Cancel drops any password change.
        temp_MySettingspassword = My.Settings.password
        temp_MySettingsusepassword = My.Settings.usepassword


        ' These four panels are only hidden here and keep their designer position.
        pnl_printer.Visible = False
        pnl_pdf.Visible = False
        pnl_anzeige.Visible = False
        pnl_dokument.Visible = False

        ' All right-hand panels and OutBar2 share this location and size, so they overlap exactly.
        ' OutBar1 spans x 5 to 255, and content starts at x 260, which leaves a 5 px gap. The
        ' content ends at 260 + 680 = 940, which fits inside the form width of 950 set below: cmdOK
        ' ends at 908, or further where the font scaling has moved it.
        Dim groesse As New Point(680, 580)
        Dim laction As New Point(260, 5)


        ' OutBar1 gets the same 580 height as the content rectangle, so the left bar and the right
        ' content line up top and bottom.
        OutBar1.Location = New System.Drawing.Point(5, 5)
        OutBar1.Size = New Point(250, 580)
        OutBar2.Location = laction
        OutBar2.Size = groesse

        btn_passwordprot.Visible = False
        Me.Width = cmdOK.Right + 42

        '________________________________________________________________________________
        pnl_logtxt.Location = laction
        pnl_logtxt.Size = groesse
        pnl_logtxt.Visible = False

        pnl_settings.Location = laction
        pnl_settings.Size = groesse
        pnl_settings.Visible = False

        pnl_stamps.Location = laction
        pnl_stamps.Size = groesse
        pnl_stamps.Visible = False

        Pnl_NummernA.Location = laction
        Pnl_NummernA.Size = groesse
        Pnl_NummernA.Visible = False
        '__________________
        OutBar1.GroupItems("allgem").MenuItems("aufzeichnung").Image = ImageList_jrlists.Images(70)
        OutBar1.GroupItems("allgem").MenuItems("aufzeichnung").Text = language.Getlangtext(601)

        OutBar1.GroupItems("allgem").MenuItems("einstellungen").Image = ImageList_jrlists.Images(35)
        OutBar1.GroupItems("allgem").MenuItems("einstellungen").Text = language.Getlangtext(110)

        OutBar1.GroupItems(0).Text = language.Getlangtext(3003)
        OutBar1.GroupItems(1).Text = language.Getlangtext(3004)
        OutBar1.GroupItems(2).Text = language.Getlangtext(3005)

        OutBar2.GroupItems(0).Text = language.Getlangtext(3300)
        OutBar2.GroupItems(1).Text = language.Getlangtext(3301)
        OutBar2.GroupItems(2).Text = language.Getlangtext(3302)
        'outBar
        btnfirstpagestray.Font = New Font(btnfirstpagestray.Font.Name, 12)
        ' This one style object is passed to every SetView_pnl_* call below, so a change to these
        ' metrics affects every view at once.
        Dim st As New FluentModule.Myliststyle(FluentModule.Themes.Standart)


        st.ListItemStyle.ImageAreaWidth = 50
        st.InfoStyle.ImageAreaWidth = 8
        st.InfoStyle.ItemHeight = 15
        st.InfoStyle.TextTop = 0
        st.OptionStyle.ImageAreaWidth = 35
        st.OptionStyle.ItemHeight = 30
        st.OptionStyle.TextTop = 1

        ' Option items are 30 high, with the title at top 1 and the description at top 13, which
        ' places the two text lines one above the other inside the item.
        st.OptionStyle.DescrStyle.TextTop = 13
        st.ListItemStyle.DrawingFont = New Font("Verdana", 8, FontStyle.Bold)
        st.ListItemStyle.DescrStyle.DrawingFont = New Font("Verdana", 8, FontStyle.Italic)

        ' Each builder below has its own Try, so a failure in one view is logged and the later
        ' views are still built.
        Try
            outb1_createPrintbuttons()
        Catch ex As Exception
            mylog.AddLogData("Load Settings:", "Error while fill printbuttons", True)
        End Try

        Try
            outb1_createStamps()
        Catch ex As Exception
            mylog.AddLogData("Load Settings:", "Error while fill tempstamps", True)
        End Try

        Try
            SetView_pnl_Einstell(st)
        Catch ex As Exception
            mylog.AddLogData("Load Settings:", "Error while createview settings", True)
        End Try

        Try
            SetView_pnl_Anzeige(st)
        Catch ex As Exception
            mylog.AddLogData("Load Settings:", "Error while createview buttonview", True)
        End Try

        Try
            SetView_pnl_Printer(st)
        Catch ex As Exception
            mylog.AddLogData("Load Settings:", "Error while createview printer", True)
        End Try

        Try
            SetView_pnl_PDF(st)
        Catch ex As Exception
            mylog.AddLogData("Load Settings:", "Error while createview saveas", True)
        End Try


        Try
            SetView_pnl_dokument(st)
        Catch ex As Exception
            mylog.AddLogData("Load Settings:", "Error while createview document", True)
        End Try


        Try
            SetView_pnl_Stanps(st)
        Catch ex As Exception
            mylog.AddLogData("Load Settings:", "Error while createview stamps", True)
        End Try

        Try
            SetView_pnl_Nummern(st)
        Catch ex As Exception
            mylog.AddLogData("Load Settings:", "Error while createview Uniquenumbers", True)
        End Try


        Try

            ' The customer help button shows only when the help file setting is not blank after
            ' trimming. Its caption is the trimmed caption setting.
            If UserSettings.Settings.CUSTOMER_HELPFILE.Trim <> "" Then
                btn_customerhelp.Text = UserSettings.Settings.CUSTOMER_HELP_Caption.Trim
                btn_customerhelp.Visible = True
            Else
                btn_customerhelp.Visible = False
            End If

            ' Each Userauth flag only enables or disables its matching control. The control stays
            ' visible either way, and all six checks share one Try, so an exception skips the
            ' checks that follow it.
            If UserSettings.Userauth.ALLOW_LANGUAGE_SETTING = True Then
                cbo_langsett.Enabled = True
            Else
                cbo_langsett.Enabled = False
            End If

            If UserSettings.Userauth.ALLOW_TOOLBAR_SETTING = True Then
                cbo_toolbarart.Enabled = True
            Else
                cbo_toolbarart.Enabled = False
            End If


            If UserSettings.Userauth.ALLOW_DOCUMENT_PROTECTION_SETTING = True Then
                cbo_protdoc.Enabled = True
            Else
                cbo_protdoc.Enabled = False
            End If

            If UserSettings.Userauth.ALLOW_PASSWORD_SETTINGS = True Then
                cbo_access.Enabled = True
            Else
                cbo_access.Enabled = False
            End If

            If UserSettings.Userauth.ALLOW_LICENSE_SETTINGS = True Then
                cbo_reg.Enabled = True
            Else
                cbo_reg.Enabled = False
            End If

            If UserSettings.Userauth.ALLOW_VIDEO_TUTORIALS = True Then
                cbo_videotut.Enabled = True
            Else
                cbo_videotut.Enabled = False
            End If
        Catch ex As Exception
            mylog.AddLogData("Load Settings:", "Error while set xml states", True)
        End Try

        cmdOK.Text = language.Getlangtext(108)
        cmdAbort.Text = language.Getlangtext(109)
        Me.Text = language.Getlangtext(110)
        ' The captions are set from the language table after the views are built, so they override
        ' any text the builders gave these controls.
        showdaysleft()
        lbl_errorlog.Text = language.Getlangtext(600)
        ' The log is copied into TextBox1 only once, after every step above, so errors logged
        ' during this load show in it. Entries logged later do not.
        TextBox1.Text = mylog.GetAllMessageAsString

        ' The content controls get low tab indices and the four dialog buttons get 2000 to 2003,
        ' so the buttons come last in tab order as long as the content indices stay below 2000.
        OutBar1.TabIndex = 1
        lb_buttons.TabIndex = 2
        cbo_aufgaben.TabIndex = 3
        lb_buttonsst.TabIndex = 4
        cbo_aufgabenst.TabIndex = 5
        OutBar2.TabIndex = 6
        cmdOK.TabIndex = 2000
        cmdAbort.TabIndex = 2001

        cmd_help.TabIndex = 2002
        btn_customerhelp.TabIndex = 2003

        Try
            ' Checks the settings menu item and sets currentviewstate before calling SetView, so
            ' the dialog opens on the settings view. The focus then goes to the language list.
            OutBar1.GroupStartUp = 1

            OutBar1.GroupItems("allgem").MenuItems("einstellungen").SetChecked(True)
            currentviewstate = viewstates.ob1_einstellungen
            SetView()
            cbo_langsett.Focus()
        Catch ex As Exception
            mylog.AddLogData("Load Settings:", "Error while ini outbar", True)
        End Try

    End Sub


    ''' <summary>
    ''' Keeps the dialog's edits: the viewed button and stamp go back into their temp copies, the
    ''' settings page's language, toolbar style and captions and the document protection into the
    ''' settings, and the temp copies become the work copies. They are saved where
    ''' ALLOW_Save_SETTINGS allows, and the dialog password goes to My.Settings. DoSettings rebuilds
    ''' the buttons once the dialog is closed.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            TempButtonToFromViewer(False)
            TempStampToFromViewer(False)
            ' The language key is converted with CInt, so a key that is not numeric throws. The
            ' Catch then skips every later step, including the My.Settings save.
            mysettings.mygeneralsett.UILanguage = CInt(cbo_langsett.Selected_Key)
            ' The toolbar is small only when the selected key is exactly "short". Any other key
            ' gives the full toolbar.
            mysettings.UseSmalToolbar = (cbo_toolbarart.Selected_Key = "short")
            mysettings.StandPrintButtonBez = cbo_toolbarart.GetDescriptionByKey("standprint")
            mysettings.Stampbuttonbez = cbo_toolbarart.GetDescriptionByKey("stamp")
            mysettings.SettingsButtonBez = cbo_toolbarart.GetDescriptionByKey("settings")
            ' The two protection options are read as checked states, and the default passwords are
            ' read as the description text of the "defpasswords" item.
            mysettings.Do_Unprotect = cbo_protdoc.IsChecked("unprotext")
            mysettings.Do_Reprotect = cbo_protdoc.IsChecked("restoresecure")
            mysettings.Do_Unprotect_Passwords = cbo_protdoc.GetDescriptionByKey("defpasswords")
            ' Promotes the temp copies to work copies only after both viewer write-backs above, so
            ' the edits to the button or stamp on screen are included.
            mysettings.CreateWorkButtons(False)
            mysettings.CreateWorkStamps(False)
            ' The app settings are saved only when ALLOW_Save_SETTINGS permits it. The password
            ' values in My.Settings are saved even when it does not.
            If UserSettings.Userauth.ALLOW_Save_SETTINGS Then savesettings()
            My.Settings.password = temp_MySettingspassword
            My.Settings.usepassword = temp_MySettingsusepassword
            My.Settings.Save()
        Catch ex As Exception
            mylog.AddLogData("cmdOK_Click:", "Error " & ex.Message, True)
        End Try
        ' Called outside the Try, so the dialog closes even after a logged error. Close then runs
        ' fOptionb_FormClosing.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes and keeps nothing: the temp copies are left behind, and the next opening builds them
    ''' from the work copies again.
    ''' </summary>
    Private Sub cmdAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbort.Click
        ' Nothing is written back here, not even temp_MySettingspassword. FormClosing still stops
        ' the timer and disposes the controls, just as it does after OK.
        Me.Close()
    End Sub

End Class
