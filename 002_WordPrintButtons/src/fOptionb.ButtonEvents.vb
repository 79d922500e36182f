' Event handlers of the options form fOptionb keep the print button being edited,
' mysettings.TempButtons(viewedbutt), in step with the form's list, option and checkbox controls.
' Most handlers write the user's choice into that temp button and then call a refresh_* routine,
' which rebuilds the summary text shown in the control's "view" entry or in its
' AdditionalOptionInfo. The routines share viewedbutt, jrticket.TempTicket,
' mysettings.TempPrintCapabilites and copiedbutton. Button tasks first store the viewer into the
' temp button with TempButtonToFromViewer(False), then rebuild the list through ShowNewButtonList.
' Each handler that has a Try logs errors to mylog and does not rethrow them.
Imports System.Printing
Imports DalleRa.QualaRio.FluentModule
Imports DalleRa.QualaRio.Other

Partial Friend Class fOptionb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the title of the passed item onto the viewed button's entry in lb_buttons, so the
    ''' list shows the new caption while it is typed. The entry is fetched by key, wrapped in a new
    ''' MyListItems, changed, and written back with SetItemByKey.
    ''' </summary>
    Private Sub txtCaption_TextChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles txtCaption.TextChanged
        Try

            ' The lb_buttons key is the button's SourceID as a string, the same key that
            ' lb_buttons_ListboxItemSelectedChanged turns back into a TempButtons index.
            Dim existingListItems As New DalleRa.QualaRio.FluentModule.MyListItems(lb_buttons.GetItemByKey(mysettings.TempButtons(viewedbutt).SourceID.ToString))

            If Not IsNothing(existingListItems) Then
                existingListItems.Titel = current.Titel
                lb_buttons.SetItemByKey(mysettings.TempButtons(viewedbutt).SourceID.ToString, existingListItems)
            End If
        Catch ex As Exception
            mylog.AddLogData("txtCaption_TextChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Works like txtCaption_TextChanged, but carries the chosen ImageIndex over to the viewed
    ''' button's list entry, so the list icon follows the image picker.
    ''' </summary>
    Private Sub cbxImage_ListboxItemSelectedChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbxImage.ListboxItemSelectedChanged
        Try
            Dim existingListItems As New DalleRa.QualaRio.FluentModule.MyListItems(lb_buttons.GetItemByKey(mysettings.TempButtons(viewedbutt).SourceID.ToString))
            If Not IsNothing(existingListItems) Then
                existingListItems.ImageIndex = current.ImageIndex
                lb_buttons.SetItemByKey(mysettings.TempButtons(viewedbutt).SourceID.ToString, existingListItems)
            End If
        Catch ex As Exception
            mylog.AddLogData("cbxImage_ListboxItemSelectedChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the icon and description of cbo_befticket's "view" entry from the "userdef" and
    ''' "default" options and from the stored before-print ticket. With neither option checked, the
    ''' icon is 31 and the description is empty. With "default" checked, the icon is 61 and the
    ''' description names PName_Butt. With only "userdef" checked, the icon starts at 61 and becomes
    ''' 62 when no PrintTicket is stored, or when the ticket was made for another printer. Example:
    ''' a ticket saved for printer "A" on a button now set to "B" gives 62 and text 4034.
    ''' </summary>
    Private Sub refresh_cbo_befticket()

        Try
            Dim isuserdefticket As Boolean = cbo_befticket.IsChecked("userdef")
            Dim isdefaultticket As Boolean = cbo_befticket.IsChecked("default")
            Dim fehlermitticket As Integer = 0
            Dim additionticketinfo As String = ""
            If isuserdefticket Or isdefaultticket Then

                ' 61 is the starting icon whenever either option is checked; only the "userdef"
                ' branch can change it to 62.
                fehlermitticket = 61
                ' When both options are checked, "default" wins and the stored ticket is not
                ' looked at.
                If Not isdefaultticket Then
                    additionticketinfo = Getlangtext(4030) & mysettings.TempButtons(viewedbutt).Ticket.TicketName & Getlangtext(4031)
                    If IsNothing(mysettings.TempButtons(viewedbutt).Ticket.PrintTicket) Then
                        fehlermitticket = 62
                        additionticketinfo = Getlangtext(4032) & mysettings.TempButtons(viewedbutt).PName_Butt & Getlangtext(4033)
                    ElseIf mysettings.TempButtons(viewedbutt).Ticket.TicketName <> mysettings.TempButtons(viewedbutt).PName_Butt Then
                        fehlermitticket = 62
                        additionticketinfo = Getlangtext(4034) & mysettings.TempButtons(viewedbutt).PName_Butt & Getlangtext(4033)
                    End If

                Else
                    additionticketinfo = Getlangtext(4040) & mysettings.TempButtons(viewedbutt).PName_Butt & Getlangtext(4041)
                End If


            Else
                fehlermitticket = 31
            End If
            ' The "view" entry is the summary line of the popup; only its icon and description are
            ' replaced here.
            Dim existingListItems As New DalleRa.QualaRio.FluentModule.MyListItems(cbo_befticket.GetItemByKey("view"))
            If Not IsNothing(existingListItems) Then
                existingListItems.ImageIndex = fehlermitticket
                existingListItems.Description = additionticketinfo
                cbo_befticket.SetItemByKey("view", existingListItems)
                cbo_befticket.Refresh()
            End If
        Catch ex As Exception
            mylog.AddLogData("refresh_cbo_befticket:", "Error " & ex.Message, True)
        End Try

    End Sub


    ''' <summary>
    ''' Same rules as refresh_cbo_befticket, applied to the after-print ticket: RestorePrintTicket
    ''' is checked for Nothing and TicketNamerest is compared with PName_Butt. The icon values 31,
    ''' 61 and 62 and the texts are the same.
    ''' </summary>
    Private Sub refresh_cbo_aftticket()
        Try
            Dim isuserdefticket As Boolean = cbo_aftticket.IsChecked("userdef")
            Dim isdefaultticket As Boolean = cbo_aftticket.IsChecked("default")
            Dim fehlermitticket As Integer = 0
            Dim additionticketinfo As String = ""
            Dim wpindex As Integer = mysettings.TempButtons(viewedbutt).SourceID
            If isuserdefticket Or isdefaultticket Then
                fehlermitticket = 61
                If Not isdefaultticket Then
                    additionticketinfo = Getlangtext(4030) & mysettings.TempButtons(viewedbutt).Ticket.TicketNamerest & Getlangtext(4031)
                    ' No stored restore ticket gives icon 62, even when TicketNamerest is filled.
                    If IsNothing(mysettings.TempButtons(viewedbutt).Ticket.RestorePrintTicket) Then
                        fehlermitticket = 62
                        additionticketinfo = Getlangtext(4032) & mysettings.TempButtons(viewedbutt).PName_Butt & Getlangtext(4033)
                    ElseIf mysettings.TempButtons(viewedbutt).Ticket.TicketNamerest <> mysettings.TempButtons(viewedbutt).PName_Butt Then
                        fehlermitticket = 62
                        additionticketinfo = Getlangtext(4034) & mysettings.TempButtons(viewedbutt).PName_Butt & Getlangtext(4033)
                    End If

                Else
                    additionticketinfo = Getlangtext(4040) & mysettings.TempButtons(viewedbutt).PName_Butt & Getlangtext(4041)
                End If


            Else
                fehlermitticket = 31
            End If
            Dim existingListItems As New DalleRa.QualaRio.FluentModule.MyListItems(cbo_aftticket.GetItemByKey("view"))
            If Not IsNothing(existingListItems) Then
                existingListItems.ImageIndex = fehlermitticket
                existingListItems.Description = additionticketinfo
                cbo_aftticket.SetItemByKey("view", existingListItems)
            End If
        Catch ex As Exception
            mylog.AddLogData("refresh_cbo_aftticket:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' "dokoeffnpassw" asks for the open password and "dokchangepassw" asks for the write password
    ''' of pdfsettings. The current value is prefilled. A cancelled box leaves both the stored value
    ''' and the summary unchanged.
    ''' </summary>
    Private Sub cbo_wordsaveopt_CheckboxItemStateChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_wordsaveopt.CheckboxItemStateChanged
        Try

            Select Case current.Key
                Case "dokoeffnpassw"
                    Dim myinputbox As New MyInputBox(Getlangtext(4012), mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_Password, "", False, True, True, 1, 32767, "")
                    myinputbox.ShowDialog(Me)
                    If Not myinputbox.Canceled Then
                        ' The input is trimmed, so input made only of spaces clears the password,
                        ' and refresh_cbo_wordsaveopt then leaves it out of the summary.
                        mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_Password = myinputbox.TextInput.Trim
                        refresh_cbo_wordsaveopt()

                    End If
                Case "dokchangepassw"
                    Dim myinputbox As New MyInputBox(Getlangtext(4012), mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_WritePassword, "", False, True, True, 1, 32767, "")
                    myinputbox.ShowDialog(Me)
                    If Not myinputbox.Canceled Then
                        mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_WritePassword = myinputbox.TextInput.Trim
                        refresh_cbo_wordsaveopt()

                    End If
            End Select
        Catch ex As Exception
            mylog.AddLogData("cbo_wordsaveopt_CheckboxItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the summary from the two pdfsettings passwords. Each password that is not empty adds
    ''' "; ", its label and HidePassword of the value. With both set the result is ";
    ''' &lt;1048&gt;&lt;hidden&gt;; &lt;1049&gt;&lt;hidden&gt;"; with neither set it is empty.
    ''' </summary>
    Private Sub refresh_cbo_wordsaveopt()
        Try
            Dim addinfo As String = ""
            If mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_Password <> "" Then addinfo = addinfo & "; " & Getlangtext(1048) & HidePassword(mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_Password)
            If mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_WritePassword <> "" Then addinfo = addinfo & "; " & Getlangtext(1049) & HidePassword(mysettings.TempButtons(viewedbutt).pdfsettings.SaveAs_WritePassword)
            cbo_wordsaveopt.AdditionalOptionInfo = addinfo
        Catch ex As Exception
            mylog.AddLogData("refresh_cbo_wordsaveopt:", "Error " & ex.Message, True)
        End Try

    End Sub
    ''' <summary>
    ''' Most keys only rebuild the cb_advopt summary. "setfptgesch" also refreshes the tray lists,
    ''' because the first-page tray caption depends on it. Three keys ask for text: the button
    ''' password and the names of the before-print and after-print macros.
    ''' </summary>
    Private Sub cb_advopt_CheckboxItemStateChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cb_advopt.CheckboxItemStateChanged
        Try
            Select Case current.Key
                Case "setfptgesch"

                    ' refresh_lstTrays reads the new "setfptgesch" state to choose between texts
                    ' 4061 and 4060.
                    refresh_lstTrays()
                    refresh_cb_advopt()
                Case "passwordon"
                    refresh_cb_advopt()
                Case "autoadd"
                    refresh_cb_advopt()

                Case "allowdel"
                    refresh_cb_advopt()

                Case "runmakroaon"

                    refresh_cb_advopt()
                Case "runmakrobon"

                    refresh_cb_advopt()
                Case "runmakroawarnon"

                    refresh_cb_advopt()
                Case "runmakrobwarnon"

                    refresh_cb_advopt()
                Case "passwordtext"
                    Dim myinputbox As New MyInputBox(Getlangtext(4012), mysettings.TempButtons(viewedbutt).password, "", False, True, True, 1, 32767, "")
                    myinputbox.ShowDialog(Me)
                    If Not myinputbox.Canceled Then
                        ' The password is stored trimmed, like the pdf passwords.
                        mysettings.TempButtons(viewedbutt).password = myinputbox.TextInput.Trim
                        refresh_cb_advopt()

                    End If
                Case "autoaddpos"

                    refresh_cb_advopt()
                Case "runmakroafunname"

                    Dim myinputbox As New MyInputBox(Getlangtext(4050), mysettings.TempButtons(viewedbutt).beforeprintname, "", False, True, True, 1, 32767, "")
                    myinputbox.ShowDialog(Me)
                    If Not myinputbox.Canceled Then
                        ' Macro names are stored as typed, without trimming, and are later shown
                        ' in the summary followed by "()".
                        mysettings.TempButtons(viewedbutt).beforeprintname = myinputbox.TextInput
                        refresh_cb_advopt()
                    End If

                Case "runmakrobfunname"

                    Dim myinputbox As New MyInputBox(Getlangtext(4050), mysettings.TempButtons(viewedbutt).afterprintname, "", False, True, True, 1, 32767, "")
                    myinputbox.ShowDialog(Me)
                    If Not myinputbox.Canceled Then
                        mysettings.TempButtons(viewedbutt).afterprintname = myinputbox.TextInput
                        refresh_cb_advopt()
                    End If

            End Select
        Catch ex As Exception
            mylog.AddLogData("cb_advopt_CheckboxItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Drives both tray lists from the "setfpt" option of the first-page tray list. When it is
    ''' checked, both lists are enabled for the button's printer, and the first-page caption is made
    ''' from text 134, the feed count and text 4061 or 4060, chosen by "setfptgesch". When it is
    ''' unchecked, both lists are marked unused, get "x" as printer name, show text 4062 as option
    ''' info, and the feed count box is hidden. btnfirstpagestray_ValueChanged calls this again, so
    ''' the caption follows the count.
    ''' </summary>
    Private Sub refresh_lstTrays()
        Try
            Dim printFPGTray As Boolean = lstListFirstPageTray2.IsChecked("setfpt")
            Dim printGESCH As Boolean = cb_advopt.IsChecked("setfptgesch")

            Dim erstableinfo As String = ""
            If printFPGTray Then

                ' Both lists are switched on together; the other-pages list never differs from the
                ' first-page list in use.
                lstListFirstPageTray2.TrayNOtUsed = False
                lstListOtherPageTray3.TrayNOtUsed = False
                lstListFirstPageTray2.PrinterName = mysettings.TempButtons(viewedbutt).PName_Butt
                lstListOtherPageTray3.PrinterName = mysettings.TempButtons(viewedbutt).PName_Butt
                If printGESCH Then
                    erstableinfo = erstableinfo & Getlangtext(4061)
                Else
                    erstableinfo = erstableinfo & Getlangtext(4060)
                End If
                ' The feed count comes from btnfirstpagestray, which is shown only while
                ' lstKonzeptdr has index 0.
                Dim anzahlvorschub As Integer = btnfirstpagestray.Value
                If lstKonzeptdr.SelectedIndex = 0 Then
                    btnfirstpagestray.Visible = True
                Else
                    btnfirstpagestray.Visible = False
                    ' For any lstKonzeptdr choice other than index 0, the feed count is treated as
                    ' 1 whatever the hidden box holds. Example: with index 0 and a value of 3, the
                    ' caption becomes text 134 & "-3 " & the tray info; with index 1 it becomes
                    ' text 134 & " " & the tray info.
                    anzahlvorschub = 1
                End If
                If anzahlvorschub <= 1 Then
                    lstListFirstPageTray2.AdditionalTitelInfo = Getlangtext(134) & " " & erstableinfo
                Else
                    lstListFirstPageTray2.AdditionalTitelInfo = Getlangtext(134) & "-" & anzahlvorschub.ToString & " " & erstableinfo
                End If
                lstListFirstPageTray2.AdditionalOptionInfo = ""
                lstListOtherPageTray3.AdditionalTitelInfo = Getlangtext(135)
                lstListOtherPageTray3.AdditionalOptionInfo = ""
            Else
                lstListFirstPageTray2.TrayNOtUsed = True
                lstListFirstPageTray2.PrinterName = "x"
                lstListFirstPageTray2.AdditionalTitelInfo = ""
                lstListFirstPageTray2.AdditionalOptionInfo = Getlangtext(4062)
                lstListOtherPageTray3.TrayNOtUsed = True
                lstListOtherPageTray3.PrinterName = "x"
                lstListOtherPageTray3.AdditionalTitelInfo = ""
                lstListOtherPageTray3.AdditionalOptionInfo = Getlangtext(4062)
                btnfirstpagestray.Visible = False
            End If
        Catch ex As Exception
            mylog.AddLogData("refresh_lstTrays:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the cb_advopt summary in a fixed order: the first-page option, the password, auto
    ''' add, then the before and after macros. Example: with "setfptgesch" and "autoadd" checked and
    ''' "autoaddpos" and "allowdel" unchecked, the result is "&lt;4013&gt;; &lt;4071&gt;; ". The
    ''' result is written as the description of the "view" entry.
    ''' </summary>
    Private Sub refresh_cb_advopt()
        Try
            Dim addinfo As String = ""
            If cb_advopt.IsChecked("setfptgesch") Then addinfo = addinfo & Getlangtext(4013) & "; "
            ' The password appears only through HidePassword, never in plain text.
            If cb_advopt.IsChecked("passwordon") Then addinfo = addinfo & Getlangtext(4012) & HidePassword(mysettings.TempButtons(viewedbutt).password) & "; "

            ' "autoaddpos" and "allowdel" count only while "autoadd" is checked. Without it,
            ' neither adds any text.
            If cb_advopt.IsChecked("autoadd") Then
                If cb_advopt.IsChecked("autoaddpos") Then
                    addinfo = addinfo & Getlangtext(4070)
                Else
                    addinfo = addinfo & Getlangtext(4071)
                End If
                If cb_advopt.IsChecked("allowdel") Then
                    addinfo = addinfo & Getlangtext(4072)
                Else
                    addinfo = addinfo & "; "

                End If
            End If
            ' "runmakroawarnon" only picks the wording, 4073 or 4074; the macro name goes between
            ' that text and "()';".
            If cb_advopt.IsChecked("runmakroaon") Then
                If cb_advopt.IsChecked("runmakroawarnon") Then

                    addinfo = addinfo & Getlangtext(4073) & mysettings.TempButtons(viewedbutt).beforeprintname & "()';"
                Else
                    addinfo = addinfo & Getlangtext(4074) & mysettings.TempButtons(viewedbutt).beforeprintname & "()';"
                End If
            End If
            ' The after-macro part ends in "()'", without the semicolon that the before-macro part
            ' adds.
            If cb_advopt.IsChecked("runmakrobon") Then
                If cb_advopt.IsChecked("runmakrobwarnon") Then
                    addinfo = addinfo & Getlangtext(4075) & mysettings.TempButtons(viewedbutt).afterprintname & "()'"
                Else
                    addinfo = addinfo & Getlangtext(4076) & mysettings.TempButtons(viewedbutt).afterprintname & "()'"
                End If
            End If
            Dim existingListItems As New DalleRa.QualaRio.FluentModule.MyListItems(cb_advopt.GetItemByKey("view"))
            If Not IsNothing(existingListItems) Then
                existingListItems.Description = addinfo
                cb_advopt.SetItemByKey("view", existingListItems)
            End If
        Catch ex As Exception
            mylog.AddLogData("refresh_cb_advopt:", "Error " & ex.Message, True)
        End Try
    End Sub


    ''' <summary>
    ''' Both options recompute the after-ticket summary. This handler has no Try of its own;
    ''' refresh_cbo_aftticket catches and logs its own errors.
    ''' </summary>
    Private Sub cbo_aftticket_OptionItemStateChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_aftticket.OptionItemStateChanged
        Select Case current.Key
            Case "default"
                refresh_cbo_aftticket()
            Case "userdef"
                refresh_cbo_aftticket()
        End Select
    End Sub

    ''' <summary>
    ''' "settickv" opens the print ticket dialog for the printer selected in lstListPrinter1. The
    ''' last argument is True only when a restore ticket is stored and was made for that same
    ''' printer. A result that is not Nothing replaces the stored ticket and records the printer it
    ''' belongs to. A Nothing result keeps the old ticket. The summary is refreshed in both cases.
    ''' </summary>
    Private Sub cbo_aftticket_CheckboxItemStateChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_aftticket.CheckboxItemStateChanged
        Try
            Select Case current.Key
                Case "settickv"

                    Dim myprintticketdialog As New WPBPrintticketdialog.printticketb_dialog

                    ' TempTicket is cleared first, so a result left over from an earlier dialog
                    ' can't be stored as this dialog's result.
                    jrticket.TempTicket = Nothing
                    If mysettings.TempButtons(viewedbutt).Ticket.TicketNamerest = lstListPrinter1.SelectedPrinter And Not IsNothing(mysettings.TempButtons(viewedbutt).Ticket.RestorePrintTicket) Then
                        jrticket.TempTicket = myprintticketdialog.Open_Dialog_PrintTicket(Me.Handle, lstListPrinter1.SelectedPrinter, mysettings.TempButtons(viewedbutt).Ticket.RestorePrintTicket, True)
                    Else

                        jrticket.TempTicket = myprintticketdialog.Open_Dialog_PrintTicket(Me.Handle, lstListPrinter1.SelectedPrinter, mysettings.TempButtons(viewedbutt).Ticket.RestorePrintTicket, False)
                    End If
                    If Not IsNothing(jrticket.TempTicket) Then
                        mysettings.TempButtons(viewedbutt).Ticket.RestorePrintTicket = jrticket.TempTicket
                        mysettings.TempButtons(viewedbutt).Ticket.TicketNamerest = lstListPrinter1.SelectedPrinter

                    End If
                    refresh_cbo_aftticket()
            End Select

        Catch ex As Exception
            mylog.AddLogData("cbo_aftticket_CheckboxItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub
    ''' <summary>
    ''' Both options recompute the before-ticket summary shown in cbo_befticket's "view" entry.
    ''' </summary>
    Private Sub cbo_befticket_OptionItemStateChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_befticket.OptionItemStateChanged
        Try
            Select Case current.Key
                Case "default"
                    refresh_cbo_befticket()
                Case "userdef"
                    refresh_cbo_befticket()
            End Select
        Catch ex As Exception
            mylog.AddLogData("cbo_befticket_OptionItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the after-ticket handler, but it works on PrintTicket and TicketName.
    ''' </summary>
    Private Sub cbo_befticket_CheckboxItemStateChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_befticket.CheckboxItemStateChanged
        Try
            Select Case current.Key
                Case "settickv"
                    Dim myprintticketdialog As New WPBPrintticketdialog.printticketb_dialog

                    Dim selindex As Integer = mysettings.TempButtons(viewedbutt).SourceID
                    ' Buttons with a SourceID above cmaxbuttons (30) never open the before-print ticket
                    ' dialog, and their stored ticket is left as it is.
                    If selindex > cmaxbuttons Then Exit Sub

                    jrticket.TempTicket = Nothing
                    ' True is passed only when a stored ticket exists and belongs to the selected
                    ' printer. Otherwise the dialog gets False, with the stored ticket, which may
                    ' be Nothing.
                    If mysettings.TempButtons(viewedbutt).Ticket.TicketName = lstListPrinter1.SelectedPrinter And Not IsNothing(mysettings.TempButtons(viewedbutt).Ticket.PrintTicket) Then
                        jrticket.TempTicket = myprintticketdialog.Open_Dialog_PrintTicket(Me.Handle, lstListPrinter1.SelectedPrinter, mysettings.TempButtons(viewedbutt).Ticket.PrintTicket, True)
                    Else

                        jrticket.TempTicket = myprintticketdialog.Open_Dialog_PrintTicket(Me.Handle, lstListPrinter1.SelectedPrinter, mysettings.TempButtons(viewedbutt).Ticket.PrintTicket, False)
                    End If
                    If Not IsNothing(jrticket.TempTicket) Then
                        mysettings.TempButtons(viewedbutt).Ticket.PrintTicket = jrticket.TempTicket
                        mysettings.TempButtons(viewedbutt).Ticket.TicketName = lstListPrinter1.SelectedPrinter

                    End If
                    refresh_cbo_befticket()

            End Select
        Catch ex As Exception
            mylog.AddLogData("cbo_befticket_CheckboxItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' "prt_refr" reloads the printer list, passing an empty string to RefreshPrinterlist.
    ''' </summary>
    Private Sub PrinterCombobox1_CheckboxItemStateChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles lstListPrinter1.CheckboxItemStateChanged
        Select Case current.Key
            Case "prt_refr"
                lstListPrinter1.RefreshPrinterlist("")

        End Select
    End Sub

    ''' <summary>
    ''' Printer capabilities arrive for a named printer. They are kept, and Refr_cbo_hochform
    ''' rebuilds from them, only when that name is the viewed button's printer; capabilities for any
    ''' other printer are dropped.
    ''' </summary>
    Private Sub lstListPrinter1_PrinterListNewCapabilities(ByVal current As Printing.PrintCapabilities, ByVal Printername As String) Handles lstListPrinter1.PrinterListNewCapabilities
        Try

            If Printername = mysettings.TempButtons(viewedbutt).PName_Butt Then
                mysettings.TempPrintCapabilites = current
                Me.Refr_cbo_hochform()

            End If
        Catch ex As Exception
            mylog.AddLogData("lstListPrinter1_PrinterListNewCapabilities:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' A new printer moves both tray lists to it and, for non-external buttons, becomes PName_Butt.
    ''' PName_Butt must be set before the two ticket refreshes, because they compare the ticket
    ''' printer names with it. External buttons keep their printer, so their ticket summaries may
    ''' show a mismatch.
    ''' </summary>
    Private Sub PrinterCombobox1_SelectedPrinterChanged(ByVal current As String) Handles lstListPrinter1.SelectedPrinterChanged
        Try
            lstListFirstPageTray2.PrinterName = current
            lstListOtherPageTray3.PrinterName = current
            If Not mysettings.TempButtons(viewedbutt).IsExternalWP Then mysettings.TempButtons(viewedbutt).PName_Butt = current
            refresh_cbo_befticket()
            refresh_cbo_aftticket()

            ' The old printer's capabilities are cleared, so Refr_cbo_hochform does not use them.
            ' New ones come later through lstListPrinter1_PrinterListNewCapabilities.
            mysettings.TempPrintCapabilites = Nothing
            Me.Refr_cbo_hochform()
        Catch ex As Exception
            mylog.AddLogData("PrinterCombobox1_SelectedPrinterChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    Private Sub btnfirstpagestray_ValueChanged(sender As Object, e As EventArgs) Handles btnfirstpagestray.ValueChanged
        refresh_lstTrays()
    End Sub

    ''' <summary>
    ''' The item key holds the PAction number as text. CInt converts it, and showinfooutbar2 then
    ''' updates the display from the new action.
    ''' </summary>
    Private Sub lstListPrintopt5_ListboxItemSelectedChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles lstListPrintopt5.ListboxItemSelectedChanged
        mysettings.TempButtons(viewedbutt).PAction = CInt(current.Key)
        showinfooutbar2()
    End Sub

    ''' <summary>
    ''' Shows the fold mark, punch mark, header and footer choices of cb_falzm in its "view" entry,
    ''' in the words of the toolbar tooltip. Like the write branch of TempButtonToFromViewer, 27 mm
    ''' wins over 45 mm and 45 mm over the own positions.
    ''' </summary>
    Private Sub refresh_cbo_Falzm()
        Try
            Dim addinfo As String = ""
            Dim fmtext As String = ""
            ' The three fold mark types are checked in this order, so if more than one is checked,
            ' only the first one found is described.
            If cb_falzm.IsChecked("falt_27mm") Then
                fmtext = Getlangtext(4620)
            ElseIf cb_falzm.IsChecked("falt_45mm") Then
                fmtext = Getlangtext(4621)
            ElseIf cb_falzm.IsChecked("falt_xxmm") Then
                ' Own positions are shown as "top / bottom" followed by text 4622. Example:
                ' positions 100 and 200 give "100 / 200<4622>".
                fmtext = mysettings.TempButtons(viewedbutt).Falzmarke.fm1_toppos.ToString & " / " & mysettings.TempButtons(viewedbutt).Falzmarke.fm2_toppos.ToString & Getlangtext(4622)
            End If
            ' "falt_entf" is appended after the type text, or stands alone when no type is
            ' checked.
            If cb_falzm.IsChecked("falt_entf") Then fmtext = fmtext & Getlangtext(4623)
            ' Example: "falt_45mm" and "falt_entf" checked give "; <4624><4621><4623>". If neither
            ' a type nor "falt_entf" is checked, no fold mark part is added.
            If fmtext <> "" Then addinfo = addinfo & "; " & Getlangtext(4624) & fmtext

            Dim lochtext As String = ""
            If cb_falzm.IsChecked("loch_mark") Then lochtext = Getlangtext(4625)
            If cb_falzm.IsChecked("loch_entf") Then lochtext = lochtext & Getlangtext(4623)
            If lochtext <> "" Then addinfo = addinfo & "; " & Getlangtext(4626) & lochtext

            Dim kopftext As String = ""
            ' Checking both "kopf_aus" and "kopf_ein" joins texts 4630 and 4631. The same holds
            ' for the footer keys.
            If cb_falzm.IsChecked("kopf_aus") Then kopftext = Getlangtext(4630)
            If cb_falzm.IsChecked("kopf_ein") Then kopftext = kopftext & Getlangtext(4631)
            If kopftext <> "" Then addinfo = addinfo & "; " & Getlangtext(4632) & kopftext

            Dim fusstext As String = ""
            If cb_falzm.IsChecked("Fuss_aus") Then fusstext = Getlangtext(4630)
            If cb_falzm.IsChecked("Fuss_ein") Then fusstext = fusstext & Getlangtext(4631)
            If fusstext <> "" Then addinfo = addinfo & "; " & Getlangtext(4633) & fusstext

            Dim existingListItems As New DalleRa.QualaRio.FluentModule.MyListItems(cb_falzm.GetItemByKey("view"))
            existingListItems.Description = addinfo
            cb_falzm.SetItemByKey("view", existingListItems)
        Catch ex As Exception
            mylog.AddLogData("refresh_cbo_Falzm:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>The button last copied with cbo_aufgaben's "copbutton", for "pastebutton".</summary>
    Private copiedbutton As Settingsm.WPButton

    Private Sub lb_buttons_ListboxItemSelectedChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles lb_buttons.ListboxItemSelectedChanged
        Try
            ' The list key is the button's SourceID; the viewer works with its index in TempButtons.
            Dim seleditem As Integer = Array.FindIndex(mysettings.TempButtons, Function(b) b.SourceID = CInt(current.Key))
            ' FindIndex gives -1 when no button has that SourceID; the viewed button then stays as
            ' it was.
            If seleditem <> -1 Then SetNewViewedButton(seleditem)
        Catch ex As Exception
            mylog.AddLogData("lb_buttons_ListboxItemSelectedChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds lb_buttons and shows the button with sourceid, or the first one when it is gone.
    ''' The rebuild sorts TempButtons anew, which moves the buttons, so viewedbutt is cleared first
    ''' and the viewer is not stored into a moved index.
    ''' </summary>
    Private Sub ShowNewButtonList(ByVal sourceid As Integer)
        viewedbutt = -1
        outb1_createPrintbuttons()
        ' Selecting by key while SilentMode is off is what sets viewedbutt again, through
        ' lb_buttons_ListboxItemSelectedChanged and SetNewViewedButton. If no entry has that key,
        ' as with -1 after a delete, viewedbutt stays -1 and the first entry is selected instead.
        lb_buttons.SilentMode = False
        lb_buttons.Selected_Key = sourceid.ToString
        If viewedbutt < 0 Then lb_buttons.SelectedIndex = 0
        lb_buttons.SilentMode = True
        ' With no button left the display page is hidden.
        If viewedbutt < 0 Then SetView()
    End Sub

    ''' <summary>
    ''' The button tasks. Each needs its ALLOW_* right, and a new button a free slot within the
    ''' licence's number of buttons (fopt_MaxPrintButtons), which external buttons don't use up.
    ''' </summary>
    Private Sub cbo_aufgaben_CheckboxItemStateChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_aufgaben.CheckboxItemStateChanged
        Try
            Select Case current.Key
                Case "addbutton"
                    If Not UserSettings.Userauth.ALLOW_ADD_NEW_BUTTON Then Exit Sub
                    ' Buttons in use are those with OrderNumber above 0 that are not external.
                    ' Example: with fopt_MaxPrintButtons 10 and ten such buttons, the request is
                    ' only logged.
                    If Array.FindAll(mysettings.TempButtons, Function(b) b.OrderNumber > 0 And Not b.IsExternalWP).Length >= fopt_MaxPrintButtons Then
                        mylog.AddLogData("cbo_aufgaben:", "No new button, the licence allows " & fopt_MaxPrintButtons.ToString, False)
                        Exit Sub
                    End If
                    ' A free slot is the first non-external button whose OrderNumber is 0. If
                    ' there is none, nothing is added.
                    Dim tmpid As Integer = Array.FindIndex(mysettings.TempButtons, Function(b) b.OrderNumber = 0 And Not b.IsExternalWP)
                    If tmpid < 0 Then Exit Sub
                    ' The viewer is stored into the current button before the array changes and
                    ' the list is rebuilt.
                    TempButtonToFromViewer(False)
                    Dim newbutton As New Settingsm.WPButton(mysettings.TempButtons(tmpid).SourceID)
                    ' The new button goes after all others. Example: when the highest OrderNumber
                    ' is 4, it gets 5. External buttons count toward this maximum.
                    newbutton.OrderNumber = mysettings.TempButtons.Max(Function(b) b.OrderNumber) + 1
                    newbutton.OCaption_Butt = Getlangtext(181) & " " & newbutton.SourceID.ToString
                    ' The new button replaces the free slot and keeps that slot's SourceID, which
                    ' also becomes part of its default caption.
                    mysettings.TempButtons(tmpid) = newbutton
                    ShowNewButtonList(newbutton.SourceID)

                Case "copbutton"
                    If Not UserSettings.Userauth.ALLOW_EDIT_BUTTON Or viewedbutt < 0 Then Exit Sub
                    TempButtonToFromViewer(False)
                    ' copiedbutton holds what Copy returns at this moment, after the viewer was
                    ' stored, so it includes edits made so far.
                    copiedbutton = mysettings.TempButtons(viewedbutt).Copy
                    ' The paste entry's title shows the SourceID of the copied button.
                    Dim tmpitem As New DalleRa.QualaRio.FluentModule.MyListItems(cbo_aufgaben.GetItemByKey("pastebutton"))
                    tmpitem.Titel = Getlangtext(4020) & "( " & Getlangtext(181) & " " & copiedbutton.SourceID.ToString & ")"
                    cbo_aufgaben.SetItemByKey("pastebutton", tmpitem)

                Case "pastebutton"
                    If Not UserSettings.Userauth.ALLOW_EDIT_BUTTON Or viewedbutt < 0 Or copiedbutton Is Nothing Then Exit Sub
                    ' External buttons can't be overwritten by a paste.
                    If mysettings.TempButtons(viewedbutt).IsExternalWP Then Exit Sub
                    If MsgBox(Getlangtext(4021) & copiedbutton.SourceID.ToString & "?", vbYesNo, Getlangtext(4022)) = vbYes Then
                        ' The target keeps its SourceID and OrderNumber, so its list entry and
                        ' position stay.
                        Dim pasted As Settingsm.WPButton = copiedbutton.Copy
                        ' The pasted button is made non-external even when the copied button was
                        ' external. Edits to the target that are still only in the viewer are not
                        ' stored; the pasted data replaces them.
                        pasted.IsExternalWP = False
                        pasted.SourceID = mysettings.TempButtons(viewedbutt).SourceID
                        pasted.OrderNumber = mysettings.TempButtons(viewedbutt).OrderNumber
                        mysettings.TempButtons(viewedbutt) = pasted
                        ShowNewButtonList(pasted.SourceID)
                    End If

                Case "changepos"
                    If Not UserSettings.Userauth.ALLOW_ORDER_BUTTON Or viewedbutt < 0 Then Exit Sub
                    TempButtonToFromViewer(False)
                    Dim moved As Settingsm.WPButton = mysettings.TempButtons(viewedbutt)
                    ' Sorting first keeps the order list in OrderNumber order. The list holds
                    ' every shown button, external ones included.
                    mysettings.SortTempButtonsByOrdernum()
                    Dim order As New List(Of Settingsm.WPButton)(Array.FindAll(mysettings.TempButtons, Function(b) b.OrderNumber > 0))
                    ' The box is prefilled with the button's current position, counted from 1.
                    Dim myinput As New MyInputBox(Getlangtext(4028), (order.IndexOf(moved) + 1).ToString, "", False, True, True, 1, 3, "0123456789")
                    myinput.ShowDialog(Me)
                    If Not myinput.Canceled Then
                        ' The positions count from 1; the buttons are numbered anew in their new order.
                        order.Remove(moved)
                        ' The index is clamped to the list after removal. Example: with 5 buttons,
                        ' 4 remain; input 9 gives Min(4, 8) = 4, so the button goes last, and
                        ' input 0 or empty input gives Max(0, -1) = 0, so it goes first.
                        order.Insert(Math.Max(0, Math.Min(order.Count, CInt(Val(myinput.TextInput)) - 1)), moved)
                        For i As Integer = 0 To order.Count - 1
                            order(i).OrderNumber = i + 1
                        Next
                    End If
                    ' The list is rebuilt, and the moved button selected again, whether or not the
                    ' box was cancelled.
                    ShowNewButtonList(moved.SourceID)

                Case "delbutton"
                    If Not UserSettings.Userauth.ALLOW_DELETE_BUTTON Or viewedbutt < 0 Then Exit Sub
                    With mysettings.TempButtons(viewedbutt)
                        ' External buttons can't be deleted; only a message is shown.
                        If .IsExternalWP Then
                            MsgBox(Getlangtext(4023) & .OCaption_Butt & Getlangtext(4024), vbOKOnly, Getlangtext(4025))
                        ElseIf MsgBox(Getlangtext(4026) & "(" & .SourceID.ToString & ") " & .OCaption_Butt & Getlangtext(4027), vbYesNo, Getlangtext(4025)) = vbYes Then
                            ' The slot keeps its SourceID and becomes an unused default button.
                            mysettings.TempButtons(viewedbutt) = New Settingsm.WPButton(.SourceID)
                            ' -1 matches no key, so ShowNewButtonList selects the first entry.
                            ShowNewButtonList(-1)
                        End If
                    End With
            End Select
        Catch ex As Exception
            mylog.AddLogData("cbo_aufgaben_CheckboxItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Only one fold mark type is kept, as the write branch of TempButtonToFromViewer stores it;
    ''' "falt_eing" asks for the own positions, top / bottom in mm. The summary follows each change.
    ''' </summary>
    Private Sub cb_falzm_CheckboxItemStateChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cb_falzm.CheckboxItemStateChanged
        Try
            Select Case current.Key
                Case "falt_27mm", "falt_45mm", "falt_xxmm"
                    ' Only checking a type clears the other two. Unchecking a type leaves no type
                    ' selected. Example: checking "falt_45mm" unchecks "falt_27mm" and
                    ' "falt_xxmm".
                    If cb_falzm.IsChecked(current.Key) Then
                        For Each key As String In New String() {"falt_27mm", "falt_45mm", "falt_xxmm"}
                            If key <> current.Key Then cb_falzm.IsChecked(key) = False
                        Next
                    End If
                Case "falt_eing"
                    With mysettings.TempButtons(viewedbutt).Falzmarke
                        ' The box is prefilled as "top / bottom", using Str with the leading space
                        ' trimmed off.
                        Dim myinput As New MyInputBox(Getlangtext(4600), Str(.fm1_toppos).Trim & " / " & Str(.fm2_toppos).Trim, "", False, True, True, 1, 32767, "0123456789./ ")
                        myinput.ShowDialog(Me)
                        If Not myinput.Canceled Then
                            ' Val reads the leading number of each part and skips spaces. Example:
                            ' "30 / 250" gives 30 and 250. Input of just "30" sets only the top
                            ' position and keeps the bottom one.
                            Dim pos() As String = myinput.TextInput.Split("/"c)
                            .fm1_toppos = Val(pos(0))
                            If pos.Length > 1 Then .fm2_toppos = Val(pos(1))
                        End If
                    End With
            End Select
            ' The summary is rebuilt for every key, including keys that are not handled above.
            refresh_cbo_Falzm()
        Catch ex As Exception
            mylog.AddLogData("cb_falzm_CheckboxItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' The button's stamps, its manual stamps (names asked for, comma separated) and stamps off,
    ''' stored as the write branch of TempButtonToFromViewer stores them.
    ''' </summary>
    Private Sub txtStamp_CheckboxItemStateChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles txtStamp.CheckboxItemStateChanged
        Try
            With mysettings.TempButtons(viewedbutt)
                Select Case current.Key
                    Case "manualstamps"
                        ' The current manual stamps are prefilled. A cancelled box leaves them and
                        ' the display as they were.
                        Dim myinput As New MyInputBox(Getlangtext(3427), .OStampsManual_Butt, "", False, True, True, 0, 32767, "")
                        myinput.ShowDialog(Me)
                        If myinput.Canceled Then Exit Sub
                        .OStampsManual_Butt = myinput.TextInput.Trim
                        txtStamp.SetDescriptionByKey("manualstamps", .OStampsManual_Butt)
                        ' The option info shows the manual stamps in brackets after "; ", or
                        ' nothing when none are set.
                        txtStamp.AdditionalOptionInfo = If(.OStampsManual_Butt <> "", "; (" & .OStampsManual_Butt & ")", "")
                    Case "stampsoff"
                        .OStampsOff_Butt = txtStamp.IsChecked("stampsoff")
                    Case Else
                        Dim erg As String = ""
                        ' For any other key, OStamps_Butt is rebuilt from all checked check items
                        ' except the two special keys, with each key followed by a comma. Example:
                        ' stamps "A" and "B" checked give "A,B,", and none checked gives an empty
                        ' string.
                        For Each ite As MyListItems In txtStamp.PopupList.Items
                            If ite.ItemType = ItemType.CheckItem AndAlso ite.OptTypeSetting.itemchecked = optionstate.istrue AndAlso ite.Key <> "manualstamps" AndAlso ite.Key <> "stampsoff" Then erg = erg & ite.Key & ","
                        Next
                        .OStamps_Butt = erg
                End Select
            End With
        Catch ex As Exception
            mylog.AddLogData("txtStamp_CheckboxItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

End Class
