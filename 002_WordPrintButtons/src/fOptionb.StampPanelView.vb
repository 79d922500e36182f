' Builds the stamp options view of the form in one pass: each control gets the shared list style
' and image list, is filled with localized items from Getlangtext, and is placed a fixed gap below
' the control before it. SetView_pnl_Stanps works through the controls top to bottom. A running
' counter gives each control the next tab index, so tab order follows the order of the code.
' pnl_stampdesigner and pnl_stamp_ownpic are given the same spot and start hidden. Any exception
' stops the layout and is written to the log rather than raised.
Imports DalleRa.QualaRio.FluentModule

Partial Friend Class fOptionb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Item metrics are written into mystyle before any control receives it, so every list below
    ''' draws 35-pixel rows with the title at 2 and the description at 17.
    ''' </summary>
    Private Sub SetView_pnl_Stanps(ByVal mystyle As DalleRa.QualaRio.FluentModule.Myliststyle)
        Try


            ' myw is the running tab index, starting at 1000; myh is the vertical gap in pixels
            ' between stacked controls.
            Dim myw As Integer = 1000
            Dim myh As Integer = 4


            mystyle.ListItemStyle.TextTop = 2
            mystyle.ListItemStyle.DescrStyle.TextTop = 17
            mystyle.ListItemStyle.ItemHeight = 35

            With lbl_stamptype
                .Text = Getlangtext(3700)
                .Top = 8
            End With

            With txt_stampname
                .TabIndex = myw
                .Items.Clear()
                .AddTextBoxItem("", Getlangtext(473), 64, "", 0.8)
                .Style = mystyle
                .ImageList = ImageList_jrlists
                ' Each Top is the previous control's Top plus its Height plus myh; with a label
                ' Height of 13 this gives 8 + 13 + 4 = 25.
                .Top = lbl_stamptype.Top + lbl_stamptype.Height + myh
                .Font = lstpages.Style.ListItemStyle.DrawingFont
                .TabIndex = myw
            End With

            myw = myw + 1
            With cbo_stamptype
                .ClearAll()
                .Style = mystyle
                .Top = txt_stampname.Top + txt_stampname.Height + myh
                .TabIndex = myw
                ' The popup height is counted in rows: 35 × 6.3 = 220.5, room for about six items.
                .PopupListHeight = mystyle.ListItemStyle.ItemHeight * 6.3
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddListboxItem(Getlangtext(3701), Getlangtext(3702), 90, "design", 0.8)
                .AddListboxItem(Getlangtext(3703), Getlangtext(463), 91, "grafik", 0.8)
                ' The info item with image -1 separates the two stamp types from the check item
                ' below it.
                .AddInfoItem(Getlangtext(3401), "", -1, "", 0.5)

                .AddCheckItem(Getlangtext(3704), Getlangtext(3705), 38, "choosefile", 38, False, 0.8, "", "", False)
            End With

            With lbl_stempeleinfopt
                .Top = cbo_stamptype.Top + cbo_stamptype.Height + myh
                .Text = Getlangtext(3706)
            End With

            myw = myw + 1
            With cbo_stampposition
                .ClearAll()
                .Style = mystyle
                .Top = lbl_stempeleinfopt.Top + lbl_stempeleinfopt.Height + myh
                .TabIndex = myw
                ' 35 × 10.3 = 360.5, enough for the ten position entries without scrolling.
                .PopupListHeight = mystyle.ListItemStyle.ItemHeight * 10.3
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AdditionalOptionInfo = Getlangtext(3707)

                ' The first entry carries value 9 and the rest carry 0 to 8, so list index and
                ' value differ: index 0 holds 9, index 1 holds 0.
                .AddListboxItem(Getlangtext(459), "", 101, 9, 0.8)
                .AddListboxItem(Getlangtext(450), "", 92, 0, 0.8)
                .AddListboxItem(Getlangtext(451), "", 93, 1, 0.8)
                .AddListboxItem(Getlangtext(452), "", 94, 2, 0.8)
                .AddListboxItem(Getlangtext(453), "", 95, 3, 0.8)
                .AddListboxItem(Getlangtext(454), "", 96, 4, 0.8)
                .AddListboxItem(Getlangtext(455), "", 97, 5, 0.8)
                .AddListboxItem(Getlangtext(456), "", 98, 6, 0.8)
                .AddListboxItem(Getlangtext(457), "", 99, 7, 0.8)
                .AddListboxItem(Getlangtext(458), "", 100, 8, 0.8)
                .AddInfoItem(Getlangtext(3402), "", -1, "", 0.5)
                ' Each check item is identified by its string key, such as "chkignoremargin",
                ' rather than by its position.
                .AddCheckItem(Getlangtext(460), Getlangtext(3708), 43, "chkignoremargin", 42, False, 0.4, Getlangtext(460), "", False)
                .AddCheckItem(Getlangtext(461), Getlangtext(3709), 43, "chkfixedsize", 42, False, 0.4, Getlangtext(461), "", False)
                .AddCheckItem(Getlangtext(462), Getlangtext(3710), 43, "chkholdindokument", 42, False, 0.4, Getlangtext(462), "", False)
                .AddCheckItem(Getlangtext(406), Getlangtext(3711), 43, "chkWatermark", 42, False, 0.4, Getlangtext(406), "", False)
                .SwapCheckInfosToTitel = True

            End With
            myw = myw + 1
            With gb_stamppos
                ' The group box sits 5 pixels above the position list so it frames it, and it
                ' takes the next tab index after the list.
                .Top = cbo_stampposition.Top - 5
                .TabIndex = myw
            End With

            ' The two coordinate boxes follow the group box in tab order, at 1004 and 1005.
            myw = myw + 1
            txt_stampx.TabIndex = myw
            myw = myw + 1
            txt_stampy.TabIndex = myw

            myw = myw + 1
            With cbo_stamppage
                .ClearAll()
                ' Both ClearAll and Items.Clear run before the list is rebuilt.
                .Items.Clear()
                .Style = mystyle
                .Top = cbo_stampposition.Top + cbo_stampposition.Height + myh
                .TabIndex = myw

                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists

                ' The hidden item is the first one added, so SelectedIndex 0 below selects it
                ' rather than a page check.
                .AddListboxItemhiddeen(Getlangtext(3712), "", 30, "", 0.8)

                .AddCheckItem(Getlangtext(400), "", 43, "chkshowfistpage", 42, False, 0.4, Getlangtext(400), "", False)
                .AddCheckItem(Getlangtext(401), "", 43, "chkshowlastpage", 42, False, 0.4, Getlangtext(401), "", False)
                .AddCheckItem(Getlangtext(402), "", 43, "chkshowevenpage", 42, False, 0.4, Getlangtext(402), "", False)
                .AddCheckItem(Getlangtext(403), "", 43, "chkshowoddpage", 42, False, 0.4, Getlangtext(403), "", False)
                .SelectedIndex = 0
                .SwapTitelDescription = True
            End With
            With lbl_stempeldesview
                .Top = cbo_stamppage.Top + cbo_stamppage.Height + myh
            End With

            myw = myw + 1
            ' Both panels get the same Top below lbl_stempeldesview and differ only in Left (17
            ' and 20). Both start hidden.
            With pnl_stampdesigner
                .Top = lbl_stempeldesview.Top + lbl_stempeldesview.Height + myh
                .Left = 17
                .Visible = False
                .TabIndex = myw
            End With

            myw = myw + 1
            With pnl_stamp_ownpic
                .Top = lbl_stempeldesview.Top + lbl_stempeldesview.Height + myh
                .Left = 20
                .Visible = False
                .TabIndex = myw
            End With


            ' Tab index 1009 is assigned to nothing, so txt_stamptext receives 1010.
            myw = myw + 1


            myw = myw + 1
            With txt_stamptext
                ' Top restarts at 8 here, so this part of the layout does not depend on the
                ' controls placed above.
                .Top = 8
                .Items.Clear()
                .AddTextBoxItem("", Getlangtext(3713), 64, "", 0.8)
                .Style = mystyle
                .ImageList = ImageList_jrlists
                .Font = lstpages.Style.ListItemStyle.DrawingFont
                .TabIndex = myw
            End With

            myw = myw + 1
            With cbo_stampsize
                .ClearAll()
                .Style = mystyle
                .Top = txt_stamptext.Top + txt_stamptext.Height + myh
                .TabIndex = myw
                .PopupListHeight = mystyle.ListItemStyle.ItemHeight * 6.3
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AdditionalOptionInfo = Getlangtext(407)
                ' Size values run 0 to 4 in list order, so here index and value match.
                .AddListboxItem(Getlangtext(420), "", 57, 0, 0.2)
                .AddListboxItem(Getlangtext(421), "", 57, 1, 0.4)
                .AddListboxItem(Getlangtext(422), "", 57, 2, 0.6)
                .AddListboxItem(Getlangtext(423), "", 57, 3, 0.8)
                .AddListboxItem(Getlangtext(424), "", 57, 4, 1)
            End With
            myw = myw + 1
            With cbo_stampstyle
                .ClearAll()
                .Style = mystyle
                .Top = cbo_stampsize.Top + cbo_stampsize.Height + myh
                .TabIndex = myw
                .PopupListHeight = mystyle.ListItemStyle.ItemHeight * 6.3
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AdditionalOptionInfo = Getlangtext(3714)
                ' Style values 0 to 3 match list order and use images 102 to 105.
                .AddListboxItem(Getlangtext(430), "", 102, 0, 1)
                .AddListboxItem(Getlangtext(431), "", 103, 1, 1)
                .AddListboxItem(Getlangtext(432), "", 104, 2, 1)
                .AddListboxItem(Getlangtext(433), "", 105, 3, 1)
            End With
            myw = myw + 1
            ' The three buttons and the track bar end the tab order at 1013 to 1016.
            btn_stampfontchoose.TabIndex = myw
            myw = myw + 1
            btn_stampcolorchoose.TabIndex = myw
            myw = myw + 1
            btn_stampstampcolorchoose.TabIndex = myw

            myw = myw + 1
            trb_stampangel.TabIndex = myw

        Catch ex As Exception
            ' Only the message is logged. Controls after the failing step keep whatever state they
            ' had before this call.
            serialize.mylog.AddLogData("Set View:", "Error while setview stamps " & ex.Message, True)
        End Try
    End Sub
End Class
