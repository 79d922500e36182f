Imports DalleRa.QualaRio.FluentModule

Partial Friend Class fOptionb
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds the licence box for the current user type, followed by the order options and the ID
    ''' with its registration code.
    ''' </summary>
    Private Sub showdaysleft()              'zeige verbleibende tage und regnummer mit der ID
        Try
            ' Stays True only for demo users and for any user type not listed below, so only they
            ' get the extra "free" order entry.
            Dim ok As Boolean = True
            With cbo_reg
                .ClearAll()
                ' Takes the style and row height from cbo_toolbarart, so that box must already be
                ' styled for both boxes to match.
                .PopupListHeight = CInt(cbo_toolbarart.Style.ListItemStyle.ItemHeight * 4.6)
                .Style = cbo_toolbarart.Style
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists

                Select Case Registr.actualusertype

                    Case Registr.usertype.demouser
                        .AddListboxItemhiddeen(language.Getlangtext(3050), language.Getlangtext(160) & " " & Trim(CType(mysettings.mygeneralsett.daysleft, String)) & " " & language.Getlangtext(161), 79, "trial", 1.0)
                    Case Registr.usertype.freehomeuser
                        .AddListboxItemhiddeen(language.Getlangtext(3051), language.Getlangtext(804), 80, "free", 1.0)
                        ok = False
                    Case Registr.usertype.registrstandard
                        .AddListboxItemhiddeen(language.Getlangtext(3052) & ": " & mysettings.mygeneralsett.myuniqueId, mysettings.mygeneralsett.myregcodeuniqueId, 78, "standard", 1.0)
                        ok = False
                    Case Registr.usertype.registadvanced
                        .AddListboxItemhiddeen(language.Getlangtext(3053) & ": " & mysettings.mygeneralsett.myuniqueId, mysettings.mygeneralsett.myregcodeuniqueId, 78, "advanced", 1.0)
                        ok = False

                End Select

                .AddInfoItem(language.Getlangtext(820), "", -1, "", 0.5)
                .AddCheckItem(language.Getlangtext(820), language.Getlangtext(801), 81, "orderst", 81, False, 1.0)
                .AddCheckItem(language.Getlangtext(820), language.Getlangtext(802), 81, "orderadv", 81, False, 1.0)
                .AddCheckItem(language.Getlangtext(820), language.Getlangtext(803), 82, "offer", 82, False, 1.0)

                If ok Then .AddCheckItem(language.Getlangtext(820), language.Getlangtext(804), 80, "free", 80, False, 1.0)

                .AddCheckItem("ID: " & mysettings.mygeneralsett.myuniqueId.ToString, language.Getlangtext(105) & ": " & mysettings.mygeneralsett.myregcodeuniqueId, 38, "inscode", 38, False, 1.0)

                .SelectedIndex = 0

            End With
        Catch ex As Exception
            mylog.AddLogData("Set View:", "Error while show daysleft " & ex.Message, True)
        End Try
    End Sub

    Private Function ExecuteFile(ByVal FileName As String) As Boolean                         'ZUm Ausführen des Shortcuts
        Try
            Dim process1 As New Process
            process1.StartInfo.FileName = FileName
            ' The shell opens the file with the program registered for its type, so documents and
            ' shortcuts work as well as programs.
            process1.StartInfo.UseShellExecute = True
            process1.StartInfo.RedirectStandardOutput = False
            process1.Start()
            ' Disposing only releases this Process object; the started program keeps running.
            process1.Dispose()
        Catch ex As Exception
            mylog.AddLogData("Set View:", "Error while execute file " & ex.Message & " " & FileName, True)
        End Try
    End Function
    Private Sub SetNewViewedButton(ByVal newbuttontoview As Integer)       'Setze temporär neuen button mit iOrder
        ' The first call runs while viewedbutt still holds the old number and the second runs with
        ' the new one, so the edits go to the button they belong to. Swapping these lines would
        ' make both calls act on the same button.
        TempButtonToFromViewer(False)                                   'Alle Variablen den entspechenden Temp-Variablen übertragen und speichern
        viewedbutt = newbuttontoview                                    'Neue ShapeID speichern           
        TempButtonToFromViewer(True)
    End Sub

    Private Function HidePassword(ByVal mypassword As String) As String
        Dim retvalue As String = " "
        Try
            ' " " padded on the left to length+1 with '*' ends in the one space, which Trim drops,
            ' so the result has one '*' per character: "abc" gives "*** " and then "***". An empty
            ' password gives "", and a Nothing password throws and also gives "".
            retvalue = retvalue.PadLeft(mypassword.Length + 1, CType("*", Char)).Trim
            Return retvalue
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Fills and stacks the settings boxes from top to bottom. Any error stops the remaining setup
    ''' and is only logged.
    ''' </summary>
    Private Sub SetView_pnl_Einstell(ByVal mystyle As Myliststyle)
        Try
            ' The first box gets tab index 1001 because the counter is raised after the heading
            ' label and before each box.
            Dim TabIndexChb As Integer = 1000
            Dim Topdif As Integer = 4
            ' Changes the caller's style object, so option rows get the same height as list rows
            ' in every box that uses it.
            mystyle.OptionStyle.ItemHeight = mystyle.ListItemStyle.ItemHeight
            mystyle.OptionStyle.DescrStyle.TextTop = 17


            With lbl_gensett
                .Top = 8
                .Text = language.Getlangtext(3400)
            End With
            TabIndexChb += 1

            With cbo_langsett
                .ClearAll()
                .Style = mystyle
                ' Each control's Top is the previous control's Top + Height + Topdif, so the order
                ' of these blocks is the layout. Moving a block or changing a height shifts every
                ' control below it.
                .Top = lbl_gensett.Top + lbl_gensett.Height + Topdif
                .TabIndex = TabIndexChb
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 3.3)
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddListboxItem(language.Getlangtext(3020), language.Getlangtext(3029), 76, System.Convert.ToInt32(CInt(0)).ToString, 0.9)
                .AddListboxItem(language.Getlangtext(3021), language.Getlangtext(3029), 76, System.Convert.ToInt32(CInt(1)).ToString, 0.9)
                .AddListboxItem(language.Getlangtext(3022), language.Getlangtext(3029), 76, System.Convert.ToInt32(CInt(2)).ToString, 0.9)
                ' The keys "0", "1" and "2" above must equal the integer value of UILanguage; a
                ' new language needs an item whose key is its number.
                .Selected_Key = CStr(CType(mysettings.mygeneralsett.UILanguage, Integer))
            End With
            TabIndexChb += 1

            With cbo_toolbarart
                .ClearAll()
                .Top = cbo_langsett.Top + cbo_langsett.Height + Topdif
                .TabIndex = TabIndexChb
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 6.5)
                .Style = mystyle
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddListboxItem(language.Getlangtext(3030), language.Getlangtext(3031), 75, "long", 1.5)
                .AddListboxItem(language.Getlangtext(3032), language.Getlangtext(3033), 74, "short", 1.5)
                .AddInfoItem(language.Getlangtext(3401), "", -1, "", 0.5)
                .AddCheckItem(language.Getlangtext(810), mysettings.StandPrintButtonBez, 38, "standprint", 38, False, 0.8)
                .AddCheckItem(language.Getlangtext(811), mysettings.Stampbuttonbez, 38, "stamp", 38, False, 0.8)
                .AddCheckItem(language.Getlangtext(812), mysettings.SettingsButtonBez, 38, "settings", 38, False, 0.8)
                If mysettings.UseSmalToolbar Then
                    .Selected_Key = "short"
                Else
                    .Selected_Key = "long"
                End If
            End With
            TabIndexChb += 1
            With cbo_protdoc
                .ClearAll()
                .Top = cbo_toolbarart.Top + cbo_toolbarart.Height + Topdif
                .TabIndex = TabIndexChb
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 5.3)
                .Style = mystyle
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                ' The hidden first item is what the closed box shows; SelectedIndex 0 below keeps
                ' it there.
                .AddListboxItemhiddeen(language.Getlangtext(840), "", 49, "view", 0.8)
                .AddInfoItem(language.Getlangtext(3401), "", -1, "", 0.5)
                .AddCheckItem(language.Getlangtext(3403), "", 43, "unprotext", 42, mysettings.Do_Unprotect, 0.8)
                .AddCheckItem(language.Getlangtext(842), mysettings.Do_Unprotect_Passwords, 38, "defpasswords", 38, False, 0.8)
                .AddCheckItem(language.Getlangtext(843), "", 43, "restoresecure", 42, mysettings.Do_Reprotect, 0.8)
                .SelectedIndex = 0
                .SwapTitelDescription = True
            End With
            refresh_cbo_protdoc()
            TabIndexChb += 1

            With cbo_access
                .ClearAll()
                .Top = cbo_protdoc.Top + cbo_protdoc.Height + Topdif
                .TabIndex = TabIndexChb
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 4.2)
                .Style = mystyle
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddListboxItemhiddeen(language.Getlangtext(505), "", 48, "view", 0.8)
                .AddInfoItem(language.Getlangtext(3401), "", -1, "", 0.5)
                .AddCheckItem(language.Getlangtext(502), "", 43, "protect", 42, Me.temp_MySettingsusepassword, 0.8)
                .AddCheckItem(language.Getlangtext(506), HidePassword(Me.temp_MySettingspassword), 38, "defpasswords", 38, False, 0.8)
                .SelectedIndex = 0
                .SwapTitelDescription = True
            End With
            refresh_cbo_access()

            With lbl_saveasn
                .Top = cbo_access.Top + cbo_access.Height + Topdif
                .Text = language.Getlangtext(101)
            End With

            TabIndexChb += 1
            With cbo_saveas
                .ClearAll()
                .Top = lbl_saveasn.Top + lbl_saveasn.Height + Topdif
                .TabIndex = TabIndexChb
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 4.2)
                .Style = mystyle
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists

                .AddListboxItemhiddeen(language.Getlangtext(3404), "", 13, "path", 0.8)

                ' On .NET Framework, Path throws on invalid path characters; the extra caption
                ' then falls back to empty instead of ending the whole setup.
                Try
                    .AdditionalTitelInfo = System.IO.Path.GetFileName(CurrentSettingsLoadedFrom)
                Catch ex As Exception
                    .AdditionalTitelInfo = ""
                End Try
                Try
                    .AdditionalOptionInfo = System.IO.Path.GetDirectoryName(CurrentSettingsLoadedFrom)
                Catch ex As Exception
                    .AdditionalOptionInfo = ""
                End Try

                .AddInfoItem(language.Getlangtext(3401), "", -1, "", 0.5)

                ' The load and save entries exist only when allowed, so the item count varies and
                ' entries are told apart by key, not by position.
                If UserSettings.Userauth.ALLOW_LOAD_SETTINGS_FROM Then .AddCheckItem(language.Getlangtext(102), "", 38, "load", 38, False, 0.8)

                If UserSettings.Userauth.ALLOW_SAVE_AS_SETTINGS Then .AddCheckItem(language.Getlangtext(103), "", 38, "save", 38, False, 0.8)
                .SelectedIndex = 0
            End With


            With Me.lbl_reginfo
                .Top = cbo_saveas.Top + cbo_saveas.Height + Topdif
                .Text = language.Getlangtext(3405)

            End With

            TabIndexChb += 1

            ' cbo_reg is only positioned here; its items come from showdaysleft, and its Height
            ' still decides where lbl_video goes.
            With cbo_reg
                .Top = lbl_reginfo.Top + lbl_reginfo.Height + Topdif
                .TabIndex = TabIndexChb
            End With

            With lbl_video
                .Top = cbo_reg.Top + cbo_reg.Height + Topdif
                .Text = language.Getlangtext(3406)
            End With

            TabIndexChb += 1
            With cbo_videotut
                .ClearAll()
                .Top = lbl_video.Top + lbl_video.Height + Topdif
                .TabIndex = TabIndexChb
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 2.8)
                .Style = mystyle
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists

                .AddListboxItemhiddeen(language.Getlangtext(3060), language.Getlangtext(3061), 77, "1", 0.8)
                .AddCheckItem(language.Getlangtext(830), language.Getlangtext(3061), 77, "vdteinf", 77, False, 0.8)
                .AddCheckItem(language.Getlangtext(831), language.Getlangtext(3061), 77, "vdtadv", 77, False, 0.8)
                .AddCheckItem(language.Getlangtext(832), language.Getlangtext(3061), 77, "vdstamps", 77, False, 0.8)
                .SelectedIndex = 0

            End With


            TabIndexChb += 1
            With cbo_aufgaben
                ' Changes the shared style object only after every box above has been styled and
                ' had its popup height computed, so those boxes keep the earlier row height.
                mystyle.ListItemStyle.ItemHeight = 23
                .Style = mystyle
                .ClearAll()
                .TabIndex = TabIndexChb
                .Top = 0
                ' With rows of 23 the popup is CInt(23 * 9.3) = CInt(213.9) = 214 pixels, room for
                ' about nine rows.
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 9.3)
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddListboxItemhiddeen(language.Getlangtext(3425), "", 35, "", 0.5)
                .AddCheckItem(language.Getlangtext(3407), language.Getlangtext(3408), 39, "addbutton", 39, False, 1.0, , , Not UserSettings.Userauth.ALLOW_ADD_NEW_BUTTON)
                .AddCheckItem(language.Getlangtext(3409), language.Getlangtext(3410), 66, "copbutton", 66, False, 1.0, , , Not UserSettings.Userauth.ALLOW_EDIT_BUTTON)
                .AddCheckItem(language.Getlangtext(3411), language.Getlangtext(3412), 68, "pastebutton", 68, False, 1.0, , , Not UserSettings.Userauth.ALLOW_EDIT_BUTTON)
                .AddCheckItem(language.Getlangtext(3413), language.Getlangtext(3414), 69, "changepos", 69, False, 1.0, , , Not UserSettings.Userauth.ALLOW_ORDER_BUTTON)
                .AddCheckItem(language.Getlangtext(3415), language.Getlangtext(3416), 67, "delbutton", 67, False, 1.0, , , Not UserSettings.Userauth.ALLOW_DELETE_BUTTON)

                .SelectedIndex = 0
                .RefreshALL()
            End With

            TabIndexChb += 1
            With cbo_aufgabenst
                mystyle.ListItemStyle.ItemHeight = 23
                .Style = mystyle
                .ClearAll()
                .TabIndex = TabIndexChb
                .Top = 0
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 9.3)
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddListboxItemhiddeen(language.Getlangtext(3425), "", 35, "", 0.5)
                .AddCheckItem(language.Getlangtext(3417), language.Getlangtext(3418), 39, "addbutton", 39, False, 1.0, , , Not UserSettings.Userauth.ALLOW_ADD_NEW_WATERMARK)
                .AddCheckItem(language.Getlangtext(4705), language.Getlangtext(4707), 39, "addbuttonNr", 39, False, 1.0, , , Not UserSettings.Userauth.ALLOW_ADD_NEW_WATERMARK)
                .AddCheckItem(language.Getlangtext(3419), language.Getlangtext(3420), 66, "copbutton", 66, False, 1.0, , , Not UserSettings.Userauth.ALLOW_EDIT_WATERMARK)
                .AddCheckItem(language.Getlangtext(3421), language.Getlangtext(3422), 68, "pastebutton", 68, False, 1.0, , , Not UserSettings.Userauth.ALLOW_EDIT_WATERMARK)
                .AddCheckItem(language.Getlangtext(3423), language.Getlangtext(3424), 67, "delbutton", 67, False, 1.0, , , Not UserSettings.Userauth.ALLOW_DELETE_WATERMARK)

                .SelectedIndex = 0
                .RefreshALL()
            End With

        Catch ex As Exception
            mylog.AddLogData("Set View:", "Error while setview settings " & ex.Message, True)
        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds the print button list from TempButtons. An empty array leaves the list empty.
    ''' </summary>
    Private Sub outb1_createPrintbuttons()
        Try
            Dim buttstyle As New Myliststyle(Themes.Themecolor.Black)
            Dim akt As Integer
            buttstyle.ListItemStyle.ImageAreaWidth = 40
            With Me.lb_buttons
                .Items.Clear()
                .ImageList = Me.ImageList1
                .Style = buttstyle

            End With
            akt = 0

            ' Caps the number of internal buttons listed at MaxPrintButtons. External buttons are
            ' not counted against this cap.
            Dim addedpr As Short = MaxPrintButtons     'für max anzahl an pr-buttons

            mysettings.SortTempButtonsByOrdernum()

            For i As Long = 0 To mysettings.TempButtons.Length - 1
                ' The loop stops at the first OrderNumber of 0, so the sort above must run first;
                ' any entry after that point is never listed.
                If mysettings.TempButtons(CInt(i)).OrderNumber = 0 Then Exit For
                If Not mysettings.TempButtons(CInt(i)).IsExternalWP Then

                    If addedpr > 0 Then

                        ' The key is the SourceID as text, so a selected row leads back to its
                        ' button by SourceID, not by list position.
                        lb_buttons.AddListboxItem(mysettings.TempButtons(CInt(i)).OCaption_Butt, language.Getlangtext(181) & " " & mysettings.TempButtons(i).SourceID.ToString, CInt(mysettings.TempButtons(i).ButtonIconIndex), CInt(mysettings.TempButtons(i).SourceID).ToString, 0.7)
                        addedpr -= 1S
                    End If
                Else
                    ' External buttons are listed only when this setting allows it, and they do
                    ' not use up the cap.
                    If UserSettings.ExtButt.SHOW_IN_SETTING_DIALOG Then


                        lb_buttons.AddListboxItem(mysettings.TempButtons(CInt(i)).OCaption_Butt, "(Extern " & language.Getlangtext(181) & " " & mysettings.TempButtons(CInt(i)).SourceID.ToString & ")", CInt(mysettings.TempButtons(i).ButtonIconIndex), CInt(mysettings.TempButtons(i).SourceID).ToString, 0.7)
                    End If
                End If
            Next


        Catch ex As Exception
            mylog.AddLogData("Set View:", "Error while fill printbutton list " & ex.Message, True)
        End Try
    End Sub


End Class
