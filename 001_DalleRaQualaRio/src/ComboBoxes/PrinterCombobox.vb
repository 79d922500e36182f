' Provides a printer picker built on the custom combobox. It lists the installed printers with
' their icons, selects one by name, and reports that printer queue's state and print capabilities.
' RefreshPrinterlistasync drives the work in up to three phases: reload the list, find the
' requested printer in the popup list, then query its PrintQueue. Each new call cancels and
' replaces a CancellationTokenSource. The phases share fields: myprinterlist holds the loaded
' items under the key "printers", cmyqueuelists carries queue details from the info query to the
' item update, and LastraisedCapprinter keeps PrinterListNewCapabilities from being raised twice
' for one printer.
Imports System.ComponentModel
Imports DalleRa.QualaRio.Images
Imports System.Drawing.Printing
Imports System.Printing
Imports System.Threading
Imports System.Drawing
Imports System.Threading.Tasks
Imports System.Windows.Forms

Namespace ComboBoxes
<ToolboxItem(True)> _
<DefaultEvent("SelectedPrinterChanged")> _
Public Class PrinterCombobox
    Inherits DalleRa.QualaRio.ComboBoxes.Combobox

    Public Event SelectedPrinterChanged(current As String)
    Public Event PrinterListFilled(current As Boolean)
    ''' <summary>
    ''' Raised with the capabilities read from the selected printer's queue and that printer's name,
    ''' at most once per printer until LastraisedCapprinter is reset.
    ''' </summary>
    Public Event PrinterListNewCapabilities(current As PrintCapabilities, Printername As String)
    ''' <summary>
    ''' Changed only inside RefreshPrinterlistasync: cleared on a full reload, set when the popup
    ''' accepts a key, and set to "Printer not Found" when it does not.
    ''' </summary>
    Private _SelectedPrinter As String = ""
    ''' <summary>
    ''' The icon fields hold ImageList keys that are resolved with IndexOfKey, not images.
    ''' </summary>
    Private _Icon_Refresh As String = ""
    Private _Icon_PrinterReady As String = ""
    Private _Icon_PrinterNetworkReady As String = ""
    Private _Icon_PrinterNoInfo As String = ""
    Private _Icon_Error As String = ""
    ''' <summary>
    ''' Reused as a reference to the popup item currently being given a description and image.
    ''' </summary>
    Private myData As MyListItems = New MyListItems("", "", 0, "", 0, 0, ItemType.ListboxItem, False, "", "", False)

#Region "async Job Steuerobjekte"
    ''' <summary>
    ''' refreshall reloads the printer list first; refresselektiononly jumps straight to selecting
    ''' and querying a printer against the list already loaded.
    ''' </summary>
    Enum refrshmode As Integer
        refreshall = 0
        refresselektiononly = 10
    End Enum

#End Region
    ''' <summary>
    ''' Name of the printer whose capabilities were last raised; emptied before a new selection so
    ''' the event fires again, even for the same printer.
    ''' </summary>
    Dim LastraisedCapprinter As String
    Dim tempprinterloading As MyListItems()
    ''' <summary>
    ''' Holds the collection returned by printerlistClear_ShowMessage; after a successful load it
    ''' contains the printer ArrayList under key "printers", which LoadPrinterstoCombo reads.
    ''' </summary>
    Dim myprinterlist As Collection
    ''' <summary>
    ''' Valid only during phase three: created there, filled by LongRunningGetPrinterInfosf and the
    ''' status checks, and set to Nothing in its Finally block.
    ''' </summary>
    Dim cmyqueuelists As printerinfos
    ''' <summary>
    ''' Set after the icons are added to the ImageList, so they are fetched once per control;
    ''' LoadPrinterstoCombo looks up per-printer icons only when this is True.
    ''' </summary>
    Dim myiconsareloaded As Boolean = False


#Region "Async Jobs"
    Private _Cts As System.Threading.CancellationTokenSource
    Private xprinters As Dictionary(Of String, Drawing.Icon)
    ''' <summary>
    ''' _Cts is Nothing before the first refresh and may already be disposed, so Cancel can throw;
    ''' any such exception is swallowed.
    ''' </summary>
    Public Sub CancelAktion()
        Try
            ' Cancel the CancellationTokenSource
            _Cts.Cancel()
        Catch ex As Exception

        End Try
    End Sub
#End Region
    Public Sub New()
        Me.InitializeComponent()
    End Sub

#Region "Controllprops"

    ''' <summary>
    ''' Writing does not store the value but starts a selection-only refresh; the getter reflects
    ''' the new name only if the popup list accepts it as a key. An empty value is ignored.
    ''' </summary>
    <Browsable(False), Bindable(False), DefaultValue("")> _
    Public Property SelectedPrinter() As String
        Get
            Return _SelectedPrinter
        End Get
        Set(ByVal value As String)
            If value = "" Then Exit Property
            LastraisedCapprinter = ""
            RefreshPrinterlistasync(value, refrshmode.refresselektiononly)
        End Set
    End Property
    <Browsable(False), Bindable(False), DefaultValue("")> _
        Public Property Icon_Refresh() As String
        Get
            Return _Icon_Refresh
        End Get
        Set(ByVal value As String)
            _Icon_Refresh = value
        End Set
    End Property
    <Browsable(False), Bindable(False), DefaultValue("")> _
        Public Property Icon_PrinterReady() As String
        Get
            Return _Icon_PrinterReady
        End Get
        Set(ByVal value As String)
            _Icon_PrinterReady = value
        End Set
    End Property
    <Browsable(False), Bindable(False), DefaultValue("")> _
        Public Property Icon_PrinterNetworkReady() As String
        Get
            Return _Icon_PrinterNetworkReady
        End Get
        Set(ByVal value As String)
            _Icon_PrinterNetworkReady = value
        End Set
    End Property
    <Browsable(False), Bindable(False), DefaultValue("")> _
        Public Property Icon_PrinterNoInfo() As String
        Get
            Return _Icon_PrinterNoInfo
        End Get
        Set(ByVal value As String)
            _Icon_PrinterNoInfo = value
        End Set
    End Property
    <Browsable(False), Bindable(False), DefaultValue("")> _
       Public Property Icon_Error() As String
        Get
            Return _Icon_Error
        End Get
        Set(ByVal value As String)
            _Icon_Error = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Full reload followed by selecting SelectPrinter; an empty name ends with the prompt message
    ''' shown instead of a selection.
    ''' </summary>
    Public Sub RefreshPrinterlist(SelectPrinter As String)
        RefreshPrinterlistasync(SelectPrinter, refrshmode.refreshall)

    End Sub
    ''' <summary>
    ''' Replaces the combobox items with a single message entry at image index -1 and returns a new
    ''' empty Collection. Callers assign it to myprinterlist, so each call also drops the loaded
    ''' printer list.
    ''' </summary>
    Public Function printerlistClear_ShowMessage(MyMessage As String) As Collection

        Dim iconIndexUP As Integer = Me.ImageList.Images.IndexOfKey(_Icon_Refresh)
        iconIndexUP = -1

        Dim mypitem As New MyListItems(MyMessage, "", iconIndexUP, "", iconIndexUP, 1, FluentModule.ItemType.ListboxItem, False, "", "", False)
        Me.Items.Clear()
        Me.Items.Add(mypitem)
        Refresh()

        Dim icount As Integer = 0
        iconIndexUP = 0
        mypitem = Nothing
        Dim mycol As New Collection


        Return mycol
    End Function

    ''' <summary>
    ''' Returns the ImageList image keyed by the printer name. A missing key gives index -1, the
    ''' indexer throws, the exception is swallowed, and the result is Nothing.
    ''' </summary>
    Public Function GetPrintericon(printername As String) As Image
        Dim pi As Image
        Dim iconIndexUP As Integer = -1
        Try

            iconIndexUP = Me.ImageList.Images.IndexOfKey(printername)
            pi = Me.ImageList.Images(iconIndexUP)

        Catch ex As Exception

        End Try
        Return pi
    End Function

    ''' <summary>
    ''' Rebuilds the combobox items and the popup list from myprinterlist("printers"). It saves the
    ''' popup's special items before clearing and reloads them afterwards, so those entries survive.
    ''' Each step has its own Try, so a failure in one still lets the later ones run.
    ''' </summary>
    Private Function LoadPrinterstoCombo() As Boolean


        Try
            Try
                PopupList.SpecialItems_Save()
            Catch ex As Exception

            End Try
            Dim xb As New ArrayList
            Dim icount As Integer = 0
            Try

                Me.Items.Clear()
                PopupList.Items.Clear()

                ' Throws if the key is absent, and the catch then leaves both lists empty.
                xb = myprinterlist("printers")
                Dim iconIndexUP As Integer = Me.ImageList.Images.IndexOfKey(_Icon_Refresh)
                iconIndexUP = -1
                For x As Integer = 0 To xb.Count - 1
                    iconIndexUP = -1
                    Dim myitem As MyListItems = xb.Item(x)

                    ' Without loaded icons each printer is added with index -1.
                    If myiconsareloaded = True Then
                        iconIndexUP = Me.ImageList.Images.IndexOfKey(myitem.Titel)
                        icount += 1
                    End If

                    AddListboxItem(myitem.Titel, "", iconIndexUP, myitem.Titel, 1)
                Next
            Catch ex As Exception

            Finally
                xb = Nothing
            End Try
            Try
                PopupList.SpecialItems_Reload()

            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try


    End Function
    ''' <summary>
    ''' Copies the details in cmyqueuelists into the popup's current item and repaints it. It raises
    ''' PrinterListNewCapabilities if this printer has not had it yet, then releases cmyqueuelists.
    ''' </summary>
    Private Sub printerlist_GetPrinterdetailinfos()
        Try
            myData = PopupList.Items.Item(PopupList.CurrentSelectedItem)
            Dim mypname As String = cmyqueuelists.sSelectedPrinter
            Dim myOprintcapabilities As PrintCapabilities = cmyqueuelists.oPrintCapabilities
            Dim myinfo As String = cmyqueuelists.sinfo
            Dim myadddescription As String = cmyqueuelists.sadddescription
            Dim myimageindex As Integer = cmyqueuelists.simageindex

            myData.Description = ""
            Try

                If myinfo <> "" Then
                    myData.Description = myData.Description & " State:" & myinfo
                End If
                myData.Description = myadddescription
                myData.ImageIndex = myimageindex
                PopupList.Invalidate(myData.lastmouseoverdrawn)
                Refresh()
                If LastraisedCapprinter <> _SelectedPrinter Then
                    RaiseEvent PrinterListNewCapabilities(myOprintcapabilities, mypname)
                    LastraisedCapprinter = _SelectedPrinter
                End If
            Catch ex As Exception

            Finally
                myOprintcapabilities = Nothing
                mypname = Nothing
                myinfo = Nothing
                myadddescription = Nothing
                myimageindex = Nothing
                cmyqueuelists = Nothing

            End Try

        Catch ex As Exception

        End Try
    End Sub
#Region "Printerstuff"


    ''' <summary>
    ''' Looks the name up on the local print server first. If that throws, it scans connected queues
    ''' for one whose FullName matches, returning Nothing when none does or the scan fails.
    ''' </summary>
    Private Function GetLokalOrnetQueue(printername As String) As PrintQueue
        Dim returnqueue As PrintQueue = Nothing
        Dim localPrinterServer As New LocalPrintServer()
        Try
            returnqueue = localPrinterServer.GetPrintQueue(printername)
            ' Reached only when the lookup succeeds, so the Catch block still has the server
            ' object for the connection scan.
            localPrinterServer = Nothing

            Return returnqueue
        Catch ex As Exception
            '  Target Queue Printername'....' doesn't exist
            ' now try netqeue
            Try
                Dim myenums() As EnumeratedPrintQueueTypes = {EnumeratedPrintQueueTypes.Connections}
                Dim xprintqueuestype As PrintQueueCollection = localPrinterServer.GetPrintQueues(myenums)

                For Each xtempqueue As PrintQueue In xprintqueuestype
                    returnqueue = xtempqueue
                    If printername = returnqueue.FullName Then
                        Return returnqueue
                    End If

                Next
                Return Nothing
            Catch ex1 As Exception
                Return Nothing
            End Try

        End Try

    End Function

#End Region


    ''' <summary>
    ''' A user pick notifies listeners first, then resets LastraisedCapprinter and runs a
    ''' selection-only refresh to load that queue's details.
    ''' </summary>
    Private Sub PrinterCombobox_ListboxItemSelectedChanged(ByVal current As DalleRa.QualaRio.MyListItems) Handles Me.ListboxItemSelectedChanged
        RaiseEvent SelectedPrinterChanged(current.Titel)
        LastraisedCapprinter = ""
        RefreshPrinterlistasync(current.Titel, refrshmode.refresselektiononly)
    End Sub
    ''' <summary>
    ''' Async Sub, so callers do not wait for it. Phase one (skipped in selection-only mode)
    ''' disables the control, shows a loading message, loads icons once, awaits the printer list and
    ''' fills the combo. Phase two compares the requested name with the current selection. Phase
    ''' three awaits the queue query and writes state and server details into the selected item.
    ''' </summary>
    Public Async Sub RefreshPrinterlistasync(SelectPrinter As String, refreschmode As refrshmode)

        Try
            ' Cancel the CancellationTokenSource
            _Cts.Cancel()
        Catch ex As Exception

        End Try
        _Cts = New CancellationTokenSource()

#Region "1.Aktion"
        ' 1. Aktion
        ' load Printerlist
        If refreschmode = refrshmode.refresselektiononly Then GoTo phase2
        Try

            ' The control stays disabled until phase one ends; each exit path in it, success or
            ' failure, re-enables it.
            Me.Enabled = False
            myprinterlist = printerlistClear_ShowMessage("Drucker laden...")


            _SelectedPrinter = ""  'Selektion löschen weil drucker evtl nicht mehr vorhanden
            Me.ImageList.ImageSize = New Drawing.Size(32, 32)
            If myiconsareloaded = False Then
                'check if exist  getprintersWithicons

                xprinters = PrinterIcons.GetPrintersWithIcons(Me.Handle)
                For Each pair As KeyValuePair(Of String, Icon) In xprinters
                    Dim xicon As Icon
                    ' FromHandle wraps the existing icon handle; ToBitmap makes the copy stored in
                    ' the ImageList under the printer's name, and keys already present are left
                    ' unchanged.
                    xicon = Icon.FromHandle(pair.Value.Handle)
                    If Not Me.ImageList.Images.Keys.Contains(pair.Key) Then
                        Dim bitmap As Drawing.Bitmap = xicon.ToBitmap()
                        Me.ImageList.Images.Add(pair.Key, bitmap)
                    End If

                Next
                myiconsareloaded = True
            End If


        Catch ex2 As Exception
            myprinterlist = printerlistClear_ShowMessage("Drucker laden Fehler aufgetreten...")
            Me.Enabled = True
            Exit Sub
        End Try
        Try

            Dim myallprinters As ArrayList

            ' The continuation resumes on the captured synchronization context before touching
            ' controls.
            myallprinters = Await LongRunningGetPrinter_f(_Cts.Token)

            ' The list goes into the collection returned by the loading-message call, which is new
            ' each time, so the key cannot be duplicated.
            myprinterlist.Add(myallprinters, "printers")

            LoadPrinterstoCombo()
            Me.Enabled = True
            RaiseEvent PrinterListFilled(True)
        Catch ex1 As OperationCanceledException
            myprinterlist = printerlistClear_ShowMessage("Drucker laden abgebrochen ...")
            Me.Enabled = True
            Exit Sub
        Catch ex As Exception
            myprinterlist = printerlistClear_ShowMessage("Drucker laden abgebrochen. Fehler beim einlesen ...")
            Me.Enabled = True
            Exit Sub
        End Try
#End Region

        ' selctedprinter auswählen falls vorhanden
phase2:
        Try

            ' Example: after a full reload with SelectPrinter "", both names are empty and only
            ' the prompt is shown. With "A" requested and "A" already selected, the method
            ' returns. With "B", the popup is asked to select "B".
            If SelectPrinter = "" And _SelectedPrinter = "" Then
                myprinterlist = printerlistClear_ShowMessage("Bitte Drucker auswählen")
                Exit Sub
            Else

                If SelectPrinter = _SelectedPrinter Then
                    Exit Sub
                Else

                    myprinterlist = printerlistClear_ShowMessage("gewählter Drucker wird gesucht")
                    PopupList.Selected_Key = SelectPrinter
                    ' Reading Selected_Key back verifies the lookup: only a key the popup accepted
                    ' becomes the selection.
                    If PopupList.Selected_Key = SelectPrinter Then
                        _SelectedPrinter = SelectPrinter
                        GoTo phase3
                    Else
                        _SelectedPrinter = "Printer not Found"

                        myprinterlist = printerlistClear_ShowMessage("Gewählten Drucker nicht gefunden ")

                    End If
                End If
            End If
            Exit Sub
        Catch ex As Exception
            myprinterlist = printerlistClear_ShowMessage("Drucker anwählen abgebrochen. Fehler beim selektieren ...")

            Exit Sub
        End Try
phase3:
        ' 2. Aktion Lade Printerinfos
        Try
            Dim PrintQueue1 As System.Printing.PrintQueue
            Dim iconname As String

            ' A negative index means no popup item is selected, so there is nothing to update.
            If Me.PopupList.CurrentSelectedItem < 0 Then Exit Sub
            cmyqueuelists = Nothing
            ' LongRunningGetPrinterInfosf writes into this object, so it must exist before that
            ' call.
            cmyqueuelists = New printerinfos

            ' If no queue matches, the helper calls GetPrintCapabilities on Nothing; the general
            ' catch then ends the phase without output.
            PrintQueue1 = Await LongRunningGetPrinterInfosf(_Cts.Token)

            Dim myinfo As String = ""
            Dim sadddescription As String = ""
            myinfo = ""

            ' Each true flag appends its label. Example: offline and out of paper gives " Offline
            ' Out of Paper", with a leading space.
            If PrintQueue1.HasPaperProblem Then myinfo = myinfo & "Has Paper Problem"
            If PrintQueue1.IsDoorOpened Then myinfo = myinfo & " Door opened"
            If PrintQueue1.IsInError Then myinfo = myinfo & " in Error "
            If PrintQueue1.IsInitializing Then myinfo = myinfo & " Initializing "
            If PrintQueue1.IsIOActive Then myinfo = myinfo & " IOActive "
            If PrintQueue1.IsManualFeedRequired Then myinfo = myinfo & " Manual Feed Required "
            If PrintQueue1.IsOffline Then myinfo = myinfo & " Offline"
            If PrintQueue1.IsOutOfPaper Then myinfo = myinfo & " Out of Paper"
            If PrintQueue1.IsPaperJammed Then myinfo = myinfo & " Paper Jammed"
            If PrintQueue1.IsPaused Then myinfo = myinfo & " Paused"
            If PrintQueue1.IsPendingDeletion Then myinfo = myinfo & " Pending Deletion"
            If PrintQueue1.IsPowerSaveOn Then myinfo = myinfo & " Power Save"
            If PrintQueue1.IsPrinting Then myinfo = myinfo & " Printing"
            If PrintQueue1.IsProcessing Then myinfo = myinfo & " Processing"
            If PrintQueue1.IsPublished Then myinfo = myinfo & " Published"
            If PrintQueue1.IsServerUnknown Then myinfo = myinfo & " Server Unknown"
            If PrintQueue1.IsShared Then myinfo = myinfo & " Shared"
            If PrintQueue1.IsTonerLow Then myinfo = myinfo & " Toner low"
            If PrintQueue1.IsWaiting Then myinfo = myinfo & " Waiting"
            If PrintQueue1.IsWarmingUp Then myinfo = myinfo & " Warming up"
            If PrintQueue1.PrintingIsCancelled Then myinfo = myinfo & " Printing cancelled"
            sadddescription = ""
            ' Non-empty server, port, location and driver names are appended as labelled fields,
            ' e.g. " Server:S Port:P".
            If PrintQueue1.HostingPrintServer.Name <> "" Then sadddescription = sadddescription & " Server:" & PrintQueue1.HostingPrintServer.Name
            If PrintQueue1.QueuePort.Name <> "" Then sadddescription = sadddescription & " Port:" & PrintQueue1.QueuePort.Name
            If PrintQueue1.Location <> "" Then sadddescription = sadddescription & " Location:" & PrintQueue1.Location
            If PrintQueue1.QueueDriver.Name <> "" Then sadddescription = sadddescription & " Driver:" & PrintQueue1.QueueDriver.Name

            If PrintQueue1.IsPublished = True Then
                iconname = Me.ImageList.Images.IndexOfKey(_Icon_PrinterNetworkReady).ToString
            Else
                iconname = Me.ImageList.Images.IndexOfKey(_Icon_PrinterReady).ToString
            End If
            ' The stored index is the one keyed by the selected printer's own name, or -1 if that
            ' printer had no icon.
            iconname = Me.ImageList.Images.IndexOfKey(_SelectedPrinter).ToString

            cmyqueuelists.sinfo = myinfo
            cmyqueuelists.sadddescription = sadddescription
            cmyqueuelists.simageindex = iconname
            ' The popup item is changed in place; invalidating the area in lastmouseoverdrawn plus
            ' Refresh repaints it with the new text and image.
            myData = PopupList.Items.Item(PopupList.CurrentSelectedItem)
            myData.Description = ""
            If cmyqueuelists.sinfo <> "" Then
                myData.Description = myData.Description & " State:" & cmyqueuelists.sinfo
            End If
            myData.Description = myData.Description & sadddescription
            myData.ImageIndex = cmyqueuelists.simageindex
            PopupList.Invalidate(myData.lastmouseoverdrawn)
            Me.Refresh()
            ' Raises capabilities only when this printer differs from the last one reported.
            If Me.LastraisedCapprinter <> _SelectedPrinter Then
                RaiseEvent PrinterListNewCapabilities(cmyqueuelists.oPrintCapabilities, cmyqueuelists.sSelectedPrinter)
                Me.LastraisedCapprinter = _SelectedPrinter
            End If

        Catch ex1 As OperationCanceledException
            Exit Sub
        Catch ex As Exception
        Finally
            ' Runs on every outcome, so cmyqueuelists never outlives one run.
            cmyqueuelists = Nothing
        End Try


        ' Reached only when phase three ends without cancellation. A later call's Cancel on this
        ' disposed source throws, and that exception is swallowed.
        _Cts.Dispose()

    End Sub


    ''' <summary>
    ''' Builds one list item per installed printer name, in the order the system returns them, each
    ''' at image index -1; icons are attached later by LoadPrinterstoCombo.
    ''' </summary>
    Private Async Function LongRunningGetPrinter_f(ct As CancellationToken) As Task(Of ArrayList)
        Dim lt As New ArrayList
        lt.Clear()
        Dim icount As Long = 0

        For Each prnname As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            Dim myitem As New MyListItems(prnname, "", -1, "", -1, 0.5, FluentModule.ItemType.ListboxItem, False, "", "", False)
            icount = icount + 1
            lt.Add(myitem)
        Next
        Return lt

    End Function


    ''' <summary>
    ''' Resolves the queue for _SelectedPrinter and stores the name and capabilities in
    ''' cmyqueuelists, which must already exist.
    ''' </summary>
    Private Async Function LongRunningGetPrinterInfosf(ct As CancellationToken) As Task(Of PrintQueue)
        Dim PrintQueue1 As PrintQueue

        PrintQueue1 = GetLokalOrnetQueue(_SelectedPrinter)
        Dim MyPrintQueue2 As PrintCapabilities = PrintQueue1.GetPrintCapabilities()
        Me.cmyqueuelists.sSelectedPrinter = Me._SelectedPrinter
        Me.cmyqueuelists.oPrintCapabilities = MyPrintQueue2
        Return PrintQueue1

    End Function

End Class
End Namespace
