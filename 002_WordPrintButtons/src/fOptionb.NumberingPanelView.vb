' Fills the numbering panel of the options form with localized entries: three dropdown lists and
' one text-box list are cleared, refilled, placed just below their labels and given consecutive
' tab indexes. One style object from the caller is adjusted for item layout first and then
' assigned to the controls. Any exception is caught and logged rather than passed to the caller.
Imports WordPrintButtons.language
Imports WordPrintButtons.serialize

Partial Class fOptionb
    Inherits System.Windows.Forms.Form

    Private Sub SetView_pnl_Nummern(mystyle As DalleRa.QualaRio.FluentModule.Myliststyle)
        Try

            ' Raised by one before each of the four controls, so their tab indexes run 401 to 404
            ' in panel order.
            Dim Controlcount As Integer = 400
            ' Gap in pixels between a label's bottom edge and the control under it, e.g. label Top
            ' 10 and Height 20 put the control at Top 34.
            Dim c = 4 ' spaceing

            ' Item layout set before any control takes the style: title text 2 px from the item's
            ' top, description at 17 px, 35 px per item.
            mystyle.ListItemStyle.TextTop = 2
            mystyle.ListItemStyle.DescrStyle.TextTop = 17
            mystyle.ListItemStyle.ItemHeight = 35

            '' cbo_Nrconnection
            Controlcount += 1
            With Me.cbo_Nrconnection
                .ClearAll()
                .Style = mystyle


                .Top = Me.lbl_nrconnect.Top + Me.lbl_nrconnect.Height + c
                .TabIndex = Controlcount

                ' The popup is sized as a multiple of the 35 px item height, here a little over
                ' eight items tall; the other lists use 6.3 and 8.3.
                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 8.1)
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists

                ' This is the first item added after ClearAll, so it is the one selected by
                ' SelectedIndex = 0 at the end of this block.
                .AddListboxItemhiddeen(Getlangtext(3508), "", 37, "view", 0.7)

                ' Info items get image index -1 and an empty key, unlike the option and check
                ' items that follow them.
                .AddInfoItem(Getlangtext(4710), Getlangtext(4711), -1, "", 0.5)
                .AddOptionItem(Getlangtext(4712), Getlangtext(4713), 43, 10, 42, False, 0.8)
                .AddCheckItem(Getlangtext(4714), Getlangtext(4715), 38, "sqllitefile", 38, False, 0.8)
                .AddInfoItem(Getlangtext(4720), Getlangtext(4721), -1, "", 0.5)
                .AddOptionItem(Getlangtext(4722), Getlangtext(4723), 43, 20, 42, False, 0.8)
                .AddCheckItem(Getlangtext(4724), Getlangtext(4725), 38, "mssqledit", 38, False, 0.8)
                .AddCheckItem(Getlangtext(4726), Getlangtext(4727), 38, "mssqltabel", 38, False, 0.8)

                .SelectedIndex = 0
                .SwapTitelDescription = True
            End With


            '' cbo_Nroptions
            Controlcount += 1
            ' Tab index 402; the list has six list-box entries, one info entry and four check
            ' entries, each check entry with its own string key.
            With Me.cbo_Nroptions
                .ClearAll()
                .Style = mystyle


                .Top = Me.lbl_numtyp.Top + Me.lbl_numtyp.Height + c
                .TabIndex = Controlcount

                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 6.3)
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists

                ' The fourth argument is different for each entry, here 10, 40, 30, 50, 51 and 20,
                ' so the entries can be told apart by it.
                .AddListboxItem(Getlangtext(4730), Getlangtext(4731), 111, 10)
                .AddListboxItem(Getlangtext(4732), Getlangtext(4733), 85, 40)
                .AddListboxItem(Getlangtext(4734), Getlangtext(4735), 86, 30)
                .AddListboxItem(Getlangtext(4736), Getlangtext(4737), 87, 50)
                .AddListboxItem(Getlangtext(4738), Getlangtext(4739), 87, 51)
                .AddListboxItem(Getlangtext(4740), Getlangtext(4741), 110, 20)
                .AddInfoItem(Getlangtext(3402), "", -1, "", 0.5)

                .AddCheckItem(Getlangtext(4742), Getlangtext(4743), 43, "startnumzero", 42, False, 0.8)
                .AddCheckItem(Getlangtext(4744), Getlangtext(4745), 38, "nrschrittweite", 38, False, 0.8)
                .AddCheckItem(Getlangtext(4746), Getlangtext(4747), 38, "nroffset", 38, False, 0.8)
                .AddCheckItem(Getlangtext(4748), Getlangtext(4749), 43, "offsetsingle", 42, False, 0.8)

            End With

            '' Txt_NrFormat
            Controlcount += 1
            With Me.Txt_NrFormat
                .Items.Clear()
                .AddTextBoxItem(Getlangtext(4750), Getlangtext(4751), 64, "", 0.8)


                .Style = mystyle
                .ImageList = ImageList_jrlists
                .Top = Me.lbl_nrformat.Top + Me.lbl_nrformat.Height + c
                ' Takes the drawing font from the lstpages list's style, so this text box uses the
                ' same font as that list.
                .Font = Me.lstpages.Style.ListItemStyle.DrawingFont
                .TabIndex = Controlcount
            End With


            '' cbo_NrFormate
            Controlcount += 1
            With Me.cbo_NrFormate
                .ClearAll()
                Dim liststyle = mystyle
                ' Courier New is fixed-width, so the placeholder tokens shown in this list line up
                ' in columns.
                liststyle.ListItemStyle.DrawingFont = New Font("Courier New", 10)
                .Style = liststyle
                .Top = Me.Txt_NrFormat.Top + Me.Txt_NrFormat.Height + 1
                .TabIndex = Controlcount

                .PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 8.3)
                .ImageList = ImageList_jrlists
                .ImageList_NonListboxItems = ImageList_jrlists
                ' Each entry pairs a placeholder token, shown as its description, with a value;
                ' the N entries use values N1 to N6.
                .AddListboxItem(Getlangtext(4760), "<N_03_0>", 31, "N1")
                .AddListboxItem(Getlangtext(4761), "<N_04_0>", 31, "N2")
                .AddListboxItem(Getlangtext(4762), "<N_06_0>", 31, "N3")
                .AddListboxItem(Getlangtext(4763), "<N_08_0>", 31, "N4")
                .AddListboxItem(Getlangtext(4764), "<N_08_ >", 31, "N5")
                .AddListboxItem(Getlangtext(4765), "<N_08_->", 31, "N6")
                ' Starting with the J entries, the values are .NET custom date and time patterns
                ' such as yyyy, MM, dd, HH, mm and ss.
                .AddListboxItem(Getlangtext(4766), "<I1>", 31, "I1")
                .AddListboxItem(Getlangtext(4767), "<I2>", 31, "I2")
                .AddListboxItem(Getlangtext(4768), "<J1>", 31, "y")
                .AddListboxItem(Getlangtext(4769), "<J2>", 31, "yy")
                .AddListboxItem(Getlangtext(4770), "<J3>", 31, "yyyy")
                .AddListboxItem(Getlangtext(4771), "<J4>", 31, "yyyyy")
                .AddListboxItem(Getlangtext(4772), "<M1>", 31, "M")
                .AddListboxItem(Getlangtext(4773), "<M2>", 31, "MM")
                .AddListboxItem(Getlangtext(4774), "<M3>", 31, "MMM")
                .AddListboxItem(Getlangtext(4775), "<M4>", 31, "MMMM")
                .AddListboxItem(Getlangtext(4776), "<T1>", 31, "d")
                .AddListboxItem(Getlangtext(4777), "<T2>", 31, "dd")
                .AddListboxItem(Getlangtext(4778), "<T3>", 31, "ddd")
                .AddListboxItem(Getlangtext(4779), "<T4>", 31, "dddd")
                .AddListboxItem(Getlangtext(4780), "<h1>", 31, "H")
                .AddListboxItem(Getlangtext(4781), "<h2>", 31, "HH")
                .AddListboxItem(Getlangtext(4782), "<m1>", 31, "m")
                .AddListboxItem(Getlangtext(4783), "<m2>", 31, "mm")
                .AddListboxItem(Getlangtext(4784), "<s1>", 31, "s")
                .AddListboxItem(Getlangtext(4785), "<s2>", 31, "ss")
            End With

            ' Label captions are set after the controls; the positions above used only the labels'
            ' Top and Height.
            Me.lbl_nrconnect.Text = Getlangtext(4701)
            Me.lbl_numtyp.Text = Getlangtext(4702)
            Me.lbl_nrformat.Text = Getlangtext(4703)
            Me.btn_creatnummernkreis.Text = Getlangtext(4706)

        Catch ex As Exception
            ' Controls filled before the failure keep their new contents, so the panel can be left
            ' partly filled.
            mylog.AddLogData("Set View:                ", "Error while setview Numbers " & ex.Message, True)
        End Try
    End Sub

End Class
