' Keeps the option form's panels in step with two OutBar bars. Click handlers on both bars set
' currentviewstate and call SetView, which hides panels of the other views, lays the chosen panels
' over the item area of OutBar1 or OutBar2 and shows them. The shared fields viewedbutt and
' viewedstamp pick the entry in mysettings.TempButtons or mysettings.TempStamps whose PAction or
' stampdesign decides which panel appears; a negative value leaves panels hidden or disabled.
' showinfooutbar2 rewrites OutBar2's group captions after each OutBar2 view is set. The Paint
' handlers draw OutBar2's gradient and dotted separators, using the group-down colours for pages
' that UserAccessview or the stamp rights mark as not editable.
Imports sevSoft

Partial Friend Class fOptionb
    Inherits System.Windows.Forms.Form

    'Neu für Outbarview -------------------------------------------------------------------

    Private Sub SetView()
        ' Each branch hides panels that other views may have left visible before showing its own.
        ' The views reached from OutBar1 items and the stamp group hide OutBar2, while the button
        ' views show it. A state not listed in the Select changes nothing.
        Try
            Select Case currentviewstate
                Case viewstates.ob1_einstellungen

                    ' The settings view hides OutBar2 and every other panel that SetView handles,
                    ' so pnl_settings is the only one left visible.
                    OutBar2.Hide()
                    OutBar1.Refresh()

                    Me.pnl_printer.Hide()
                    Me.pnl_pdf.Hide()
                    Me.pnl_dokument.Hide()
                    Me.pnl_anzeige.Hide()
                    Me.pnl_logtxt.Hide()
                    Me.pnl_buttons.Hide()

                    ' pnl_stamps and Pnl_NummernA are hidden too, because the stamp view shows one
                    ' of them in the same area.
                    Me.pnl_stampsausw.Hide()
                    Me.pnl_stamps.Hide()
                    Me.Pnl_NummernA.Hide()

                    Me.pnl_settings.Show()
                    Me.pnl_settings.BringToFront()
                Case viewstates.ob1_stamps
                    'Stempel
                    OutBar2.Hide()
                    OutBar1.Refresh()

                    Me.pnl_printer.Hide()
                    Me.pnl_pdf.Hide()
                    Me.pnl_dokument.Hide()
                    Me.pnl_anzeige.Hide()
                    Me.pnl_logtxt.Hide()
                    Me.pnl_buttons.Hide()
                    Me.pnl_settings.Hide()
                    ' With no stamp viewed, the first entry of a non-empty stamp list is selected.
                    ' SilentMode is False only around that assignment and is set back to True
                    ' afterwards.
                    If viewedstamp < 0 Then
                        If Me.lb_buttonsst.Items.Count > 0 Then
                            Me.lb_buttonsst.SilentMode = False
                            Me.lb_buttonsst.SelectedIndex = 0
                            Me.lb_buttonsst.SilentMode = True
                        End If
                    End If
                    ' viewedstamp is tested again rather than with Else, so a value set during the
                    ' selection above reaches the enabled branch. If it is still negative, for
                    ' example with an empty list, both stamp panels keep their visibility but are
                    ' disabled.
                    If Not viewedstamp < 0 Then
                        pnl_stamps.Enabled = True
                        Pnl_NummernA.Enabled = True

                        ' stampdesign picks the editor. A value of 99 shows pnl_stamps, while 100
                        ' or more shows Pnl_NummernA, and the other panel is hidden.
                        If mysettings.TempStamps(viewedstamp).stampdesign < 100 Then
                            Me.Pnl_NummernA.Hide()

                            Me.pnl_stamps.Show()
                            Me.pnl_stamps.BringToFront()
                        Else
                            Me.pnl_stamps.Hide()

                            Me.Pnl_NummernA.Show()
                            Me.Pnl_NummernA.BringToFront()
                        End If

                    Else
                        pnl_stamps.Enabled = False
                        Pnl_NummernA.Enabled = False
                    End If
                    Me.pnl_stampsausw.Show()
                    ' OutBar1 is refreshed before ItemClientRect is read. The stamp selector is
                    ' then placed over that item area in form coordinates by adding the bar's Left
                    ' and Top to the rectangle's X and Y.
                    OutBar1.Refresh()
                    With OutBar1
                        Dim lap As Point = New Point(.Left + .ItemClientRect.X, .Top + .ItemClientRect.Y)
                        Me.pnl_stampsausw.Location = lap
                        Me.pnl_stampsausw.Size = New Size(.ItemClientRect.Width, .ItemClientRect.Height)
                        Me.pnl_stampsausw.Show()
                        Me.pnl_stampsausw.BringToFront()
                        Me.cbo_aufgabenst.Width = pnl_stampsausw.Size.Width
                        Me.lb_buttonsst.Width = pnl_stampsausw.Size.Width
                        ' The list sits directly under the combo box and fills the rest of the
                        ' panel less one pixel. With a panel 300 high and a combo 21 high, the
                        ' list starts 21 below the combo's Top and is 300 - 21 - 1 = 278 high.
                        Me.lb_buttonsst.Top = Me.cbo_aufgabenst.Top + Me.cbo_aufgabenst.Height
                        Me.lb_buttonsst.Height = pnl_stampsausw.Size.Height - Me.cbo_aufgabenst.Height - 1

                    End With
                ' The log view hides OutBar2 and every other panel that SetView handles, then
                ' shows pnl_logtxt.
                Case viewstates.ob1_aufzeichnungen

                    OutBar2.Hide()
                    OutBar1.Refresh()

                    Me.pnl_printer.Hide()
                    Me.pnl_pdf.Hide()
                    Me.pnl_dokument.Hide()
                    Me.pnl_anzeige.Hide()
                    Me.pnl_buttons.Hide()
                    Me.pnl_stampsausw.Hide()
                    Me.pnl_settings.Hide()
                    Me.pnl_stamps.Hide()
                    Me.Pnl_NummernA.Hide()
                    Me.pnl_logtxt.Show()
                    Me.pnl_logtxt.BringToFront()
                ' The button view uses both bars: pnl_buttons with the button list fills OutBar1's
                ' item area, and pnl_anzeige fills OutBar2's item area.
                Case viewstates.ob2_Anzeige


                    Me.pnl_printer.Hide()
                    Me.pnl_pdf.Hide()
                    Me.pnl_dokument.Hide()
                    Me.pnl_logtxt.Hide()
                    Me.pnl_stampsausw.Hide()
                    Me.pnl_settings.Hide()
                    Me.pnl_stamps.Hide()
                    Me.Pnl_NummernA.Hide()
                    OutBar1.Refresh()
                    With OutBar1
                        Dim lap As Point = New Point(.Left + .ItemClientRect.X, .Top + .ItemClientRect.Y)
                        Me.pnl_buttons.Location = lap
                        Me.pnl_buttons.Size = New Size(.ItemClientRect.Width, .ItemClientRect.Height)
                        Me.pnl_buttons.Show()
                        Me.pnl_buttons.BringToFront()
                        Me.cbo_aufgaben.Width = Me.pnl_buttons.Size.Width
                        Me.lb_buttons.Width = Me.pnl_buttons.Size.Width
                        Me.lb_buttons.Top = Me.cbo_aufgaben.Top + Me.cbo_aufgaben.Height
                        Me.lb_buttons.Height = Me.pnl_buttons.Size.Height - Me.cbo_aufgaben.Height - 1
                    End With

                    ' OutBar2 must be shown and refreshed before its ItemClientRect is read for
                    ' the panel position.
                    OutBar2.Show()
                    OutBar2.Refresh()
                    With OutBar2
                        Dim lap As Point = New Point(.Left + .ItemClientRect.X, .Top + .ItemClientRect.Y)
                        Me.pnl_anzeige.Location = lap
                        Me.pnl_anzeige.Size = New Size(.ItemClientRect.Width, .ItemClientRect.Height)
                        ' pnl_anzeige is visible only while a button is viewed. It is sized and
                        ' brought to front in both cases.
                        If Not viewedbutt < 0 Then
                            Me.pnl_anzeige.Show()
                        Else
                            Me.pnl_anzeige.Hide()
                        End If

                        Me.pnl_anzeige.BringToFront()
                    End With
                    ' showinfooutbar2 itself returns at once when viewedbutt is negative, so the
                    ' captions then keep their last text.
                    Me.showinfooutbar2()
                Case viewstates.ob2_dokument
                    ' With viewedbutt at -1 the call ends before any panel changes, because the
                    ' branch below indexes TempButtons with it.
                    If viewedbutt = -1 Then Exit Sub
                    Me.pnl_printer.Hide()
                    Me.pnl_anzeige.Hide()
                    Me.pnl_logtxt.Hide()
                    Me.pnl_stampsausw.Hide()
                    Me.pnl_settings.Hide()
                    Me.pnl_stamps.Hide()
                    Me.Pnl_NummernA.Hide()
                    OutBar2.Show()
                    OutBar2.Refresh()
                    With OutBar2
                        ' pnl_dokument and pnl_pdf share one place and size over OutBar2's item
                        ' area, and PAction decides which of them is shown.
                        Dim lap As Point = New Point(.Left + .ItemClientRect.X, .Top + .ItemClientRect.Y)
                        Me.pnl_dokument.Location = lap
                        Me.pnl_pdf.Location = lap
                        Me.pnl_dokument.Size = New Size(.ItemClientRect.Width, .ItemClientRect.Height)
                        Me.pnl_pdf.Size = New Size(.ItemClientRect.Width, .ItemClientRect.Height)
                        ' CreatePDF shows pnl_pdf. InsertStempel and RunMakro hide pnl_pdf and
                        ' leave pnl_dokument as it is. Every other action hides pnl_pdf and shows
                        ' pnl_dokument.
                        Select Case mysettings.TempButtons(viewedbutt).PAction
                            Case printaktion.CreatePDF
                                Me.pnl_pdf.Show()
                                Me.pnl_pdf.BringToFront()
                            Case printaktion.InsertStempel

                                Me.pnl_pdf.Hide()
                            Case printaktion.RunMakro

                                Me.pnl_pdf.Hide()
                            Case Else
                                Me.pnl_pdf.Hide()
                                Me.pnl_dokument.Show()
                                Me.pnl_dokument.BringToFront()

                        End Select
                    End With
                    Me.showinfooutbar2()
                Case viewstates.ob2_printer
                    ' With viewedbutt at -1 the printer view changes nothing, since the lookups
                    ' below need a viewed button.
                    If viewedbutt = -1 Then Exit Sub


                    Me.pnl_dokument.Hide()
                    Me.pnl_anzeige.Hide()
                    Me.pnl_logtxt.Hide()
                    Me.pnl_stampsausw.Hide()
                    Me.pnl_settings.Hide()
                    Me.pnl_pdf.Hide()
                    Me.pnl_stamps.Hide()
                    Me.Pnl_NummernA.Hide()
                    OutBar2.Show()
                    OutBar2.Refresh()
                    With OutBar2
                        Dim lap As Point = New Point(.Left + .ItemClientRect.X, .Top + .ItemClientRect.Y)
                        Me.pnl_printer.Location = lap
                        Me.pnl_printer.Size = New Size(.ItemClientRect.Width, .ItemClientRect.Height)

                        ' pnl_printer is shown for any PAction other than CreatePDF, InsertStempel
                        ' and RunMakro, which hide it.
                        Select Case mysettings.TempButtons(viewedbutt).PAction
                            Case printaktion.CreatePDF

                                Me.pnl_printer.Hide()
                            Case printaktion.InsertStempel

                                Me.pnl_printer.Hide()
                            Case printaktion.RunMakro

                                Me.pnl_printer.Hide()
                            Case Else

                                Me.pnl_printer.Show()
                                Me.pnl_printer.BringToFront()

                        End Select
                    End With
                    ' The print capabilities are cleared on every entry to this view and rebuilt
                    ' from the button's PName_Butt. With an empty name they stay Nothing and
                    ' Refr_cbo_hochform is not called.
                    mysettings.TempPrintCapabilites = Nothing
                    If Not mysettings.TempButtons(viewedbutt).PName_Butt = "" Then
                        mysettings.BuildTempPrintCapabilites(mysettings.TempButtons(viewedbutt).PName_Butt)
                        Refr_cbo_hochform()
                    End If
                    Me.showinfooutbar2()
            End Select
        Catch ex As Exception
            ' An exception stops the rest of the branch and is written to mylog with the message.
            ' The panels keep whatever state the branch had reached.
            mylog.AddLogData("Set View:", "Error while call setview " & ex.Message, True)
        End Try

    End Sub
    Private Sub showinfooutbar2()
        ' Fills OutBar2's three group captions for the viewed button. PAction picks a language
        ' text for the action type and two flags; the flags decide whether captions 1 and 2 get
        ' that text or a dashed placeholder.
        Try
            Dim aufgtyp As String = ""
            Dim show_printdialog As Boolean = False
            Dim directprint As Boolean = False
            If viewedbutt < 0 Then Exit Sub
            ' A PAction that is not listed leaves aufgtyp empty and both flags False. Captions 1
            ' and 2 then show dashes, and caption 0 shows empty parentheses text before the ID.
            Select Case mysettings.TempButtons(viewedbutt).PAction
                Case printaktion.Show_Printdialog
                    aufgtyp = Getlangtext(141)
                    show_printdialog = True
                    directprint = True
                Case printaktion.Directprint
                    aufgtyp = Getlangtext(142)
                    show_printdialog = True
                    directprint = True
                Case printaktion.Show_Printprevie
                    aufgtyp = Getlangtext(143)
                    show_printdialog = True
                    directprint = True

                Case printaktion.Kuvertdruck
                    aufgtyp = Getlangtext(121)
                    show_printdialog = True
                    directprint = True
                Case printaktion.Etikettendruck
                    aufgtyp = Getlangtext(122)
                    show_printdialog = True
                    directprint = True
                Case printaktion.MailmergeDialog
                    aufgtyp = Getlangtext(123)
                    show_printdialog = True
                    directprint = True
                ' InsertStempel and RunMakro set both flags False, so both detail captions show
                ' dashes.
                Case printaktion.InsertStempel
                    aufgtyp = Getlangtext(124)
                    show_printdialog = False
                    directprint = False

                ' CreatePDF is the only listed action with show_printdialog False and directprint
                ' True. Caption 1 becomes dashes, and caption 2 becomes Getlangtext(3302), a space
                ' and the Getlangtext(1050) text.
                Case printaktion.CreatePDF
                    aufgtyp = Getlangtext(1050)
                    show_printdialog = False
                    directprint = True
                Case printaktion.RunMakro
                    aufgtyp = Getlangtext(3200)
                    show_printdialog = False
                    directprint = False
            End Select
            ' Caption 0 joins Getlangtext(3300), the button caption, the action text and SourceID
            ' with no space after ID. A button captioned Brief with SourceID 7 gives "<3300 text>
            ' -- Brief (<action text> ID7)".
            With OutBar2.GroupItems
                'Infogroup:
                .Item(0).Text = Getlangtext(3300) & " -- " & mysettings.TempButtons(viewedbutt).OCaption_Butt & " (" & aufgtyp & " ID" & mysettings.TempButtons(viewedbutt).SourceID.ToString & ")"


                If show_printdialog Then
                    .Item(1).Text = Getlangtext(3301) & " " & aufgtyp
                Else
                    .Item(1).Text = "------"
                End If
                If directprint Then
                    .Item(2).Text = Getlangtext(3302) & " " & aufgtyp
                Else
                    .Item(2).Text = "------"
                End If
            End With
        Catch ex As Exception
            mylog.AddLogData("Set View:", "Error while call showinfoutbar " & ex.Message, True)
        End Try
    End Sub

    'OutbarView -------------------------------------------------------------------------------
    Private Sub OutBar2View(ByVal index As Integer)
        ' Maps an OutBar2 group index to a view: 1 sets ob2_Anzeige, 2 ob2_printer and 3
        ' ob2_dokument. Any other index, 0 included, leaves the view as it is.
        Select Case index

            Case 1

                currentviewstate = viewstates.ob2_Anzeige
                SetView()
            Case 2

                currentviewstate = viewstates.ob2_printer
                SetView()
            Case 3

                currentviewstate = viewstates.ob2_dokument
                SetView()
        End Select
    End Sub
    Private Sub OutBar1_GroupClick(sender As Object, e As OutBar.GroupClickEventArgs) Handles OutBar1.GroupClick
        ' The "buttons" and "stamps" groups switch between the button and stamp views. "allgem"
        ' only clears both list panels, and other keys do nothing.
        Try
            Select Case e.Key
                Case "buttons"
                    Me.pnl_stampsausw.Hide()
                    ' When the stamp list has changed, TempStampToFromViewer(False) runs for a
                    ' viewed stamp before RefrListStamp rebuilds the list. The flag is then
                    ' cleared, so this happens once per change.
                    If stamplistchanged Then
                        If Not viewedstamp < 0 Then

                            TempStampToFromViewer(False)

                        End If
                        RefrListStamp()
                        stamplistchanged = False
                    End If
                    currentviewstate = viewstates.ob2_Anzeige
                    SetView()
                ' The general group hides both list panels but leaves currentviewstate and the
                ' content panels unchanged.
                Case "allgem"
                    Me.pnl_buttons.Hide()
                    Me.pnl_stampsausw.Hide()
                Case "stamps"
                    Me.pnl_buttons.Hide()
                    currentviewstate = viewstates.ob1_stamps
                    SetView()
            End Select
        Catch ex As Exception
            mylog.AddLogData("Set View:", "Error while outb1 group click " & ex.Message, True)
        End Try
    End Sub
    Private Sub OutBar1_ItemClick(sender As Object, e As OutBar.ItemClickEventArgs) Handles OutBar1.ItemClick
        ' Items open the help file or switch to the settings or log view. Unknown keys fall
        ' through without any action.
        Try
            Select Case e.Key
                Case "help"
                    ' The help file is looked up in the application's base directory. A trailing
                    ' backslash is added if missing, so C:\Prog becomes C:\Prog\print_butt.pdf,
                    ' and that path is passed to Registr.pShell.
                    Dim pdf As String = System.AppDomain.CurrentDomain.BaseDirectory
                    If pdf.EndsWith("\") = False Then
                        pdf = pdf & "\"
                    End If
                    pdf = pdf & "print_butt.pdf"
                    Registr.pShell(pdf)
                Case "einstellungen"

                    currentviewstate = viewstates.ob1_einstellungen
                    SetView()

                Case "aufzeichnung"

                    currentviewstate = viewstates.ob1_aufzeichnungen
                    SetView()

            End Select
        Catch ex As Exception
            mylog.AddLogData("Set View:", "Error while outb1 item click " & ex.Message, True)
        End Try

    End Sub
    Private Sub OutBar2_GroupClick(sender As Object, e As OutBar.GroupClickEventArgs) Handles OutBar2.GroupClick
        ' The clicked group's index goes straight to OutBar2View, which only acts on 1 to 3.
        OutBar2View(e.Index)
    End Sub

    ''' <summary>
    ''' graphik für Anzeigepanel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub pnl_anzeige_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnl_anzeige.Paint
        ' Fills the panel with OutBar2's horizontal back-colour gradient. It switches to the
        ' group-down gradient when a button is viewed and the panel is disabled, then draws dotted
        ' silver separators under the section labels.
        Dim t As OutBar = OutBar2
        Dim linearBrush As _
           New Drawing2D.LinearGradientBrush(Me.pnl_anzeige.ClientRectangle, _
           t.BackColorFrom, t.BackColorTo, Drawing2D.LinearGradientMode.Horizontal)
        ' The first brush is disposed before it is replaced, so the Dispose at the end releases
        ' the only brush still alive.
        If Not viewedbutt < 0 Then
            If Me.pnl_anzeige.Enabled = False Then
                linearBrush.Dispose()
                linearBrush = New Drawing2D.LinearGradientBrush(Me.pnl_anzeige.ClientRectangle, _
                t.GroupDownColorFrom, t.GroupDownColorTo, Drawing2D.LinearGradientMode.Horizontal)
            End If
        End If
        e.Graphics.FillRectangle(linearBrush, Me.pnl_anzeige.ClientRectangle)
        Dim rgpn As New Pen(Color.Silver, 2.0F)
        rgpn.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        ' Each separator starts at x 12, ends 30 pixels short of pnl_settings's width and lies on
        ' the bottom edge of its label. A width of 400 and a label at Y 20 with height 13 give a
        ' line from (12, 33) to (370, 33).
        Dim drawlong As Integer = Me.pnl_settings.Width - 30

        Dim drawstart As Integer = 12

        Dim drawpoint As Point
        drawpoint = New Point(drawstart, lbl_anztoolbar.Location.Y + lbl_anztoolbar.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        drawpoint = New Point(drawstart, lbl_aktion.Location.Y + lbl_aktion.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        drawpoint = New Point(drawstart, lbl_adv.Location.Y + lbl_adv.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        rgpn.Dispose()
        linearBrush.Dispose()
    End Sub
    ''' <summary>
    ''' graphik für Druckerpanel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub pnl_printer_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnl_printer.Paint
        ' Same gradient rule as the display panel, with four separators under the printer section
        ' labels and the line end from pnl_settings's width.
        Dim t As OutBar = OutBar2
        Dim linearBrush As _
           New Drawing2D.LinearGradientBrush(Me.pnl_printer.ClientRectangle, _
           t.BackColorFrom, t.BackColorTo, Drawing2D.LinearGradientMode.Horizontal)
        If Not viewedbutt < 0 Then
            If Me.pnl_printer.Enabled = False Then
                linearBrush.Dispose()
                linearBrush = New Drawing2D.LinearGradientBrush(Me.pnl_printer.ClientRectangle, _
                t.GroupDownColorFrom, t.GroupDownColorTo, Drawing2D.LinearGradientMode.Horizontal)
            End If
        End If
        e.Graphics.FillRectangle(linearBrush, Me.pnl_printer.ClientRectangle)
        Dim rgpn As New Pen(Color.Silver, 2.0F)
        rgpn.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Dim drawlong As Integer = Me.pnl_settings.Width - 30

        Dim drawstart As Integer = 12

        Dim drawpoint As Point
        'Druckereinstellungen
        drawpoint = New Point(drawstart, lbl_prt.Location.Y + lbl_prt.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        drawpoint = New Point(drawstart, lbl_prtsett.Location.Y + lbl_prtsett.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        drawpoint = New Point(drawstart, lbl_printersett.Location.Y + lbl_printersett.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        drawpoint = New Point(drawstart, lbl_tray.Location.Y + lbl_tray.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        rgpn.Dispose()
        linearBrush.Dispose()

    End Sub
    ''' <summary>
    ''' Graphik für das Dokumenten-paneel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub pnl_dokument_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnl_dokument.Paint
        ' Same gradient rule, with two separators under the output labels; the line end here comes
        ' from pnl_logtxt's width.
        Dim t As OutBar = OutBar2
        Dim linearBrush As _
           New Drawing2D.LinearGradientBrush(Me.pnl_dokument.ClientRectangle, _
           t.BackColorFrom, t.BackColorTo, Drawing2D.LinearGradientMode.Horizontal)
        If Not viewedbutt < 0 Then
            If Me.pnl_dokument.Enabled = False Then
                linearBrush.Dispose()
                linearBrush = New Drawing2D.LinearGradientBrush(Me.pnl_dokument.ClientRectangle, _
                t.GroupDownColorFrom, t.GroupDownColorTo, Drawing2D.LinearGradientMode.Horizontal)

            End If
        End If
        e.Graphics.FillRectangle(linearBrush, Me.pnl_dokument.ClientRectangle)
        Dim rgpn As New Pen(Color.Silver, 2.0F)
        rgpn.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Dim drawlong As Integer = Me.pnl_logtxt.Width - 30

        Dim drawstart As Integer = 12

        Dim drawpoint As Point
        'ausgabeoptionen
        drawpoint = New Point(drawstart, lbl_drucken.Location.Y + lbl_drucken.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        drawpoint = New Point(drawstart, lbl_propt.Location.Y + lbl_propt.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        rgpn.Dispose()
        linearBrush.Dispose()

    End Sub

    ''' <summary>
    ''' The disabled gradient here depends on the viewed stamp, not on Enabled. It is used when the
    ''' stamp is external or the user lacks ALLOW_EDIT_WATERMARK, and both operands of Or are always
    ''' evaluated.
    ''' </summary>
    Private Sub pnl_stamps_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnl_stamps.Paint
        Dim t As OutBar = OutBar2
        Dim linearBrush As _
           New Drawing2D.LinearGradientBrush(Me.pnl_stamps.ClientRectangle, _
           t.BackColorFrom, t.BackColorTo, Drawing2D.LinearGradientMode.Horizontal)
        If Not viewedstamp < 0 Then
            If mysettings.TempStamps(viewedstamp).IsExternalWP = True Or UserSettings.Userauth.ALLOW_EDIT_WATERMARK = False Then
                linearBrush.Dispose()
                linearBrush = New Drawing2D.LinearGradientBrush(Me.pnl_stamps.ClientRectangle, _
                t.GroupDownColorFrom, t.GroupDownColorTo, Drawing2D.LinearGradientMode.Horizontal)
            End If
        End If
        e.Graphics.FillRectangle(linearBrush, Me.pnl_stamps.ClientRectangle)
        Dim rgpn As New Pen(Color.Silver, 2.0F)
        rgpn.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        ' The line end follows pnl_stamps's own width.
        Dim drawlong As Integer = Me.pnl_stamps.Width - 30

        Dim drawstart As Integer = 12

        Dim drawpoint As Point
        drawpoint = New Point(drawstart, lbl_stamptype.Location.Y + lbl_stamptype.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        drawpoint = New Point(drawstart, lbl_stempeleinfopt.Location.Y + lbl_stempeleinfopt.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        drawpoint = New Point(drawstart, lbl_stempeldesview.Location.Y + lbl_stempeldesview.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        rgpn.Dispose()
        linearBrush.Dispose()


    End Sub


    ''' <summary>
    ''' Graphik für das einstellungen-paneel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub pnl_settings_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnl_settings.Paint
        ' The settings panel always gets the normal back-colour gradient, with no disabled
        ' variant, and four separators.
        Dim linearBrush As _
           New Drawing2D.LinearGradientBrush(Me.pnl_settings.ClientRectangle, _
          OutBar2.BackColorFrom, OutBar2.BackColorTo, Drawing2D.LinearGradientMode.Horizontal)

        e.Graphics.FillRectangle(linearBrush, Me.pnl_settings.ClientRectangle)
        Dim rgpn As New Pen(Color.Silver, 2.0F)
        rgpn.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Dim drawlong As Integer = Me.pnl_settings.Width - 30

        Dim drawstart As Integer = 12

        Dim drawpoint As Point

        drawpoint = New Point(drawstart, lbl_gensett.Location.Y + lbl_gensett.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        drawpoint = New Point(drawstart, lbl_saveasn.Location.Y + lbl_saveasn.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        drawpoint = New Point(drawstart, lbl_video.Location.Y + lbl_video.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        drawpoint = New Point(drawstart, lbl_reginfo.Location.Y + lbl_reginfo.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        rgpn.Dispose()
        linearBrush.Dispose()

    End Sub


    ''' <summary>
    ''' Graphik für das Log-paneel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub pnl_logtxt_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnl_logtxt.Paint
        ' The log panel also has no disabled variant and draws a single separator under the error
        ' log label.
        Dim linearBrush As _
           New Drawing2D.LinearGradientBrush(Me.pnl_logtxt.ClientRectangle, _
           OutBar2.BackColorFrom, OutBar2.BackColorTo, Drawing2D.LinearGradientMode.Horizontal)

        e.Graphics.FillRectangle(linearBrush, Me.pnl_logtxt.ClientRectangle)
        Dim rgpn As New Pen(Color.Silver, 2.0F)
        rgpn.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Dim drawlong As Integer = Me.pnl_logtxt.Width - 30

        Dim drawstart As Integer = 12

        Dim drawpoint As Point

        drawpoint = New Point(drawstart, lbl_errorlog.Location.Y + lbl_errorlog.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        rgpn.Dispose()
        linearBrush.Dispose()

    End Sub


    ''' <summary>
    ''' graphik für das pdf-paneel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub pnl_pdf_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnl_pdf.Paint
        ' Same gradient rule as the other button pages; the line end comes from pnl_logtxt's
        ' width.
        Dim t As OutBar = OutBar2
        Dim linearBrush As _
           New Drawing2D.LinearGradientBrush(Me.pnl_pdf.ClientRectangle, _
           t.BackColorFrom, t.BackColorTo, Drawing2D.LinearGradientMode.Horizontal)
        If Not viewedbutt < 0 Then
            If Me.pnl_pdf.Enabled = False Then
                linearBrush.Dispose()
                linearBrush = New Drawing2D.LinearGradientBrush(Me.pnl_pdf.ClientRectangle, _
                t.GroupDownColorFrom, t.GroupDownColorTo, Drawing2D.LinearGradientMode.Horizontal)
            End If
        End If
        e.Graphics.FillRectangle(linearBrush, Me.pnl_pdf.ClientRectangle)
        Dim rgpn As New Pen(Color.Silver, 2.0F)
        rgpn.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Dim drawlong As Integer = Me.pnl_logtxt.Width - 30

        Dim drawstart As Integer = 12

        Dim drawpoint As Point

        drawpoint = New Point(drawstart, lbl_saveas.Location.Y + lbl_saveas.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        drawpoint = New Point(drawstart, lbl_saveunt.Location.Y + lbl_saveunt.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        drawpoint = New Point(drawstart, lbl_opt.Location.Y + lbl_opt.Height)
        e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        ' The range separator follows lbl_bereich's visibility, so hiding that label also removes
        ' its line at the next paint.
        If lbl_bereich.Visible Then
            drawpoint = New Point(drawstart, lbl_bereich.Location.Y + lbl_bereich.Height)
            e.Graphics.DrawLine(rgpn, drawpoint.X, drawpoint.Y, drawlong, drawpoint.Y)
        End If
        rgpn.Dispose()
        linearBrush.Dispose()
    End Sub


    ''' <summary>
    ''' The button pages are editable only where the write branch of TempButtonToFromViewer stores
    ''' the edits: not for an external button and not without ALLOW_EDIT_BUTTON. A disabled page is
    ''' painted in the group-down colours.
    ''' </summary>
    Private Sub UserAccessview()
        ' editable is computed before any Enabled value is set. An exception there is logged and
        ' leaves all four panels as they were; And evaluates both operands.
        Try
            Dim editable As Boolean = Not mysettings.TempButtons(viewedbutt).IsExternalWP And UserSettings.Userauth.ALLOW_EDIT_BUTTON
            Me.pnl_anzeige.Enabled = editable
            Me.pnl_printer.Enabled = editable
            Me.pnl_dokument.Enabled = editable
            Me.pnl_pdf.Enabled = editable
        Catch ex As Exception
            mylog.AddLogData("Set View:", "Error while set user access " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' OutBar1_ItemClick reads only e.Key, so the 0 passed with "help" has no effect there.
    ''' </summary>
    Private Sub cmd_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_help.Click
        ' The same help as OutBar1's "help" item.
        OutBar1_ItemClick(OutBar1, New OutBar.ItemClickEventArgs("help", 0))
    End Sub

End Class
