' Builds and drives the general-settings page of the options dialog: language, toolbar style,
' document-protection and dialog-password boxes, settings files, licence, video links, and the
' button and stamp task lists. SetView_pnl_Einstell fills the boxes from mysettings and the
' dialog's temp fields and stacks them from the top down. The CheckboxItemStateChanged handlers
' react to entries: they ask for text with MyInputBox, keep the answers in entry descriptions or
' temp fields, and then call a refresh routine that rewrites the box's "view" entry. Licence
' changes go through getregistr and then showdaysleft, which rebuilds cbo_reg. Loading a settings
' file rebuilds the whole dialog through fOptions_Load.
Imports DalleRa.QualaRio.FluentModule

Partial Friend Class fOptionb
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds cbo_reg from scratch: a hidden header that depends on Registr.actualusertype, then
    ''' the order, offer and code entries. It can be called again after a licence change because
    ''' ClearAll empties the box first.
    ''' </summary>
    Private Sub showdaysleft()              'zeige verbleibende tage und regnummer mit der ID
        Try
            Dim ok As Boolean = True
            With cbo_reg
                .ClearAll()
                ' The popup height is counted in rows of cbo_toolbarart's item height: with
                ' 20-pixel items, 20 * 4.6 = 92 pixels.
                .PopupListHeight = CInt(cbo_toolbarart.Style.ListItemStyle.ItemHeight * 4.6)
                .Style = cbo_toolbarart.Style
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists

                ' ok stays True only for a demo user, or for a user type none of these cases
                ' match. In that last case no header entry is added either.
                Select Case Registr.actualusertype

                    Case Registr.usertype.demouser
                        ' A demo user sees text 160, the remaining day count and text 161 as the
                        ' description. For example, daysleft 12 shows "<160> 12 <161>".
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

                ' The info item with weight 0.5 acts as a group heading (text 820) above the check
                ' entries that follow. The check entries also use text 820 as their title.
                .AddInfoItem(language.Getlangtext(820), "", -1, "", 0.5)
                .AddCheckItem(language.Getlangtext(820), language.Getlangtext(801), 81, "orderst", 81, False, 1.0)
                .AddCheckItem(language.Getlangtext(820), language.Getlangtext(802), 81, "orderadv", 81, False, 1.0)
                .AddCheckItem(language.Getlangtext(820), language.Getlangtext(803), 82, "offer", 82, False, 1.0)

                ' The "free" entry is offered only while ok is still True, so users who already
                ' hold a free or paid licence cannot switch back to free from here.
                If ok Then .AddCheckItem(language.Getlangtext(820), language.Getlangtext(804), 80, "free", 80, False, 1.0)

                ' The entry's title carries the user's unique ID. Its description shows the unlock
                ' code currently stored, which the "inscode" handler replaces.
                .AddCheckItem("ID: " & mysettings.mygeneralsett.myuniqueId.ToString, language.Getlangtext(105) & ": " & mysettings.mygeneralsett.myregcodeuniqueId, 38, "inscode", 38, False, 1.0)

                ' Index 0 is the first entry added, so the header entry (or the info heading, when
                ' no header was added) is the one shown.
                .SelectedIndex = 0

            End With
        Catch ex As Exception
            mylog.AddLogData("Set View:", "Error while show daysleft " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hands FileName to the shell, so a web address or document opens in its associated program.
    ''' Returns True once Start succeeds. On an exception, it logs the error and falls off the end,
    ''' which returns False, the default for Boolean.
    ''' </summary>
    Private Function ExecuteFile(ByVal FileName As String) As Boolean                         'ZUm Ausführen des Shortcuts
        Try
            Dim process1 As New Process
            process1.StartInfo.FileName = FileName
            process1.StartInfo.UseShellExecute = True
            process1.StartInfo.RedirectStandardOutput = False
            process1.Start()
            ' Dispose only frees this Process object; the program that was started keeps running.
            process1.Dispose()
            Return True
        Catch ex As Exception
            mylog.AddLogData("Set View:", "Error while execute file " & ex.Message & " " & FileName, True)
        End Try
    End Function
    ''' <summary>
    ''' Switches the viewer to another button. The current viewer values must first be written back
    ''' under the old viewedbutt. Otherwise they would be lost or stored under the new button, which
    ''' is why the order is save, switch, then load.
    ''' </summary>
    Private Sub SetNewViewedButton(ByVal newbuttontoview As Integer)       'Setze temporär neuen button mit iOrder
        TempButtonToFromViewer(False)                                   'Alle Variablen den entspechenden Temp-Variablen übertragen und speichern
        viewedbutt = newbuttontoview                                    'Neue ShapeID speichern           
        TempButtonToFromViewer(True)
    End Sub

    ''' <summary>
    ''' Masks a password with one asterisk per character: "abc" gives "***". The padding leaves a
    ''' trailing space that Trim removes. An empty password gives "", and a Nothing password throws
    ''' inside the Try, which also returns "".
    ''' </summary>
    Private Function HidePassword(ByVal mypassword As String) As String
        Dim retvalue As String = " "
        Try
            ' " " padded to Length + 1 with '*' on the left, so "abc" becomes "*** " before Trim.
            retvalue = retvalue.PadLeft(mypassword.Length + 1, CType("*", Char)).Trim
            Return retvalue
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Fills and positions every control on the general-settings panel. Each control's Top is the
    ''' bottom of the one above it plus Topdif (4 pixels), so the order of these blocks is the order
    ''' on screen. Any exception aborts the rest of the layout and is only logged.
    ''' </summary>
    Private Sub SetView_pnl_Einstell(ByVal mystyle As Myliststyle)
        Try
            ' The counter is raised before each box, so tab order runs from cbo_langsett at 1001
            ' to cbo_aufgabenst at 1009.
            Dim TabIndexChb As Integer = 1000
            Dim Topdif As Integer = 4
            ' Option rows take the list item height, and their description text starts 17 pixels
            ' down inside the row.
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
                .Top = lbl_gensett.Top + lbl_gensett.Height + Topdif
                .TabIndex = TabIndexChb
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 3.3)
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                ' The keys "0", "1" and "2" are the numeric values of the language setting, so the
                ' Selected_Key line below can select the current language by converting UILanguage
                ' to an Integer string.
                .AddListboxItem(language.Getlangtext(3020), language.Getlangtext(3029), 76, System.Convert.ToInt32(CInt(0)).ToString, 0.9)
                .AddListboxItem(language.Getlangtext(3021), language.Getlangtext(3029), 76, System.Convert.ToInt32(CInt(1)).ToString, 0.9)
                .AddListboxItem(language.Getlangtext(3022), language.Getlangtext(3029), 76, System.Convert.ToInt32(CInt(2)).ToString, 0.9)
                .Selected_Key = CStr(CType(mysettings.mygeneralsett.UILanguage, Integer))
            End With
            TabIndexChb += 1

            With cbo_toolbarart
                .ClearAll()
                .Top = cbo_langsett.Top + cbo_langsett.Height + Topdif
                .TabIndex = TabIndexChb
                ' 6.5 rows leave room for the two toolbar kinds, the info heading and the three
                ' caption entries.
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 6.5)
                .Style = mystyle
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddListboxItem(language.Getlangtext(3030), language.Getlangtext(3031), 75, "long", 1.5)
                .AddListboxItem(language.Getlangtext(3032), language.Getlangtext(3033), 74, "short", 1.5)
                .AddInfoItem(language.Getlangtext(3401), "", -1, "", 0.5)
                ' These three check entries hold the current button captions in their
                ' descriptions. cbo_toolbarart_CheckboxItemStateChanged edits them there.
                .AddCheckItem(language.Getlangtext(810), mysettings.StandPrintButtonBez, 38, "standprint", 38, False, 0.8)
                .AddCheckItem(language.Getlangtext(811), mysettings.Stampbuttonbez, 38, "stamp", 38, False, 0.8)
                .AddCheckItem(language.Getlangtext(812), mysettings.SettingsButtonBez, 38, "settings", 38, False, 0.8)
                ' Only "long" and "short" are valid keys for the selection, chosen by the
                ' UseSmalToolbar flag.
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
                .AddListboxItemhiddeen(language.Getlangtext(840), "", 49, "view", 0.8)
                .AddInfoItem(language.Getlangtext(3401), "", -1, "", 0.5)
                ' The unprotect and re-protect checks start from the stored settings, while
                ' "defpasswords" shows the stored password list in plain text as its description.
                ' refresh_cbo_protdoc masks it only in the summary.
                .AddCheckItem(language.Getlangtext(3403), "", 43, "unprotext", 42, mysettings.Do_Unprotect, 0.8)
                .AddCheckItem(language.Getlangtext(842), mysettings.Do_Unprotect_Passwords, 38, "defpasswords", 38, False, 0.8)
                .AddCheckItem(language.Getlangtext(843), "", 43, "restoresecure", 42, mysettings.Do_Reprotect, 0.8)
                .SelectedIndex = 0
                .SwapTitelDescription = True
            End With
            ' Runs after the box is filled because it reads the checks and the password
            ' description back from the box to build the "view" summary.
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
                ' The dialog password state comes from the temp fields, not from mysettings, so a
                ' second layout pass keeps edits not yet confirmed.
                .AddCheckItem(language.Getlangtext(502), "", 43, "protect", 42, Me.temp_MySettingsusepassword, 0.8)
                .AddCheckItem(language.Getlangtext(506), HidePassword(Me.temp_MySettingspassword), 38, "defpasswords", 38, False, 0.8)
                .SelectedIndex = 0
                .SwapTitelDescription = True
            End With
            ' Masks the password and sets the locked or open image before the box is shown.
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

                ' The file name and the folder are read in separate Try blocks. If
                ' CurrentSettingsLoadedFrom can't be parsed as a path, only the failing part falls
                ' back to "".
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

                ' The load and save entries exist only when the matching Userauth permission is
                ' set. Without either, the box holds just its header and the info heading.
                If UserSettings.Userauth.ALLOW_LOAD_SETTINGS_FROM Then .AddCheckItem(language.Getlangtext(102), "", 38, "load", 38, False, 0.8)

                If UserSettings.Userauth.ALLOW_SAVE_AS_SETTINGS Then .AddCheckItem(language.Getlangtext(103), "", 38, "save", 38, False, 0.8)
                .SelectedIndex = 0
            End With


            With Me.lbl_reginfo
                .Top = cbo_saveas.Top + cbo_saveas.Height + Topdif
                .Text = language.Getlangtext(3405)

            End With

            TabIndexChb += 1

            ' cbo_reg is only placed here; its entries come from showdaysleft.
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

                ' The video entries' keys (vdteinf, vdtadv, vdstamps) are appended to webpages by
                ' cbo_videotut_CheckboxItemStateChanged. Changing a key changes the page opened.
                .AddListboxItemhiddeen(language.Getlangtext(3060), language.Getlangtext(3061), 77, "1", 0.8)
                .AddCheckItem(language.Getlangtext(830), language.Getlangtext(3061), 77, "vdteinf", 77, False, 0.8)
                .AddCheckItem(language.Getlangtext(831), language.Getlangtext(3061), 77, "vdtadv", 77, False, 0.8)
                .AddCheckItem(language.Getlangtext(832), language.Getlangtext(3061), 77, "vdstamps", 77, False, 0.8)
                .SelectedIndex = 0

            End With


            TabIndexChb += 1
            With cbo_aufgaben
                ' The row height is forced to 23 only now, after all other boxes have taken
                ' mystyle. The task lists therefore get 23-pixel rows and a popup of CInt(23 *
                ' 9.3) = 214 pixels.
                mystyle.ListItemStyle.ItemHeight = 23
                .Style = mystyle
                .ClearAll()
                .TabIndex = TabIndexChb
                .Top = 0
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 9.3)
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddListboxItemhiddeen(language.Getlangtext(3425), "", 35, "", 0.5)
                ' The last argument is the negation of a Userauth permission. Copy and paste both
                ' follow ALLOW_EDIT_BUTTON, while add, reorder and delete each have their own
                ' flag.
                .AddCheckItem(language.Getlangtext(3407), language.Getlangtext(3408), 39, "addbutton", 39, False, 1.0, "", "", Not UserSettings.Userauth.ALLOW_ADD_NEW_BUTTON)
                .AddCheckItem(language.Getlangtext(3409), language.Getlangtext(3410), 66, "copbutton", 66, False, 1.0, "", "", Not UserSettings.Userauth.ALLOW_EDIT_BUTTON)
                .AddCheckItem(language.Getlangtext(3411), language.Getlangtext(3412), 68, "pastebutton", 68, False, 1.0, "", "", Not UserSettings.Userauth.ALLOW_EDIT_BUTTON)
                .AddCheckItem(language.Getlangtext(3413), language.Getlangtext(3414), 69, "changepos", 69, False, 1.0, "", "", Not UserSettings.Userauth.ALLOW_ORDER_BUTTON)
                .AddCheckItem(language.Getlangtext(3415), language.Getlangtext(3416), 67, "delbutton", 67, False, 1.0, "", "", Not UserSettings.Userauth.ALLOW_DELETE_BUTTON)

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
                ' The stamp list mirrors the button list but uses the watermark permissions. It
                ' has an extra "addbuttonNr" entry under ALLOW_ADD_NEW_WATERMARK.
                .AddCheckItem(language.Getlangtext(3417), language.Getlangtext(3418), 39, "addbutton", 39, False, 1.0, "", "", Not UserSettings.Userauth.ALLOW_ADD_NEW_WATERMARK)
                .AddCheckItem(language.Getlangtext(4705), language.Getlangtext(4707), 39, "addbuttonNr", 39, False, 1.0, "", "", Not UserSettings.Userauth.ALLOW_ADD_NEW_WATERMARK)
                .AddCheckItem(language.Getlangtext(3419), language.Getlangtext(3420), 66, "copbutton", 66, False, 1.0, "", "", Not UserSettings.Userauth.ALLOW_EDIT_WATERMARK)
                .AddCheckItem(language.Getlangtext(3421), language.Getlangtext(3422), 68, "pastebutton", 68, False, 1.0, "", "", Not UserSettings.Userauth.ALLOW_EDIT_WATERMARK)
                .AddCheckItem(language.Getlangtext(3423), language.Getlangtext(3424), 67, "delbutton", 67, False, 1.0, "", "", Not UserSettings.Userauth.ALLOW_DELETE_WATERMARK)

                .SelectedIndex = 0
                .RefreshALL()
            End With

        Catch ex As Exception
            mylog.AddLogData("Set View:", "Error while setview settings " & ex.Message, True)
        End Try
    End Sub


    ''' <summary>
    ''' Lists the temp buttons in order-number order in lb_buttons, keyed by SourceID. Internal
    ''' print buttons are capped at MaxPrintButtons, while external ones are shown only if
    ''' SHOW_IN_SETTING_DIALOG is set and do not count toward the cap.
    ''' </summary>
    Private Sub outb1_createPrintbuttons()
        Try
            Dim buttstyle As New Myliststyle(Themes.Blue)
            Dim akt As Integer
            buttstyle.ListItemStyle.ImageAreaWidth = 40
            With Me.lb_buttons
                .Items.Clear()
                .ImageList = Me.ImageList1
                .Style = buttstyle

            End With
            akt = 0

            ' Countdown of internal buttons still allowed. With MaxPrintButtons 3 and five
            ' internal buttons, only the first three in order are listed.
            Dim addedpr As Short = MaxPrintButtons     'für max anzahl an pr-buttons

            ' The loop below depends on this sort: it stops at the first button whose OrderNumber
            ' is 0, so no button after it is listed.
            mysettings.SortTempButtonsByOrdernum()

            For i As Long = 0 To mysettings.TempButtons.Length - 1
                If mysettings.TempButtons(CInt(i)).OrderNumber = 0 Then Exit For
                If Not mysettings.TempButtons(CInt(i)).IsExternalWP Then

                    If addedpr > 0 Then

                        ' The key is the SourceID as text, so code that selects an entry in
                        ' lb_buttons must look it up by SourceID, not by list position.
                        lb_buttons.AddListboxItem(mysettings.TempButtons(CInt(i)).OCaption_Butt, language.Getlangtext(181) & " " & mysettings.TempButtons(i).SourceID.ToString, CInt(mysettings.TempButtons(i).ButtonIconIndex), CInt(mysettings.TempButtons(i).SourceID).ToString, 0.7)
                        addedpr -= 1S
                    End If
                Else
                    If UserSettings.ExtButt.SHOW_IN_SETTING_DIALOG Then


                        lb_buttons.AddListboxItem(mysettings.TempButtons(CInt(i)).OCaption_Butt, "(Extern " & language.Getlangtext(181) & " " & mysettings.TempButtons(CInt(i)).SourceID.ToString & ")", CInt(mysettings.TempButtons(i).ButtonIconIndex), CInt(mysettings.TempButtons(i).SourceID).ToString, 0.7)
                    End If
                End If
            Next


        Catch ex As Exception
            mylog.AddLogData("Set View:", "Error while fill printbutton list " & ex.Message, True)
        End Try
    End Sub


    ''' <summary>
    ''' Shows the protection that the box holds in its "view" entry: whether protection is
    ''' suspended, the masked passwords and the re-protection. OK takes them into the settings.
    ''' </summary>
    Private Sub refresh_cbo_protdoc()
        Try
            ' Passwords and re-protection only matter while protection is suspended.
            Dim addinfo As String = language.Getlangtext(844)
            ' With unprotect off, the summary is text 844 alone. With it on, it starts with 841
            ' and may add "; <842>: ***" for a password list "abc" and "; <843>" when
            ' re-protection is checked.
            If cbo_protdoc.IsChecked("unprotext") Then
                addinfo = language.Getlangtext(841)
                If cbo_protdoc.GetDescriptionByKey("defpasswords") <> "" Then addinfo = addinfo & "; " & language.Getlangtext(842) & ": " & HidePassword(cbo_protdoc.GetDescriptionByKey("defpasswords"))
                If cbo_protdoc.IsChecked("restoresecure") Then addinfo = addinfo & "; " & language.Getlangtext(843)
            End If
            ' The "view" entry is fetched, its description changed, and it is written back under
            ' the same key. The box only shows the new text after SetItemByKey.
            Dim existingListItems As New DalleRa.QualaRio.FluentModule.MyListItems(cbo_protdoc.GetItemByKey("view"))
            existingListItems.Description = addinfo
            cbo_protdoc.SetItemByKey("view", existingListItems)
        Catch ex As Exception
            mylog.AddLogData("refresh_cbo_protdoc:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the dialog's password protection from cbo_access into the temp copy that the dialog
    ''' keeps, shows the masked password, and marks the "view" entry with the locked (47) or open
    ''' (48) password image.
    ''' </summary>
    Private Sub refresh_cbo_access()
        Try
            ' Reads the "protect" check into the temp field first, because the image and text
            ' chosen below depend on it.
            temp_MySettingsusepassword = cbo_access.IsChecked("protect")
            cbo_access.SetDescriptionByKey("defpasswords", HidePassword(temp_MySettingspassword))
            Dim existingListItems As New DalleRa.QualaRio.FluentModule.MyListItems(cbo_access.GetItemByKey("view"))
            If temp_MySettingsusepassword Then
                existingListItems.ImageIndex = 47
                existingListItems.Description = language.Getlangtext(507)
            Else
                existingListItems.ImageIndex = 48
                existingListItems.Description = language.Getlangtext(504)
            End If
            cbo_access.SetItemByKey("view", existingListItems)
        Catch ex As Exception
            mylog.AddLogData("refresh_cbo_access:", "Error " & ex.Message, True)
        End Try
    End Sub


    ''' <summary>The web site whose pages the order and video entries open, named by the entry's key.</summary>
    Private Const webpages As String = "http://www.vendor.example/"

    Private Sub btn_customerhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_customerhelp.Click
        ' The help file path comes from UserSettings and is trimmed before the shell opens it. A
        ' missing file is only logged by ExecuteFile.
        ExecuteFile(UserSettings.Settings.CUSTOMER_HELPFILE.Trim)
    End Sub

    Private Sub _lblVersion_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _lblVersion_3.Click
        ' The label shows the web address without its scheme.
        ExecuteFile("http://" & _lblVersion_3.Text.Trim)
    End Sub

    ''' <summary>
    ''' Asks for the password of this dialog. Like the "protect" check it is kept in the temp copy
    ''' and reaches My.Settings with OK.
    ''' </summary>
    Private Sub btn_passwordprot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_passwordprot.Click
        Try
            ' The current temp password is offered as the default. Cancel leaves both the password
            ' and the access box as they were.
            Dim myinput As New MyInputBox(language.Getlangtext(501), temp_MySettingspassword, language.Getlangtext(500), True, True, True, 0, 32767, "")
            myinput.ShowDialog(Me)
            If Not myinput.Canceled Then
                temp_MySettingspassword = myinput.TextInput
                refresh_cbo_access()
            End If
        Catch ex As Exception
            mylog.AddLogData("btn_passwordprot_Click:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' The check entries ask for the captions of the standard print, stamp and settings buttons; a
    ''' caption "OFF" hides that button (doSetButtons). The box keeps them in the entries'
    ''' descriptions, and OK takes them with the long or short toolbar.
    ''' </summary>
    Private Sub cbo_toolbarart_CheckboxItemStateChanged(ByVal current As MyListItems) Handles cbo_toolbarart.CheckboxItemStateChanged
        Try
            ' current.Key is one of standprint, stamp or settings, and the entry's description
            ' holds that button's caption. The typed caption is trimmed before it replaces the old
            ' one, and Cancel keeps the old caption.
            Dim myinput As New MyInputBox(current.Titel, cbo_toolbarart.GetDescriptionByKey(current.Key), "", False, True, True, 1, 32767, "")
            myinput.ShowDialog(Me)
            If myinput.Canceled Then Exit Sub
            cbo_toolbarart.SetDescriptionByKey(current.Key, myinput.TextInput.Trim)
        Catch ex As Exception
            mylog.AddLogData("cbo_toolbarart_CheckboxItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' "defpasswords" asks for the passwords that unprotect a document, which the box keeps in
    ''' that entry's description; OK takes them with the checks.
    ''' </summary>
    Private Sub cbo_protdoc_CheckboxItemStateChanged(ByVal current As MyListItems) Handles cbo_protdoc.CheckboxItemStateChanged
        Try
            ' Only "defpasswords" asks for input. The other checks have already changed state, so
            ' every path ends in refresh_cbo_protdoc to update the summary, except a cancelled
            ' input, which exits before it.
            If current.Key = "defpasswords" Then
                Dim myinput As New MyInputBox(language.Getlangtext(842), cbo_protdoc.GetDescriptionByKey("defpasswords"), "", False, True, True, 0, 32767, "")
                myinput.ShowDialog(Me)
                If myinput.Canceled Then Exit Sub
                cbo_protdoc.SetDescriptionByKey("defpasswords", myinput.TextInput.Trim)
            End If
            refresh_cbo_protdoc()
        Catch ex As Exception
            mylog.AddLogData("cbo_protdoc_CheckboxItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking "defpasswords" reuses the password button's dialog, which refreshes the box itself
    ''' on OK. Any other entry, which is only "protect" here, just needs the box refreshed.
    ''' </summary>
    Private Sub cbo_access_CheckboxItemStateChanged(ByVal current As MyListItems) Handles cbo_access.CheckboxItemStateChanged
        If current.Key = "defpasswords" Then
            btn_passwordprot_Click(btn_passwordprot, EventArgs.Empty)
        Else
            refresh_cbo_access()
        End If
    End Sub

    ''' <summary>
    ''' "load" takes the settings of a chosen file, which OK then saves to the settings file in use,
    ''' and builds the dialog again over them. "save" writes the settings with the dialog's edits to
    ''' a chosen file.
    ''' </summary>
    Private Sub cbo_saveas_CheckboxItemStateChanged(ByVal current As MyListItems) Handles cbo_saveas.CheckboxItemStateChanged
        Try
            Select Case current.Key
                Case "load"
                    OpenFileDialog1.FileName = ""
                    OpenFileDialog1.Filter = "WordPrintButtons (*.wpb)|*.wpb|All files|*.*"
                    If OpenFileDialog1.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
                    ' loadsettings overwrites loadavepathb with the chosen file's values, so the
                    ' path in use is kept and restored. This way a later save goes to the current
                    ' settings file, not the one loaded from.
                    Dim savepath As String = mysettings.loadavepathb
                    loadsettings(OpenFileDialog1.FileName, True)
                    mysettings.loadavepathb = savepath
                    ' The licence data came with the file.
                    getregistr()
                    ' Rebuilds the whole dialog from the newly loaded settings. Any unsaved edits
                    ' in the viewer are dropped.
                    fOptions_Load(Me, EventArgs.Empty)
                Case "save"
                    SaveFileDialog1.FileName = System.IO.Path.GetFileName(mysettings.loadavepathb)
                    SaveFileDialog1.Filter = "WordPrintButtons (*.wpb)|*.wpb|All files|*.*"
                    If SaveFileDialog1.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
                    ' Writes the button and stamp being edited back into mysettings first, so the
                    ' saved file includes edits not yet moved from the viewer.
                    TempButtonToFromViewer(False)
                    TempStampToFromViewer(False)
                    streamtofile(SaveFileDialog1.FileName, mysettings, False)
                    ' The labels are read again from CurrentSettingsLoadedFrom after the save.
                    cbo_saveas.AdditionalTitelInfo = System.IO.Path.GetFileName(CurrentSettingsLoadedFrom)
                    cbo_saveas.AdditionalOptionInfo = System.IO.Path.GetDirectoryName(CurrentSettingsLoadedFrom)
            End Select
        Catch ex As Exception
            mylog.AddLogData("cbo_saveas_CheckboxItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' The order entries open the order pages with the Print-Button-ID (text 107). "free" switches
    ''' to the free edition and "inscode" takes a typed unlock code. Both go through getregistr, so
    ''' only a code that its checks accept unlocks; any other stays a demo.
    ''' </summary>
    Private Sub cbo_reg_CheckboxItemStateChanged(ByVal current As MyListItems) Handles cbo_reg.CheckboxItemStateChanged
        Try
            Select Case current.Key
                ' The page name is the entry key followed by the user's unique ID as query, for
                ' example webpages & "offer?id=" & myuniqueId. Exit Sub skips the licence refresh
                ' because nothing has changed.
                Case "orderst", "orderadv", "offer"
                    ExecuteFile(webpages & current.Key & "?id=" & mysettings.mygeneralsett.myuniqueId)
                    Exit Sub
                Case "free"
                    ' Storing the code "Free" and then calling getregistr lets the licence check
                    ' decide the new user type.
                    mysettings.mygeneralsett.myregcodeuniqueId = "Free"
                Case "inscode"
                    Dim myinput As New MyInputBox(language.Getlangtext(105), mysettings.mygeneralsett.myregcodeuniqueId, language.Getlangtext(111), False, True, True, 1, 32767, "")
                    myinput.ShowDialog(Me)
                    If myinput.Canceled Then Exit Sub
                    mysettings.mygeneralsett.myregcodeuniqueId = myinput.TextInput.Trim
                ' Any other key, such as the header entry, exits here, so getregistr runs only
                ' after "free" or an accepted code input.
                Case Else
                    Exit Sub
            End Select
            getregistr()
            ' The dialog's print-button limit is taken again from MaxPrintButtons, which may have
            ' changed with the licence. showdaysleft then rebuilds cbo_reg for the new user type.
            fopt_MaxPrintButtons = MaxPrintButtons
            showdaysleft()
        Catch ex As Exception
            mylog.AddLogData("cbo_reg_CheckboxItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the tutorial page named by the entry key, such as webpages &amp; "vdtadv". If the
    ''' shell can't open it, ExecuteFile only logs the error.
    ''' </summary>
    Private Sub cbo_videotut_CheckboxItemStateChanged(ByVal current As MyListItems) Handles cbo_videotut.CheckboxItemStateChanged
        ' Each entry's key names its tutorial page.
        ExecuteFile(webpages & current.Key)
    End Sub

End Class
