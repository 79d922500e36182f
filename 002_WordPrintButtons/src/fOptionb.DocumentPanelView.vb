' Lays out the document panel of the form from top to bottom and fills its list controls. One
' method places each label, text box and list control below the one before it, using a shared gap
' of 4 pixels. It gives the focusable controls rising tab indices starting at 301, and fills the
' lists with text looked up by number, each item's value being an enum converted to its integer
' string. The style object passed in is adjusted first, so its item height drives every popup
' height. Any exception is caught and logged, so the form still opens with whatever was placed
' before the failure.
Imports DalleRa


Partial Class fOptionb
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Expects the controls, image list, language lookup and log to exist already; it calls
    ''' ClearAll on every list before adding items, so calling it again rebuilds the lists rather
    ''' than adding duplicates.
    ''' </summary>
    Private Sub SetView_pnl_dokument(ByVal mystyle As QualaRio.FluentModule.Myliststyle)
        'pnl_dokument
        Try
            ' The counter is raised before each focusable control, so they get 301 (lstpages),
            ' 302, 303, 304, 305, 306, 307 and 308 (cbo_printoptions) in that order, and the
            ' labels get no tab index.
            Dim mytabindex As Integer = 300
            ' Used as the vertical gap between stacked controls and as the panel's top margin, so
            ' changing it moves every control that is placed relative to another.
            Dim top As Integer = 4

            ' These values go onto mystyle before any list takes it as its Style, and the item
            ' height of 35 is the base of each PopupListHeight below.
            mystyle.ListItemStyle.TextTop = 2
            mystyle.ListItemStyle.DescrStyle.TextTop = 17
            mystyle.ListItemStyle.ItemHeight = 35

            With lbl_drucken
                .Top = top
                .Text = language.Getlangtext(3000)
            End With


            '###lstpages 4
            mytabindex = mytabindex + 1
            With lstpages
                .Style = mystyle
                .ClearAll()
                .TabIndex = mytabindex
                ' Layout chains from here: each control's Top is read after the control above it
                ' has been placed, so reordering these blocks would stack controls on stale
                ' positions. With lbl_drucken at 4, this is 4 + its height + 4.
                .Top = lbl_drucken.Top + lbl_drucken.Height + top
                ' 35 * 11.1 = 388.5 pixels, enough room for about eleven items before the popup
                ' has to scroll.
                .PopupListHeight = mystyle.ListItemStyle.ItemHeight * 11.1 'max. Tiefe in Pixel
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddInfoItem(language.Getlangtext(3900), "", -1, "", 0.5)
                ' The value string is the enum's integer, so code reading the selection has to
                ' parse it back to the fmenu.pages value.
                .AddListboxItem(language.Getlangtext(3901), language.Getlangtext(3902), 71, Convert.ToInt32(fmenu.pages.AllOdd).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(3903), language.Getlangtext(3904), 72, Convert.ToInt32(fmenu.pages.AllPair).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(3905), language.Getlangtext(3906), 70, Convert.ToInt32(fmenu.pages.ChosenPages).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(3907), language.Getlangtext(3908), 73, Convert.ToInt32(fmenu.pages.All).ToString, 0.8)
                .AddInfoItem(language.Getlangtext(3909), "", -1, "", 0.5)
                ' Uses the same caption text (3909) as the info item just above it, with its own
                ' description text.
                .AddListboxItem(language.Getlangtext(3909), language.Getlangtext(3910), -1, Convert.ToInt32(fmenu.pages.Row).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(3911), language.Getlangtext(3912), -1, Convert.ToInt32(fmenu.pages.FrontBack).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(3913), language.Getlangtext(3914), -1, Convert.ToInt32(fmenu.pages.BackFront).ToString, 0.8)
                .AddInfoItem(language.Getlangtext(3402), "", -1, "", 0.5)
                ' These two option items carry the plain strings "unger" and "gera" as values
                ' rather than enum integers.
                .AddOptionItem(language.Getlangtext(117), language.Getlangtext(3915), 43, "unger", 42, False, 0.8, language.Getlangtext(117), "")
                .AddOptionItem(language.Getlangtext(116), language.Getlangtext(3916), 43, "gera", 42, False, 0.8, language.Getlangtext(116), "")
                ' If info items count as entries, index 3 is the ChosenPages item: 0 is the 3900
                ' header, 1 AllOdd, 2 AllPair, 3 ChosenPages.
                .SelectedIndex = 3
                .SwapCheckInfosToTitel = True
            End With

            '###lblPrPages
            With lblPrPages
                ' lblPrPages, txtPrPages and lblsplitDok all take the same Top, so they share one
                ' row directly under lstpages.
                .Top = lstpages.Top + lstpages.Height + top
                .Tag = 145
                ' The text number is kept in Tag and read back through Val, so changing Tag alone
                ' is enough to switch the label to another text.
                .Text = language.Getlangtext(Val(lblPrPages.Tag))
            End With


            '###txtPrPages 5
            mytabindex = mytabindex + 1
            With txtPrPages
                .Top = lstpages.Top + lstpages.Height + top
                .TabIndex = mytabindex
            End With

            '###lblsplitDok
            With lblsplitDok
                .Top = lstpages.Top + lstpages.Height + top
                .Tag = 115
                .Text = language.Getlangtext(Val(lblsplitDok.Tag))
            End With

            '###txtsplitDok
            mytabindex = mytabindex + 1
            With txtsplitDok
                ' Aligned to its own label rather than to lstpages, so it follows the label if
                ' that row moves.
                .Top = lblsplitDok.Top
                .TabIndex = mytabindex
            End With

            '###chksort 6
            mytabindex = mytabindex + 1
            With chksort
                .Style = mystyle
                .ClearAll()
                .TabIndex = mytabindex
                ' Placed under txtPrPages, not lstpages, with a double gap of 8.
                .Top = txtPrPages.Top + txtPrPages.Height + top * 2
                .PopupListHeight = mystyle.ListItemStyle.ItemHeight * 5.5 'max. Tiefe in Pixel
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                ' The descriptions are literal samples of the page order each choice produces;
                ' these items carry an empty value, so a selection here can only be told apart by
                ' position or text.
                .AddListboxItem(language.Getlangtext(3917), "1;2;3 1;2;3 1;2;3", 22, "", 0.8)
                .AddListboxItem(language.Getlangtext(3918), "1;1;1 2;2;2 3;3;3", 23, "", 0.8)
                .AddListboxItem(language.Getlangtext(3919), "3;2;1 3;2;1 3;2;1", 22, "", 0.8)
                .AddListboxItem(language.Getlangtext(3920), "3;3;3 2;2;2 1;1;1", 23, "", 0.8)
            End With

            '###lstKonzeptdr 7
            mytabindex = mytabindex + 1
            With lstKonzeptdr
                .Style = mystyle
                .ClearAll()
                .TabIndex = mytabindex
                ' 35 * 7.1 = 248.5 pixels of popup, room for the six items added below.
                .Top = chksort.Top + chksort.Height + top
                .PopupListHeight = mystyle.ListItemStyle.ItemHeight * 7.1 'max. Tiefe in Pixel
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                .AddListboxItem(language.Getlangtext(200), "", 24, Convert.ToInt32(fmenu.konzept.oneonone).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(201), "", 25, Convert.ToInt32(fmenu.konzept.nup).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(202), "", 26, Convert.ToInt32(fmenu.konzept.rotate180).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(203), "", 27, Convert.ToInt32(fmenu.konzept.copy).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(204), "", 28, Convert.ToInt32(fmenu.konzept.brochure).ToString, 0.8)
                .AddListboxItem(language.Getlangtext(205), "", 29, Convert.ToInt32(fmenu.konzept.booklet).ToString, 0.8)
            End With

            '###lblAnzKop
            With lblAnzKop
                .Top = lstKonzeptdr.Top + lstKonzeptdr.Height + top
                .Tag = 144
                .Text = language.Getlangtext(Val(lblAnzKop.Tag))
            End With

            '###txtAnzKop 8
            mytabindex = mytabindex + 1
            With txtAnzKop
                .TabIndex = mytabindex
                ' Shares its label's row; its Top comes from lblAnzKop, which sits below
                ' lstKonzeptdr.
                .Top = lblAnzKop.Top
            End With


            'cbo_scalepagesize 9
            mytabindex = mytabindex + 1
            With cbo_scalepagesize
                .Style = mystyle
                .ClearAll()
                .TabIndex = mytabindex
                ' A triple gap (12 pixels) separates this list from the copy-count row.
                .Top = txtAnzKop.Top + txtAnzKop.Height + top + top + top
                ' No items are added to this list here, so after ClearAll it stays empty until
                ' something else fills it.
                .PopupListHeight = mystyle.ListItemStyle.ItemHeight * 6.1 'max. Tiefe in Pixel
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists

            End With

            'lbl_propt
            With lbl_propt
                ' Uses a fixed 8 pixels rather than the top variable, so this gap does not change
                ' when top does.
                .Top = cbo_scalepagesize.Top + cbo_scalepagesize.Height + 8
                ' The same text number 4190 is used for this label and for both the hidden first
                ' item and the first header inside cbo_printoptions.
                .Text = language.Getlangtext(4190)
            End With

            '###cbo_printoptions 10
            mytabindex = mytabindex + 1
            With cbo_printoptions
                .Style = mystyle
                .ClearAll()
                .TabIndex = mytabindex
                .Top = lbl_propt.Top + lbl_propt.Height + top
                .PopupListHeight = mystyle.ListItemStyle.ItemHeight * 5 'max. Tiefe in Pixel
                ' Added right after ClearAll, so the hidden item sits first in the list ahead of
                ' the three header groups.
                .AddListboxItemhiddeen(language.Getlangtext(4190), "", 41, "", 0.6)
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                ' The first header group holds seven tristate items (4100 to 4106), the second ten
                ' (4130 to 4139), and the third two (4160 and 4161).
                .AddInfoItem(language.Getlangtext(4190), "", -1, "", 1)
                ' Each tristate item's value is a miscprintpages.booleanvals integer as a string;
                ' only the items for 4101, 4133 and 4135 pass True in the tenth argument.
                .AddTristateCheckItem(language.Getlangtext(4100), "", 43, Convert.ToInt32(miscprintpages.booleanvals.[false]).ToString, 42, 0, 0.8, language.Getlangtext(4110), language.Getlangtext(4120), False, 31)
                .AddTristateCheckItem(language.Getlangtext(4101), "", 43, Convert.ToInt32(miscprintpages.booleanvals.[true]).ToString, 42, 0, 0.8, language.Getlangtext(4111), language.Getlangtext(4121), True, 31)
                .AddTristateCheckItem(language.Getlangtext(4102), "", 43, Convert.ToInt32(miscprintpages.booleanvals.histrue).ToString, 42, 0, 0.8, language.Getlangtext(4112), language.Getlangtext(4122), False, 31)
                .AddTristateCheckItem(language.Getlangtext(4103), "", 43, Convert.ToInt32(miscprintpages.booleanvals.shistrue).ToString, 42, 0, 0.8, language.Getlangtext(4113), language.Getlangtext(4123), False, 31)
                .AddTristateCheckItem(language.Getlangtext(4104), "", 43, Convert.ToInt32(miscprintpages.booleanvals.automatic).ToString, 42, 0, 0.8, language.Getlangtext(4114), language.Getlangtext(4124), False, 31)
                .AddTristateCheckItem(language.Getlangtext(4105), "", 43, Convert.ToInt32(miscprintpages.booleanvals.ifneeded).ToString, 42, 0, 0.8, language.Getlangtext(4115), language.Getlangtext(4125), False, 31)
                .AddTristateCheckItem(language.Getlangtext(4106), language.Getlangtext(4109), 43, Convert.ToInt32(miscprintpages.booleanvals.color19).ToString, 42, 0, 0.8, language.Getlangtext(4116), language.Getlangtext(4126), False, 31)
                .AddInfoItem(language.Getlangtext(4191), "", -1, "", 1)
                .AddTristateCheckItem(language.Getlangtext(4130), "", 43, Convert.ToInt32(miscprintpages.booleanvals.BackAutomatic).ToString, 42, 0, 0.8, language.Getlangtext(4140), language.Getlangtext(4150), False, 31)
                .AddTristateCheckItem(language.Getlangtext(4131), "", 43, Convert.ToInt32(miscprintpages.booleanvals.daq).ToString, 42, 0, 0.8, language.Getlangtext(4141), language.Getlangtext(4151), False, 31)
                .AddTristateCheckItem(language.Getlangtext(4132), "", 43, Convert.ToInt32(miscprintpages.booleanvals.default60).ToString, 42, 0, 0.8, language.Getlangtext(4142), language.Getlangtext(4152), False, 31)
                .AddTristateCheckItem(language.Getlangtext(4133), "", 43, Convert.ToInt32(miscprintpages.booleanvals.high100).ToString, 42, 0, 0.8, language.Getlangtext(4143), language.Getlangtext(4153), True, 31)
                .AddTristateCheckItem(language.Getlangtext(4134), "", 43, Convert.ToInt32(miscprintpages.booleanvals.print150fast).ToString, 42, 0, 0.8, language.Getlangtext(4144), language.Getlangtext(4154), False, 31)
                .AddTristateCheckItem(language.Getlangtext(4135), "", 43, Convert.ToInt32(miscprintpages.booleanvals.print150best).ToString, 42, 0, 0.8, language.Getlangtext(4145), language.Getlangtext(4155), True, 31)
                .AddTristateCheckItem(language.Getlangtext(4136), "", 43, Convert.ToInt32(miscprintpages.booleanvals.print600fast).ToString, 42, 0, 0.8, language.Getlangtext(4146), language.Getlangtext(4156), False, 31)
                .AddTristateCheckItem(language.Getlangtext(4137), "", 43, Convert.ToInt32(miscprintpages.booleanvals.print600best).ToString, 42, 0, 0.8, language.Getlangtext(4147), language.Getlangtext(4157), False, 31)
                .AddTristateCheckItem(language.Getlangtext(4138), "", 43, Convert.ToInt32(miscprintpages.booleanvals.print1200fastest).ToString, 42, 0, 0.8, language.Getlangtext(4148), language.Getlangtext(4158), False, 31)
                .AddTristateCheckItem(language.Getlangtext(4139), "", 43, Convert.ToInt32(miscprintpages.booleanvals.print1200balanced).ToString, 42, 0, 0.8, language.Getlangtext(4149), language.Getlangtext(4159), False, 31)
                .AddInfoItem(language.Getlangtext(4192), "", -1, "", 1)
                .AddTristateCheckItem(language.Getlangtext(4160), "", 43, Convert.ToInt32(miscprintpages.booleanvals.printer300).ToString, 42, 0, 0.8, language.Getlangtext(4170), language.Getlangtext(4180), False, 31)
                .AddTristateCheckItem(language.Getlangtext(4161), "", 43, Convert.ToInt32(miscprintpages.booleanvals.printer600).ToString, 42, 0, 0.8, language.Getlangtext(4171), language.Getlangtext(4181), False, 31)
                ' Index 0 is the hidden 4190 item added first, so the list starts on that entry
                ' rather than on a real option.
                .SelectedIndex = 0
                .SwapTitelDescription = True
            End With
        Catch ex As Exception
            ' Any exception skips every control after the failing one, leaving those controls at
            ' their designer positions; the message goes to the log, and the trailing True is
            ' passed on to AddLogData.
            mylog.AddLogData("Set View:", "Error while setview document " + ex.Message, True)
        End Try
    End Sub

End Class
