' Drives the add-in's print buttons in Word. It refreshes the legacy command bar from the
' per-button settings in mysettings.WorkButtons, builds each button's tooltip text, and routes
' every ribbon, command-bar and gallery click to printoutx, DoSettings, DoChangeStampVisibleState
' or Word's print dialog. Print-button controls carry their 1-based settings number in Tag; the
' click handlers pass that number on, and the refresh code turns it into a zero-based WorkButtons
' index. Start-up runs in a background worker: DoWork loads settings, sets the buttons and creates
' the print class, and RunWorkerCompleted then hands that class the Word application, shows the
' ribbon or the command bar, and may start Timer1. Throughout, mywordversion chooses between the
' ribbon path (120 and up) and the command-bar path.
Imports Microsoft.Office.Interop
Imports System.ComponentModel
Imports AddinExpress.MSO

Imports WordPrintButtons.WPBPrintticket
Imports System.Drawing


Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule


#Region "Buttons Olds"

    ''' <summary>
    ''' Applies the current settings to the legacy command bar: first the three fixed buttons, then
    ''' every numbered print button and, in small-toolbar mode, the popup. Each of the two Try
    ''' blocks logs its own failure, so an error in the fixed buttons does not stop the print
    ''' buttons from being updated.
    ''' </summary>
    Private Sub OldToolbarold()
        Try

            AdxCommandBarButton18.Caption = mysettings.Stampbuttonbez.Trim

            ' The check runs on the trimmed caption, so "OFF" in any letter case hides the button.
            ' The stamp button is also hidden when stamps are not allowed, whatever its caption.
            If AdxCommandBarButton18.Caption.ToUpper = "OFF" Or Not mysettings.mygeneralsett.Stampallowed Then
                AdxCommandBarButton18.Visible = False
            Else
                ' Visible is written only when it has to change from False to True.
                If AdxCommandBarButton18.Visible = False Then
                    AdxCommandBarButton18.Visible = True
                End If
            End If

            AdxCommandBarButton19.Caption = mysettings.StandPrintButtonBez.Trim
            AdxCommandBarButton19.Style = AddinExpress.MSO.ADXMsoButtonStyle.adxMsoButtonIconAndWrapCaption
            If AdxCommandBarButton19.Caption.ToUpper = "OFF" Then
                AdxCommandBarButton19.Visible = False
            Else
                If AdxCommandBarButton19.Visible = False Then
                    AdxCommandBarButton19.Visible = True
                End If

            End If

            AdxCommandBarButton17.Caption = mysettings.SettingsButtonBez.Trim
            If AdxCommandBarButton17.Caption.ToUpper = "OFF" Then
                AdxCommandBarButton17.Visible = False
            Else
                If AdxCommandBarButton17.Visible = False Then
                    AdxCommandBarButton17.Visible = True
                End If

            End If


        Catch ex As Exception
            mylog.AddLogData("Old ToolbarB:", ex.Message, True)
        End Try


        Try


            Dim mycommandbar As AddinExpress.MSO.ADXCommandBar = AdxCommandBar1
            Dim x As Long
            For x = 0 To mycommandbar.Controls.Count - 1
                Try
                    ' Tags 1 to 98 mark print buttons and 99 marks the popup holder. A control
                    ' whose Tag can't be compared as a number throws here, and the per-control
                    ' Catch skips it. That Catch also covers the cast to ADXCommandBarButton for
                    ' controls of another type.
                    If mycommandbar.Controls.Item(x).Tag > 0 And mycommandbar.Controls.Item(x).Tag < 99 Then
                        Dim myid As Integer = mycommandbar.Controls.Item(x).Tag
                        Dim octh As AddinExpress.MSO.ADXCommandBarButton = mycommandbar.Controls.Item(x)

                        ' Tag is 1-based and WorkButtons is zero-based, so a button tagged 3 reads
                        ' WorkButtons(2). Tags above MaxPrintButtons hide the control.
                        If myid > 0 And myid <= MaxPrintButtons Then
                            myid = myid - 1
                            'Parameters
                            If mysettings.WorkButtons(myid).OVisible_Butt And (mysettings.WorkButtons(myid).OrderNumber > 0) And Not mysettings.UseSmalToolbar Then
                                octh.Caption = mysettings.WorkButtons(myid).OCaption_Butt.Trim
                                ' The image index is offset by 10 from the stored icon index, so
                                ' icon index 2 becomes image 12.
                                octh.Image = mysettings.WorkButtons(myid).ButtonIconIndex + 10
                                octh.ToolTipText = GetTooltiptext(myid, True)

                                octh.Style = AddinExpress.MSO.ADXMsoButtonStyle.adxMsoButtonIconAndWrapCaption
                                octh.Visible = True
                            Else
                                octh.Visible = False
                            End If
                        Else
                            octh.Visible = False
                        End If


                    End If


                    ' The popup holder's children get the same visibility and icon rules, minus
                    ' the small-toolbar condition, and are refreshed only while small-toolbar mode
                    ' is on.
                    If mycommandbar.Controls.Item(x).Tag = 99 And mysettings.UseSmalToolbar Then


                        AdxCommandBarPopup1.Caption = language.Getlangtext(2000)
                        Dim y As Long
                        For y = 0 To AdxCommandBarPopup1.Controls.Count - 1


                            Dim myid As Integer = AdxCommandBarPopup1.Controls.Item(y).Tag
                            Dim octh As AddinExpress.MSO.ADXCommandBarButton = AdxCommandBarPopup1.Controls.Item(y)
                            If myid > 0 And myid <= MaxPrintButtons Then
                                myid = myid - 1
                                If mysettings.WorkButtons(myid).OVisible_Butt And (mysettings.WorkButtons(myid).OrderNumber > 0) Then
                                    octh.Caption = mysettings.WorkButtons(myid).OCaption_Butt
                                    octh.Image = mysettings.WorkButtons(myid).ButtonIconIndex + 10
                                    octh.ToolTipText = GetTooltiptext(myid, True)
                                    octh.Style = AddinExpress.MSO.ADXMsoButtonStyle.adxMsoButtonIconAndWrapCaption
                                    octh.Visible = True

                                Else
                                    octh.Visible = False
                                End If
                            Else
                                octh.Visible = False
                            End If
                        Next

                    End If
                Catch ex As Exception
                End Try

            Next

            ' Ties the popup to the mode, so it is hidden whenever the large layout is used.
            AdxCommandBarPopup1.Visible = mysettings.UseSmalToolbar


        Catch ex As Exception
            mylog.AddLogData("Old ToolbarA:", ex.Message, True)
        End Try
        ' Runs even when either block above failed, so whatever changes were made still reach the
        ' host's command bar.
        AdxCommandBar1.UpdateCommandBarObj(Me)


    End Sub


#End Region


    ''' <summary>
    ''' Builds two texts for a zero-based button index. It returns a short label (the button's own
    ''' tooltip or "Button n") and stores the longer description in SuperTip. The description is the
    ''' action line chosen by PAction, followed by the optional before/after-print lines and the
    ''' stamp and mark lines; oldbuttons caps the label for the legacy command bar.
    ''' </summary>
    Private Function GetTooltiptext(myid As Integer, oldbuttons As Boolean) As String

        Dim bezeichnung As String = ""
        Dim tooltiptext As String = ""

        Dim vorpostext As String = ""
        Dim stamptext As String = ""

        ' Each optional part begins with vbLf, so a part that is switched off leaves no blank
        ' line.
        If mysettings.WorkButtons(myid).beforeprintaktiv Then
            vorpostext = vbLf & language.Getlangtext(3521) & " " & mysettings.WorkButtons(myid).beforeprintname
        End If

        If mysettings.WorkButtons(myid).afterprintaktiv Then

            vorpostext = vorpostext + vbLf + language.Getlangtext(3528) & mysettings.WorkButtons(myid).afterprintname
        End If


        'Stempel
        stamptext = ""
        ' OStamps_Butt is a comma-separated list of stamp indexes, and the loop stops one short of
        ' UBound, so only entries followed by a comma are named. For example, "1,3," splits into
        ' three parts: stamps 1 and 3 are named and the empty last part is skipped. A list without
        ' any comma names no stamp.
        Dim mywork() As String = Split(mysettings.WorkButtons(myid).OStamps_Butt, ",")

        For sd = 0 To UBound(mywork) - 1
            ' Each element is a string and is converted implicitly when it is used as the
            ' WorkStamps index.
            stamptext += vbLf + mysettings.WorkStamps(mywork(sd)).stampname
        Next
        ' The heading line is added only when at least one stamp name was found.
        If stamptext <> "" Then
            stamptext = vbLf & language.Getlangtext(124) & " " & stamptext
        End If

        ' The mark and header/footer lines from Getfalzmarktooltip are appended here, so every
        ' action branch below carries them.
        stamptext = stamptext + Getfalzmarktooltip(myid)

        Select Case mysettings.WorkButtons(myid).PAction
            Case printaktion.CreatePDF
                ' The file-type text is picked by offset: SaveAs_FileType 2 selects text 1061.
                tooltiptext = language.Getlangtext(1050) & " " & language.Getlangtext(1059 + mysettings.WorkButtons(myid).pdfsettings.SaveAs_FileType) & vorpostext & stamptext
            Case printaktion.RunMakro
                tooltiptext = language.Getlangtext(3200) & " " & vorpostext & stamptext
            Case printaktion.InsertStempel
                ' The stamp action has no printer or tray line, only the stamps followed by the
                ' before/after lines.
                tooltiptext = stamptext & vorpostext
            Case printaktion.Directprint
                ' The printer branches share one pattern and differ only in the language text
                ' after the printer name.
                tooltiptext = mysettings.WorkButtons(myid).PName_Butt & " " & language.Getlangtext(142) & " TRAY " & mysettings.WorkButtons(myid).FPTrayCode_Butt.ToString & " " & language.Getlangtext(171) & " TRAY " & mysettings.WorkButtons(myid).FPTrayCode_Butt.ToString & " " & vorpostext & stamptext
            Case printaktion.Etikettendruck
                tooltiptext = mysettings.WorkButtons(myid).PName_Butt & " " & language.Getlangtext(122) & " TRAY " & mysettings.WorkButtons(myid).FPTrayCode_Butt.ToString & " " & language.Getlangtext(171) & " TRAY " & mysettings.WorkButtons(myid).FPTrayCode_Butt.ToString & " " & vorpostext & stamptext
            Case printaktion.Kuvertdruck
                tooltiptext = mysettings.WorkButtons(myid).PName_Butt & " " & language.Getlangtext(121) & " TRAY " & mysettings.WorkButtons(myid).FPTrayCode_Butt.ToString & " " & language.Getlangtext(171) & " TRAY " & mysettings.WorkButtons(myid).FPTrayCode_Butt.ToString & " " & vorpostext & stamptext
            Case printaktion.MailmergeDialog
                tooltiptext = mysettings.WorkButtons(myid).PName_Butt & " " & language.Getlangtext(123) & " TRAY " & mysettings.WorkButtons(myid).FPTrayCode_Butt.ToString & " " & language.Getlangtext(171) & " TRAY " & mysettings.WorkButtons(myid).FPTrayCode_Butt.ToString & " " & vorpostext & stamptext
            Case printaktion.Show_Printdialog
                tooltiptext = mysettings.WorkButtons(myid).PName_Butt & " " & language.Getlangtext(141) & " TRAY " & mysettings.WorkButtons(myid).FPTrayCode_Butt.ToString & " " & language.Getlangtext(171) & " TRAY " & mysettings.WorkButtons(myid).FPTrayCode_Butt.ToString & " " & vorpostext & stamptext
            Case printaktion.Show_Printprevie
                tooltiptext = mysettings.WorkButtons(myid).PName_Butt & " " & language.Getlangtext(143) & " TRAY " & mysettings.WorkButtons(myid).FPTrayCode_Butt.ToString & " " & language.Getlangtext(171) & " TRAY " & mysettings.WorkButtons(myid).FPTrayCode_Butt.ToString & " " & vorpostext & stamptext
            Case Else
                tooltiptext = mysettings.WorkButtons(myid).PName_Butt & " " & language.Getlangtext(170) & " TRAY " & mysettings.WorkButtons(myid).FPTrayCode_Butt.ToString & " " & language.Getlangtext(171) & " TRAY " & mysettings.WorkButtons(myid).FPTrayCode_Butt.ToString & " " & vorpostext & stamptext
        End Select

        ' With no own tooltip, the label falls back to "Button n" using the zero-based index, so
        ' the button tagged 3 is labelled "Button 2". With an own tooltip, that number moves to
        ' the front of SuperTip instead.
        If mysettings.WorkButtons(myid).Otoolt_Butt = "" Then
            bezeichnung = "Button " & myid.ToString()
            SuperTip = tooltiptext
        Else
            bezeichnung = mysettings.WorkButtons(myid).Otoolt_Butt
            SuperTip = "Button " & myid.ToString() & " " & tooltiptext
        End If
        If oldbuttons Then
            ' Legacy labels of 80 characters or more are cut to their first 78; a 79-character
            ' label is kept whole.
            If bezeichnung.Length >= 80 Then
                bezeichnung = bezeichnung.Substring(0, 78)
            End If
        End If
        Return bezeichnung


    End Function
    ''' <summary>
    ''' Lists the button's Falzmarke, Lochmarke and header/footer options as lines, each starting
    ''' with vbLf and a heading text. Returns an empty string when none of these is set or when
    ''' reading the settings throws.
    ''' </summary>
    Private Function Getfalzmarktooltip(myid As Integer) As String

        Try
            Dim gesamttext As String = ""
            Dim fmtext As String = ""

            Dim completetext As String = ""

            ' Only the three listed FMAktiv values produce text. manualvalue shows both stored
            ' positions: for example, 87 and 192 give "87 / 192" followed by text 4622.
            Select Case mysettings.WorkButtons(myid).Falzmarke.FMAktiv
                Case Settingsm.Falzmarkenoptionen.FormA_DIN5008_27mm
                    fmtext = language.Getlangtext(4620)
                Case Settingsm.Falzmarkenoptionen.FormB_DIN5008_45mm
                    fmtext = language.Getlangtext(4621)
                Case Settingsm.Falzmarkenoptionen.manualvalue
                    fmtext = mysettings.WorkButtons(myid).Falzmarke.fm1_toppos.ToString & " / " & mysettings.WorkButtons(myid).Falzmarke.fm2_toppos.ToString & language.Getlangtext(4622)
            End Select

            ' The FMAusblenden text is appended even when no FMAktiv case matched, so that flag on
            ' its own still yields a line.
            If mysettings.WorkButtons(myid).Falzmarke.FMAusblenden Then
                fmtext += language.Getlangtext(4623)
            End If

            If fmtext <> "" Then
                gesamttext = vbLf & language.Getlangtext(4624) & fmtext

            End If
            Dim lochmarktext As String = ""
            ' Lochmarke follows the same two-flag pattern as above.
            If mysettings.WorkButtons(myid).Falzmarke.LochmarkeAktiv Then
                lochmarktext = language.Getlangtext(4625)
            End If
            If mysettings.WorkButtons(myid).Falzmarke.LochmarkeAusblenden Then
                lochmarktext += language.Getlangtext(4623)
            End If
            If lochmarktext <> "" Then
                gesamttext = gesamttext + vbLf & language.Getlangtext(4626) & lochmarktext
            End If

            Dim headerfootertext As String = ""
            ' hideandVisibleAfterPrint passes both tests and so yields texts 4630 and 4631;
            ' hidebeforprint yields only the first, and VisibleAfterPrint only the second.
            If mysettings.WorkButtons(myid).HeaderFooter.HeaderOption = Settingsm.HeaderFooteroptionen.hideandVisibleAfterPrint Or mysettings.WorkButtons(myid).HeaderFooter.HeaderOption = Settingsm.HeaderFooteroptionen.hidebeforprint Then
                headerfootertext = language.Getlangtext(4630)
            End If
            If mysettings.WorkButtons(myid).HeaderFooter.HeaderOption = Settingsm.HeaderFooteroptionen.hideandVisibleAfterPrint Or mysettings.WorkButtons(myid).HeaderFooter.HeaderOption = Settingsm.HeaderFooteroptionen.VisibleAfterPrint Then
                headerfootertext += language.Getlangtext(4631)
            End If
            If headerfootertext <> "" Then
                gesamttext = gesamttext + vbLf & language.Getlangtext(4632) & headerfootertext

            End If
            ' The variable is cleared before it is reused, so header text cannot carry over into
            ' the footer line.
            headerfootertext = ""
            If mysettings.WorkButtons(myid).HeaderFooter.FooterOption = Settingsm.HeaderFooteroptionen.hideandVisibleAfterPrint Or mysettings.WorkButtons(myid).HeaderFooter.FooterOption = Settingsm.HeaderFooteroptionen.hidebeforprint Then
                headerfootertext = language.Getlangtext(4630)
            End If
            If mysettings.WorkButtons(myid).HeaderFooter.FooterOption = Settingsm.HeaderFooteroptionen.hideandVisibleAfterPrint Or mysettings.WorkButtons(myid).HeaderFooter.FooterOption = Settingsm.HeaderFooteroptionen.VisibleAfterPrint Then
                headerfootertext += language.Getlangtext(4631)
            End If
            If headerfootertext <> "" Then
                gesamttext = gesamttext + vbLf & language.Getlangtext(4633) & headerfootertext

            End If

            Return gesamttext
        Catch ex As Exception
            ' On any error the whole text is dropped, and the tooltip then carries no mark lines.
            Return ""
        End Try


    End Function
    ''' <summary>
    ''' The ribbon and command-bar buttons come in pairs that call the same routine, so both
    ''' interfaces act alike.
    ''' </summary>
    Private Sub AdxRibbonButton18_OnClick1(ByVal sender As Object, ByVal control As AddinExpress.MSO.IRibbonControl, ByVal pressed As Boolean) Handles AdxRibbonButton18.OnClick
        DoSettings()
    End Sub
    Private Sub AdxCommandBarButton17_Click(ByVal sender As Object) Handles AdxCommandBarButton17.Click
        DoSettings()
    End Sub
    Private Sub AdxRibbonButton17_OnClick(ByVal sender As Object, ByVal control As AddinExpress.MSO.IRibbonControl, ByVal pressed As Boolean) Handles AdxRibbonButton17.OnClick
        DoChangeStampVisibleState()
    End Sub
    Private Sub AdxCommandBarButton18_Click(ByVal sender As Object) Handles AdxCommandBarButton18.Click
        DoChangeStampVisibleState()
    End Sub
    Private Sub AdxRibbonButton19_OnClick(ByVal sender As Object, ByVal control As AddinExpress.MSO.IRibbonControl, ByVal pressed As Boolean) Handles AdxRibbonButton19.OnClick
        printoutstand()
    End Sub
    Private Sub AdxCommandBarButton19_Click(ByVal sender As Object) Handles AdxCommandBarButton19.Click
        printoutstand()
    End Sub
    Private Sub printoutstand()
        Try
            ' Opens Word's built-in print dialog; any exception is only logged.
            With WordApp.Dialogs(Microsoft.Office.Interop.Word.WdWordDialog.wdDialogFilePrint)
                .Show()
            End With
        Catch ex As Exception
            mylog.AddLogData("Printout:", "Standard button " & ex.Message, True)
        End Try
    End Sub
    ''' <summary>
    ''' Each group of print buttons passes its Tag, the 1-based settings number, to printoutx. Tag
    ''' is read late-bound and converted to Integer.
    ''' </summary>
    Private Sub AdxCommandBarButton1_Click(ByVal sender As Object) Handles AdxCommandBarButton1.Click, AdxCommandBarButton2.Click, AdxCommandBarButton3.Click, AdxCommandBarButton4.Click, AdxCommandBarButton5.Click, AdxCommandBarButton6.Click, AdxCommandBarButton7.Click, AdxCommandBarButton8.Click

        Dim myid As Integer = sender.tag
        printoutx(myid)
    End Sub
    Private Sub AdxCommandBarButton9_Click(ByVal sender As Object) Handles AdxCommandBarButton9.Click, AdxCommandBarButton10.Click, AdxCommandBarButton11.Click, AdxCommandBarButton12.Click, AdxCommandBarButton13.Click, AdxCommandBarButton14.Click, AdxCommandBarButton15.Click, AdxCommandBarButton16.Click
        Dim myid As Integer = sender.tag
        printoutx(myid)
    End Sub
    Private Sub AdxCommandBarButton20_Click(ByVal sender As Object) Handles AdxCommandBarButton20.Click, AdxCommandBarButton21.Click, AdxCommandBarButton22.Click, AdxCommandBarButton23.Click, AdxCommandBarButton24.Click, AdxCommandBarButton25.Click, AdxCommandBarButton26.Click, AdxCommandBarButton27.Click
        Dim myid As Integer = sender.tag
        printoutx(myid)
    End Sub
    Private Sub AdxCommandBarButton28_Click(ByVal sender As Object) Handles AdxCommandBarButton28.Click, AdxCommandBarButton29.Click, AdxCommandBarButton30.Click, AdxCommandBarButton31.Click, AdxCommandBarButton32.Click, AdxCommandBarButton33.Click, AdxCommandBarButton34.Click, AdxCommandBarButton35.Click, AdxCommandBarButton36.Click, AdxCommandBarButton37.Click, AdxCommandBarButton38.Click, AdxCommandBarButton39.Click
        Dim myid As Integer = sender.tag
        printoutx(myid)
    End Sub
    Private Sub AdxCommandBarButton40_Click(ByVal sender As Object) Handles AdxCommandBarButton40.Click, AdxCommandBarButton41.Click, AdxCommandBarButton42.Click, AdxCommandBarButton43.Click, AdxCommandBarButton44.Click, AdxCommandBarButton45.Click, AdxCommandBarButton46.Click, AdxCommandBarButton47.Click, AdxCommandBarButton48.Click, AdxCommandBarButton49.Click, AdxCommandBarButton50.Click, AdxCommandBarButton51.Click
        Dim myid As Integer = sender.tag
        printoutx(myid)
    End Sub
    ''' <summary>
    ''' The ribbon buttons use the same Tag convention as the command-bar buttons.
    ''' </summary>
    Private Sub AdxRibbonButton1_OnClick(ByVal sender As Object, ByVal control As AddinExpress.MSO.IRibbonControl, ByVal pressed As Boolean) Handles AdxRibbonButton1.OnClick, AdxRibbonButton2.OnClick, AdxRibbonButton3.OnClick, AdxRibbonButton4.OnClick, AdxRibbonButton5.OnClick, AdxRibbonButton6.OnClick, AdxRibbonButton7.OnClick, AdxRibbonButton8.OnClick
        Dim myid As Integer = sender.Tag
        printoutx(myid)
    End Sub
    Private Sub AdxRibbonButton9_OnClick(ByVal sender As Object, ByVal control As AddinExpress.MSO.IRibbonControl, ByVal pressed As Boolean) Handles AdxRibbonButton9.OnClick, AdxRibbonButton10.OnClick, AdxRibbonButton11.OnClick, AdxRibbonButton12.OnClick, AdxRibbonButton13.OnClick, AdxRibbonButton14.OnClick, AdxRibbonButton15.OnClick, AdxRibbonButton16.OnClick
        Dim myid As Integer = sender.Tag
        printoutx(myid)
    End Sub
    Private Sub AdxRibbonButton20_OnClick(ByVal sender As Object, ByVal control As AddinExpress.MSO.IRibbonControl, ByVal pressed As Boolean) Handles AdxRibbonButton20.OnClick, AdxRibbonButton21.OnClick, AdxRibbonButton22.OnClick, AdxRibbonButton23.OnClick, AdxRibbonButton24.OnClick, AdxRibbonButton25.OnClick, AdxRibbonButton26.OnClick, AdxRibbonButton27.OnClick
        Dim myid As Integer = sender.Tag
        printoutx(myid)
    End Sub
    Private Sub AdxRibbonGallery1_OnAction(ByVal sender As Object, ByVal Control As AddinExpress.MSO.IRibbonControl, ByVal selectedId As String, ByVal selectedIndex As Integer) Handles AdxRibbonGallery1.OnAction
        ' Gallery positions are zero-based, so adding 1 gives the same 1-based number that the
        ' button Tags carry: the first item prints with settings 1.
        Dim myid As Integer = selectedIndex + 1
        Dim mybutton As AddinExpress.MSO.ADXRibbonItem = AdxRibbonGallery1.Items(selectedIndex)

        ' Selecting an item that shows image 5 or 6 starts no printout.
        Select Case mybutton.Image
            Case 6

            Case 5

            Case Else
                printoutx(myid)
        End Select
    End Sub

#Region "Timer und Toolbar neu zuweisen, wenn entfernt"
    ''' <summary>
    ''' Checks the legacy command bar and rebuilds it when the bar or any of its controls has been
    ''' disconnected from the host.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim buttonsmissing As Boolean = False
        Try
            ' The timer is switched off at the start of each tick, so another check happens only
            ' once something enables it again.
            Timer1.Enabled = False

            ' On the ribbon path (version 120 and up) there is no legacy bar to watch.
            If mywordversion >= 120 Then
                Exit Sub
            End If

            If AdxCommandBar1.IsConnected = False Then
                buttonsmissing = True
            Else

                Dim x As Long
                Dim mycommandbar As AddinExpress.MSO.ADXCommandBar = AdxCommandBar1


                ' One disconnected control is enough, so the loop stops at the first one.
                For x = 0 To mycommandbar.Controls.Count - 1
                    If mycommandbar.Controls.Item(x).IsConnected = False Then
                        buttonsmissing = True
                        Exit For
                    End If

                Next
            End If

            If buttonsmissing Then
                ' Rebuilding recreates the controls, and doSetButtons then applies the settings to
                ' them again.
                RebuildToolbar()
                doSetButtons()
            End If
        Catch ex As Exception
            mylog.AddLogData("TimerEvent:", ex.Message, True)


        End Try

    End Sub
#End Region
#Region "Backgroundworker"


    ''' <summary>
    ''' Deletes a key under HKEY_CURRENT_USER, with its whole subtree, if the key exists; info is a
    ''' prefix for the log and message texts.
    ''' </summary>
    Private Sub Currentuser_Delkey(mykey As String, info As String)

        ' The path is split at its last backslash, so "Software\A\B" gives parent "Software\A" and
        ' child "B". A path without a backslash makes Substring throw here, before the Try, so
        ' that exception reaches the caller.
        Dim mybasekey As String = mykey.Substring(0, mykey.LastIndexOf("\"))
        Dim myval As String = mykey.Substring(mykey.LastIndexOf("\") + 1)
        Dim myakt As Microsoft.Win32.RegistryKey
        Try
            ' Opening the full path only tests that the key exists; the deletion needs the
            ' writable parent, which is opened next.
            myakt = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(mykey, True)
            If Not IsNothing(myakt) Then


                mylog.AddLogData("Found Key:", info & mybasekey & "     " & myval, False)
                myakt = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(mybasekey, True)
                myakt.DeleteSubKeyTree(myval)

                mylog.AddLogData("Delete Key:", info & mybasekey & "     " & myval, False)
            End If
        Catch ex As Exception
            ' A failure is logged and shown to the user; nothing is rethrown.
            mylog.AddLogData("Error while delete Key:", info & mybasekey & "     " & myval, True)

            MsgBox("Schlüssel konnte nicht gelöscht werden. " & info & mybasekey & "     " & myval)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the start-up work off the host's thread and passes its results to RunWorkerCompleted
    ''' through shared fields: noframework3, mywordversion and Currentprintclass.
    ''' </summary>
    Private Sub bgworker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgworker.DoWork

        Dim ticketloaded As Boolean = True
        Try
            ' Creating the ticket object serves as the check. If it throws, noframework3 tells
            ' RunWorkerCompleted to hide the UI, and all the loading below is skipped.
            jrticket = New WPBPrintticket.MyTicket

        Catch ex As Exception
            noframework3 = True
            System.Threading.Thread.Sleep(5000)
            ticketloaded = False

        End Try

        If ticketloaded Then
            loadall()

            ' SET_OFFICE_120 forces the ribbon path on lower versions by raising mywordversion to
            ' 120, which also makes Timer1_Tick return at once.
            If UserSettings.SET_OFFICE_120 And mywordversion < 120 Then
                mywordversion = 120
            End If

            If mywordversion >= 120 Then
                doSetButtons()
            Else

                doSetButtons()

            End If

            ' The print class is created here but is connected to Word only in RunWorkerCompleted.
            Currentprintclass = New WordPrintButtons.printoutv33
        End If
        System.Threading.Thread.Sleep(100)


    End Sub

    Private Sub bgworker_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgworker.RunWorkerCompleted

        ' On the failure path Currentprintclass was never created, so this exit has to come before
        ' it is used.
        If noframework3 = True Then
            ZenviLioWPButton.Visible = False
            AdxCommandBar1.Visible = False
            MsgBox(language.Getlangtext_english(800))
            Exit Sub
        End If
        ' Runs on completion, after DoWork has created the print class.
        Currentprintclass.wordapp = WordApp

        ' Only one interface is shown: the ribbon button for 120 and up, and the command bar
        ' otherwise.
        If mywordversion >= 120 Then
            ZenviLioWPButton.Visible = True
        Else
            AdxCommandBar1.Visible = True
        End If
        ' Started here, on the host's thread: a timer started in DoWork's thread never ticks.
        ' When automatic restore is on, Timer1 runs every 15000 ms, which is 15 seconds.
        If UserSettings.AUTO_RESTORE_OLD_TOOLBAR Then
            Timer1.Enabled = True
            Timer1.Interval = 15000
        End If


    End Sub


#End Region

    Private Sub AdxWordAppEvents1_NewDocument(ByVal sender As Object, ByVal hostObj As Object) Handles AdxWordAppEvents1.NewDocument
        ' hostObj is the new document and is read late-bound. The name is then replaced by the
        ' name of the active document's attached template.
        Dim mydocname As String = hostObj.fullname

        mydocname = WordApp.ActiveDocument.AttachedTemplate.name
    End Sub
End Class
