' Lays out and fills a save-as panel on the form: labels and list controls are stacked top to
' bottom, each placed a fixed gap below the one before, and each list is cleared and refilled with
' localized entries from language.Getlangtext. One style object is adjusted first and then handed
' to every list control, so popup heights computed from ItemHeight use the adjusted row height.
' Some controls deliberately share a position: the three filename combos sit on one row, and the
' two option combos under lbl_opt overlap. Any exception stops the layout at that step and is only
' logged.
Imports DalleRa.QualaRio.FluentModule
Imports DalleRa.QualaRio
Partial Class fOptionb
    Inherits System.Windows.Forms.Form

#Region " Set View "

    ''' <summary>
    ''' Applies the row metrics to mystyle before any control receives it, so every list below uses
    ''' a text offset of 2, a description offset of &amp;H11 and a row height of 35.
    ''' </summary>
    Private Sub SetView_pnl_PDF(mystyle As Myliststyle)
        Try
            ' Incremented before each focusable control, so tab order runs 401 (cbo_filetype)
            ' through 409 (lstpagespdf); labels get no tab index.
            Dim mytabindex As Integer = 400
            ' Gap used both at the top of the panel and between every stacked control.
            Dim abstandoben As Integer = 4


            mystyle.ListItemStyle.TextTop = 2
            mystyle.ListItemStyle.DescrStyle.TextTop = &H11
            ' Base for every PopupListHeight below, e.g. 35 × 8.1 = 283.5 for cbo_filetype and 35
            ' × 4.1 = 143.5 for cbo_dfxpsopt.
            mystyle.ListItemStyle.ItemHeight = 35


            With Me.lbl_saveas
                .Text = language.Getlangtext(1069)

                .Top = abstandoben
            End With

            mytabindex += 1
            With Me.cbo_filetype
                .ClearAll()
                .Style = mystyle
                ' Chained placement: with the label at 4, the combo's top is 4 + label height + 4;
                ' moving or resizing any control shifts everything computed from it further down.
                .Top = Me.lbl_saveas.Top + Me.lbl_saveas.Height + abstandoben
                .TabIndex = mytabindex

                ' Sized for about eight rows, the full list when the version check below passes.
                .PopupListHeight = mystyle.ListItemStyle.ItemHeight * 8.1
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                ' The last argument is the item's key ("1" here); keys are added in the order
                ' 1,4,7,5,8,2,3,6, so code reading the choice must use the key, not the list
                ' position.
                .AddListboxItem(language.Getlangtext(1060), "", 8, CInt(1).ToString)
                ' Below 120 only the first entry exists, although the popup height stays at 8.1
                ' rows.
                If mywordversion >= 120 Then
                    .AddListboxItem(language.Getlangtext(1063), "", 11, CInt(4).ToString)
                    ' This entry and the one with key "8" share description text 1068 and differ
                    ' only in title and image.
                    .AddListboxItem(language.Getlangtext(1066), language.Getlangtext(1068), 106, CInt(7).ToString)
                    .AddListboxItem(language.Getlangtext(1064), "", 12, CInt(5).ToString)
                    .AddListboxItem(language.Getlangtext(1067), language.Getlangtext(1068), 107, CInt(8).ToString)
                    .AddListboxItem(language.Getlangtext(1061), "", 9, CInt(2).ToString)
                    .AddListboxItem(language.Getlangtext(1062), "", 7, CInt(3).ToString)
                    .AddListboxItem(language.Getlangtext(1065), "", 10, CInt(6).ToString)
                End If

            End With

            With Me.lbl_saveunt

                .Text = language.Getlangtext(1050)


                .Top = Me.cbo_filetype.Top + Me.cbo_filetype.Height + abstandoben
            End With

            mytabindex += 1
            ' Holds two action entries, an info heading and a check item; the check item reuses
            ' the tag "choosefile" of the second entry, so a lookup by tag alone cannot tell them
            ' apart.
            With Me.txt_path
                .ClearAll()
                .Style = mystyle
                .Top = Me.lbl_saveunt.Top + Me.lbl_saveunt.Height + abstandoben
                .TabIndex = mytabindex
                'hier die anzahl der Zeilen angeben =>x.x

                .PopupListHeight = mystyle.ListItemStyle.ItemHeight * 6.3
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddListboxItem(language.Getlangtext(1050), language.Getlangtext(3800), 13, "saveas", 0.8)
                .AddListboxItem(language.Getlangtext(1054), language.Getlangtext(3801), 14, "choosefile", 0.8)
                .AddInfoItem(language.Getlangtext(3401), "", -1, "", 0.5)
                .AddCheckItem(language.Getlangtext(3802), language.Getlangtext(3803), 38, "choosefile", 38, False, 0.8)
            End With

            mytabindex += 1
            ' The three filename combos are filled with the same eight entries, keys "1" to "8",
            ' so any of them can offer every naming part.
            With Me.cbo_fname1
                .ClearAll()
                .Style = mystyle
                .Top = Me.txt_path.Top + Me.txt_path.Height + abstandoben
                .TabIndex = mytabindex
                'hier die anzahl der Zeilen angeben =>x.x

                .PopupListHeight = mystyle.ListItemStyle.ItemHeight * 8.3
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddListboxItem(language.Getlangtext(1070), language.Getlangtext(1090), 31, CInt(1).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1071), language.Getlangtext(1091), 38, CInt(2).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1072), language.Getlangtext(1092), 64, CInt(3).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1073), language.Getlangtext(1093), 83, CInt(4).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1074), language.Getlangtext(1094), &H54, CInt(5).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1075), language.Getlangtext(1095), &H57, CInt(6).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1076), language.Getlangtext(1096), &H56, CInt(7).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1077), language.Getlangtext(1097), &H55, CInt(8).ToString, 0.8)
            End With

            mytabindex += 1
            With Me.cbo_fname2
                .ClearAll()
                .Style = mystyle
                ' Takes cbo_fname1's top instead of stacking, putting all three filename combos on
                ' one row; only their vertical position is set here.
                .Top = Me.cbo_fname1.Top
                .TabIndex = mytabindex
                'hier die anzahl der Zeilen angeben =>x.x

                .PopupListHeight = mystyle.ListItemStyle.ItemHeight * 8.3
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddListboxItem(language.Getlangtext(1070), language.Getlangtext(1090), 31, CInt(1).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1071), language.Getlangtext(1091), 38, CInt(2).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1072), language.Getlangtext(1092), 64, CInt(3).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1073), language.Getlangtext(1093), 83, CInt(4).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1074), language.Getlangtext(1094), &H54, CInt(5).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1075), language.Getlangtext(1095), &H57, CInt(6).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1076), language.Getlangtext(1096), &H56, CInt(7).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1077), language.Getlangtext(1097), &H55, CInt(8).ToString, 0.8)
            End With

            mytabindex += 1
            With Me.cbo_fname3
                .ClearAll()
                .Style = mystyle
                ' Same row as cbo_fname1, and this combo's bottom is what lbl_opt is measured
                ' from.
                .Top = Me.cbo_fname1.Top
                .TabIndex = mytabindex
                'hier die anzahl der Zeilen angeben =>x.x

                .PopupListHeight = mystyle.ListItemStyle.ItemHeight * 8.3
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddListboxItem(language.Getlangtext(1070), language.Getlangtext(1090), 31, CInt(1).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1071), language.Getlangtext(1091), 38, CInt(2).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1072), language.Getlangtext(1092), 64, CInt(3).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1073), language.Getlangtext(1093), 83, CInt(4).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1074), language.Getlangtext(1094), &H54, CInt(5).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1075), language.Getlangtext(1095), &H57, CInt(6).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1076), language.Getlangtext(1096), &H56, CInt(7).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1077), language.Getlangtext(1097), &H55, CInt(8).ToString, 0.8)
            End With


            With Me.lbl_opt

                .Text = language.Getlangtext(1045)


                ' Because the three filename combos share one top, this relies on cbo_fname3
                ' having the height of the row.
                .Top = Me.cbo_fname3.Top + Me.cbo_fname3.Height + abstandoben
            End With

            mytabindex += 1
            With Me.cbo_wordsaveopt
                .ClearAll()
                .Style = mystyle
                ' Occupies the same spot as cbo_dfxpsopt below; both are filled here regardless of
                ' which is visible.
                .Top = Me.lbl_opt.Top + Me.lbl_opt.Height + abstandoben
                .TabIndex = mytabindex
                'hier die anzahl der Zeilen angeben =>x.x

                .PopupListHeight = mystyle.ListItemStyle.ItemHeight * 6.1
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists

                ' Index 0, which SelectedIndex = 0 further down selects, so this list opens on
                ' this hidden entry.
                .AddListboxItemhiddeen(language.Getlangtext(3001) & " " & language.Getlangtext(1060), "", 37, "", 0.8) ''nur dokument speichern
                .AddInfoItem(language.Getlangtext(3402), "", -1, "", 0.5)
                ' These two check items pass extra texts 1046 and 1047 beyond the plain checks
                ' below.
                .AddCheckItem(language.Getlangtext(1055), "", 43, "schrsch", 42, False, 0.8, language.Getlangtext(1046), "", False)
                .AddCheckItem(language.Getlangtext(1056), "", 43, "forminh", 42, False, 0.8, language.Getlangtext(1047), "", False)

                .AddCheckItem(language.Getlangtext(1057), "", 38, "dokoeffnpassw", 38, False, 0.8)
                .AddCheckItem(language.Getlangtext(1058), "", 38, "dokchangepassw", 38, False, 0.8)
                .SelectedIndex = 0
                .SwapTitelDescription = True
            End With

            mytabindex += 1
            With Me.cbo_dfxpsopt
                .ClearAll()
                .Style = mystyle
                ' Same top as cbo_wordsaveopt, so the two option combos overlap.
                .Top = Me.lbl_opt.Top + Me.lbl_opt.Height + abstandoben
                .TabIndex = mytabindex
                'hier die anzahl der Zeilen angeben =>x.x

                .PopupListHeight = mystyle.ListItemStyle.ItemHeight * 4.1
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddListboxItem(language.Getlangtext(1040), language.Getlangtext(1041), 89, "saveas", 0.8)
                .AddListboxItem(language.Getlangtext(1042), language.Getlangtext(1043), 88, "saveas", 0.8)
                .AddInfoItem(language.Getlangtext(3402), "", -1, "", 0.5)
                ' Its extra text repeats the title text 1044.
                .AddCheckItem(language.Getlangtext(1044), "", 43, "open", 42, False, 0.8, language.Getlangtext(1044), "", False)

                .SwapCheckInfosToTitel = True
            End With


            mytabindex += 1
            With Me.cbo_wasver
                .Style = mystyle
                .ClearAll()
                .TabIndex = mytabindex
                ' Measured from cbo_dfxpsopt, not cbo_wordsaveopt, so the gap here follows
                ' cbo_dfxpsopt's height even where the other combo is shown.
                .Top = Me.cbo_dfxpsopt.Top + Me.cbo_dfxpsopt.Height + abstandoben
                .PopupListHeight = mystyle.ListItemStyle.ItemHeight * 5.4
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                ' Keys "0" and "7" for the two main choices; both share description 1010.
                .AddListboxItem(language.Getlangtext(1011), language.Getlangtext(1010), &H47, CInt(0).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1012), language.Getlangtext(1010), &H47, CInt(7).ToString, 0.8)
                .AddInfoItem(language.Getlangtext(1020), "", -1, "infa", 0.5)
                ' The two option items share title 1021 and differ only by description and by key
                ' "1" or "2".
                .AddOptionItem(language.Getlangtext(1021), language.Getlangtext(1022), 43, CInt(1).ToString, 42, False, 0.8)
                .AddOptionItem(language.Getlangtext(1021), language.Getlangtext(1023), 43, CInt(2).ToString, 42, False, 0.8)
                .AddCheckItem(language.Getlangtext(1024), "", 43, "dokeig", 42, False, 0.8)
                .AddCheckItem(language.Getlangtext(1025), "", 43, "dokstr", 42, False, 0.8)
                .AddInfoItem(language.Getlangtext(1030), "", -1, "pdfinfo", 0.5)
                .AddCheckItem(language.Getlangtext(1017) & " " & language.Getlangtext(1031), "", 43, "iso", 42, False, 0.8)
                .AddCheckItem(language.Getlangtext(1018) & " " & language.Getlangtext(1032), "", 43, "bitmapfont", 42, False, 0.8)
                .AddCheckItem(language.Getlangtext(1033), "", 43, "pdfpassw", 42, False, 0.8)
                ' Shares title 1033 with the previous item; the tags "pdfpassw" and
                ' "pdfchangepassw" are what separate them.
                .AddCheckItem(language.Getlangtext(1033), language.Getlangtext(501), 38, "pdfchangepassw", 38, False, 0.8)
                .AddInfoItem(language.Getlangtext(1035), "", -1, "xpsinfo", 0.5)
                .AddCheckItem(language.Getlangtext(1036), "", 43, "xpseing", 42, False, 0.8)

            End With

            With Me.lbl_bereich

                .Text = language.Getlangtext(1001)


                .Top = Me.cbo_wasver.Top + Me.cbo_wasver.Height + abstandoben
            End With
            mytabindex += 1
            ' Starts with an info heading, so the four page-range entries with keys "0" to "3"
            ' follow it rather than starting the list.
            With Me.lstpagespdf
                .Style = mystyle
                .ClearAll()
                .TabIndex = mytabindex
                .Top = Me.lbl_bereich.Top + Me.lbl_bereich.Height + abstandoben
                .PopupListHeight = mystyle.ListItemStyle.ItemHeight * 3.8
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddInfoItem(language.Getlangtext(3804), "", -1, "", 0.5)
                .AddListboxItem(language.Getlangtext(1002), language.Getlangtext(3805), 71, CInt(0).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1004), language.Getlangtext(3806), 72, CInt(1).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1003), language.Getlangtext(3807), 70, CInt(2).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(1005), language.Getlangtext(3808), 73, CInt(3).ToString, 0.8)
            End With

            With Me.lbl_pdffrom
                .Text = language.Getlangtext(1006)
                ' The from and to labels get the same top, forming one row under the page list.
                .Top = Me.lstpagespdf.Top + Me.lstpagespdf.Height + abstandoben
            End With
            With Me.lbl_pdfto
                .Text = language.Getlangtext(1007)
                .Top = Me.lstpagespdf.Top + Me.lstpagespdf.Height + abstandoben

            End With

            ' Each up-down control is aligned with its label's top, so the last row holds label
            ' and field for both ends of the range.
            Me.nupd_from.Top = Me.lbl_pdffrom.Top
            Me.nupd_to.Top = Me.lbl_pdfto.Top

        Catch ex As Exception
            ' Only the message is logged; steps after the failing one are skipped, so later
            ' controls keep whatever position and content they had before.
            mylog.AddLogData("Set View:", "Error while setview saveas " & ex.Message, True)
        End Try
    End Sub

#End Region


End Class
