Imports System.IO
Imports System.Printing
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO
Imports Microsoft.Office.Core
Imports DalleRa.QualaRio.FluentModule
Imports Word = Microsoft.Office.Interop.Word

''' <summary>
''' The print engine. DoButtonAktion carries out one print button on the active document: before the
''' action the button password, its message, the document protection, the macro before printing, the
''' stamps, the fold marks and the hiding of header and footer; then the action (PAction); after it
''' the macro after printing, taking away what was placed only for this print, header and footer
''' shown again, the print ticket and the protection restored, and then the next button.
''' </summary>
Public Class printoutv33
    Public wordapp As Word._Application

    ' Word's print options in the order of DruckOptionen(1 to 19), the keys of cbo_printoptions
    ' (texts 4100-4105, 4130-4139, 4160-4161, and 19 for 4106): 1 to 17 are Word's Options, 18 is the
    ' document's, 19 is Word's.
    Private Shared ReadOnly optionnames() As String = {"", "PrintDrawingObjects", "PrintBackgrounds", "PrintProperties", "PrintHiddenText",
        "UpdateFieldsAtPrint", "UpdateLinksAtPrint", "PrintDraft", "PrintBackground", "PrintReverse", "PrintXMLTag", "PrintFieldCodes",
        "UpdateFieldsWithTrackedChangesAtPrint", "PrintOddPagesInAscendingOrder", "PrintEvenPagesInAscendingOrder", "MapPaperSize",
        "PrintComments", "PrintPostScriptOverText", "PrintFormsData", "DisplayAlerts"}
    ' Pages per sheet (PDraft, texts 200-205: 1, 2, 4, 6, 8 and 16) as columns and rows.
    Private Shared ReadOnly zoomcolumns() As Integer = {1, 2, 2, 3, 4, 4}
    Private Shared ReadOnly zoomrows() As Integer = {1, 1, 2, 2, 2, 4}

    ''' <summary>Carries out the print button with the 1-based id tag (WorkButtons(tag - 1)).</summary>
    Public Sub DoButtonAktion(ByVal tag As Integer)
        Dim butt As Settingsm.WPButton = Nothing
        Dim doc As mydoc = Nothing
        Dim canedit As Boolean = False
        Dim done As Boolean = False
        Dim queue As PrintQueue = Nothing
        Dim oldticket As PrintTicket = Nothing
        Try
            butt = mysettings.WorkButtons(tag - 1)
            If wordapp.ActiveDocument Is Nothing Then Exit Sub
            If Not passwordok(butt) Then Exit Sub
            ' An expired trial prints, but 1 s later for each day since it expired (texts 175, 176).
            If actualusertype = usertype.demouser And mysettings.mygeneralsett.daysleft <= 0 Then
                MsgBox(Getlangtext(175) & " " & (-mysettings.mygeneralsett.daysleft).ToString & Getlangtext(176), MsgBoxStyle.Exclamation)
                Threading.Thread.Sleep(-mysettings.mygeneralsett.daysleft * 1000)
            End If
            If butt.OMessage_Butt <> "" Then MsgBox(butt.OMessage_Butt, MsgBoxStyle.Information, butt.OCaption_Butt)

            wordapp.ScreenUpdating = False
            doc = New mydoc(wordapp.ActiveDocument)
            doc.NewPrintSession()
            ' Trays, stamps, marks and header change the document: on a protected document only when
            ' the button allows it (TrayStampOnProtDoc) and the protection comes off.
            If butt.TrayStampOnProtDoc Then
                canedit = doc.unprotectdoc()
            Else
                canedit = (doc.ActDoc.ProtectionType = Word.WdProtectionType.wdNoProtection)
            End If
            If butt.beforeprintaktiv Then runmacro(butt.beforeprintname, butt.beforeprintwarning, 3521)
            If canedit Then
                placestamps(butt, doc.ActDoc)
                If (butt.Falzmarke.FMAktiv <> Falzmarkenoptionen.NotUsed Or butt.Falzmarke.LochmarkeAktiv) AndAlso Not hasshape(doc.ActDoc, "#fmo#") Then
                    Stempel.loeloeFalzmarke(doc.ActDoc, True)
                End If
                Stempel.FusKopfzeilenAusblenden(doc.ActDoc, headeroption(butt.HeaderFooter.HeaderOption, HeaderFooteroptionen.hidebeforprint, Stempel.KopfFusszeilenoptionen.ZeileAus),
                                                headeroption(butt.HeaderFooter.FooterOption, HeaderFooteroptionen.hidebeforprint, Stempel.KopfFusszeilenoptionen.ZeileAus))
            End If

            Select Case butt.PAction
                Case printaktion.CreatePDF
                    createpdf(butt, doc.ActDoc)
                Case printaktion.RunMakro, printaktion.InsertStempel
                    ' Only the macros run, or only the stamps are placed.
                Case Else
                    If butt.PName_Butt <> "" Then queue = jrticket.GetLokalOrnetQueue(butt.PName_Butt)
                    If queue IsNot Nothing Then
                        oldticket = queue.UserPrintTicket
                        queue.UserPrintTicket = buildticket(butt, queue, oldticket)
                        queue.Commit()
                    End If
                    doprint(butt, doc.ActDoc, canedit)
            End Select

            If butt.afterprintaktiv Then runmacro(butt.afterprintname, butt.afterprintwarning, 3528)
            done = True
        Catch ex As Exception
            mylog.AddLogData("DoButtonAktion:", ex.Message, True)
        Finally
            Try
                If doc IsNot Nothing Then
                    If canedit Then
                        Stempel.delmystamps(doc.ActDoc)
                        If (butt.Falzmarke.FMAktiv <> Falzmarkenoptionen.NotUsed And butt.Falzmarke.FMAusblenden) Or (butt.Falzmarke.LochmarkeAktiv And butt.Falzmarke.LochmarkeAusblenden) Then
                            Stempel.loeloeFalzmarke(doc.ActDoc, False)
                        End If
                        Stempel.FusKopfzeilenAusblenden(doc.ActDoc, headeroption(butt.HeaderFooter.HeaderOption, HeaderFooteroptionen.VisibleAfterPrint, Stempel.KopfFusszeilenoptionen.ZeileEin),
                                                        headeroption(butt.HeaderFooter.FooterOption, HeaderFooteroptionen.VisibleAfterPrint, Stempel.KopfFusszeilenoptionen.ZeileEin))
                    End If
                    If queue IsNot Nothing Then restoreticket(butt, queue, oldticket)
                    doc.reprotectdoc()
                    doc.dispose()
                End If
            Catch ex As Exception
                mylog.AddLogData("DoButtonAktion after print:", ex.Message, True)
            End Try
            If wordapp IsNot Nothing Then wordapp.ScreenUpdating = True
        End Try

        ' The next button is named by its SourceID (lstNaeButton keys); 0 is none.
        If done AndAlso butt.PNextButt > 0 Then
            Dim nextindex As Integer = Array.FindIndex(mysettings.WorkButtons, Function(b) b.SourceID = butt.PNextButt)
            If nextindex >= 0 Then DoButtonAktion(nextindex + 1)
        End If
    End Sub

    ''' <summary>True when the button has no password, or the user gives it.</summary>
    Private Function passwordok(ByVal butt As Settingsm.WPButton) As Boolean
        If Not butt.passwordactiv Then Return True
        Using box As New MyInputBox(Getlangtext(501), "", Getlangtext(500), True, True, True, 1, 32767, "")
            box.ShowDialog()
            If Not box.Canceled AndAlso box.TextInput.Trim = butt.password Then Return True
            If Not box.Canceled Then MsgBox(Getlangtext(503), MsgBoxStyle.Exclamation)
        End Using
        mylog.AddLogData("DoButtonAktion:", butt.OCaption_Butt & " " & Getlangtext(503), False)
        Return False
    End Function

    Private Function headeroption(ByVal opt As HeaderFooteroptionen, ByVal flag As HeaderFooteroptionen, ByVal change As Stempel.KopfFusszeilenoptionen) As Stempel.KopfFusszeilenoptionen
        Return If((opt And flag) <> 0, change, Stempel.KopfFusszeilenoptionen.NichtAendern)
    End Function

    ''' <summary>Runs a macro; when it fails, the warning tells the user where the button asks for it.</summary>
    Private Sub runmacro(ByVal name As String, ByVal warning As Boolean, ByVal textnr As Integer)
        Try
            wordapp.Run(name)
        Catch ex As Exception
            mylog.AddLogData("Macro:", name & " " & ex.Message, True)
            If warning Then MsgBox(Getlangtext(textnr) & " '" & name & "'" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Function hasshape(ByVal doc As Word.Document, ByVal alternativetext As String) As Boolean
        For Each s As Word.Shape In doc.Shapes
            If String.Equals(s.AlternativeText, alternativetext, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

#Region "Stamps"
    ''' <summary>
    ''' All stamps off (OStampsOff_Butt), then the manual stamps kept in the document shown by name,
    ''' then the stamps of OStamps_Butt (indexes into WorkStamps, each followed by a comma) placed.
    ''' </summary>
    Private Sub placestamps(ByVal butt As Settingsm.WPButton, ByVal doc As Word.Document)
        If Not mysettings.mygeneralsett.Stampallowed Then Exit Sub
        If butt.OStampsOff_Butt Then Stempel.AlleStempelausblenden(doc)
        If butt.OStampsManual_Butt <> "" Then Stempel.GewStempelein(butt.OStampsManual_Butt, doc)
        For Each key As String In Split(butt.OStamps_Butt, ",")
            If key.Trim = "" Then Continue For
            Dim stamp As Settingsm.WPStamp = mysettings.WorkStamps(CInt(key))
            Try
                insertstamp(stamp, doc, butt.PAction = printaktion.InsertStempel)
            Catch ex As Exception
                mylog.AddLogData("Insert stamp:", stamp.stampname & " " & ex.Message, True)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Places a stamp on each page it is set for. A stamp kept in the document (or inserted by
    ''' InsertStempel) carries "#st#" and its name and is shown again if the document has it already;
    ''' one placed for this print only carries "#sx#". A number stamp draws its next number.
    ''' </summary>
    Private Sub insertstamp(ByVal stamp As Settingsm.WPStamp, ByVal doc As Word.Document, ByVal keep As Boolean)
        keep = keep Or stamp.stampholdindocument
        Dim marker As String = If(keep, "#st#" & stamp.stampname, "#sx#")
        If keep AndAlso hasshape(doc, marker) Then
            Stempel.GewStempelein(stamp.stampname, doc)
            Exit Sub
        End If
        Dim pic As Settingsm.WPStamp = stamp
        If stamp.stampdesign = stampdesigne.UniqueNumber Then
            If Not mysettings.mygeneralsett.NummerierenErlaubt Then Exit Sub
            pic = stamp.Copy
            pic.stamptext = nextnumber(stamp)
            If pic.stamptext = "" Then
                MsgBox(Getlangtext(4886) & " " & stamp.stampname & vbCrLf & Getlangtext(4885), MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        If Not pic.stampusepicture Then mysettings.creatstamp(pic, True, True).Dispose()
        Dim file As String = mysettings.getstamppath(pic)

        Dim ps As Word.PageSetup = doc.PageSetup
        Dim mm As Single = 72.0F / 25.4F
        Dim pages As Integer = doc.ComputeStatistics(Word.WdStatistic.wdStatisticPages)
        Dim sel As Object = CObj(doc).Selection
        For p As Integer = 1 To pages
            If Not ((p = 1 And stamp.stampshowonFirstpage) Or (p = pages And stamp.stampshowonLastpage) Or
                    (p Mod 2 = 0 And stamp.stampshowonEvenpage) Or (p Mod 2 = 1 And stamp.stampshowonOddpage)) Then Continue For
            sel.GoTo(What:=Word.WdGoToItem.wdGoToPage, Which:=Word.WdGoToDirection.wdGoToFirst, Count:=p)
            Dim s As Word.Shape = doc.Shapes.AddPicture(file, False, True, Anchor:=sel.Range)
            s.AlternativeText = marker
            ' A picture file keeps its own size only with stampsizefix; a drawn stamp has its size already.
            If stamp.stampusepicture And Not stamp.stampsizefix Then
                Dim f As Single = Settingsm.stampscales(stamp.stampsize)
                s.Width = s.Width * f
                s.Height = s.Height * f
            End If
            s.WrapFormat.Type = Word.WdWrapType.wdWrapNone
            s.RelativeHorizontalPosition = Word.WdRelativeHorizontalPosition.wdRelativeHorizontalPositionPage
            s.RelativeVerticalPosition = Word.WdRelativeVerticalPosition.wdRelativeVerticalPositionPage
            ' Positions 0 to 8 are top left to bottom right inside the margins (or the page); 9 is
            ' absolute from the top left of the page. The offset is in mm.
            If stamp.stamppos = 9 Then
                s.Left = stamp.stampposoffset.X * mm
                s.Top = stamp.stampposoffset.Y * mm
            Else
                Dim left As Single = If(stamp.stampignoremargin, 0, ps.LeftMargin)
                Dim top As Single = If(stamp.stampignoremargin, 0, ps.TopMargin)
                Dim width As Single = If(stamp.stampignoremargin, ps.PageWidth, ps.PageWidth - ps.LeftMargin - ps.RightMargin)
                Dim height As Single = If(stamp.stampignoremargin, ps.PageHeight, ps.PageHeight - ps.TopMargin - ps.BottomMargin)
                s.Left = left + (stamp.stamppos Mod 3) * (width - s.Width) / 2 + stamp.stampposoffset.X * mm
                s.Top = top + (stamp.stamppos \ 3) * (height - s.Height) / 2 + stamp.stampposoffset.Y * mm
            End If
            If stamp.stampshowasWatermark Then s.ZOrder(MsoZOrderCmd.msoSendBehindText)
        Next
    End Sub

    ''' <summary>The next number of the stamp's number register in its format; "" when none could be drawn.</summary>
    Private Function nextnumber(ByVal stamp As Settingsm.WPStamp) As String
        Dim reg As regndb
        With stamp.Numernkreis
            If .Con_Type = NRConnextiontypes.mssql Then
                reg = New regndb(.Con_Server_Tabelname, .Con_Server_String, regndb.dbtype.MSSQL)
            Else
                reg = New regndb(Path.GetFileNameWithoutExtension(.Con_File_Path), Path.GetDirectoryName(.Con_File_Path), regndb.dbtype.filebasedSqlLite)
            End If
        End With
        ' The formats <I1> and <I2> take the initials and name given in Word's options (text 4881).
        reg.UserName = wordapp.UserName
        reg.Userinitials = wordapp.UserInitials
        If Not reg.OpenDBInfo() Then
            mylog.AddLogData("Number:", Getlangtext(4880) & stamp.stampname, True)
            Return ""
        End If
        Dim nr As String = reg.GetNextNumber(Now)
        If nr = "" Then mylog.AddLogData("Number:", Getlangtext(4885) & " " & stamp.stampname, True)
        Return nr
    End Function
#End Region

#Region "Printing"
    ''' <summary>
    ''' The print actions: on the button's printer with its trays and print options, which are set
    ''' back afterwards.
    ''' </summary>
    Private Sub doprint(ByVal butt As Settingsm.WPButton, ByVal doc As Word.Document, ByVal canedit As Boolean)
        Dim oldprinter As String = wordapp.ActivePrinter
        Dim oldtrays() As Word.WdPaperTray = {doc.PageSetup.FirstPageTray, doc.PageSetup.OtherPagesTray}
        Dim oldoptions(19) As Object
        Dim settrays As Boolean = canedit And butt.settrays
        Try
            If butt.PName_Butt <> "" Then wordapp.ActivePrinter = butt.PName_Butt
            For i As Integer = 1 To 19
                Dim value As Object = Nothing
                If butt.DruckOptionen(i) <> optionstate.isundefined Then value = (butt.DruckOptionen(i) = optionstate.istrue)
                If i = 9 And butt.OReverse_Butt Then value = True
                If value IsNot Nothing Then
                    oldoptions(i) = CallByName(optiontarget(i, doc), optionnames(i), CallType.Get)
                    CallByName(optiontarget(i, doc), optionnames(i), CallType.Let, If(i = 19, CObj(CInt(Not value)), value))
                End If
            Next
            If settrays Then
                doc.PageSetup.FirstPageTray = butt.FPTrayCode_Butt
                doc.PageSetup.OtherPagesTray = butt.OTrayCode_Butt
            End If

            Select Case butt.PAction
                Case printaktion.Directprint
                    directprint(butt, doc, settrays)
                Case printaktion.Show_Printdialog
                    wordapp.Dialogs(Word.WdWordDialog.wdDialogFilePrint).Show()
                Case printaktion.Show_Printprevie
                    doc.PrintPreview()
                Case printaktion.Kuvertdruck
                    wordapp.Dialogs(Word.WdWordDialog.wdDialogToolsCreateEnvelope).Show()
                Case printaktion.Etikettendruck
                    wordapp.Dialogs(Word.WdWordDialog.wdDialogToolsCreateLabels).Show()
                Case printaktion.MailmergeDialog
                    wordapp.Dialogs(Word.WdWordDialog.wdDialogMailMerge).Show()
            End Select
        Finally
            Try
                For i As Integer = 1 To 19
                    If oldoptions(i) IsNot Nothing Then CallByName(optiontarget(i, doc), optionnames(i), CallType.Let, oldoptions(i))
                Next
                If settrays Then
                    doc.PageSetup.FirstPageTray = oldtrays(0)
                    doc.PageSetup.OtherPagesTray = oldtrays(1)
                End If
                If wordapp.ActivePrinter <> oldprinter Then wordapp.ActivePrinter = oldprinter
            Catch ex As Exception
                mylog.AddLogData("Print restore:", ex.Message, True)
            End Try
        End Try
    End Sub

    Private Function optiontarget(ByVal i As Integer, ByVal doc As Word.Document) As Object
        Return If(i <= 17, CObj(wordapp.Options), If(i = 18, CObj(doc), CObj(wordapp)))
    End Function

    ''' <summary>
    ''' The ticket for the print: the queue's own, the queue's default one (Tdefault) or the
    ''' button's own for this printer (Tdefined), with orientation, duplex, colour and stapling of the
    ''' button where they are set.
    ''' </summary>
    Private Function buildticket(ByVal butt As Settingsm.WPButton, ByVal queue As PrintQueue, ByVal oldticket As PrintTicket) As PrintTicket
        Dim t As PrintTicket = oldticket.Clone
        If butt.Ticket.UseTicket = Tickettype.Tdefault Then t = queue.DefaultPrintTicket
        If butt.Ticket.UseTicket = Tickettype.Tdefined And butt.Ticket.PrintTicket IsNot Nothing And butt.Ticket.TicketName = butt.PName_Butt Then t = butt.Ticket.PrintTicket.Clone
        If butt.OVT_PageOrientation <> PageOrientation.Unknown Then t.PageOrientation = butt.OVT_PageOrientation
        If butt.OVT_Duplexing <> Duplexing.Unknown Then t.Duplexing = butt.OVT_Duplexing
        If butt.OVT_Color <> OutputColor.Unknown Then t.OutputColor = butt.OVT_Color
        If butt.OVT_Stapling <> Stapling.Unknown Then t.Stapling = butt.OVT_Stapling
        Return t
    End Function

    ''' <summary>The ticket after the print: the queue's default one (Tdefault), the button's own (Tdefined), or the one before.</summary>
    Private Sub restoreticket(ByVal butt As Settingsm.WPButton, ByVal queue As PrintQueue, ByVal oldticket As PrintTicket)
        Select Case butt.Ticket.RestoreTicket
            Case Tickettype.Tdefault
                queue.UserPrintTicket = queue.DefaultPrintTicket
            Case Tickettype.Tdefined
                If butt.Ticket.RestorePrintTicket IsNot Nothing And butt.Ticket.TicketNamerest = butt.PName_Butt Then
                    queue.UserPrintTicket = butt.Ticket.RestorePrintTicket
                Else
                    queue.UserPrintTicket = oldticket
                End If
            Case Else
                queue.UserPrintTicket = oldticket
        End Select
        queue.Commit()
    End Sub

    ''' <summary>
    ''' Prints the button's pages, copies, odd or even pages, collation and pages per sheet. A document
    ''' split after n pages, or with more than one page from the first-page tray, is printed in parts
    ''' (then the page range of the button does not count, text 159): each part's first FPTrayPages
    ''' pages from the first-page tray, the rest from the other tray.
    ''' </summary>
    Private Sub directprint(ByVal butt As Settingsm.WPButton, ByVal doc As Word.Document, ByVal settrays As Boolean)
        Dim copies As Integer = Math.Max(1, CInt(Val(butt.OCopies_Butt)))
        Dim sheet As Integer = butt.PDraft
        Dim zoomwidth, zoomheight As Integer
        If butt.PageZoom.dozoom Then
            ' The paper size is in 1/96 inch, Word takes twips.
            zoomwidth = CInt(butt.PageZoom.width * 15)
            zoomheight = CInt(butt.PageZoom.height * 15)
        End If
        ' Osorting_Butt is "separate" (1;1;1 2;2;2), so it prints uncollated.
        Dim print = Sub(range As Integer, item As Integer, from As String, till As String, pages As String)
                        doc.PrintOut(Background:=False, Range:=range, Item:=item, Copies:=copies, From:=from, [To]:=till, Pages:=pages,
                                     PageType:=CInt(butt.PPagesAttr), Collate:=Not butt.Osorting_Butt, PrintZoomColumn:=zoomcolumns(sheet),
                                     PrintZoomRow:=zoomrows(sheet), PrintZoomPaperWidth:=zoomwidth, PrintZoomPaperHeight:=zoomheight)
                    End Sub

        If butt.SplittAfterPages > 0 Or (settrays And butt.FPTrayPages > 1) Then
            Dim last As Integer = doc.ComputeStatistics(Word.WdStatistic.wdStatisticPages)
            Dim size As Integer = If(butt.SplittAfterPages > 0, butt.SplittAfterPages, last)
            For first As Integer = 1 To last Step size
                Dim partend As Integer = Math.Min(first + size - 1, last)
                Dim trayend As Integer = partend
                If settrays Then
                    trayend = Math.Min(first + Math.Max(1, butt.FPTrayPages) - 1, partend)
                    doc.PageSetup.FirstPageTray = butt.FPTrayCode_Butt
                    doc.PageSetup.OtherPagesTray = butt.FPTrayCode_Butt
                End If
                print(Word.WdPrintOutRange.wdPrintFromTo, 0, first.ToString, trayend.ToString, "")
                If trayend < partend Then
                    doc.PageSetup.FirstPageTray = butt.OTrayCode_Butt
                    doc.PageSetup.OtherPagesTray = butt.OTrayCode_Butt
                    print(Word.WdPrintOutRange.wdPrintFromTo, 0, (trayend + 1).ToString, partend.ToString, "")
                End If
            Next
        Else
            ' PPages holds Word's print range; 11 to 13 print the properties, markup or styles.
            Dim range As Integer = butt.PPages
            Dim item As Integer = 0
            If range > 10 Then
                item = range - 10
                range = Word.WdPrintOutRange.wdPrintAllDocument
            End If
            print(range, item, "", "", butt.OPages_Butt)
        End If
    End Sub
#End Region

#Region "Export"
    ''' <summary>
    ''' Exports the document as pdfsettings describe: PDF or XPS, a Word file, or both. The file name
    ''' is built from up to three parts (the document's name when none is set), in the button's path
    ''' or in a folder the user picks.
    ''' </summary>
    Private Sub createpdf(ByVal butt As Settingsm.WPButton, ByVal doc As Word.Document)
        Dim p As Settingsm.PdfSett = butt.pdfsettings
        Dim parts As New List(Of String)
        For Each part As Integer In {p.SaveAs_Filebuilda, p.SaveAs_Filebuildb, p.SaveAs_Filebuildc}
            Dim s As String = filenamepart(part, doc)
            If s <> "" Then parts.Add(s)
        Next
        If parts.Count = 0 Then parts.Add(Path.GetFileNameWithoutExtension(doc.Name))
        Dim folder As String = p.SaveAs_exportpath
        If Not p.SaveAs_UsePath Then
            Using dlg As New FolderBrowserDialog
                If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
                folder = dlg.SelectedPath
            End Using
        End If
        Dim file As String = Path.Combine(folder, String.Join("_", parts))

        Select Case p.SaveAs_FileType
            Case xwdexort.xPDF, xwdexort.xPDFAndWordDoc, xwdexort.xXPS_Dokument, xwdexort.xXPSAndWordDoc
                Dim pdf As Boolean = (p.SaveAs_FileType = xwdexort.xPDF Or p.SaveAs_FileType = xwdexort.xPDFAndWordDoc)
                doc.ExportAsFixedFormat(file & If(pdf, ".pdf", ".xps"), If(pdf, Word.WdExportFormat.wdExportFormatPDF, Word.WdExportFormat.wdExportFormatXPS),
                                        p.OpenAfterExport, p.OptimizeFor, p.exportrange, p.FromPage, p.ToPage, p.whatitem, p.IncludeDocProps,
                                        p.xps_EingeschrBerechtbeibehalten, p.CreateBookmarks, p.DocStructureTags, p.PDF_BitmapMissingFonts, p.PDF_UseISO19005_1)
                ' Word's export can't encrypt: the PDF is saved again with the user password.
                If pdf And p.PDF_usepassword Then
                    Using d As PdfDocument = PdfReader.Open(file & ".pdf", PdfDocumentOpenMode.Modify)
                        d.SecuritySettings.UserPassword = p.PDF_password
                        d.Save(file & ".pdf")
                    End Using
                End If
        End Select
        ' The Word file types (cbo_filetype keys 1, 2, 3, 6); PDF or XPS and Word save the document itself.
        Dim format As Word.WdSaveFormat = Word.WdSaveFormat.wdFormatXMLDocument
        Dim ext As String = ".docx"
        Select Case CInt(p.SaveAs_FileType)
            Case xwdexort.xPDF, xwdexort.xXPS_Dokument
                Exit Sub
            Case xwdexort.xPDFAndWordDoc, xwdexort.xXPSAndWordDoc
                doc.Save()
                Exit Sub
            Case 2
                format = Word.WdSaveFormat.wdFormatXMLDocumentMacroEnabled
                ext = ".docm"
            Case xwdexort.xWord_97_2003_Dokument
                format = Word.WdSaveFormat.wdFormatDocument
                ext = ".doc"
            Case 6
                format = Word.WdSaveFormat.wdFormatXML
                ext = ".xml"
        End Select
        doc.SaveAs2(file & ext, format, Password:=p.SaveAs_Password, WritePassword:=p.SaveAs_WritePassword,
                    ReadOnlyRecommended:=p.SaveAs_ReadOnly, SaveFormsData:=p.SaveAs_SaveFormsData)
    End Sub

    ''' <summary>A part of the file name (cbo_fname keys, texts 1070-1077 and 1090-1097).</summary>
    Private Function filenamepart(ByVal part As Integer, ByVal doc As Word.Document) As String
        Select Case part
            Case 2
                Using box As New MyInputBox(Getlangtext(1052), "", Getlangtext(1050), False, True, True, 1, 255, "")
                    box.ShowDialog()
                    Return If(box.Canceled, "", box.TextInput.Trim)
                End Using
            Case 3
                Return Path.GetFileNameWithoutExtension(doc.Name)
            Case 4
                Return CStr(CObj(doc).BuiltInDocumentProperties("Author").Value)
            Case 5
                Return Now.ToString("ddMMyy")
            Case 6
                Return Now.ToString("dddd")
            Case 7
                Return Now.ToString("MMMM")
            Case 8
                Return Now.ToString("yyyy")
        End Select
        Return ""
    End Function
#End Region

End Class
