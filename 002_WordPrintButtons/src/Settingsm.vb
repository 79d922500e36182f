Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Printing
Imports System.Runtime.Serialization
Imports Microsoft.Win32

''' <summary>
''' The settings of the add-in, saved and loaded with BinaryFormatter (serialize.vb). WorkButtons and
''' WorkStamps are the buttons and stamps that the add-in uses; TempButtons and TempStamps are the
''' copies that the settings dialog edits. Each array holds a fixed number of slots; a slot with
''' OrderNumber 0 is unused, and SourceID names a slot for good. A stamp also keeps its index,
''' which the buttons name it by (OStamps_Butt).
''' </summary>
<Serializable()> Friend Class Settingsm

    ' Slots: one per ribbon button tag (1 to 24), and the stamps.
    Private Const maxbuttons As Integer = 24
    Private Const maxstamps As Integer = 30

    Public mygeneralsett As GeneralSett
    Public installdate As Date
    Public loadavepathb As String
    Public StandPrintButtonBez As String = "Drucken"
    Public Stampbuttonbez As String = "Stempel"
    Public SettingsButtonBez As String = "Settings"
    Public UseSmalToolbar As Boolean
    Public Do_Unprotect As Boolean
    Public Do_Unprotect_Passwords As String = ""
    Public Do_Reprotect As Boolean

    Public WorkButtons() As WPButton
    Public WorkStamps() As WPStamp
    ' The temp copies belong to one session of the settings dialog and are not saved.
    <NonSerialized()> Public TempButtons() As WPButton
    <NonSerialized()> Public TempStamps() As WPStamp
    <NonSerialized()> Public TempPrintCapabilites As PrintCapabilities
    <NonSerialized()> Private _copyedstamp As WPStamp

#Region "Enums"
    Public Enum languages
        xenglish = 0
        xgerman = 1
        xdutch = 2
    End Enum

    ''' <summary>The values are the keys of the action list in the dialog (fOptionb.DisplayPanelView.vb).</summary>
    Public Enum printaktion
        Show_Printdialog = 0
        Directprint = 1
        Show_Printprevie = 2
        Kuvertdruck = 3
        Etikettendruck = 4
        MailmergeDialog = 5
        InsertStempel = 6
        CreatePDF = 7
        RunMakro = 8
    End Enum

    Public Enum Pages
        All = 0
    End Enum

    Public Enum Pagesattr
        All = 0
        oddonly = 1
        evenonly = 2
    End Enum

    Public Enum Tickettype
        TNone = 0
        Tdefault = 1
        Tdefined = 2
    End Enum

    Public Enum Falzmarkenoptionen
        NotUsed = 0
        FormA_DIN5008_27mm = 1
        FormB_DIN5008_45mm = 2
        manualvalue = 3
    End Enum

    ''' <summary>Hiding and showing again are flags: both together give hideandVisibleAfterPrint.</summary>
    Public Enum HeaderFooteroptionen
        NotUsed = 0
        hidebeforprint = 1
        VisibleAfterPrint = 2
        hideandVisibleAfterPrint = 3
    End Enum

    ''' <summary>The values are the option keys of cbo_Nrconnection.</summary>
    Public Enum NRConnextiontypes
        sqllite = 10
        mssql = 20
    End Enum

    ''' <summary>Designs below 100 are drawn stamps (cbo_stampstyle keys 0 to 3); 100 and up are number stamps.</summary>
    Public Enum stampdesigne
        Square = 0
        Rectangle = 1
        Round = 2
        Ellipse = 3
        UniqueNumber = 100
    End Enum

    ''' <summary>The values are the keys of cbo_filetype; text 1059 + value names the type.</summary>
    Public Enum xwdexort
        xWord_Dokument = 1
        xWord_97_2003_Dokument = 3
        xPDF = 4
        xXPS_Dokument = 5
        xPDFAndWordDoc = 7
        xXPSAndWordDoc = 8
    End Enum

    Public Enum xWdExportOptimizeFor
        xwdExportOptimizeForPrint = 0
        xwdExportOptimizeForOnScreen = 1
    End Enum

    Public Enum xWdExportRange
        xwdExportAllDocument = 0
        xwdExportFromTo = 3
    End Enum

    Public Enum xWdExportItem
        xwdExportDocumentContent = 0
    End Enum

    Public Enum xWdExportCreateBookmarks
        xwdExportCreateNoBookmarks = 0
        xwdExportCreateHeadingBookmarks = 1
        xwdExportCreateWordBookmarks = 2
    End Enum

    ''' <summary>The values are the keys of cbo_fname1 to 3; key 1 is "--".</summary>
    Public Enum xwdfilenamebuild
        x_none = 1
    End Enum
#End Region

#Region "Elements"
    <Serializable()> Public Class GeneralSett
        Public _installdate As Date
        Public daysleft As Integer
        Public myregcodeuniqueId As String = ""
        Public myuniqueId As String = ""
        Public Stampallowed As Boolean
        Public NummerierenErlaubt As Boolean
        Public UILanguage As languages = languages.xgerman
    End Class

    ''' <summary>One print button.</summary>
    <Serializable()> Public Class WPButton
        Public SourceID As Integer
        Public OrderNumber As Integer
        Public IsExternalWP As Boolean
        Public OCaption_Butt As String = ""
        Public Otoolt_Butt As String = ""
        Public OMessage_Butt As String = ""
        Public ButtonIconIndex As Short
        Public OVisible_Butt As Boolean = True
        Public PName_Butt As String = ""
        Public PAction As printaktion = printaktion.Show_Printdialog
        Public PPages As Pages = Pages.All
        Public PPagesAttr As Pagesattr = Pagesattr.All
        Public OCopies_Butt As String = ""
        Public OPages_Butt As String = ""
        Public Osorting_Butt As Boolean
        Public OReverse_Butt As Boolean
        Public PDraft As Integer
        Public PNextButt As Integer
        Public OStamps_Butt As String = ""
        Public OStampsManual_Butt As String = ""
        Public OStampsOff_Butt As Boolean
        Public FPTrayPages As Integer = 1
        Public FPTrayCode_Butt As Short
        Public OTrayCode_Butt As Short
        Public settrays As Boolean
        Public TrayStampOnProtDoc As Boolean
        Public SplittAfterPages As Integer
        Public passwordactiv As Boolean
        Public password As String = ""
        Public autoaddtoolb As Boolean
        Public autoaddposition As Integer
        Public autoaddallowdel As Boolean
        Public beforeprintaktiv As Boolean
        Public beforeprintname As String = ""
        Public beforeprintwarning As Boolean
        Public afterprintaktiv As Boolean
        Public afterprintname As String = ""
        Public afterprintwarning As Boolean
        Public OVT_PageOrientation As PageOrientation = PageOrientation.Unknown
        Public OVT_Duplexing As Duplexing = Duplexing.Unknown
        Public OVT_Color As OutputColor = OutputColor.Unknown
        Public OVT_Stapling As Stapling = Stapling.Unknown
        ''' <summary>The print options 1 to 19 (cbo_printoptions keys); index 0 is unused.</summary>
        Public DruckOptionen(19) As DalleRa.QualaRio.FluentModule.optionstate
        Public Ticket As New TicketSett
        Public Falzmarke As New FalzmarkeSett
        Public HeaderFooter As New HeaderFooterSett
        Public PageZoom As New PageZoomSett
        Public pdfsettings As New PdfSett

        Public Sub New(ByVal id As Integer)
            SourceID = id
            For i As Integer = 0 To DruckOptionen.Length - 1
                DruckOptionen(i) = DalleRa.QualaRio.FluentModule.optionstate.isundefined
            Next
        End Sub

        ''' <summary>A copy that shares nothing that can be changed with this button.</summary>
        Public Function Copy() As WPButton
            Dim b As WPButton = CType(MemberwiseClone(), WPButton)
            b.DruckOptionen = CType(DruckOptionen.Clone, DalleRa.QualaRio.FluentModule.optionstate())
            b.Ticket = CType(Ticket.Copy, TicketSett)
            b.Falzmarke = CType(Falzmarke.Copy, FalzmarkeSett)
            b.HeaderFooter = CType(HeaderFooter.Copy, HeaderFooterSett)
            b.PageZoom = CType(PageZoom.Copy, PageZoomSett)
            b.pdfsettings = CType(pdfsettings.Copy, PdfSett)
            Return b
        End Function
    End Class

    ''' <summary>Nested parts hold only values, strings and shared tickets, so a member-wise copy is a full copy.</summary>
    <Serializable()> Public Class SettPart
        Public Function Copy() As Object
            Return MemberwiseClone()
        End Function
    End Class

    <Serializable()> Public Class TicketSett
        Inherits SettPart
        Public UseTicket As Tickettype = Tickettype.TNone
        Public RestoreTicket As Tickettype = Tickettype.TNone
        Public TicketName As String = ""
        Public TicketNamerest As String = ""
        <NonSerialized()> Public PrintTicket As PrintTicket
        <NonSerialized()> Public RestorePrintTicket As PrintTicket
        ' A PrintTicket can't be serialised; its XML is saved in its place and read back after loading.
        Private PrintTicketXML As String
        Private RestorePrintTicketXML As String

        <OnSerializing()> Private Sub TicketsToXML(ByVal context As StreamingContext)
            PrintTicketXML = TicketToXML(PrintTicket)
            RestorePrintTicketXML = TicketToXML(RestorePrintTicket)
        End Sub

        <OnDeserialized()> Private Sub TicketsFromXML(ByVal context As StreamingContext)
            PrintTicket = XMLToTicket(PrintTicketXML)
            RestorePrintTicket = XMLToTicket(RestorePrintTicketXML)
        End Sub

        Private Shared Function TicketToXML(ByVal ticket As PrintTicket) As String
            If ticket Is Nothing Then Return Nothing
            Using sr As New StreamReader(ticket.GetXmlStream())
                Return sr.ReadToEnd
            End Using
        End Function

        Private Shared Function XMLToTicket(ByVal xml As String) As PrintTicket
            If String.IsNullOrEmpty(xml) Then Return Nothing
            Try
                Return New PrintTicket(New MemoryStream(System.Text.Encoding.UTF8.GetBytes(xml)))
            Catch ex As Exception
                mylog.AddLogData("Ticket:", ex.Message, True)
                Return Nothing
            End Try
        End Function
    End Class

    <Serializable()> Public Class FalzmarkeSett
        Inherits SettPart
        Public FMAktiv As Falzmarkenoptionen = Falzmarkenoptionen.NotUsed
        Public FMAusblenden As Boolean
        Public LochmarkeAktiv As Boolean
        Public LochmarkeAusblenden As Boolean
        ''' <summary>Positions of the two fold marks in mm from the top of the page, used with manualvalue.</summary>
        Public fm1_toppos As Single = 105
        Public fm2_toppos As Single = 210
    End Class

    <Serializable()> Public Class HeaderFooterSett
        Inherits SettPart
        Public HeaderOption As HeaderFooteroptionen = HeaderFooteroptionen.NotUsed
        Public FooterOption As HeaderFooteroptionen = HeaderFooteroptionen.NotUsed
    End Class

    <Serializable()> Public Class PageZoomSett
        Inherits SettPart
        Public dozoom As Boolean
        Public Name As String = "nozoom"
        Public height As Double
        Public width As Double
    End Class

    <Serializable()> Public Class PdfSett
        Inherits SettPart
        Public SaveAs_FileType As xwdexort = xwdexort.xWord_Dokument
        Public SaveAs_UsePath As Boolean
        Public SaveAs_exportpath As String = ""
        Public SaveAs_Filebuilda As xwdfilenamebuild = xwdfilenamebuild.x_none
        Public SaveAs_Filebuildb As xwdfilenamebuild = xwdfilenamebuild.x_none
        Public SaveAs_Filebuildc As xwdfilenamebuild = xwdfilenamebuild.x_none
        Public SaveAs_ReadOnly As Boolean
        Public SaveAs_SaveFormsData As Boolean
        Public SaveAs_Password As String = ""
        Public SaveAs_WritePassword As String = ""
        Public OpenAfterExport As Boolean
        Public OptimizeFor As xWdExportOptimizeFor = xWdExportOptimizeFor.xwdExportOptimizeForPrint
        Public exportrange As xWdExportRange = xWdExportRange.xwdExportAllDocument
        Public FromPage As Integer = 1
        Public ToPage As Integer = 1
        Public whatitem As xWdExportItem = xWdExportItem.xwdExportDocumentContent
        Public IncludeDocProps As Boolean
        Public DocStructureTags As Boolean
        Public CreateBookmarks As xWdExportCreateBookmarks = xWdExportCreateBookmarks.xwdExportCreateNoBookmarks
        Public PDF_BitmapMissingFonts As Boolean
        Public PDF_UseISO19005_1 As Boolean
        Public PDF_usepassword As Boolean
        Public PDF_password As String = ""
        Public xps_EingeschrBerechtbeibehalten As Boolean
    End Class

    ''' <summary>The number register of a stamp of design UniqueNumber (see regndb).</summary>
    <Serializable()> Public Class NumernkreisSett
        Inherits SettPart
        Public Con_Type As NRConnextiontypes = NRConnextiontypes.sqllite
        Public Con_File_Path As String = ""
        Public Con_Server_String As String = ""
        Public Con_Server_Tabelname As String = ""
        Public NK_Typ As regndb.globadbtype = regndb.globadbtype.unknown
        Public NK_Format As String = ""
        Public Opt_StartnummerO As Boolean
        Public Opt_OffsetOneTime As Boolean
        Public Opt_Schrittweite As Integer = 1
        Public Opt_Offsetwert As Integer
    End Class

    ''' <summary>One stamp (watermark): drawn from text, font, colours, size, design and angle, or a picture file.</summary>
    <Serializable()> Public Class WPStamp
        Public SourceID As Integer
        Public OrderNumber As Integer
        Public IsExternalWP As Boolean
        Public stampname As String
        Public stamptext As String
        Public stampusepicture As Boolean
        Public stampusepicturepath As String
        ''' <summary>cbo_stampposition keys: 0 to 7 top left to bottom centre, 9 absolute from the top left.</summary>
        Public stamppos As Integer
        Public stampposoffset As Point
        Public stampignoremargin As Boolean
        Public stampshowonFirstpage As Boolean
        Public stampshowonLastpage As Boolean
        Public stampshowonEvenpage As Boolean
        Public stampshowonOddpage As Boolean
        Public stampsizefix As Boolean
        Public stampholdindocument As Boolean
        Public stampshowasWatermark As Boolean
        ''' <summary>cbo_stampsize keys 0 (miniature) to 4 (huge).</summary>
        Public stampsize As Integer
        Public stampsizebmp As Point
        Public stampdesign As stampdesigne
        Public stampfont As Font
        Public stamptextcolor As Color
        Public stampcolor As Color
        Public stampangel As Integer
        Public Numernkreis As NumernkreisSett

        Public Sub New(ByVal id As Integer)
            SourceID = id
            ResetToDefault()
        End Sub

        ''' <summary>Sets every field but SourceID back to an unused default stamp.</summary>
        Public Sub ResetToDefault()
            OrderNumber = 0
            IsExternalWP = False
            stampname = ""
            stamptext = ""
            stampusepicture = False
            stampusepicturepath = ""
            stamppos = 4
            stampposoffset = New Point(0, 0)
            stampignoremargin = False
            stampshowonFirstpage = True
            stampshowonLastpage = True
            stampshowonEvenpage = True
            stampshowonOddpage = True
            stampsizefix = False
            stampholdindocument = False
            stampshowasWatermark = False
            stampsize = 2
            stampsizebmp = New Point(0, 0)
            stampdesign = stampdesigne.Rectangle
            stampfont = New Font("Arial", 24, FontStyle.Bold)
            stamptextcolor = Color.Red
            stampcolor = Color.Red
            stampangel = 0
            Numernkreis = New NumernkreisSett
        End Sub

        Public Function Copy() As WPStamp
            Dim s As WPStamp = CType(MemberwiseClone(), WPStamp)
            s.Numernkreis = CType(Numernkreis.Copy, NumernkreisSett)
            Return s
        End Function
    End Class
#End Region

    Public Sub New()
        mygeneralsett = New GeneralSett
        Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "WordPrintButtons")
        Directory.CreateDirectory(folder)
        loadavepathb = Path.Combine(folder, "WordPrintButtons.wpb")
        WorkButtons = FillButtons(Nothing)
        WorkStamps = FillStamps(Nothing)
    End Sub

    ''' <summary>
    ''' The stamp last copied in the dialog. It is kept as a copy, and each read hands out a new
    ''' copy, so pasting it into another slot never ties two slots to one stamp.
    ''' </summary>
    Public Property CopyedStamp As WPStamp
        Get
            Return _copyedstamp.Copy
        End Get
        Set(ByVal value As WPStamp)
            _copyedstamp = value.Copy
        End Set
    End Property

#Region "Work and temp copies"
    Private Shared Function FillButtons(ByVal buttons() As WPButton) As WPButton()
        Dim list As New List(Of WPButton)
        If buttons IsNot Nothing Then list.AddRange(buttons)
        While list.Count < maxbuttons
            list.Add(New WPButton(NextID(list.ConvertAll(Function(b) b.SourceID))))
        End While
        Return list.ToArray
    End Function

    Private Shared Function FillStamps(ByVal stamps() As WPStamp) As WPStamp()
        Dim list As New List(Of WPStamp)
        If stamps IsNot Nothing Then list.AddRange(stamps)
        While list.Count < maxstamps
            list.Add(New WPStamp(NextID(list.ConvertAll(Function(s) s.SourceID))))
        End While
        Return list.ToArray
    End Function

    ''' <summary>SourceIDs start at 1; a new slot gets the next one above all in use.</summary>
    Private Shared Function NextID(ByVal ids As List(Of Integer)) As Integer
        Dim max As Integer = 0
        For Each id As Integer In ids
            If id > max Then max = id
        Next
        Return max + 1
    End Function

    Private Shared Function CopyButtons(ByVal buttons() As WPButton) As WPButton()
        Return Array.ConvertAll(buttons, Function(b) b.Copy)
    End Function

    Private Shared Function CopyStamps(ByVal stamps() As WPStamp) As WPStamp()
        Return Array.ConvertAll(stamps, Function(s) s.Copy)
    End Function

    ''' <summary>
    ''' Builds the temp buttons that the settings dialog edits. With fromwork True they are a copy of
    ''' the work buttons, so the dialog changes nothing in use until its buttons are saved; with
    ''' False they are unused default buttons.
    ''' </summary>
    Public Sub CreateTempButtons(ByVal fromwork As Boolean)
        TempButtons = FillButtons(If(fromwork, CopyButtons(WorkButtons), Nothing))
    End Sub

    ''' <summary>
    ''' As CreateTempButtons for the stamps. The copied stamp of an earlier dialog session is kept
    ''' only with keepcopiedstamp True.
    ''' </summary>
    Public Sub CreateTempStamps(ByVal fromwork As Boolean, ByVal keepcopiedstamp As Boolean)
        TempStamps = FillStamps(If(fromwork, CopyStamps(WorkStamps), Nothing))
        If Not keepcopiedstamp Then _copyedstamp = Nothing
    End Sub

    ''' <summary>
    ''' Builds the work buttons that the add-in uses. Before saving (loaded False) the temp buttons of
    ''' the dialog become the work buttons, when there are any. After loading (loaded True) the loaded
    ''' work buttons stay. Either way missing slots are filled with unused default buttons.
    ''' </summary>
    Public Sub CreateWorkButtons(ByVal loaded As Boolean)
        If Not loaded AndAlso TempButtons IsNot Nothing Then WorkButtons = CopyButtons(TempButtons)
        WorkButtons = FillButtons(WorkButtons)
    End Sub

    ''' <summary>As CreateWorkButtons for the stamps.</summary>
    Public Sub CreateWorkStamps(ByVal loaded As Boolean)
        If Not loaded AndAlso TempStamps IsNot Nothing Then WorkStamps = CopyStamps(TempStamps)
        WorkStamps = FillStamps(WorkStamps)
    End Sub

    ''' <summary>
    ''' Brings settings loaded from a file of another version to this one: a file with fewer button
    ''' or stamp slots gets the missing slots as unused ones.
    ''' </summary>
    Public Sub checkversion()
        WorkButtons = FillButtons(WorkButtons)
        WorkStamps = FillStamps(WorkStamps)
    End Sub
#End Region

#Region "Order"
    ''' <summary>Used slots (OrderNumber above 0) come first by OrderNumber, then the unused ones by SourceID.</summary>
    Private Shared Function OrderKey(ByVal ordernumber As Integer, ByVal sourceid As Integer) As Long
        Return If(ordernumber > 0, CLng(ordernumber), CLng(Integer.MaxValue)) * 100000L + sourceid
    End Function

    Private Shared Sub SortButtons(ByVal buttons() As WPButton)
        Array.Sort(buttons, Function(a, b) OrderKey(a.OrderNumber, a.SourceID).CompareTo(OrderKey(b.OrderNumber, b.SourceID)))
    End Sub

    Public Sub SortWorkButtonsByOrdernum()
        SortButtons(WorkButtons)
    End Sub

    Public Sub SortTempButtonsByOrdernum()
        SortButtons(TempButtons)
    End Sub
#End Region

#Region "External buttons and stamps"
    ''' <summary>
    ''' Puts the used buttons of an external settings file into free slots of the work buttons,
    ''' marked IsExternalWP and ordered after the own buttons. External buttons bound before are
    ''' taken out first. A bound button's next button (PNextButt) follows to the SourceID of its
    ''' bound slot; one that is not bound is dropped.
    ''' </summary>
    Public Sub BindExternalButtons(ByVal externalbuttons() As WPButton)
        Dim ids As New Dictionary(Of Integer, Integer)
        Dim nextorder As Integer = 1
        For i As Integer = 0 To WorkButtons.Length - 1
            If WorkButtons(i).IsExternalWP Then WorkButtons(i) = New WPButton(WorkButtons(i).SourceID)
            nextorder = Math.Max(nextorder, WorkButtons(i).OrderNumber + 1)
        Next
        For Each ext As WPButton In externalbuttons
            If ext.OrderNumber = 0 Then Continue For
            Dim slot As Integer = Array.FindIndex(WorkButtons, Function(x) x.OrderNumber = 0)
            If slot < 0 Then
                mylog.AddLogData("BindExternalButtons:", "No free button left for " & ext.OCaption_Butt, True)
                Exit For
            End If
            Dim b As WPButton = ext.Copy
            b.SourceID = WorkButtons(slot).SourceID
            ids(ext.SourceID) = b.SourceID
            b.IsExternalWP = True
            b.OrderNumber = nextorder
            nextorder += 1
            WorkButtons(slot) = b
        Next
        For Each b As WPButton In WorkButtons
            If b.IsExternalWP Then b.PNextButt = If(ids.ContainsKey(b.PNextButt), ids(b.PNextButt), 0)
        Next
    End Sub

    ''' <summary>
    ''' As BindExternalButtons for the stamps; they are bound only when the XML settings allow
    ''' external watermarks. The stamp lists of the bound buttons (OStamps_Butt, indexes into the
    ''' external file's stamps) follow to the bound slots; stamps that are not bound are dropped.
    ''' </summary>
    Public Sub BindExternalStamps(ByVal externalstamps() As WPStamp)
        Dim slots As New Dictionary(Of String, String)
        Dim nextorder As Integer = 1
        For Each s As WPStamp In WorkStamps
            If s.IsExternalWP Then s.ResetToDefault()
            nextorder = Math.Max(nextorder, s.OrderNumber + 1)
        Next
        For i As Integer = 0 To externalstamps.Length - 1
            Dim ext As WPStamp = externalstamps(i)
            If ext.OrderNumber = 0 Or Not UserSettings.ExtButt.USE_WATERMARKS Then Continue For
            Dim slot As Integer = Array.FindIndex(WorkStamps, Function(s) s.OrderNumber = 0)
            If slot < 0 Then
                mylog.AddLogData("BindExternalStamps:", "No free stamp left for " & ext.stampname, True)
                Exit For
            End If
            slots(i.ToString) = slot.ToString
            Dim st As WPStamp = ext.Copy
            st.SourceID = WorkStamps(slot).SourceID
            st.IsExternalWP = True
            st.OrderNumber = nextorder
            nextorder += 1
            WorkStamps(slot) = st
        Next
        For Each b As WPButton In WorkButtons
            If b.IsExternalWP Then b.OStamps_Butt = String.Concat(Split(b.OStamps_Butt, ",").Where(Function(k) slots.ContainsKey(k)).Select(Function(k) slots(k) & ","))
        Next
    End Sub
#End Region

#Region "Temp stamps"
    ''' <summary>The index of the unused temp stamp with the lowest SourceID, or -1 when all are used.</summary>
    Public Function GetNextFreeStampID_Ordered() As Integer
        Dim found As Integer = -1
        For i As Integer = 0 To TempStamps.Length - 1
            If TempStamps(i).OrderNumber = 0 AndAlso Not TempStamps(i).IsExternalWP Then
                If found < 0 OrElse TempStamps(i).SourceID < TempStamps(found).SourceID Then found = i
            End If
        Next
        Return found
    End Function

    ''' <summary>The OrderNumber after the highest one in use; with setorder True the temp stamp at index gets it.</summary>
    Public Function GetLastOrderIDStamps(ByVal index As Integer, ByVal setorder As Boolean) As Integer
        Dim nextorder As Integer = 1
        For Each s As WPStamp In TempStamps
            nextorder = Math.Max(nextorder, s.OrderNumber + 1)
        Next
        If setorder Then TempStamps(index).OrderNumber = nextorder
        Return nextorder
    End Function

    Public Function GetTempIndexbySourceIDStamp(ByVal sourceid As Integer) As Integer
        Return Array.FindIndex(TempStamps, Function(s) s.SourceID = sourceid)
    End Function

    ''' <summary>
    ''' Frees the temp stamp at index: it keeps its SourceID and becomes an unused default stamp, and
    ''' the temp buttons no longer name it, so a stamp added later in its slot is none of theirs.
    ''' </summary>
    Public Sub TempRemoveStamps(ByVal index As Integer)
        TempStamps(index).ResetToDefault()
        For Each b As WPButton In TempButtons
            b.OStamps_Butt = ("," & b.OStamps_Butt).Replace("," & index & ",", ",").Substring(1)
        Next
    End Sub
#End Region

#Region "Stamp pictures"
    ''' <summary>The scale of each stamp size (cbo_stampsize keys 0 to 4).</summary>
    Public Shared ReadOnly stampscales() As Single = {0.5F, 0.75F, 1.0F, 1.5F, 2.0F}

    ''' <summary>
    ''' The picture of a stamp. A picture stamp gives its picture file; any other stamp is drawn: its
    ''' text in its font and text colour, scaled by its size, inside a frame in the stamp colour
    ''' (square, rectangle, circle or ellipse by its design; none for number stamps), turned by its
    ''' angle. With savetofile True the picture is also saved at getstamppath; with transparent True
    ''' the background stays transparent (for the document), else it is white (for the preview).
    ''' </summary>
    Public Function creatstamp(ByVal stamp As WPStamp, ByVal savetofile As Boolean, ByVal transparent As Boolean) As Image
        Try
            If stamp.stampusepicture Then
                Using fs As New FileStream(stamp.stampusepicturepath, FileMode.Open, FileAccess.Read), img As Image = Image.FromStream(fs)
                    Return New Bitmap(img)
                End Using
            End If

            Dim scale As Single = stampscales(stamp.stampsize)
            Using f As New Font(stamp.stampfont.FontFamily, stamp.stampfont.Size * scale, stamp.stampfont.Style)
                Dim textsize As SizeF
                Using probe As New Bitmap(1, 1), pg As Graphics = Graphics.FromImage(probe)
                    textsize = pg.MeasureString(stamp.stamptext, f)
                End Using
                Dim border As Single = Math.Max(2.0F, f.Size / 8.0F)
                Dim w As Single = textsize.Width + f.Size
                Dim h As Single = textsize.Height + f.Size * 0.6F
                Select Case stamp.stampdesign
                    Case stampdesigne.Square
                        w = Math.Max(w, h) : h = w
                    Case stampdesigne.Round
                        w = CSng(Math.Sqrt(w * w + h * h)) : h = w
                    Case stampdesigne.Ellipse
                        w *= 1.42F : h *= 1.42F
                End Select
                Dim rad As Double = stamp.stampangel * Math.PI / 180.0
                Dim bw As Integer = CInt(Math.Ceiling(Math.Abs(w * Math.Cos(rad)) + Math.Abs(h * Math.Sin(rad)) + 2 * border))
                Dim bh As Integer = CInt(Math.Ceiling(Math.Abs(w * Math.Sin(rad)) + Math.Abs(h * Math.Cos(rad)) + 2 * border))

                Dim bmp As New Bitmap(bw, bh, PixelFormat.Format32bppArgb)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.SmoothingMode = SmoothingMode.AntiAlias
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.Clear(If(transparent, Color.Transparent, Color.White))
                    g.TranslateTransform(bw / 2.0F, bh / 2.0F)
                    g.RotateTransform(-stamp.stampangel)
                    Dim rect As New RectangleF(-w / 2 + border / 2, -h / 2 + border / 2, w - border, h - border)
                    Using pen As New Pen(stamp.stampcolor, border)
                        Select Case stamp.stampdesign
                            Case stampdesigne.Square, stampdesigne.Rectangle
                                g.DrawRectangle(pen, rect.X, rect.Y, rect.Width, rect.Height)
                            Case stampdesigne.Round, stampdesigne.Ellipse
                                g.DrawEllipse(pen, rect)
                        End Select
                    End Using
                    Using brush As New SolidBrush(stamp.stamptextcolor), sf As New StringFormat
                        sf.Alignment = StringAlignment.Center
                        sf.LineAlignment = StringAlignment.Center
                        g.DrawString(stamp.stamptext, f, brush, rect, sf)
                    End Using
                End Using

                If savetofile Then
                    Dim file As String = getstamppath(stamp)
                    Directory.CreateDirectory(Path.GetDirectoryName(file))
                    bmp.Save(file, ImageFormat.Png)
                End If
                Return bmp
            End Using
        Catch ex As Exception
            mylog.AddLogData("creatstamp:", stamp.stampname & " " & ex.Message, True)
            Return Nothing
        End Try
    End Function

    ''' <summary>The picture file of a stamp: its own picture, or the file that creatstamp saves for it.</summary>
    Public Function getstamppath(ByVal stamp As WPStamp) As String
        If stamp.stampusepicture Then Return stamp.stampusepicturepath
        Return Path.Combine(Path.GetTempPath(), "WordPrintButtons", "stamp" & stamp.SourceID.ToString & ".png")
    End Function
#End Region

    ''' <summary>Reads the capabilities of a printer for the dialog (paper sizes for the page zoom).</summary>
    Public Sub BuildTempPrintCapabilites(ByVal printername As String)
        Try
            TempPrintCapabilites = New LocalPrintServer().GetPrintQueue(printername).GetPrintCapabilities()
        Catch ex As Exception
            TempPrintCapabilites = Nothing
            mylog.AddLogData("BuildTempPrintCapabilites:", printername & " " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>The licence code stored for all users of the machine, or "" when there is none.</summary>
    Public Function GetRegdatsforAllUsers() As String
        Try
            Using key As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\WordPrintButtons")
                If key Is Nothing Then Return ""
                Return CStr(key.GetValue("License", ""))
            End Using
        Catch ex As Exception
            mylog.AddLogData("GetRegdatsforAllUsers:", ex.Message, True)
            Return ""
        End Try
    End Function

End Class
