' Copies one print button's settings between the stored list serialize.mysettings.TempButtons and
' the option controls of this form, in the direction the Boolean argument picks. Saving (False)
' reads every control into the button at index viewedbutt, turning pairs or groups of check items
' into single enum values. For the free home user type it then cuts back the options of buttons 0
' to 3. Loading (True) calls SetView, writes the stored values into the controls, calls each
' group's refresh helper and ends with UserAccessview. Both directions rely on viewedbutt pointing
' at an existing button, and both stop at the first exception and show a message box.
Imports sev.OutBar
Imports System.Printing
Imports System.Drawing.Printing
Imports DalleRa
Imports DalleRa.QualaRio
Imports DalleRa.QualaRio.MessageBox
Imports DalleRa.QualaRio.TaskDialog
Imports DalleRa.QualaRio.FluentModule
Imports DalleRa.QualaRio.Buttons
Imports DalleRa.QualaRio.ComboBoxes
Imports DalleRa.QualaRio.Forms

Partial Friend Class fOptionb
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' toviewer False copies the controls into TempButtons(viewedbutt); True copies that button into
  ''' the controls. Neither branch checks the upper bound of viewedbutt. An exception jumps to the
  ''' branch's Catch, so fields or controls already assigned keep their new values and the rest keep
  ''' their old ones.
  ''' </summary>
  Private Sub TempButtonToFromViewer(toviewer As Boolean)
    If toviewer = False Then
      Try
        ' A negative index means no button is being viewed. External buttons and users without
        ' ALLOW_EDIT_BUTTON also leave the stored button unchanged, so anything edited in the form
        ' for them is dropped without a message.
        If viewedbutt < 0 Then Exit Sub
        If serialize.mysettings.TempButtons(viewedbutt).IsExternalWP = True Then Exit Sub
        If serialize.UserSettings.Userauth.ALLOW_EDIT_BUTTON = False Then Exit Sub
        'gehe zu ansicht rein
        serialize.mysettings.TempButtons(viewedbutt).PName_Butt = lstListPrinter1.SelectedPrinter
        ' CInt of Selected_Key throws when the key is empty or not numeric, and that ends the
        ' whole save through the outer Catch. The same holds for the other CInt and CShort
        ' conversions of combo keys below.
        serialize.mysettings.TempButtons(viewedbutt).PAction = CInt(lstListPrintopt5.Selected_Key)

        serialize.mysettings.TempButtons(viewedbutt).Otoolt_Butt = txtTooltip.Text

        serialize.mysettings.TempButtons(viewedbutt).OCaption_Butt = txtCaption.Text
        serialize.mysettings.TempButtons(viewedbutt).OMessage_Butt = txtMessage.Text
        serialize.mysettings.TempButtons(viewedbutt).ButtonIconIndex = CShort(cbxImage.Selected_Key)
        serialize.mysettings.TempButtons(viewedbutt).OVisible_Butt = cbxImage.IsChecked("buttvis")

        serialize.mysettings.TempButtons(viewedbutt).PPages = CInt(lstpages.Selected_Key)
        ' The attribute starts at All and is then overwritten by odd and then by even. If both
        ' check items are ticked, evenonly is stored because it is assigned last.
        serialize.mysettings.TempButtons(viewedbutt).PPagesAttr = Settingsm.Pagesattr.All
        If lstpages.IsChecked("unger") = True Then
          serialize.mysettings.TempButtons(viewedbutt).PPagesAttr = Settingsm.Pagesattr.oddonly
        End If
        If lstpages.IsChecked("gera") = True Then
          serialize.mysettings.TempButtons(viewedbutt).PPagesAttr = Settingsm.Pagesattr.evenonly
        End If

        serialize.mysettings.TempButtons(viewedbutt).OCopies_Butt = txtAnzKop.Value
        serialize.mysettings.TempButtons(viewedbutt).OPages_Butt = txtPrPages.Text
        ' The index of chksort packs two flags: 2 for reverse order and 1 for sorting. Index 3
        ' gives reverse True and leaves 1, so sorting is True; index 2 gives reverse True and
        ' sorting False; index 1 gives sorting only. The load branch rebuilds the same index from
        ' the two flags.
        Dim toclickindex As Integer = 0
        toclickindex = chksort.SelectedIndex
        If toclickindex >= 2 Then
          serialize.mysettings.TempButtons(viewedbutt).OReverse_Butt = True
          toclickindex = toclickindex - 2
        Else
          serialize.mysettings.TempButtons(viewedbutt).OReverse_Butt = False
        End If
        If toclickindex = 1 Then
          serialize.mysettings.TempButtons(viewedbutt).Osorting_Butt = True
          toclickindex = toclickindex - 1
        Else
          serialize.mysettings.TempButtons(viewedbutt).Osorting_Butt = False
        End If

        serialize.mysettings.TempButtons(viewedbutt).PDraft = CInt(lstKonzeptdr.Selected_Key)
        ' A negative key (no next button) is stored as 0. The load branch likewise selects "0"
        ' when the stored number is not in the list.
        Dim myint As Integer = CInt(lstNaeButton.Selected_Key)
        If myint < 0 Then myint = 0
        serialize.mysettings.TempButtons(viewedbutt).PNextButt = myint

        Dim erg As String = ""
        Dim erg2 As String = ""
        ' Collects the keys of all ticked check items in the stamp popup except the two special
        ' ones, each followed by a comma. Keys a and b give "a,b,". The load branch depends on
        ' this trailing comma when it splits the text.
        For Each ite As MyListItems In CType(txtStamp.PopupList, System.Windows.Forms.ListBox).Items
          If ite.ItemType = ItemType.CheckItem And ite.OptTypeSetting.itemchecked Then
            Select Case ite.Key.ToLower
              Case "manualstamps"
              Case "stampsoff"
              Case Else
                erg = erg & ite.Key.ToString & ","
            End Select
          End If
        Next

        serialize.mysettings.TempButtons(viewedbutt).OStamps_Butt = erg
        ' The manual stamp text is kept as the description of the manualstamps item, not as a
        ' checked key. Only its check state, and that of stampsoff, is left out of the comma list.
        serialize.mysettings.TempButtons(viewedbutt).OStampsManual_Butt = txtStamp.GetDescriptionByKey("manualstamps")
        serialize.mysettings.TempButtons(viewedbutt).OStampsOff_Butt = txtStamp.IsChecked("stampsoff")

        ' Tray codes come from the tray text through Val, which reads the leading number. Empty
        ' text is caught first and stored as tray code 0.
        serialize.mysettings.TempButtons(viewedbutt).FPTrayPages = CInt(btnfirstpagestray.Value)
        If lstListFirstPageTray2.SelectedTray <> "" Then
          serialize.mysettings.TempButtons(viewedbutt).FPTrayCode_Butt = CShort(Val(lstListFirstPageTray2.SelectedTray))
        Else
          serialize.mysettings.TempButtons(viewedbutt).FPTrayCode_Butt = 0
        End If

        serialize.mysettings.TempButtons(viewedbutt).settrays = lstListFirstPageTray2.IsChecked("setfpt")
        serialize.mysettings.TempButtons(viewedbutt).TrayStampOnProtDoc = cb_advopt.IsChecked("setfptgesch")

        ' Same conversion as the first-page tray: the text of the selected tray goes through Val
        ' and CShort, and no selection stores 0.
        If lstListOtherPageTray3.SelectedTray <> "" Then
          serialize.mysettings.TempButtons(viewedbutt).OTrayCode_Butt = CShort(Val(lstListOtherPageTray3.SelectedTray))
        Else
          serialize.mysettings.TempButtons(viewedbutt).OTrayCode_Butt = 0
        End If

        ' Read from the text the box shows: Mono's NumericUpDown can keep Value 0 when a number is typed over its 0.
        serialize.mysettings.TempButtons(viewedbutt).SplittAfterPages = CInt(Val(txtsplitDok.Text))


        ' The advanced options combo holds unrelated flags under separate keys, each copied
        ' straight into its own button field.
        serialize.mysettings.TempButtons(viewedbutt).passwordactiv = cb_advopt.IsChecked("passwordon")

        serialize.mysettings.TempButtons(viewedbutt).autoaddtoolb = cb_advopt.IsChecked("autoadd")
        ' The position is stored as 1 or 0. When loading, any value of 1 or more ticks the item
        ' again.
        If cb_advopt.IsChecked("autoaddpos") = True Then
          serialize.mysettings.TempButtons(viewedbutt).autoaddposition = 1
        Else
          serialize.mysettings.TempButtons(viewedbutt).autoaddposition = 0
        End If
        serialize.mysettings.TempButtons(viewedbutt).autoaddallowdel = cb_advopt.IsChecked("allowdel")

        ' The before-print and after-print switches and their warning flags are saved as four
        ' independent booleans. The free home branch below may clear both active flags again.
        serialize.mysettings.TempButtons(viewedbutt).beforeprintaktiv = cb_advopt.IsChecked("runmakroaon")
        serialize.mysettings.TempButtons(viewedbutt).beforeprintwarning = cb_advopt.IsChecked("runmakroawarnon")
        serialize.mysettings.TempButtons(viewedbutt).afterprintaktiv = cb_advopt.IsChecked("runmakrobon")
        serialize.mysettings.TempButtons(viewedbutt).afterprintwarning = cb_advopt.IsChecked("runmakrobwarnon")

        ' Starts at TNone and is overwritten by default and then by userdef. If both are ticked,
        ' Tdefined is stored.
        serialize.mysettings.TempButtons(viewedbutt).Ticket.UseTicket = Settingsm.Tickettype.TNone
        If cbo_befticket.IsChecked("default") Then serialize.mysettings.TempButtons(viewedbutt).Ticket.UseTicket = Settingsm.Tickettype.Tdefault
        If cbo_befticket.IsChecked("userdef") Then serialize.mysettings.TempButtons(viewedbutt).Ticket.UseTicket = Settingsm.Tickettype.Tdefined

        ' Same precedence for the ticket restored after printing: userdef wins over default, and
        ' TNone stays when neither is ticked.
        serialize.mysettings.TempButtons(viewedbutt).Ticket.RestoreTicket = Settingsm.Tickettype.TNone
        If cbo_aftticket.IsChecked("default") Then serialize.mysettings.TempButtons(viewedbutt).Ticket.RestoreTicket = Settingsm.Tickettype.Tdefault
        If cbo_aftticket.IsChecked("userdef") Then serialize.mysettings.TempButtons(viewedbutt).Ticket.RestoreTicket = Settingsm.Tickettype.Tdefined


        ' Orientation, duplex, color and stapling are only overwritten when their combo has a key
        ' and is enabled. Otherwise the button keeps the value it already held, so a disabled
        ' combo never clears a stored setting.
        If cbo_hochform.Selected_Key <> "" Then
          If cbo_hochform.Enabled = True Then
            serialize.mysettings.TempButtons(viewedbutt).OVT_PageOrientation = CInt(cbo_hochform.Selected_Key)
          End If
        End If

        If cbo_duplex.Selected_Key <> "" Then
          If cbo_duplex.Enabled = True Then serialize.mysettings.TempButtons(viewedbutt).OVT_Duplexing = CInt(cbo_duplex.Selected_Key)
        End If

        If cbo_color.Selected_Key <> "" Then
          If cbo_color.Enabled = True Then
            serialize.mysettings.TempButtons(viewedbutt).OVT_Color = CInt(cbo_color.Selected_Key)
          End If
        End If
        If cbo_heften.Selected_Key <> "" Then
          If cbo_heften.Enabled = True Then
            serialize.mysettings.TempButtons(viewedbutt).OVT_Stapling = CInt(cbo_heften.Selected_Key)
          End If
        End If


        ' Precedence for the fold mark is 27 mm, then 45 mm, then manual. If several items are
        ' ticked, the first in this order is stored. This is the opposite of the page attribute
        ' above, where the last check wins.
        If cb_falzm.IsChecked("falt_27mm") = True Then
          serialize.mysettings.TempButtons(viewedbutt).Falzmarke.FMAktiv = Settingsm.Falzmarkenoptionen.FormA_DIN5008_27mm
        ElseIf cb_falzm.IsChecked("falt_45mm") = True Then
          serialize.mysettings.TempButtons(viewedbutt).Falzmarke.FMAktiv = Settingsm.Falzmarkenoptionen.FormB_DIN5008_45mm
        ElseIf cb_falzm.IsChecked("falt_xxmm") = True Then
          serialize.mysettings.TempButtons(viewedbutt).Falzmarke.FMAktiv = Settingsm.Falzmarkenoptionen.manualvalue
        Else
          serialize.mysettings.TempButtons(viewedbutt).Falzmarke.FMAktiv = Settingsm.Falzmarkenoptionen.NotUsed
        End If
        ' The flags that hide the fold mark and show or hide the hole mark are saved independently
        ' of which fold mark form was chosen.
        serialize.mysettings.TempButtons(viewedbutt).Falzmarke.FMAusblenden = cb_falzm.IsChecked("falt_entf")

        serialize.mysettings.TempButtons(viewedbutt).Falzmarke.LochmarkeAktiv = cb_falzm.IsChecked("loch_mark")
        serialize.mysettings.TempButtons(viewedbutt).Falzmarke.LochmarkeAusblenden = cb_falzm.IsChecked("loch_entf")


        ' The hide and show items map to four states: hide only gives hidebeforprint, show only
        ' gives VisibleAfterPrint, both give hideandVisibleAfterPrint, and neither gives NotUsed.
        ' The load branch splits these back into the two check items.
        If cb_falzm.IsChecked("kopf_aus") = True And cb_falzm.IsChecked("kopf_ein") = False Then
          serialize.mysettings.TempButtons(viewedbutt).HeaderFooter.HeaderOption = Settingsm.HeaderFooteroptionen.hidebeforprint
        ElseIf cb_falzm.IsChecked("kopf_aus") = False And cb_falzm.IsChecked("kopf_ein") = True Then
          serialize.mysettings.TempButtons(viewedbutt).HeaderFooter.HeaderOption = Settingsm.HeaderFooteroptionen.VisibleAfterPrint
        ElseIf cb_falzm.IsChecked("kopf_aus") = True And cb_falzm.IsChecked("kopf_ein") = True Then
          serialize.mysettings.TempButtons(viewedbutt).HeaderFooter.HeaderOption = Settingsm.HeaderFooteroptionen.hideandVisibleAfterPrint
        Else
          serialize.mysettings.TempButtons(viewedbutt).HeaderFooter.HeaderOption = Settingsm.HeaderFooteroptionen.NotUsed
        End If


        ' Same four-state mapping for the footer, using the Fuss_aus and Fuss_ein items.
        If cb_falzm.IsChecked("Fuss_aus") = True And cb_falzm.IsChecked("Fuss_ein") = False Then
          serialize.mysettings.TempButtons(viewedbutt).HeaderFooter.FooterOption = Settingsm.HeaderFooteroptionen.hidebeforprint
        ElseIf cb_falzm.IsChecked("Fuss_aus") = False And cb_falzm.IsChecked("Fuss_ein") = True Then
          serialize.mysettings.TempButtons(viewedbutt).HeaderFooter.FooterOption = Settingsm.HeaderFooteroptionen.VisibleAfterPrint
        ElseIf cb_falzm.IsChecked("Fuss_aus") = True And cb_falzm.IsChecked("Fuss_ein") = True Then
          serialize.mysettings.TempButtons(viewedbutt).HeaderFooter.FooterOption = Settingsm.HeaderFooteroptionen.hideandVisibleAfterPrint
        Else
          serialize.mysettings.TempButtons(viewedbutt).HeaderFooter.FooterOption = Settingsm.HeaderFooteroptionen.NotUsed
        End If

        ' Index 0 of txt_path selects the stored export path. If that stored path is empty, the
        ' flag is cleared again, and loading then selects index 1.
        serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_UsePath = (txt_path.SelectedIndex = 0)

        If serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_UsePath = True Then
          If serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_exportpath = "" Then
            serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_UsePath = False
          End If
        End If


        ' An empty key for a file name part stores x_none. Any other key is assigned as text and
        ' converted implicitly to the field's type, so a key that does not convert raises an
        ' exception.
        If cbo_fname1.Selected_Key = "" Then
          serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_Filebuilda = Settingsm.xwdfilenamebuild.x_none
        Else
          serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_Filebuilda = cbo_fname1.Selected_Key
        End If
        If cbo_fname2.Selected_Key = "" Then
          serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_Filebuildb = Settingsm.xwdfilenamebuild.x_none
        Else
          serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_Filebuildb = cbo_fname2.Selected_Key
        End If
        If cbo_fname3.Selected_Key = "" Then
          serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_Filebuildc = Settingsm.xwdfilenamebuild.x_none
        Else
          serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_Filebuildc = cbo_fname3.Selected_Key
        End If

        ' The read-only and form data save options are two independent check items of one combo.
        serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_ReadOnly = cbo_wordsaveopt.IsChecked("schrsch")
        serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_SaveFormsData = cbo_wordsaveopt.IsChecked("forminh")

        ' With no file type selected, xWord_Dokument is stored.
        If cbo_filetype.Selected_Key = "" Then
          serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_FileType = Settingsm.xwdexort.xWord_Dokument
        Else
          serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_FileType = cbo_filetype.Selected_Key
        End If

        serialize.mysettings.TempButtons(viewedbutt).pdfsettings.OpenAfterExport = cbo_dfxpsopt.IsChecked("open")


        ' Index 0, or no selection (-1), stores optimize for print, and any other index stores on
        ' screen. The load branch sets index 0 or 1 back.
        If cbo_dfxpsopt.SelectedIndex <= 0 Then
          serialize.mysettings.TempButtons(viewedbutt).pdfsettings.OptimizeFor = Settingsm.xWdExportOptimizeFor.xwdExportOptimizeForPrint
        Else
          serialize.mysettings.TempButtons(viewedbutt).pdfsettings.OptimizeFor = Settingsm.xWdExportOptimizeFor.xwdExportOptimizeForOnScreen
        End If

        ' An empty range key stores the whole document as the export range.
        If lstpagespdf.Selected_Key = "" Then
          serialize.mysettings.TempButtons(viewedbutt).pdfsettings.exportrange = Settingsm.xWdExportRange.xwdExportAllDocument
        Else
          serialize.mysettings.TempButtons(viewedbutt).pdfsettings.exportrange = CInt(lstpagespdf.Selected_Key)
        End If
        ' The from and to pages are saved whatever range is selected. The from and to values are
        ' stored as integers.
        serialize.mysettings.TempButtons(viewedbutt).pdfsettings.FromPage = CInt(nupd_from.Value)
        serialize.mysettings.TempButtons(viewedbutt).pdfsettings.ToPage = CInt(nupd_to.Value)

        If cbo_wasver.Selected_Key = "" Then
          serialize.mysettings.TempButtons(viewedbutt).pdfsettings.whatitem = Settingsm.xWdExportItem.xwdExportDocumentContent
        Else
          serialize.mysettings.TempButtons(viewedbutt).pdfsettings.whatitem = CInt(cbo_wasver.Selected_Key)
        End If

        serialize.mysettings.TempButtons(viewedbutt).pdfsettings.IncludeDocProps = cbo_wasver.IsChecked("dokeig")
        serialize.mysettings.TempButtons(viewedbutt).pdfsettings.DocStructureTags = cbo_wasver.IsChecked("dokstr")
        ' Check item 2 wins over 1. If both are ticked, Word bookmarks are stored, and if neither
        ' is ticked, no bookmarks. The load branch tests each item with a bitwise And against the
        ' stored value instead of comparing for equality.
        Dim sal1 As Boolean = cbo_wasver.IsChecked("1")
        Dim sal2 As Boolean = cbo_wasver.IsChecked("2")
        If sal1 = True Or sal2 = True Then
          If sal2 = True Then
            serialize.mysettings.TempButtons(viewedbutt).pdfsettings.CreateBookmarks = Settingsm.xWdExportCreateBookmarks.xwdExportCreateWordBookmarks
          Else
            serialize.mysettings.TempButtons(viewedbutt).pdfsettings.CreateBookmarks = Settingsm.xWdExportCreateBookmarks.xwdExportCreateHeadingBookmarks
          End If

        Else
          serialize.mysettings.TempButtons(viewedbutt).pdfsettings.CreateBookmarks = Settingsm.xWdExportCreateBookmarks.xwdExportCreateNoBookmarks
        End If

        ' The PDF and XPS flags are separate keys on the same combo as the export content choice.
        serialize.mysettings.TempButtons(viewedbutt).pdfsettings.PDF_BitmapMissingFonts = cbo_wasver.IsChecked("bitmapfont")
        serialize.mysettings.TempButtons(viewedbutt).pdfsettings.PDF_UseISO19005_1 = cbo_wasver.IsChecked("iso")
        serialize.mysettings.TempButtons(viewedbutt).pdfsettings.PDF_usepassword = cbo_wasver.IsChecked("pdfpassw")
        serialize.mysettings.TempButtons(viewedbutt).pdfsettings.xps_EingeschrBerechtbeibehalten = cbo_wasver.IsChecked("xpseing")


        ' Each key of cbo_printoptions is the same number as the index in DruckOptionen, from 1 to
        ' 19. The load branch copies the same pairs back.
        With cbo_printoptions
          serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(1) = .IsCheckedState("1")
          serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(2) = .IsCheckedState("2")
          serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(3) = .IsCheckedState("3")

          serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(4) = .IsCheckedState("4")
          serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(5) = .IsCheckedState("5")
          serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(6) = .IsCheckedState("6")
          serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(19) = .IsCheckedState("19")

          serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(7) = .IsCheckedState("7")
          serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(8) = .IsCheckedState("8")
          serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(9) = .IsCheckedState("9")
          serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(10) = .IsCheckedState("10")
          serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(11) = .IsCheckedState("11")
          serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(12) = .IsCheckedState("12")
          serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(13) = .IsCheckedState("13")
          serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(14) = .IsCheckedState("14")
          serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(15) = .IsCheckedState("15")
          serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(16) = .IsCheckedState("16")
          serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(17) = .IsCheckedState("17")
          serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(18) = .IsCheckedState("18")

        End With

        ' First resets the zoom to none, so a key that no page size matches leaves zoom off. A
        ' failure in this reset is ignored.
        Try
          serialize.mysettings.TempButtons(viewedbutt).PageZoom.dozoom = False
          serialize.mysettings.TempButtons(viewedbutt).PageZoom.Name = "nozoom"
          serialize.mysettings.TempButtons(viewedbutt).PageZoom.height = 0
          serialize.mysettings.TempButtons(viewedbutt).PageZoom.width = 0
        Catch ex As Exception

        End Try
        Try
          ' Searches the page sizes of TempPrintCapabilites for the one whose name text equals the
          ' selected key. The first match copies its name, height and width and turns zoom on. Any
          ' exception during the search resets all four zoom fields to no zoom.
          If cbo_scalepagesize.Selected_Key <> "nozoom" Then
            For i As Int64 = 0 To serialize.mysettings.TempPrintCapabilites.PageMediaSizeCapability.Count - 1
              If cbo_scalepagesize.Selected_Key = serialize.mysettings.TempPrintCapabilites.PageMediaSizeCapability.Item(CInt(i)).PageMediaSizeName.Value.ToString Then
                serialize.mysettings.TempButtons(viewedbutt).PageZoom.Name = serialize.mysettings.TempPrintCapabilites.PageMediaSizeCapability.Item(CInt(i)).PageMediaSizeName.Value.ToString
                serialize.mysettings.TempButtons(viewedbutt).PageZoom.height = serialize.mysettings.TempPrintCapabilites.PageMediaSizeCapability.Item(CInt(i)).Height.Value
                serialize.mysettings.TempButtons(viewedbutt).PageZoom.width = serialize.mysettings.TempPrintCapabilites.PageMediaSizeCapability.Item(CInt(i)).Width.Value
                serialize.mysettings.TempButtons(viewedbutt).PageZoom.dozoom = True
                Exit For
              End If
            Next
          End If
        Catch ex As Exception
          serialize.mysettings.TempButtons(viewedbutt).PageZoom.dozoom = False
          serialize.mysettings.TempButtons(viewedbutt).PageZoom.Name = "nozoom"
          serialize.mysettings.TempButtons(viewedbutt).PageZoom.height = 0
          serialize.mysettings.TempButtons(viewedbutt).PageZoom.width = 0
        End Try
        ' Only the free home user type changes anything here; the other user types keep the values
        ' just read. For free home, buttons 0 to 3 are reset to fixed values after the controls
        ' were read.
        Select Case Registr.actualusertype
          Case Registr.usertype.demouser
          Case Registr.usertype.freehomeuser
            serialize.mylog.AddLogData("FreeHome:", "Reduce function to free home", False)
            If viewedbutt <= 3 Then
              serialize.mysettings.TempButtons(viewedbutt).PPages = Settingsm.Pages.All
              ' Action 0 and CreatePDF are kept, and every other action becomes Show_Printdialog.
              If serialize.mysettings.TempButtons(viewedbutt).PAction <> 0 And Not serialize.mysettings.TempButtons(viewedbutt).PAction = Settingsm.printaktion.CreatePDF Then
                serialize.mysettings.TempButtons(viewedbutt).PAction = Settingsm.printaktion.Show_Printdialog
              End If

              serialize.mysettings.TempButtons(viewedbutt).OCopies_Butt = ""
              serialize.mysettings.TempButtons(viewedbutt).OPages_Butt = ""
              serialize.mysettings.TempButtons(viewedbutt).Osorting_Butt = False
              serialize.mysettings.TempButtons(viewedbutt).OReverse_Butt = False
              serialize.mysettings.TempButtons(viewedbutt).PDraft = 0

              ' Copies, pages, sorting, draft, message, tray pages and both print switches are
              ' reset. Tray pages is set to 1 twice, here and a few lines below.
              serialize.mysettings.TempButtons(viewedbutt).FPTrayPages = 1
              serialize.mysettings.TempButtons(viewedbutt).OMessage_Butt = ""
              serialize.mysettings.TempButtons(viewedbutt).afterprintaktiv = False
              serialize.mysettings.TempButtons(viewedbutt).beforeprintaktiv = False

              serialize.mysettings.TempButtons(viewedbutt).FPTrayPages = 1
              ' The stamp list, the manual stamp text and the stamps-off flag are cleared, and
              ' both tickets are set to TNone.
              serialize.mysettings.TempButtons(viewedbutt).OStamps_Butt = ""
              serialize.mysettings.TempButtons(viewedbutt).OStampsManual_Butt = ""
              serialize.mysettings.TempButtons(viewedbutt).OStampsOff_Butt = False

              serialize.mysettings.TempButtons(viewedbutt).Ticket.UseTicket = Settingsm.Tickettype.TNone
              serialize.mysettings.TempButtons(viewedbutt).Ticket.RestoreTicket = Settingsm.Tickettype.TNone
              ' Color, duplex, orientation and stapling are set to Unknown from the
              ' System.Printing enumerations. The save above had stored the combo key numbers in
              ' these fields.
              serialize.mysettings.TempButtons(viewedbutt).OVT_Color = OutputColor.Unknown
              serialize.mysettings.TempButtons(viewedbutt).OVT_Duplexing = Duplexing.Unknown
              serialize.mysettings.TempButtons(viewedbutt).OVT_PageOrientation = PageOrientation.Unknown
              serialize.mysettings.TempButtons(viewedbutt).OVT_Stapling = Stapling.Unknown

              serialize.mysettings.TempButtons(viewedbutt).PPages = Settingsm.Pages.All
              serialize.mysettings.TempButtons(viewedbutt).PPagesAttr = Settingsm.Pagesattr.All
              serialize.mysettings.TempButtons(viewedbutt).settrays = False
              serialize.mysettings.TempButtons(viewedbutt).SplittAfterPages = 0

              ' On top of the resets, the file type is forced to xWord_97_2003_Dokument, whatever
              ' was selected.
              serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_FileType = Settingsm.xwdexort.xWord_97_2003_Dokument
            End If
          Case Registr.usertype.registrstandard
          Case Registr.usertype.registadvanced
        End Select
      Catch ex As Exception
        ' The button now holds a mix of new and old values, as the message says.
        MsgBox("Error while get button settings from viewer. Settings are undefined", vbOKOnly, "Error")
      End Try
    Else
      ' SetView runs before any control is filled.
      Try
        'gehe zu ansicht rein
        SetView()
        txtCaption.Text = serialize.mysettings.TempButtons(viewedbutt).OCaption_Butt
        txtTooltip.Text = serialize.mysettings.TempButtons(viewedbutt).Otoolt_Butt
        ' The icon index and the visible flag share the image combo: one as its selected key, the
        ' other as its buttvis check item.
        cbxImage.Selected_Key = serialize.mysettings.TempButtons(viewedbutt).ButtonIconIndex
        cbxImage.IsChecked("buttvis") = serialize.mysettings.TempButtons(viewedbutt).OVisible_Butt
        lstListPrinter1.SelectedPrinter = serialize.mysettings.TempButtons(viewedbutt).PName_Butt
        ' A negative stored action is fixed in the stored button itself before it is shown, so
        ' loading can change the settings.
        If serialize.mysettings.TempButtons(viewedbutt).PAction < 0 Then serialize.mysettings.TempButtons(viewedbutt).PAction = Settingsm.printaktion.Show_Printdialog
        lstListPrintopt5.Selected_Key = CInt(serialize.mysettings.TempButtons(viewedbutt).PAction)
        btnfirstpagestray.Value = serialize.mysettings.TempButtons(viewedbutt).FPTrayPages
        lstListFirstPageTray2.SelectedTray = CInt(serialize.mysettings.TempButtons(viewedbutt).FPTrayCode_Butt)
        lstListFirstPageTray2.IsChecked("setfpt") = serialize.mysettings.TempButtons(viewedbutt).settrays
        cb_advopt.IsChecked("setfptgesch") = serialize.mysettings.TempButtons(viewedbutt).TrayStampOnProtDoc
        lstKonzeptdr.Selected_Key = serialize.mysettings.TempButtons(viewedbutt).PDraft

        ' The tray list is refreshed after the first-page tray, the tray flags and the draft value
        ' are set, and before the other-pages tray is selected.
        refresh_lstTrays()
        lstListOtherPageTray3.SelectedTray = CInt(serialize.mysettings.TempButtons(viewedbutt).OTrayCode_Butt)
        txtMessage.Text = serialize.mysettings.TempButtons(viewedbutt).OMessage_Butt

        ' Copies are stored as text. Empty text shows 1, and text Convert.ToDecimal cannot parse
        ' raises an exception that ends the load at the Catch.
        If serialize.mysettings.TempButtons(viewedbutt).OCopies_Butt <> "" Then
          txtAnzKop.Value = System.Convert.ToDecimal(serialize.mysettings.TempButtons(viewedbutt).OCopies_Butt)
        Else
          txtAnzKop.Value = 1
        End If
        txtPrPages.Text = serialize.mysettings.TempButtons(viewedbutt).OPages_Butt

        ' The split value is written to Value here, while the save reads the box text (see the
        ' note there).
        txtsplitDok.Value = serialize.mysettings.TempButtons(viewedbutt).SplittAfterPages

        ' Rebuilds the chksort index from the two flags: sorting adds 1 and reverse adds 2, so
        ' both set gives 3.
        Dim toclickindex As Integer = 0
        If serialize.mysettings.TempButtons(viewedbutt).Osorting_Butt = True Then
          toclickindex = 1
        End If

        If serialize.mysettings.TempButtons(viewedbutt).OReverse_Butt = True Then
          toclickindex = toclickindex + 2
        End If
        chksort.SelectedIndex = toclickindex

        ' The page key is assigned with SilentMode False, and the control is left with SilentMode
        ' True afterwards.
        lstpages.SilentMode = False
        lstpages.Selected_Key = CInt(serialize.mysettings.TempButtons(viewedbutt).PPages)
        lstpages.SilentMode = True
        ' Each known attribute ticks at most one of the two items. A value outside the three cases
        ' leaves both check items as they were.
        Select Case serialize.mysettings.TempButtons(viewedbutt).PPagesAttr
          Case Settingsm.Pagesattr.All
            lstpages.IsChecked("gera") = False
            lstpages.IsChecked("unger") = False
          Case Settingsm.Pagesattr.evenonly
            lstpages.IsChecked("gera") = True
            lstpages.IsChecked("unger") = False
          Case Settingsm.Pagesattr.oddonly
            lstpages.IsChecked("unger") = True
            lstpages.IsChecked("gera") = False
        End Select

        ' The next-button list is rebuilt before the stored number is looked up in it. A number
        ' not in the list falls back to key "0".
        RefrListNAeButt()
        If lstNaeButton.GetIndexByKey(serialize.mysettings.TempButtons(viewedbutt).PNextButt.ToString) >= 0 Then
          lstNaeButton.Selected_Key = serialize.mysettings.TempButtons(viewedbutt).PNextButt.ToString
        Else
          lstNaeButton.Selected_Key = "0"
        End If


        ' Splitting "a,b," gives three elements with an empty last one. The loop stops at UBound -
        ' 1, so only a and b are ticked.
        Dim ew() As String = Split(serialize.mysettings.TempButtons(viewedbutt).OStamps_Butt, ",")

        ' Clearing first keeps stamps of the previously viewed button from staying ticked.
        txtStamp.UncheckALL()
        For i As Integer = 0 To UBound(ew) - 1
          txtStamp.IsChecked(ew(i).Trim) = True
        Next


        txtStamp.SetDescriptionByKey("manualstamps", serialize.mysettings.TempButtons(viewedbutt).OStampsManual_Butt)
        txtStamp.IsChecked("stampsoff") = serialize.mysettings.TempButtons(viewedbutt).OStampsOff_Butt

        ' A non-empty manual text is shown after the option title as "; (text)", and otherwise the
        ' extra info is cleared.
        If serialize.mysettings.TempButtons(viewedbutt).OStampsManual_Butt <> "" Then
          txtStamp.AdditionalOptionInfo = "; (" & serialize.mysettings.TempButtons(viewedbutt).OStampsManual_Butt & ")"
        Else
          txtStamp.AdditionalOptionInfo = ""
        End If

        cb_advopt.IsChecked("passwordon") = serialize.mysettings.TempButtons(viewedbutt).passwordactiv
        cb_advopt.IsChecked("autoadd") = serialize.mysettings.TempButtons(viewedbutt).autoaddtoolb
        ' Any stored position of 1 or more ticks autoaddpos; the save writes back only 1 or 0.
        If serialize.mysettings.TempButtons(viewedbutt).autoaddposition >= 1 Then
          cb_advopt.IsChecked("autoaddpos") = True
        Else
          cb_advopt.IsChecked("autoaddpos") = False
        End If
        cb_advopt.IsChecked("allowdel") = serialize.mysettings.TempButtons(viewedbutt).autoaddallowdel

        cb_advopt.IsChecked("runmakroaon") = serialize.mysettings.TempButtons(viewedbutt).beforeprintaktiv
        cb_advopt.IsChecked("runmakroawarnon") = serialize.mysettings.TempButtons(viewedbutt).beforeprintwarning
        cb_advopt.IsChecked("runmakrobon") = serialize.mysettings.TempButtons(viewedbutt).afterprintaktiv
        cb_advopt.IsChecked("runmakrobwarnon") = serialize.mysettings.TempButtons(viewedbutt).afterprintwarning
        ' After each option group is filled, its refresh helper is called. Further values are set
        ' after a helper only where the next group starts.
        refresh_cb_advopt()

        ' Ticks the item that matches the stored fold mark and unticks the other two. NotUsed or
        ' an unknown value unticks all three.
        If serialize.mysettings.TempButtons(viewedbutt).Falzmarke.FMAktiv = Settingsm.Falzmarkenoptionen.FormA_DIN5008_27mm Then
          cb_falzm.IsChecked("falt_27mm") = True
          cb_falzm.IsChecked("falt_45mm") = False
          cb_falzm.IsChecked("falt_xxmm") = False
        ElseIf _
          serialize.mysettings.TempButtons(viewedbutt).Falzmarke.FMAktiv = Settingsm.Falzmarkenoptionen.FormB_DIN5008_45mm Then
          cb_falzm.IsChecked("falt_45mm") = True
          cb_falzm.IsChecked("falt_27mm") = False
          cb_falzm.IsChecked("falt_xxmm") = False
        ElseIf serialize.mysettings.TempButtons(viewedbutt).Falzmarke.FMAktiv = Settingsm.Falzmarkenoptionen.manualvalue Then
          cb_falzm.IsChecked("falt_xxmm") = True
          cb_falzm.IsChecked("falt_27mm") = False
          cb_falzm.IsChecked("falt_45mm") = False
        Else
          cb_falzm.IsChecked("falt_xxmm") = False
          cb_falzm.IsChecked("falt_27mm") = False
          cb_falzm.IsChecked("falt_45mm") = False
        End If

        cb_falzm.IsChecked("falt_entf") = serialize.mysettings.TempButtons(viewedbutt).Falzmarke.FMAusblenden
        cb_falzm.IsChecked("loch_mark") = serialize.mysettings.TempButtons(viewedbutt).Falzmarke.LochmarkeAktiv
        cb_falzm.IsChecked("loch_entf") = serialize.mysettings.TempButtons(viewedbutt).Falzmarke.LochmarkeAusblenden

        ' Inverse of the four-state mapping: hideandVisibleAfterPrint ticks both hide and show,
        ' hidebeforprint only hide, VisibleAfterPrint only show, and NotUsed neither.
        cb_falzm.IsChecked("kopf_aus") =
          serialize.mysettings.TempButtons(viewedbutt).HeaderFooter.HeaderOption = Settingsm.HeaderFooteroptionen.hideandVisibleAfterPrint Or
          serialize.mysettings.TempButtons(viewedbutt).HeaderFooter.HeaderOption = Settingsm.HeaderFooteroptionen.hidebeforprint
        cb_falzm.IsChecked("kopf_ein") =
          serialize.mysettings.TempButtons(viewedbutt).HeaderFooter.HeaderOption = Settingsm.HeaderFooteroptionen.hideandVisibleAfterPrint Or
          serialize.mysettings.TempButtons(viewedbutt).HeaderFooter.HeaderOption = Settingsm.HeaderFooteroptionen.VisibleAfterPrint
        cb_falzm.IsChecked("Fuss_aus") =
          serialize.mysettings.TempButtons(viewedbutt).HeaderFooter.FooterOption = Settingsm.HeaderFooteroptionen.hideandVisibleAfterPrint Or
          serialize.mysettings.TempButtons(viewedbutt).HeaderFooter.FooterOption = Settingsm.HeaderFooteroptionen.hidebeforprint
        cb_falzm.IsChecked("Fuss_ein") =
          serialize.mysettings.TempButtons(viewedbutt).HeaderFooter.FooterOption = Settingsm.HeaderFooteroptionen.hideandVisibleAfterPrint Or
          serialize.mysettings.TempButtons(viewedbutt).HeaderFooter.FooterOption = Settingsm.HeaderFooteroptionen.VisibleAfterPrint
        refresh_cbo_Falzm()

        ' After unticking, at most one ticket item is ticked again. TNone leaves both unticked.
        cbo_befticket.UncheckALL()
        Select Case serialize.mysettings.TempButtons(viewedbutt).Ticket.UseTicket
          Case Settingsm.Tickettype.TNone
          Case Settingsm.Tickettype.Tdefault
            cbo_befticket.IsChecked("default") = True
          Case Settingsm.Tickettype.Tdefined
            cbo_befticket.IsChecked("userdef") = True
        End Select
        refresh_cbo_befticket()

        ' Same handling for the restore ticket, followed by its own refresh helper.
        cbo_aftticket.UncheckALL()
        Select Case serialize.mysettings.TempButtons(viewedbutt).Ticket.RestoreTicket
          Case Settingsm.Tickettype.TNone
          Case Settingsm.Tickettype.Tdefault
            cbo_aftticket.IsChecked("default") = True
          Case Settingsm.Tickettype.Tdefined
            cbo_aftticket.IsChecked("userdef") = True
        End Select
        refresh_cbo_aftticket()

        ' The file type, export range and page numbers are set before Refr_cbo_filetype runs.
        cbo_filetype.Selected_Key = CInt(serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_FileType)
        lstpagespdf.Selected_Key = CInt(serialize.mysettings.TempButtons(viewedbutt).pdfsettings.exportrange)
        nupd_from.Value = serialize.mysettings.TempButtons(viewedbutt).pdfsettings.FromPage
        nupd_to.Value = serialize.mysettings.TempButtons(viewedbutt).pdfsettings.ToPage

        Refr_cbo_filetype()
        ' A stored path selects index 0 and shows the path after the title. Otherwise index 1 is
        ' selected and the extra title text is cleared.
        If serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_UsePath = True Then
          txt_path.SelectedIndex = 0
          txt_path.AdditionalTitelInfo = " " & serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_exportpath
        Else
          txt_path.SelectedIndex = 1
          txt_path.AdditionalTitelInfo = ""
        End If


        ' The three file name parts are selected by their stored numbers converted with CInt.
        cbo_fname1.Selected_Key = CInt(serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_Filebuilda)
        cbo_fname2.Selected_Key = CInt(serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_Filebuildb)
        cbo_fname3.Selected_Key = CInt(serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_Filebuildc)

        cbo_wordsaveopt.IsChecked("schrsch") = serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_ReadOnly
        cbo_wordsaveopt.IsChecked("forminh") = serialize.mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_SaveFormsData

        refresh_cbo_wordsaveopt()

        cbo_dfxpsopt.IsChecked("open") = serialize.mysettings.TempButtons(viewedbutt).pdfsettings.OpenAfterExport

        ' Only optimize for print selects index 0, and every other stored value selects 1.
        If serialize.mysettings.TempButtons(viewedbutt).pdfsettings.OptimizeFor = Settingsm.xWdExportOptimizeFor.xwdExportOptimizeForPrint Then
          cbo_dfxpsopt.SelectedIndex = 0
        Else
          cbo_dfxpsopt.SelectedIndex = 1
        End If


        cbo_wasver.Selected_Key = CInt(serialize.mysettings.TempButtons(viewedbutt).pdfsettings.whatitem)
        cbo_wasver.IsChecked("dokeig") = serialize.mysettings.TempButtons(viewedbutt).pdfsettings.IncludeDocProps
        cbo_wasver.IsChecked("dokstr") = serialize.mysettings.TempButtons(viewedbutt).pdfsettings.DocStructureTags

        ' Each bookmark item is ticked when the stored value shares a bit with that enum member,
        ' not only when it is equal to it.
        cbo_wasver.IsChecked("1") = (serialize.mysettings.TempButtons(viewedbutt).pdfsettings.CreateBookmarks And
                                                  Settingsm.xWdExportCreateBookmarks.xwdExportCreateHeadingBookmarks) <>
                                                 0
        cbo_wasver.IsChecked("2") = (serialize.mysettings.TempButtons(viewedbutt).pdfsettings.CreateBookmarks And
                                                  Settingsm.xWdExportCreateBookmarks.xwdExportCreateWordBookmarks) <>
                                                 0
        cbo_wasver.IsChecked("bitmapfont") = serialize.mysettings.TempButtons(viewedbutt).pdfsettings.PDF_BitmapMissingFonts
        cbo_wasver.IsChecked("iso") = serialize.mysettings.TempButtons(viewedbutt).pdfsettings.PDF_UseISO19005_1
        cbo_wasver.IsChecked("pdfpassw") = serialize.mysettings.TempButtons(viewedbutt).pdfsettings.PDF_usepassword
        cbo_wasver.IsChecked("xpseing") = serialize.mysettings.TempButtons(viewedbutt).pdfsettings.xps_EingeschrBerechtbeibehalten
        ' The export content combo is refreshed with False once all its items are set.
        refresh_cbo_wasver(False)

        ' Sets the states of the print options from the same indices 1 to 19 that the save writes.
        With cbo_printoptions
          .IsCheckedState("1") = serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(1)
          .IsCheckedState("2") = serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(2)
          .IsCheckedState("3") = serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(3)

          .IsCheckedState("4") = serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(4)
          .IsCheckedState("5") = serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(5)
          .IsCheckedState("6") = serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(6)
          .IsCheckedState("19") = serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(19)
          .IsCheckedState("7") = serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(7)
          .IsCheckedState("8") = serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(8)
          .IsCheckedState("9") = serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(9)
          .IsCheckedState("10") = serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(10)
          .IsCheckedState("11") = serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(11)
          .IsCheckedState("12") = serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(12)
          .IsCheckedState("13") = serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(13)
          .IsCheckedState("14") = serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(14)
          .IsCheckedState("15") = serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(15)
          .IsCheckedState("16") = serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(16)
          .IsCheckedState("17") = serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(17)
          .IsCheckedState("18") = serialize.mysettings.TempButtons(viewedbutt).DruckOptionen(18)
        End With

        ' UserAccessview runs last, after every control holds the loaded values.
        UserAccessview()
      Catch ex As Exception
        ' The controls now show a mix of this button's values and those of the previous one.
        MsgBox("Error while set button settings to viewer. Settings are undefined", vbOKOnly, "Error")
      End Try
    End If
  End Sub
End Class
