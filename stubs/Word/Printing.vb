' A plain stand-in for Word (Microsoft.Office.Interop.Word): what it does for the print engine (printoutv33, mydoc),
' written from the engine's calls: the active printer, the print options, macros, the page setup's trays, the
' document protection, print jobs, the print preview, exports and saving. A print job is recorded with the printer,
' the trays, the copies, the range, Word's alert level, the print ticket of the printer's queue (the settings Word
' prints with), the options that are on, and the document's visible stamps and hidden header or footer at that moment.
Imports System.Collections.Generic
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Core

Partial Public Class _Application
    Private _activeprinter As String = New PrinterSettings().PrinterName
    Public UserName As String = Environment.UserName
    Public UserInitials As String = ""
    ''' <summary>Word's alert level: -1 all alerts (wdAlertsAll), 0 none; the engine sets it as a number.</summary>
    Public DisplayAlerts As Integer = -1
    Public ReadOnly Options As New Options
    ''' <summary>The macros of the open documents and templates by name; what each does is given by the host.</summary>
    Public ReadOnly Macros As New Dictionary(Of String, Action)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>The printer Word prints on; only an installed printer can be set.</summary>
    Public Property ActivePrinter As String
        Get
            Return _activeprinter
        End Get
        Set(value As String)
            If Not PrinterSettings.InstalledPrinters.Cast(Of String).Contains(value) Then Throw New COMException("There is a printer error.")
            _activeprinter = value
        End Set
    End Property

    Public Function Run(MacroName As String) As Object
        Dim body As Action = Nothing
        If Not Macros.TryGetValue(MacroName, body) Then Throw New COMException("Unable to run the specified macro.")
        Record("Macro", MacroName)
        If body IsNot Nothing Then body()
        Return Nothing
    End Function
End Class

Public Class Options
    Public PrintDrawingObjects As Boolean = True
    Public PrintBackgrounds, PrintProperties, PrintHiddenText, UpdateFieldsAtPrint, UpdateLinksAtPrint, PrintDraft As Boolean
    Public PrintBackground As Boolean = True
    Public PrintReverse, PrintXMLTag, PrintFieldCodes, UpdateFieldsWithTrackedChangesAtPrint As Boolean
    Public PrintOddPagesInAscendingOrder, PrintEvenPagesInAscendingOrder As Boolean
    Public MapPaperSize As Boolean = True
    Public PrintComments, PrintPostScriptOverText As Boolean

    ''' <summary>The names of the options that are on.</summary>
    Public Overrides Function ToString() As String
        Return String.Join(",", GetType(Options).GetFields().Where(Function(f) CBool(f.GetValue(Me))).Select(Function(f) f.Name))
    End Function
End Class

Public Class PageSetup
    Public FirstPageTray As WdPaperTray = WdPaperTray.wdPrinterDefaultBin
    Public OtherPagesTray As WdPaperTray = WdPaperTray.wdPrinterDefaultBin
    ' A4 with margins of 2.5 cm, in points.
    Public PageWidth As Single = 595.3F
    Public PageHeight As Single = 841.9F
    Public LeftMargin As Single = 70.85F, RightMargin As Single = 70.85F, TopMargin As Single = 70.85F, BottomMargin As Single = 70.85F
End Class

Partial Public Class Selection
    Public ReadOnly Range As New Range
End Class

Partial Public Class Document
    Public ReadOnly PageSetup As New PageSetup
    Public PrintFormsData As Boolean
    Public ProtectionType As WdProtectionType = WdProtectionType.wdNoProtection
    Private protectpassword As String = ""
    Private props As DocumentProperties

    ''' <summary>Reached late-bound by the project; the author is Word's user name.</summary>
    Public ReadOnly Property BuiltInDocumentProperties As DocumentProperties
        Get
            If props Is Nothing Then
                props = New DocumentProperties
                props("Author").Value = Application.UserName
            End If
            Return props
        End Get
    End Property

    Public Sub Protect(Type As WdProtectionType, Optional NoReset As Object = Nothing, Optional Password As Object = Nothing)
        If ProtectionType <> WdProtectionType.wdNoProtection Then Throw New COMException("The document is already protected.")
        ProtectionType = Type
        protectpassword = If(Password, "").ToString()
        Application.Record("Protect", Name & " " & Type.ToString())
    End Sub

    Public Sub Unprotect(Optional Password As Object = Nothing)
        If ProtectionType = WdProtectionType.wdNoProtection Then Throw New COMException("The document is not protected.")
        If If(Password, "").ToString() <> protectpassword Then Throw New COMException("The password is incorrect.")
        ProtectionType = WdProtectionType.wdNoProtection
        Application.Record("Unprotect", Name)
    End Sub

    Public Sub PrintOut(Optional Background As Object = Nothing, Optional Range As Object = Nothing, Optional From As Object = Nothing,
                        Optional [To] As Object = Nothing, Optional Item As Object = Nothing, Optional Copies As Object = Nothing,
                        Optional Pages As Object = Nothing, Optional PageType As Object = Nothing, Optional Collate As Object = Nothing,
                        Optional PrintZoomColumn As Object = Nothing, Optional PrintZoomRow As Object = Nothing,
                        Optional PrintZoomPaperWidth As Object = Nothing, Optional PrintZoomPaperHeight As Object = Nothing)
        Dim stamps As New List(Of String)
        Dim hidden As New List(Of String)
        For Each s As Shape In Shapes
            If s.Type = MsoShapeType.msoPicture AndAlso s.Visible = MsoTriState.msoTrue Then stamps.Add(s.AlternativeText)
        Next
        For Each sect As Section In Sections
            For Each hf As HeaderFooter In sect.Headers.Concat(sect.Footers)
                For Each s As Shape In hf.Shapes
                    If s.Type = MsoShapeType.msoPicture AndAlso s.Visible = MsoTriState.msoTrue Then stamps.Add(s.AlternativeText)
                Next
                If hf.Range.Font.Hidden AndAlso Not hidden.Contains(If(hf.IsHeader, "header", "footer")) Then hidden.Add(If(hf.IsHeader, "header", "footer"))
            Next
        Next
        Dim t As System.Printing.PrintTicket = New System.Printing.LocalPrintServer().GetPrintQueue(Application.ActivePrinter).UserPrintTicket
        Application.Record("PrintOut", String.Format("printer={0}; trays={1}/{2}; copies={3}; range={4}; from={5}; to={6}; pages={7}; item={8}; pagetype={9}; collate={10}; zoom={11}x{12} {13}x{14}; alerts={15}; ticket={16}; options={17}; stamps={18}; hidden={19}",
            Application.ActivePrinter, CInt(PageSetup.FirstPageTray), CInt(PageSetup.OtherPagesTray), If(Copies, 1), If(Range, 0), From, [To], Pages, If(Item, 0),
            If(PageType, 0), If(Collate, True), If(PrintZoomColumn, 0), If(PrintZoomRow, 0), If(PrintZoomPaperWidth, 0), If(PrintZoomPaperHeight, 0), Application.DisplayAlerts,
            String.Join(" ", t.PageOrientation, t.Duplexing, t.OutputColor, t.Stapling).Trim(), Application.Options.ToString(), String.Join(",", stamps), String.Join(",", hidden)))
    End Sub

    Public Sub PrintPreview()
        Application.Record("PrintPreview", Name)
    End Sub

    ''' <summary>Writes the export file: a PDF of a blank page for each of the document's pages (the stand-in lays out
    ''' no text), or for XPS a line that names the format and the document.</summary>
    Public Sub ExportAsFixedFormat(OutputFileName As String, ExportFormat As WdExportFormat, Optional OpenAfterExport As Object = Nothing,
                                   Optional OptimizeFor As Object = Nothing, Optional Range As Object = Nothing, Optional From As Object = Nothing,
                                   Optional [To] As Object = Nothing, Optional Item As Object = Nothing, Optional IncludeDocProps As Object = Nothing,
                                   Optional KeepIRM As Object = Nothing, Optional CreateBookmarks As Object = Nothing, Optional DocStructureTags As Object = Nothing,
                                   Optional BitmapMissingFonts As Object = Nothing, Optional UseISO19005_1 As Object = Nothing)
        If ExportFormat = WdExportFormat.wdExportFormatPDF Then
            Using pdf As New PdfSharp.Pdf.PdfDocument()
                For p As Integer = 1 To PageCount
                    pdf.AddPage()
                Next
                pdf.Save(OutputFileName)
            End Using
        Else
            IO.File.WriteAllText(OutputFileName, ExportFormat.ToString() & " of " & FullName & ", " & PageCount & " pages" & vbLf)
        End If
        Application.Record("Export", OutputFileName & "; open=" & CBool(If(OpenAfterExport, False)))
    End Sub

    ''' <summary>Writes the document's file; a document never saved has none, and Word shows its Save As dialog.</summary>
    Public Sub Save()
        If FullName = Name Then
            Application.Record("Dialog", WdWordDialog.wdDialogFileSaveAs.ToString())
        Else
            IO.File.WriteAllText(FullName, "Saved " & FullName & vbLf)
            Application.Record("Save", FullName)
        End If
    End Sub

    ''' <summary>Writes the file and makes it the document's file, as Save As does.</summary>
    Public Sub SaveAs2(FileName As Object, FileFormat As Object, Optional Password As Object = Nothing, Optional WritePassword As Object = Nothing,
                       Optional ReadOnlyRecommended As Object = Nothing, Optional SaveFormsData As Object = Nothing)
        IO.File.WriteAllText(CStr(FileName), CType(FileFormat, WdSaveFormat).ToString() & " of " & FullName & vbLf)
        FullName = CStr(FileName)
        Name = IO.Path.GetFileName(FullName)
        Application.Record("SaveAs", FullName & "; password=" & (If(Password, "").ToString() <> "") & "; writepassword=" & (If(WritePassword, "").ToString() <> ""))
    End Sub
End Class

Public Class DocumentProperties
    Private ReadOnly items As New Dictionary(Of String, DocumentProperty)(StringComparer.OrdinalIgnoreCase)

    Default Public ReadOnly Property Item(Index As Object) As DocumentProperty
        Get
            If Not items.ContainsKey(CStr(Index)) Then items(CStr(Index)) = New DocumentProperty
            Return items(CStr(Index))
        End Get
    End Property
End Class

Public Class DocumentProperty
    Public Value As Object = ""
End Class

Public Enum WdPaperTray
    wdPrinterDefaultBin = 0
End Enum

Public Enum WdProtectionType
    wdNoProtection = -1
    wdAllowOnlyFormFields = 2
    wdAllowOnlyReading = 3
End Enum

Public Enum WdPrintOutRange
    wdPrintAllDocument = 0
    wdPrintFromTo = 3
End Enum

Public Enum WdExportFormat
    wdExportFormatPDF = 17
    wdExportFormatXPS = 18
End Enum

Public Enum WdSaveFormat
    wdFormatDocument = 0
    wdFormatXML = 11
    wdFormatXMLDocument = 12
    wdFormatXMLDocumentMacroEnabled = 13
End Enum
