' Sets up the printer panel of the options form: a printer list, two paper-tray lists, two option
' combos with the same item set, and four combos whose items carry numeric string tags. Controls
' are stacked top to bottom, each one's Top taken from the Top and Height of the control above, so
' the With blocks must run in this order. Every visible text comes from language.Getlangtext by
' numeric id, and one shared ImageList supplies icons by index. Any exception stops the remaining
' layout and is only logged.
Imports System.Drawing.Printing
Imports DalleRa.QualaRio.ComboBoxes
Imports System.Management

Partial Friend Class fOptionb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Changes the list item metrics on mystyle and then hands the same object to every list, so
    ''' all controls here use the 35 pixel item height set below.
    ''' </summary>
    Private Sub SetView_pnl_Printer(ByVal mystyle As dalleRa.qualario.FluentModule.Myliststyle)

        Try
            ' Incremented before each focusable control, so tab order runs 201 to 210, from the
            ' printer list down to cbo_heften.
            Dim tabindex As Integer = 200


            ' Used both as the top margin of the first label and as the gap between stacked
            ' controls.
            Dim starttop As Integer = 4
            mystyle.ListItemStyle.TextTop = 2
            mystyle.ListItemStyle.DescrStyle.TextTop = 17
            ' Every PopupListHeight below is this height times a factor, so changing it rescales
            ' all popups.
            mystyle.ListItemStyle.ItemHeight = 35
            '*******************************************************
            With lbl_prt
                .Text = language.Getlangtext(3600)
                .Top = starttop
            End With

            tabindex += 1
            With lstListPrinter1
                .ClearAll()
                .Style = mystyle
                ' Stacks the list under its label with a 4 pixel gap; the same Top + Height +
                ' starttop pattern repeats for each control below.
                .Top = lbl_prt.Top + lbl_prt.Height + starttop
                .TabIndex = tabindex
                ' 35 * 11.1 = 388.5, and CInt rounds halves to even, giving 388 pixels.
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 11.1)
                .ImageList_NonListboxItems = ImageList_jrlists
                .Icon_Refresh = "18_Refresh.png"
                .Icon_PrinterReady = "19__printer.png"
                .Icon_PrinterNetworkReady = "61_print.png"
                .Icon_PrinterNoInfo = "P62_Prt_aftbef.png"
                .Icon_Error = "62_Prt_aftbef.png"
                ' The info item at index -1 and the check item tagged "prt_refr" are added before
                ' RefreshPrinterlist runs.
                .AddInfoItem(language.Getlangtext(3401), "", -1, "", 0.5F)
                .AddCheckItem(language.Getlangtext(3601), language.Getlangtext(3602), 18, "prt_refr", 18, False, 0.8F, "", "", False)
                .RefreshPrinterlist("")
            End With

            '*******************************************************
            With lbl_tray
                ' Uses a fixed 8 pixel gap rather than starttop, and depends on lstListPrinter1
                ' already having its final Top.
                .Top = lstListPrinter1.Top + lstListPrinter1.Height + 8
                .Text = language.Getlangtext(3100)
            End With

            tabindex += 1
            With lstListFirstPageTray2
                .ClearAll()
                .Icon_Tray = "34_tray.png"
                .Icon_Error = "33_tray.png"
                .Icon_Refresh = "18_refresh.png"
                .Icon_TrayNotused = "31_cancel.png"
                .Style = mystyle
                .Top = lbl_tray.Top + lbl_tray.Height + starttop
                .TabIndex = tabindex
                ' 35 * 9.2 = 322 pixels.
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 9.2)
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddInfoItem(language.Getlangtext(3402), "", -1, "", 0.5F)
                ' Unlike the printer list, no refresh call follows here; the only items added are
                ' this info item and the check item tagged "setfpt".
                .AddCheckItem(language.Getlangtext(3921), language.Getlangtext(3922), 43, "setfpt", 42, False, 0.8F, "", "", False)
            End With

            tabindex += 1
            With btnfirstpagestray
                ' Sits 5 pixels above the tray label on the same row, outside the stacking chain,
                ' so nothing below depends on its position.
                .Top = lbl_tray.Top - 5
                .TabIndex = tabindex

            End With

            tabindex += 1
            With lstListOtherPageTray3
                .ClearAll()
                .Icon_Tray = "34_tray.png"
                .Icon_Error = "33_tray.png"
                .Icon_Refresh = "18_refresh.png"
                .Icon_TrayNotused = "31_cancel.png"
                ' The only list here given extra title info; no items are added to it in this
                ' method.
                .AdditionalTitelInfo = language.Getlangtext(135)
                .Style = mystyle
                ' Placed directly under the first-page tray list with no label between them.
                .Top = lstListFirstPageTray2.Top + lstListFirstPageTray2.Height + starttop
                .TabIndex = tabindex
                ' 35 * 8.2 = 287 pixels.
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 8.2)
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
            End With

            '*******************************************************

            With lbl_prtsett
                .Text = language.Getlangtext(3603)
                .Top = lstListOtherPageTray3.Top + lstListOtherPageTray3.Height + starttop
            End With

            tabindex += 1
            With cbo_befticket
                .ClearAll()
                .Style = mystyle
                .Top = lbl_prtsett.Top + lbl_prtsett.Height + starttop
                .TabIndex = tabindex
                ' 35 * 6.5 = 227.5, which CInt rounds to the even value 228.
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 6.5)
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                ' Added first so that SelectedIndex = 0 below selects this item, tagged "view".
                .AddListboxItemhiddeen(language.Getlangtext(3604), "", 19, "view", 0.8F)
                .AddInfoItem(language.Getlangtext(3401), "", -1, "", 0.5F)
                ' The two option items are tagged "default" and "userdef"; cbo_aftticket uses the
                ' same tags, so only the control tells them apart.
                .AddOptionItem(language.Getlangtext(3611), language.Getlangtext(3605), 43, "default", 42, False, 0.8F, "", "")
                .AddOptionItem(language.Getlangtext(3613), language.Getlangtext(3606), 43, "userdef", 42, False, 0.8F, "", "")
                .AddCheckItem(language.Getlangtext(3607), language.Getlangtext(3608), 35, "settickv", 35, False, 0.8F, "", "", False)
                .SelectedIndex = 0
                ' Set after the items are added and the selection is made.
                .SwapTitelDescription = True
            End With

            tabindex += 1
            ' Built like cbo_befticket, differing only in text ids 3609, 3612 and 3614 and a
            ' smaller popup.
            With cbo_aftticket
                .ClearAll()
                .Style = mystyle
                .Top = cbo_befticket.Top + cbo_befticket.Height + starttop
                .TabIndex = tabindex
                ' 35 * 5.5 = 192.5, rounded to even as 192.
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 5.5)
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddListboxItemhiddeen(language.Getlangtext(3609), "", 19, "view", 0.8F)
                .AddInfoItem(language.Getlangtext(3401), "", -1, "", 0.5F)
                .AddOptionItem(language.Getlangtext(3611), language.Getlangtext(3612), 43, "default", 42, False, 0.8F, "", "")
                .AddOptionItem(language.Getlangtext(3613), language.Getlangtext(3614), 43, "userdef", 42, False, 0.8F, "", "")
                .AddCheckItem(language.Getlangtext(3607), language.Getlangtext(3608), 35, "settickv", 35, False, 0.8F, "", "", False)
                .SelectedIndex = 0
                .SwapTitelDescription = True
            End With
            '*******************************************************
            With lbl_printersett
                ' Reuses text 3607, the same id as the check item title in both ticket combos.
                .Text = language.Getlangtext(3607)
                .Top = cbo_aftticket.Top + cbo_aftticket.Height + starttop
            End With
            tabindex += 1
            With cbo_hochform
                ' Style is assigned before ClearAll here and in the three combos below, the
                ' reverse of the earlier blocks.
                .Style = mystyle
                .ClearAll()
                .TabIndex = tabindex
                .Top = lbl_printersett.Top + lbl_printersett.Height + starttop
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 4.2)
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                ' Each of these four combos starts with a "--" item tagged "refresh", then an item
                ' tagged "0" with an empty title.
                .AddListboxItem("--", "", 18, "refresh", 0.8F)
                ' The two texts are joined without a space, while the next three combos insert " "
                ' between them.
                .AddListboxItem("", language.Getlangtext(3615) + language.Getlangtext(3616), 31, "0", 0.8F)
                .AddListboxItem(language.Getlangtext(3617), language.Getlangtext(3615) + language.Getlangtext(3618), 25, "1", 0.8F)
                .AddListboxItem(language.Getlangtext(3619), language.Getlangtext(3615) + language.Getlangtext(3620), 24, "2", 0.8F)
                .AddListboxItem(language.Getlangtext(3621), language.Getlangtext(3615) + language.Getlangtext(3622), 25, "3", 0.8F)
                .AddListboxItem(language.Getlangtext(3623), language.Getlangtext(3615) + language.Getlangtext(3624), 24, "4", 0.8F)
            End With

            tabindex += 1
            With cbo_duplex
                .Style = mystyle
                .ClearAll()
                .TabIndex = tabindex
                .Top = cbo_hochform.Top + cbo_hochform.Height + starttop
                ' 35 * 3.0 = 105 pixels.
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 3.0)
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddListboxItem("--", "", 18, "refresh", 0.8F)
                .AddListboxItem("", language.Getlangtext(3625) + " " + language.Getlangtext(3616), 31, "0", 0.8F)
                .AddListboxItem(language.Getlangtext(3626), language.Getlangtext(3627), 1, "1", 0.8F)
                ' Tags are not in item order ("3" comes before "2"), so the tag, not the position,
                ' carries the value.
                .AddListboxItem(language.Getlangtext(3628), language.Getlangtext(3629), 2, "3", 0.8F)
                .AddListboxItem(language.Getlangtext(3628), language.Getlangtext(3630), 3, "2", 0.8F)
                .AddListboxItem(language.Getlangtext(3631), language.Getlangtext(3632), 4, "10", 0.8F)
            End With

            tabindex += 1
            With cbo_color
                .Style = mystyle
                .ClearAll()
                .TabIndex = tabindex
                .Top = cbo_duplex.Top + cbo_duplex.Height + starttop
                ' 35 * 2.0 = 70 pixels.
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 2.0)
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddListboxItem("--", "", 18, "refresh", 0.8F)
                .AddListboxItem("", language.Getlangtext(3633) + " " + language.Getlangtext(3616), 31, "0", 0.8F)
                ' Tags here run "3", "2", "1" from top to bottom, and all three items share
                ' description 3635.
                .AddListboxItem(language.Getlangtext(3634), language.Getlangtext(3635), 6, "3", 0.8F)
                .AddListboxItem(language.Getlangtext(3636), language.Getlangtext(3635), 5, "2", 0.8F)
                .AddListboxItem(language.Getlangtext(3637), language.Getlangtext(3635), 65, "1", 0.8F)
            End With

            tabindex += 1
            With cbo_heften
                .Style = mystyle
                .ClearAll()
                .TabIndex = tabindex
                .Top = cbo_color.Top + cbo_color.Height + starttop
                ' 35 * 1.1 = 38.5, rounded to even as 38, which is about the height of one item.
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 1.1)
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddListboxItem("--", "", 18, "refresh", 0.8F)
                .AddListboxItem("", language.Getlangtext(3638) + " " + language.Getlangtext(3616), 31, "0", 0.8F)
                ' Several titles repeat (3639, 3642) and only the descriptions differ; tags run 2,
                ' 3, 7, 4, 5, 6, 8, 9, 10 and 1.
                .AddListboxItem(language.Getlangtext(3639), language.Getlangtext(3640), 24, "2", 0.8F)
                .AddListboxItem(language.Getlangtext(3639), language.Getlangtext(3641), 24, "3", 0.8F)
                .AddListboxItem(language.Getlangtext(3642), language.Getlangtext(3643), 24, "7", 0.8F)
                .AddListboxItem(language.Getlangtext(3642), language.Getlangtext(3644), 24, "4", 0.8F)
                .AddListboxItem(language.Getlangtext(3642), language.Getlangtext(3645), 24, "5", 0.8F)
                .AddListboxItem(language.Getlangtext(3642), language.Getlangtext(3646), 24, "6", 0.8F)
                .AddListboxItem(language.Getlangtext(3639), language.Getlangtext(3647), 24, "8", 0.8F)
                .AddListboxItem(language.Getlangtext(3639), language.Getlangtext(3648), 24, "9", 0.8F)
                ' The only item in this combo with an empty description.
                .AddListboxItem(language.Getlangtext(3649), "", 24, "10", 0.8F)
                .AddListboxItem(language.Getlangtext(3650), language.Getlangtext(3651), 24, "1", 0.8F)
            End With

        Catch ex As Exception
            ' Controls after the one that threw keep their previous position and items; the
            ' message goes to the shared log with the flag set to True.
            serialize.mylog.AddLogData("Set View:", "Error while setview printer " & ex.Message, True)
        End Try
    End Sub
End Class
