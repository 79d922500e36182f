Imports System.IO
Imports System.Printing
Imports Xunit
Imports PdfSharp.Pdf.IO
Imports WordPrintButtons
Imports Microsoft.Office.Core
Imports DalleRa.QualaRio.FluentModule
Imports Word = Microsoft.Office.Interop.Word

''' <summary>
''' The print engine (printoutv33, mydoc) on the Word stand-in: print button 1 of settings made as the
''' program makes them, for a demo with days left, printing on the CUPS queue Office_Laser.
''' </summary>
<Collection("WPB module state")>
Public Class EngineTests
    Implements IDisposable

    ''' <summary>
    ''' Each test's own temp folder, deleted in Dispose.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "wpbengine_" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' Every call made through this application is kept as a string in Recorded, which the tests
    ''' read back.
    ''' </summary>
    Private ReadOnly app As New Word.Application
    Private ReadOnly doc As Word.Document
    Private ReadOnly engine As printoutv33
    Private ReadOnly butt As Settingsm.WPButton

    ''' <summary>
    ''' Builds settings as the program does, makes button 1 a direct print on Office_Laser, and sets
    ''' the licence fields the engine checks. The shared Collection keeps these tests from running
    ''' alongside the dialog tests.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(dir)
        serialize.mylog = New logvalues
        serialize.UserSettings = New serialize.XMLSettings(True)
        serialize.mysettings = New Settingsm
        serialize.mysettings.CreateWorkButtons(True)
        serialize.mysettings.CreateWorkStamps(True)
        ' As getregistr leaves a demo with days left.
        Registr.actualusertype = Registr.usertype.demouser
        ' 30 days left keeps the demo valid; ExpiredTrial sets 0.
        serialize.mysettings.mygeneralsett.daysleft = 30
        ' Stamps and numbering are allowed here; StampsNeedTheLicence turns stamps off.
        serialize.mysettings.mygeneralsett.Stampallowed = True
        serialize.mysettings.mygeneralsett.NummerierenErlaubt = True
        serialize.jrticket = New WPBPrintticket.MyTicket
        doc = app.Documents.Add()
        ' The active printer the engine must return to after printing on Office_Laser.
        app.ActivePrinter = "Label_Printer"
        engine = New printoutv33 With {.wordapp = app}
        ' DoButtonAktion(1) is called for this button, whose OrderNumber is 1.
        butt = serialize.mysettings.WorkButtons(0)
        butt.OrderNumber = 1
        butt.OCaption_Butt = "Test"
        butt.PName_Butt = "Office_Laser"
        butt.PAction = Settingsm.printaktion.Directprint
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(dir, True)
    End Sub

    Private Function Jobs() As List(Of String)
        ' Keeps only the print jobs; each is one string of "name=value;" fields.
        Return app.Recorded.Where(Function(r) r.StartsWith("PrintOut")).ToList()
    End Function

    Private Function NewStamp(index As Integer, name As String) As Settingsm.WPStamp
        Dim s = serialize.mysettings.WorkStamps(index)
        s.OrderNumber = index + 1
        s.stampname = name
        s.stamptext = name
        ' Appends the stamp index to the button's list, so NewStamp(0, ...) on a fresh button
        ' gives "0,".
        butt.OStamps_Butt &= index & ","
        Return s
    End Function

    Private Function Pictures(alt As String) As List(Of Word.Shape)
        ' Picture shapes with this alt text: "#sx#" marks print-time stamps, and "#st#" plus the
        ' name marks inserted ones.
        Return doc.Shapes.Where(Function(s) s.Type = MsoShapeType.msoPicture And s.AlternativeText = alt).ToList()
    End Function

    <Fact>
    Public Sub DirectPrint_RecordsPrinterTraysCopiesAndRange_AndSetsThemBack()
        butt.settrays = True
        butt.FPTrayCode_Butt = 258
        butt.OTrayCode_Butt = 259
        butt.OCopies_Butt = "2"
        butt.PPages = CType(fmenu.pages.All, Settingsm.Pages)
        butt.OPages_Butt = "1-2"
        engine.DoButtonAktion(1)
        Dim job = Assert.Single(Jobs())
        ' Printer, first and other tray codes, copies and range, in this order, then the page
        ' list.
        Assert.StartsWith("PrintOut: printer=Office_Laser; trays=258/259; copies=2; range=4;", job)
        Assert.Contains("pages=1-2;", job)
        ' After the print, the active printer, the first-page tray and screen updating are back as
        ' before.
        Assert.Equal("Label_Printer", app.ActivePrinter)
        Assert.Equal(Word.WdPaperTray.wdPrinterDefaultBin, doc.PageSetup.FirstPageTray)
        Assert.True(app.ScreenUpdating)
    End Sub

    <Fact>
    Public Sub StampIsShownDuringThePrintAndGoneAfter()
        NewStamp(0, "Kopie")
        engine.DoButtonAktion(1)
        ' The stamp is present while the job prints, and no "#sx#" picture is left afterwards.
        Assert.Contains("stamps=#sx#;", Assert.Single(Jobs()))
        Assert.Empty(Pictures("#sx#"))
    End Sub

    <Fact>
    Public Sub StampsNeedTheLicence()
        NewStamp(0, "Kopie")
        serialize.mysettings.mygeneralsett.Stampallowed = False
        engine.DoButtonAktion(1)
        ' Without the stamp licence, the job goes out with an empty stamp field.
        Assert.Contains("stamps=;", Assert.Single(Jobs()))
    End Sub

    <Fact>
    Public Sub UniqueNumberStampDraws1Then2FromItsRegister()
        ' The register Nr.wnd in the temp folder, the same file the stamp's Con_File_Path points
        ' to.
        Dim reg As New regndb("Nr", dir, regndb.dbtype.filebasedSqlLite)
        Assert.True(reg.DB_CreateIfNotExists() And reg.DB_CreateTable())
        reg.DBInfos.dbtype = regndb.globadbtype.continuenumber
        reg.DBInfos.RGnFormat = "<N_01_0>"
        Assert.True(reg.OpenDBInfo())
        Dim stamp = NewStamp(0, "Nummer")
        stamp.stampdesign = Settingsm.stampdesigne.UniqueNumber
        stamp.Numernkreis.Con_Type = Settingsm.NRConnextiontypes.sqllite
        stamp.Numernkreis.Con_File_Path = Path.Combine(dir, "Nr.wnd")

        engine.DoButtonAktion(1)
        engine.DoButtonAktion(1)
        Assert.All(Jobs(), Sub(j) Assert.Contains("stamps=#sx#;", j))
        Assert.True(reg.GetDatas(""))
        ' Two prints draw 1, then 2, into the register.
        Assert.Equal({"1", "2"}, reg.mydatatable.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("rgnumber"))))
    End Sub

    <Fact>
    Public Sub ButtonPassword_WrongPrintsNothing_RightPrints()
        butt.passwordactiv = True
        butt.password = "right"
        ' A wrong password prints nothing; two prompts appear, the first being the input box.
        Dim seen = Answering(Sub() engine.DoButtonAktion(1), "wrong", "OK")
        Assert.Empty(Jobs())
        Assert.Equal(2, seen.Count)
        Assert.StartsWith("MyInputBox", seen(0))
        Answering(Sub() engine.DoButtonAktion(1), "right", "OK")
        Assert.Single(Jobs())
    End Sub

    <Fact>
    Public Sub ExpiredTrial_TellsTheUserAndStillPrints()
        serialize.mysettings.mygeneralsett.daysleft = 0
        ' An expired demo shows one message and still prints.
        Dim seen = Answering(Sub() engine.DoButtonAktion(1), "", "OK")
        Assert.Single(seen)
        Assert.Single(Jobs())
    End Sub

    <Fact>
    Public Sub HiddenHeaderIsShownAgainAfterThePrint()
        butt.HeaderFooter.HeaderOption = Settingsm.HeaderFooteroptionen.hideandVisibleAfterPrint
        engine.DoButtonAktion(1)
        ' The header is hidden during the print and visible again afterwards.
        Assert.EndsWith("hidden=header", Assert.Single(Jobs()))
        Assert.False(doc.Sections(1).Headers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).Range.Font.Hidden)
    End Sub

    <Fact>
    Public Sub FoldMarksArePlacedOnceAndTakenAwayWhereTheButtonSaysSo()
        doc.PageCount = 2
        butt.Falzmarke.FMAktiv = Settingsm.Falzmarkenoptionen.FormA_DIN5008_27mm
        engine.DoButtonAktion(1)
        engine.DoButtonAktion(1)
        ' Two prints on two pages leave two marks, so a second print adds none.
        Assert.Equal(2, doc.Shapes.Where(Function(s) s.AlternativeText = "#fmo#").Count())
        butt.Falzmarke.FMAusblenden = True
        engine.DoButtonAktion(1)
        ' With FMAusblenden set, the print removes every shape.
        Assert.Equal(0, doc.Shapes.Count)
    End Sub

    <Fact>
    Public Sub SplitDocument_PrintsEachPartsFirstPageFromTheFirstPageTray()
        doc.PageCount = 4
        butt.SplittAfterPages = 2
        butt.settrays = True
        butt.FPTrayCode_Butt = 258
        butt.OTrayCode_Butt = 259
        engine.DoButtonAktion(1)
        ' Four pages split after 2 give parts 1-2 and 3-4, printed page by page; the first page of
        ' each part comes from tray 258 and the others from 259.
        Assert.Equal({"258/258 1-1", "259/259 2-2", "258/258 3-3", "259/259 4-4"},
                     Jobs().Select(Function(j) Field(j, "trays") & " " & Field(j, "from") & "-" & Field(j, "to")))
    End Sub

    Private Shared Function Field(job As String, name As String) As String
        ' Returns the text after "name=" in the first matching field and throws if there is none;
        ' "trays=258/259" gives "258/259". "PrintOut: printer" also works, because the first field
        ' begins with it.
        Return job.Split(";"c).Select(Function(p) p.Trim()).First(Function(p) p.StartsWith(name & "=")).Substring(name.Length + 1)
    End Function

    <Fact>
    Public Sub PrintOptionsHoldForThePrintOnly()
        butt.DruckOptionen(7) = optionstate.istrue
        butt.DruckOptionen(1) = optionstate.isfalse
        butt.OReverse_Butt = True
        engine.DoButtonAktion(1)
        Dim options = Field(Assert.Single(Jobs()), "options").Split(","c)
        Assert.Contains("PrintDraft", options)
        Assert.Contains("PrintReverse", options)
        Assert.DoesNotContain("PrintDrawingObjects", options)
        ' The job carries the button's options, but afterwards app.Options lists the settings that
        ' held before.
        Assert.Equal("PrintDrawingObjects,PrintBackground,MapPaperSize", app.Options.ToString())
    End Sub

    <Fact>
    Public Sub PrintOption19_TurnsWordsAlertsOffForThePrintOnly()
        butt.DruckOptionen(19) = optionstate.istrue
        engine.DoButtonAktion(1)
        Assert.Equal("0", Field(Assert.Single(Jobs()), "alerts"))
        ' Alerts are 0 during the job and -1 again afterwards.
        Assert.Equal(-1, app.DisplayAlerts)
    End Sub

    <Fact>
    Public Sub DefaultTicket_IsTheQueuesDefaultsDuringAndAfterThePrint()
        butt.Ticket.UseTicket = Settingsm.Tickettype.Tdefault
        butt.Ticket.RestoreTicket = Settingsm.Tickettype.Tdefault
        butt.OVT_Duplexing = Duplexing.TwoSidedShortEdge
        engine.DoButtonAktion(1)
        ' The job combines the queue defaults with the button's short-edge duplex, while the
        ' queue's own ticket stays one-sided.
        Assert.Equal("Portrait TwoSidedShortEdge Monochrome", Field(Assert.Single(Jobs()), "ticket"))
        Dim after = New LocalPrintServer().GetPrintQueue("Office_Laser").UserPrintTicket
        Assert.Equal("Portrait OneSided Monochrome", String.Join(" ", after.PageOrientation, after.Duplexing, after.OutputColor))
    End Sub

    <Fact>
    Public Sub DefaultTicket_KeepsTheShortEdgeDuplexOfTheQueue()
        ' Sets a duplex default on State_Queue for this test only; Finally removes it even when an
        ' assert fails.
        Process.Start("lpoptions", "-p State_Queue -o sides=two-sided-short-edge").WaitForExit()
        Try
            butt.PName_Butt = "State_Queue"
            butt.Ticket.UseTicket = Settingsm.Tickettype.Tdefault
            engine.DoButtonAktion(1)
            Assert.Equal("Portrait TwoSidedShortEdge Monochrome", Field(Assert.Single(Jobs()), "ticket"))
        Finally
            Process.Start("lpoptions", "-p State_Queue -r sides").WaitForExit()
        End Try
    End Sub

    <Fact>
    Public Sub ButtonTicketHoldsDuringThePrint_AndTheOldOneComesBack()
        Dim queue = New LocalPrintServer().GetPrintQueue("Office_Laser")
        Dim old = queue.UserPrintTicket
        butt.Ticket.UseTicket = Settingsm.Tickettype.Tdefined
        butt.Ticket.TicketName = "Office_Laser"
        butt.Ticket.PrintTicket = New PrintTicket With {.OutputColor = OutputColor.Grayscale}
        butt.OVT_Duplexing = Duplexing.TwoSidedShortEdge
        butt.afterprintaktiv = True
        butt.afterprintname = "After"
        Dim during As PrintTicket = Nothing
        ' The after-print macro captures the queue ticket that holds at that moment.
        app.Macros("After") = Sub() during = queue.UserPrintTicket
        engine.DoButtonAktion(1)
        Assert.Equal(OutputColor.Grayscale, during.OutputColor)
        Assert.Equal(Duplexing.TwoSidedShortEdge, during.Duplexing)
        ' The very same ticket object is back on the queue after the print.
        Assert.Same(old, queue.UserPrintTicket)
    End Sub

    <Fact>
    Public Sub RunMakro_RunsTheMacrosBeforeAndAfter_AndPrintsNothing()
        butt.PAction = Settingsm.printaktion.RunMakro
        butt.beforeprintaktiv = True
        butt.beforeprintname = "Before"
        butt.afterprintaktiv = True
        butt.afterprintname = "Missing"
        ' A macro with no body, so "Before" exists and only its call is recorded.
        app.Macros("Before") = Nothing
        engine.DoButtonAktion(1)
        Assert.Equal({"Macro: Before"}, app.Recorded)
        ' A missing macro is logged as an error, and nothing is printed.
        Assert.Contains("ERROR Macro: Missing", serialize.mylog.GetAllMessageAsString())
    End Sub

    ''' <summary>
    ''' The attributes pass enum values, so the parameter is an Integer that is cast back; each
    ''' action records exactly one call.
    ''' </summary>
    <Theory>
    <InlineData(Settingsm.printaktion.Show_Printdialog, "Dialog: wdDialogFilePrint")>
    <InlineData(Settingsm.printaktion.Show_Printprevie, "PrintPreview: Document1")>
    <InlineData(Settingsm.printaktion.Kuvertdruck, "Dialog: wdDialogToolsCreateEnvelope")>
    <InlineData(Settingsm.printaktion.Etikettendruck, "Dialog: wdDialogToolsCreateLabels")>
    <InlineData(Settingsm.printaktion.MailmergeDialog, "Dialog: wdDialogMailMerge")>
    Public Sub DialogActions_ShowWordsDialog(action As Integer, recorded As String)
        butt.PAction = CType(action, Settingsm.printaktion)
        engine.DoButtonAktion(1)
        Assert.Equal({recorded}, app.Recorded)
    End Sub

    <Fact>
    Public Sub CreatePDFAndWord_SavesTheDocumentAndWritesThePdfAtTheBuiltPath()
        Dim own As String = Path.Combine(dir, "Brief.docx")
        doc.SaveAs2(own, Word.WdSaveFormat.wdFormatXMLDocument)
        butt.PAction = Settingsm.printaktion.CreatePDF
        With butt.pdfsettings
            .SaveAs_FileType = Settingsm.xwdexort.xPDFAndWordDoc
            .SaveAs_UsePath = True
            .SaveAs_exportpath = dir
            ' With these two name parts, the expected path is the document name, an underscore and
            ' the current year.
            .SaveAs_Filebuilda = CType(3, Settingsm.xwdfilenamebuild)
            .SaveAs_Filebuildb = CType(8, Settingsm.xwdfilenamebuild)
        End With
        engine.DoButtonAktion(1)
        Dim name As String = Path.Combine(dir, "Brief_" & Now.Year)
        Assert.Equal(1, PdfReader.Open(name & ".pdf", PdfDocumentOpenMode.Import).PageCount)
        ' No Word copy is written next to the PDF; the document is saved at its own path instead.
        Assert.False(File.Exists(name & ".docx"))
        Assert.Equal(own, doc.FullName)
        Assert.Contains("Save: " & own, app.Recorded)
    End Sub

    <Fact>
    Public Sub CreatePDF_WithPassword_OpensOnlyWithThePassword()
        doc.PageCount = 2
        butt.PAction = Settingsm.printaktion.CreatePDF
        With butt.pdfsettings
            .SaveAs_FileType = Settingsm.xwdexort.xPDF
            .SaveAs_UsePath = True
            .SaveAs_exportpath = dir
            .PDF_usepassword = True
            .PDF_password = "geheim"
        End With
        engine.DoButtonAktion(1)
        ' The PDF takes the document's name.
        Dim pdf As String = Path.Combine(dir, "Document1.pdf")
        ' Opening without a password or with a wrong one throws; the right password opens both
        ' pages.
        Assert.Throws(Of PdfReaderException)(Function() PdfReader.Open(pdf, PdfDocumentOpenMode.Import))
        Assert.Throws(Of PdfReaderException)(Function() PdfReader.Open(pdf, "other", PdfDocumentOpenMode.Import))
        Assert.Equal(2, PdfReader.Open(pdf, "geheim", PdfDocumentOpenMode.Import).PageCount)
    End Sub

    <Fact>
    Public Sub InsertStempel_LeavesAKeptStampThatTheToggleHidesAndShows()
        butt.PAction = Settingsm.printaktion.InsertStempel
        NewStamp(0, "Geprueft")
        engine.DoButtonAktion(1)
        engine.DoButtonAktion(1)
        ' Two inserts leave one kept stamp, and nothing is printed.
        Dim stamp = Assert.Single(Pictures("#st#Geprueft"))
        Assert.Empty(Jobs())

        ' What the stamp button does (AddinModule.DoChangeStampVisibleState).
        Dim d As New mydoc(doc)
        ' A new session must be started and the document unprotected before the toggles act on it.
        d.NewPrintSession()
        Assert.True(d.unprotectdoc())
        Stempel.AlleStempelausblenden(d.ActDoc)
        Assert.Equal(MsoTriState.msoFalse, stamp.Visible)
        Stempel.AlleStempelanzeigen(d.ActDoc)
        Assert.Equal(MsoTriState.msoTrue, stamp.Visible)
    End Sub

    <Fact>
    Public Sub ProtectedDocument_IsUnprotectedForTheStampAndProtectedAgain()
        doc.Protect(Word.WdProtectionType.wdAllowOnlyFormFields, True, "secret")
        serialize.mysettings.Do_Unprotect = True
        ' Passwords are tried from this semicolon list.
        serialize.mysettings.Do_Unprotect_Passwords = "other;secret"
        serialize.mysettings.Do_Reprotect = True
        butt.TrayStampOnProtDoc = True
        butt.PAction = Settingsm.printaktion.InsertStempel
        NewStamp(0, "Geprueft")
        engine.DoButtonAktion(1)
        Assert.Single(Pictures("#st#Geprueft"))
        Assert.Equal(Word.WdProtectionType.wdAllowOnlyFormFields, doc.ProtectionType)
        ' The document is protected again and still refuses the other password.
        Assert.Throws(Of Runtime.InteropServices.COMException)(Sub() doc.Unprotect("other"))
    End Sub

    <Fact>
    Public Sub ProtectedDocument_WithoutTrayStampOnProtDoc_PrintsWithoutStamp()
        doc.Protect(Word.WdProtectionType.wdAllowOnlyReading)
        serialize.mysettings.Do_Unprotect = True
        NewStamp(0, "Kopie")
        engine.DoButtonAktion(1)
        ' Without TrayStampOnProtDoc, the job has no stamp and the protection stays.
        Assert.Contains("stamps=;", Assert.Single(Jobs()))
        Assert.Equal(Word.WdProtectionType.wdAllowOnlyReading, doc.ProtectionType)
    End Sub

    <Fact>
    Public Sub NextButtonRunsAfterTheButton()
        Dim second = serialize.mysettings.WorkButtons(1)
        second.OrderNumber = 2
        second.PAction = Settingsm.printaktion.Directprint
        second.PName_Butt = "Label_Printer"
        ' PNextButt holds the SourceID of the button that runs after this one.
        butt.PNextButt = second.SourceID
        engine.DoButtonAktion(1)
        ' Two jobs, this button's printer first.
        Assert.Equal({"Office_Laser", "Label_Printer"}, Jobs().Select(Function(j) Field(j, "PrintOut: printer")))
    End Sub
End Class
