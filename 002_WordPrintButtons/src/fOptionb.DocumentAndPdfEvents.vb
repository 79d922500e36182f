' Event handlers and refresh routines for the form's print and export options, keeping the
' settings of the button being edited (mysettings.TempButtons(viewedbutt)) in step with the list
' controls. Selection handlers copy the chosen item's Key into that button's settings, then call a
' refresh routine that derives control visibility from the stored values rather than from the
' event argument. For PDF/XPS export, Refr_cbo_filetype sets which panel controls are visible and
' picks a view state, setpdfviewstate shows or hides the option items of cbo_wasver for that
' state, and refresh_cbo_wasver rebuilds the summary text shown on cbo_wasver from its checked
' items. The save path list and a folder dialog together keep SaveAs_exportpath and the shown path
' text consistent. Methods with a Try block log exceptions to mylog under the method's name and do
' not rethrow.
Imports System.Printing
Imports Microsoft.Office.Core

Partial Class fOptionb
    Inherits System.Windows.Forms.Form

    'this var sets the Listentry to be worked on

    Private Sub lstpages_ListboxItemSelectedChanged(current As DalleRa.QualaRio.FluentModule.MyListItems) Handles lstpages.ListboxItemSelectedChanged
        ' Keys are the integer of an OVT_PageRange value as text, so each enum value is converted
        ' the same way before comparing. All pages shows the split-document field, only some pages
        ' shows the page text box instead, and any other key hides both pairs.
        Select Case current.Key
            Case Convert.ToInt32(OVT_PageRange.AllPages).ToString
                txtPrPages.Visible = False
                lblPrPages.Visible = False
                lblsplitDok.Visible = True
                txtsplitDok.Visible = True
            Case Convert.ToInt32(OVT_PageRange.OnlySomePages).ToString
                txtPrPages.Visible = True
                lblPrPages.Visible = True
                lblsplitDok.Visible = False
                txtsplitDok.Visible = False
                ' The page text box gets an empty selection at its start before it takes focus, so
                ' it is ready for input when it appears.
                txtPrPages.SelectionStart = 0
                txtPrPages.SelectionLength = 0
                txtPrPages.Focus()
            Case Else
                txtPrPages.Visible = False
                lblPrPages.Visible = False
                lblsplitDok.Visible = False
                txtsplitDok.Visible = False
        End Select
    End Sub

    Private Sub cbo_hochform_ListboxItemSelectedChanged(current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_hochform.ListboxItemSelectedChanged
        ' The key string is stored as the button's orientation; Refr_cbo_hochform later selects by
        ' the integer text of this value, so the list's keys must be the enum's integer as text.
        mysettings.TempButtons(viewedbutt).OVT_PageOrientation = current.Key
    End Sub

    ''' <summary>
    ''' Same pattern as orientation: the key goes to the edited button only, and no refresh follows.
    ''' </summary>
    Private Sub cbo_duplex_ListboxItemSelectedChanged(current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_duplex.ListboxItemSelectedChanged
        mysettings.TempButtons(viewedbutt).OVT_Duplexing = current.Key
    End Sub

    Private Sub cbo_color_ListboxItemSelectedChanged(current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_color.ListboxItemSelectedChanged
        mysettings.TempButtons(viewedbutt).OVT_Color = current.Key
    End Sub

    Private Sub cbo_heften_ListboxItemSelectedChanged(current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_heften.ListboxItemSelectedChanged
        mysettings.TempButtons(viewedbutt).OVT_Stapling = current.Key
    End Sub

    Private Sub lstListFirstPageTray2_CheckboxItemStateChanged(current As DalleRa.QualaRio.FluentModule.MyListItems) Handles lstListFirstPageTray2.CheckboxItemStateChanged
        Try
            ' Any check change only triggers a tray list rebuild; the changed item itself is not
            ' read here.
            refresh_lstTrays()


        Catch ex As Exception
            mylog.AddLogData("lstListFirstPageTray2_CheckboxItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub


    Private Sub cbo_filetype_ListboxItemSelectedChanged(current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_filetype.ListboxItemSelectedChanged
        Try
            ' Stored first because both refresh routines read SaveAs_FileType from the button
            ' settings, not from the event argument.
            mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_FileType = current.Key
            Refr_cbo_filetype()
            refresh_cbo_wasver(False)
        Catch ex As Exception
            mylog.AddLogData("cbo_filetype_ListboxItemSelectedChanged:", "Error " & ex.Message, True)
        End Try

    End Sub
    Private Sub Refr_cbo_filetype()
        Try
            ' PDF variants show the PDF options and range list, XPS variants show the Word save
            ' options; any other file type leaves visibility untouched.
            Select Case mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_FileType
                Case Settingsm.xwdexort.xPDF, Settingsm.xwdexort.xPDFAndWordDoc
                    cbo_wordsaveopt.Visible = False
                    cbo_dfxpsopt.Visible = True
                    lstpagespdf.Visible = True
                    ' The from/to fields follow exportrange and appear only for the from-to range;
                    ' the lstpagespdf handler calls back here when that range changes.
                    If (mysettings.TempButtons(viewedbutt).pdfsettings.exportrange = Settingsm.xWdExportRange.xwdExportFromTo) Then
                        lbl_pdffrom.Visible = True
                        nupd_from.Visible = True
                        lbl_pdfto.Visible = True
                        nupd_to.Visible = True
                    Else
                        lbl_pdffrom.Visible = False
                        nupd_from.Visible = False
                        lbl_pdfto.Visible = False
                        nupd_to.Visible = False
                    End If
                    cbo_wasver.Visible = True
                    lbl_bereich.Visible = True
                    pnl_pdf.Refresh()
                Case Settingsm.xwdexort.xXPS_Dokument, Settingsm.xwdexort.xXPSAndWordDoc
                    cbo_wordsaveopt.Visible = True
                    cbo_dfxpsopt.Visible = False
                    lstpagespdf.Visible = False
                    lbl_pdffrom.Visible = False
                    nupd_from.Visible = False
                    lbl_pdfto.Visible = False
                    nupd_to.Visible = False
                    cbo_wasver.Visible = False
                    lbl_bereich.Visible = False
                    pnl_pdf.Refresh()
            End Select
            ' The view state is chosen after visibility: PDF with the iso item checked gets the
            ' iso view, plain PDF the normal view, XPS the xps view.
            Select Case mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_FileType
                Case Settingsm.xwdexort.xPDF, Settingsm.xwdexort.xPDFAndWordDoc
                    If cbo_wasver.IsChecked("iso") Then
                        setpdfviewstate(pdfviewstate.pdfisoview)
                    Else
                        setpdfviewstate(pdfviewstate.pdfview)
                    End If

                Case Settingsm.xwdexort.xXPS_Dokument, Settingsm.xwdexort.xXPSAndWordDoc
                    setpdfviewstate(pdfviewstate.xpsview)
            End Select
        Catch ex As Exception
            mylog.AddLogData("Refr_cbo_filetype:", "Error " & ex.Message, True)
        End Try

    End Sub

    Private Sub setpdfviewstate(ByVal newviewstate As pdfviewstate)
        Try
            ' Item visibility and RefreshALL are reapplied only when the state changes, so
            ' repeated refreshes with the same state do nothing; currentpdfviewstate must
            ' therefore match what cbo_wasver actually shows.
            If Not (currentpdfviewstate = newviewstate) Then
                currentpdfviewstate = newviewstate
                Select Case newviewstate

                    Case pdfviewstate.pdfview
                        cbo_wasver.SetVisibleByKey("bitmapfont", True)
                        cbo_wasver.SetVisibleByKey("iso", True)
                        cbo_wasver.SetVisibleByKey("pdfpassw", True)
                        cbo_wasver.SetVisibleByKey("pdfchangepassw", True)
                        cbo_wasver.SetVisibleByKey("pdfinfo", True)
                        cbo_wasver.SetVisibleByKey("xpsinfo", False)
                        cbo_wasver.SetVisibleByKey("xpseing", False)
                        cbo_wasver.SetVisibleByKey("dokeig", True)
                        cbo_wasver.SetVisibleByKey("bitmapfont", True)
                        cbo_wasver.SetVisibleByKey("pdfpassw", True)
                        cbo_wasver.SetVisibleByKey("pdfchangepassw", True)


                        cbo_wasver.RefreshALL()
                    Case pdfviewstate.pdfisoview

                        cbo_wasver.SetVisibleByKey("bitmapfont", True)
                        cbo_wasver.SetVisibleByKey("iso", True)
                        cbo_wasver.SetVisibleByKey("pdfpassw", True)
                        cbo_wasver.SetVisibleByKey("pdfchangepassw", True)
                        cbo_wasver.SetVisibleByKey("pdfinfo", True)
                        cbo_wasver.SetVisibleByKey("xpsinfo", False)
                        cbo_wasver.SetVisibleByKey("xpseing", False)


                        ' Calls run in order and the last one for a key wins: bitmapfont, pdfpassw
                        ' and pdfchangepassw are shown above and hidden here, so in the iso view
                        ' they end hidden along with dokeig.
                        cbo_wasver.SetVisibleByKey("dokeig", False)
                        cbo_wasver.SetVisibleByKey("bitmapfont", False)
                        cbo_wasver.SetVisibleByKey("pdfpassw", False)
                        cbo_wasver.SetVisibleByKey("pdfchangepassw", False)

                        cbo_wasver.RefreshALL()
                    Case pdfviewstate.xpsview
                        ' The xps view hides the PDF-only items listed here and shows the document
                        ' properties and the two xps items.
                        cbo_wasver.SetVisibleByKey("bitmapfont", False)
                        cbo_wasver.SetVisibleByKey("iso", False)
                        cbo_wasver.SetVisibleByKey("pdfpassw", False)
                        cbo_wasver.SetVisibleByKey("pdfchangepassw", False)
                        cbo_wasver.SetVisibleByKey("pdfinfo", False)

                        cbo_wasver.SetVisibleByKey("dokeig", True)
                        cbo_wasver.SetVisibleByKey("xpsinfo", True)
                        cbo_wasver.SetVisibleByKey("xpseing", True)
                        cbo_wasver.RefreshALL()
                End Select
            End If
        Catch ex As Exception
            mylog.AddLogData("setpdfviewstate:", "Error " & ex.Message, True)
        End Try
    End Sub

    Private Sub refresh_cbo_wasver(ByVal setcheckitems As Boolean)
        Try
            ' These two items are looked up by the integer value of the MsoDocProperties member as
            ' text.
            Dim drv1 As Boolean = cbo_wasver.IsChecked(Convert.ToInt32(MsoDocProperties.msoPropertyTypeNumber).ToString)
            Dim drv2 As Boolean = cbo_wasver.IsChecked(Convert.ToInt32(MsoDocProperties.msoPropertyTypeBoolean).ToString)
            Dim dok_eig As Boolean = cbo_wasver.IsChecked("dokeig")
            Dim dok_str As Boolean = cbo_wasver.IsChecked("dokstr")
            Dim iso As Boolean = cbo_wasver.IsChecked("iso")
            Dim bitmapfont = cbo_wasver.IsChecked("bitmapfont")
            Dim pdfpassw = cbo_wasver.IsChecked("pdfpassw")


            ' newstate collects one "; "-prefixed fragment per active option and stays empty if
            ' none apply; newstatepwd holds only the password hint.
            Dim newstate = ""
            Dim newstatepwd = ""
            Dim xpseing = cbo_wasver.IsChecked("xpseing")

            Select Case mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_FileType
                Case Settingsm.xwdexort.xPDFAndWordDoc, Settingsm.xwdexort.xPDF
                    ' ISO switches to the iso view; with setcheckitems it also sets the checks of
                    ' the now hidden items, but the locals are cleared so the summary never lists
                    ' document properties, bitmap fonts or a password in ISO mode.
                    If iso Then
                        setpdfviewstate(pdfviewstate.pdfisoview)
                        If setcheckitems Then
                            cbo_wasver.IsChecked("dokeig") = True
                            cbo_wasver.IsChecked("bitmapfont") = True
                            cbo_wasver.IsChecked("pdfpassw") = False
                        End If
                        'iso ->dokeineigenschften, bitmapfonts einbetten pdfinfos mitübertragen . kein passwort
                        dok_eig = False
                        bitmapfont = False
                        pdfpassw = False

                    Else
                        setpdfviewstate(pdfviewstate.pdfview)
                    End If

                    ' XPS embedding is not a PDF option, so it is dropped from a PDF summary even
                    ' if still checked.
                    xpseing = False

                Case Settingsm.xwdexort.xXPS_Dokument, Settingsm.xwdexort.xXPSAndWordDoc
                    ' Forced off for XPS so PDF-only checks left from an earlier PDF selection do
                    ' not reach the summary.
                    iso = False

                    bitmapfont = False
                    pdfpassw = False

                Case Else
                    ' Other file types return before the summary is written, leaving the previous
                    ' AdditionalTitelInfo and AdditionalOptionInfo in place.
                    Return

            End Select

            Select Case drv1
                Case True
                    ' Fragments are appended in this fixed order whatever the click order.
                    ' Example: with ISO unchecked and drv1 and dok_str checked, newstate becomes
                    ' "; " & text 1015 & " " & text 1022 & "; " & text 1016.
                    newstate += "; " & Getlangtext(1015) & " " & Getlangtext(1022)
            End Select
            Select Case drv2
                Case True
                    newstate += "; " & Getlangtext(1015) & " " & Getlangtext(1023)
            End Select
            Select Case dok_eig
                Case True
                    newstate += "; " & Getlangtext(1024)
            End Select
            Select Case dok_str
                Case True
                    newstate += "; " & Getlangtext(1016)
            End Select
            Select Case iso
                Case True
                    newstate += "; " & Getlangtext(1017) & " " & Getlangtext(1013)
            End Select
            Select Case bitmapfont
                Case True
                    newstate += "; " & Getlangtext(1018)
            End Select

            ' The hint appears only if the option is checked and a password is stored; the
            ' password passes through HidePassword before it is shown, wrapped in "---" markers.
            If pdfpassw And Not mysettings.TempButtons(viewedbutt).pdfsettings.PDF_password = "" Then
                newstatepwd = "  ---" & Getlangtext(1019) & HidePassword(mysettings.TempButtons(viewedbutt).pdfsettings.PDF_password)
                newstatepwd += "---"
            End If

            Select Case xpseing
                Case True
                    newstate += "; " & Getlangtext(1036)
            End Select


            ' Both properties are overwritten on each call, so an option turned off disappears
            ' from the display.
            cbo_wasver.AdditionalTitelInfo = newstate
            cbo_wasver.AdditionalOptionInfo = newstatepwd

        Catch ex As Exception
            mylog.AddLogData("refresh_cbo_wasver:", "Error " & ex.Message, True)
        End Try

    End Sub


    Private Sub lstpagespdf_ListboxItemSelectedChanged(current As DalleRa.QualaRio.FluentModule.MyListItems) Handles lstpagespdf.ListboxItemSelectedChanged
        Try
            ' Stored before refreshing because Refr_cbo_filetype reads exportrange from the
            ' settings to show or hide the from/to fields.
            mysettings.TempButtons(viewedbutt).pdfsettings.exportrange = current.Key
            Refr_cbo_filetype()

        Catch ex As Exception
            mylog.AddLogData("lstpagespdf_ListboxItemSelectedChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    Private Sub cbo_wasver_CheckboxItemStateChanged(current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_wasver.CheckboxItemStateChanged
        Try
            Select Case current.Key
                Case "pdfchangepassw"
                    ' The current password is handed to the input box as its initial text.
                    Dim myinputbox = New MyInputBox(Getlangtext(842), mysettings.TempButtons(viewedbutt).pdfsettings.PDF_password, "", False, True, True, 1, 32767, "")
                    myinputbox.ShowDialog(Me)

                    ' Cancelling keeps the old password and skips the summary refresh.
                    If Not myinputbox.Canceled Then
                        mysettings.TempButtons(viewedbutt).pdfsettings.PDF_password = myinputbox.TextInput
                        refresh_cbo_wasver(False)
                    End If
                Case "iso"
                    ' Only the iso item passes True, so the related checks are reset just when ISO
                    ' itself is toggled.
                    refresh_cbo_wasver(True)
                Case Else
                    refresh_cbo_wasver(False)
            End Select
        Catch ex As Exception
            mylog.AddLogData("cbo_wasver_CheckboxItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    Private Sub cbo_wasver_OptionItemStateChanged(current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_wasver.OptionItemStateChanged
        Try
            ' Option items change nothing stored here; only the summary text is rebuilt.
            refresh_cbo_wasver(False)
        Catch ex As Exception
            mylog.AddLogData("cbo_wasver_OptionItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    Private Sub txt_path_CheckboxItemStateChanged(current As DalleRa.QualaRio.FluentModule.MyListItems) Handles txt_path.CheckboxItemStateChanged
        Try
            '** choosefile ist ein checkbox item
            Select Case current.Key
                Case "choosefile"

                    ' After the dialog, "saveas" is selected whenever any path is stored,
                    ' including one kept from earlier when the dialog was cancelled.
                    definesaveaspath()
                    If Not mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_exportpath = "" Then
                        txt_path.Selected_Key = "saveas"
                    End If
                Case Else
            End Select
        Catch ex As Exception
            mylog.AddLogData("txt_path_CheckboxItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    Private Sub definesaveaspath()
        Try
            With FolderBrowserDialog1
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_exportpath = .SelectedPath
                    txt_path.AdditionalTitelInfo = " " & .SelectedPath
                End If
            End With
            ' SelectedIndex is reset to 0 whatever the dialog returned; a path is stored and shown
            ' only on OK.
            txt_path.SelectedIndex = 0
        Catch ex As Exception
            mylog.AddLogData("definesaveaspath:", "Error " & ex.Message, True)
        End Try

    End Sub
    Private Sub txt_path_ListboxItemSelectedChanged(current As DalleRa.QualaRio.FluentModule.MyListItems) Handles txt_path.ListboxItemSelectedChanged
        Try
            Select Case current.Key
                Case "saveas"
                    ' Choosing "saveas" without a stored path forces a folder prompt; if that
                    ' still leaves no path, the selection goes back to "choosefile" so "saveas" is
                    ' not left selected here with an empty path.
                    If mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_exportpath = "" Then
                        definesaveaspath()
                        If mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_exportpath = "" Then
                            txt_path.Selected_Key = "choosefile"
                        End If
                    Else
                        txt_path.AdditionalTitelInfo = " " & mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_exportpath
                    End If
                Case "choosefile"
                    ' Choosing "choosefile" clears the shown path text but leaves
                    ' SaveAs_exportpath stored.
                    txt_path.AdditionalTitelInfo = ""
            End Select

        Catch ex As Exception
            mylog.AddLogData("txt_path_ListboxItemSelectedChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    Private Sub lstKonzeptdr_ListboxItemSelectedChanged(current As DalleRa.QualaRio.FluentModule.MyListItems) Handles lstKonzeptdr.ListboxItemSelectedChanged
        refresh_lstTrays()
    End Sub



    ''' <summary>
    ''' Shows the print settings that need the printer's capabilities. While none are known
    ''' (TempPrintCapabilites Nothing) orientation, duplex, colour and stapling show "--" and are
    ''' disabled, so the write branch of TempButtonToFromViewer keeps the button's values; once they
    ''' are known the four lists are enabled on the button's values. The page zoom list
    ''' (cbo_scalepagesize) offers "nozoom" and the printer's paper sizes, keyed by their
    ''' PageMediaSizeName as the write branch reads them.
    ''' </summary>
    Private Sub Refr_cbo_hochform()
        Try
            Dim known As Boolean = Not IsNothing(mysettings.TempPrintCapabilites)
            ' lists and keys are parallel arrays: keys(i) is the button's stored value for
            ' lists(i), so both must keep the same order.
            Dim lists() As DalleRa.QualaRio.ComboBoxes.Combobox = {cbo_hochform, cbo_duplex, cbo_color, cbo_heften}
            Dim keys() As String = {CInt(mysettings.TempButtons(viewedbutt).OVT_PageOrientation).ToString, CInt(mysettings.TempButtons(viewedbutt).OVT_Duplexing).ToString,
                                    CInt(mysettings.TempButtons(viewedbutt).OVT_Color).ToString, CInt(mysettings.TempButtons(viewedbutt).OVT_Stapling).ToString}
            For i As Integer = 0 To lists.Length - 1
                ' The placeholder item "refresh" is visible only while no capabilities are known.
                lists(i).SetVisibleByKey("refresh", Not known)
                lists(i).Enabled = known
                If known Then
                    lists(i).Selected_Key = keys(i)
                Else
                    lists(i).Selected_Key = "refresh"
                End If
            Next

            With cbo_scalepagesize
                ' The list is rebuilt on every call, so paper sizes from a previously chosen
                ' printer do not remain.
                .ClearAll()
                .AddListboxItem(Getlangtext(4200), Getlangtext(4201), 31, "nozoom", 0.8)
                If known Then
                    For Each mediasize As PageMediaSize In mysettings.TempPrintCapabilites.PageMediaSizeCapability
                        ' The display text equals the key, so each entry shows the media size name
                        ' itself.
                        .AddListboxItem(mediasize.PageMediaSizeName.Value.ToString, Getlangtext(4202), 24, mediasize.PageMediaSizeName.Value.ToString, 0.8)
                    Next
                End If
                ' "nozoom" first, so a zoom the printer doesn't offer shows as no zoom.
                .Selected_Key = "nozoom"
                .Selected_Key = mysettings.TempButtons(viewedbutt).PageZoom.Name
            End With
        Catch ex As Exception
            mylog.AddLogData("Refr_cbo_hochform:", "Error " & ex.Message, True)
        End Try
    End Sub

End Class
