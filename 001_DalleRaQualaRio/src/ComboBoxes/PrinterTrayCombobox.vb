' Lists the paper sources of a Windows printer in a drop-down and selects a requested tray in
' small steps, each run on a 300 ms timer tick rather than inside the property setters. Setting
' PrinterName starts the polling once. From then on each tick reads workerstep, and
' ViewCurrentState("0") compares the wanted printer and tray with what is shown. It then moves to
' step 1, which queries and caches the printer's sources and rebuilds the list, or to step 2,
' which applies the requested tray key. Setters only change fields, and the poll notices the
' change on a later tick; TrayListFilled follows each rebuild, and SelectedTrayChanged follows the
' list's own item-selection event.
Imports System.Drawing.Printing

Namespace ComboBoxes
    <System.ComponentModel.ToolboxItem(True)>
    <System.ComponentModel.DefaultEvent("SelectedTrayChanged")>
    Public Class PrinterTrayCombobox
        ''' <summary>
        ''' Drives the whole step machine; FillTraylist starts it, and nothing in this class stops
        ''' it.
        ''' </summary>
        Private WithEvents mytimer As New Timer
        ''' <summary>
        ''' Set while ViewCurrentState works on the list, and cleared at its end and in its Catch on
        ''' the UI thread.
        ''' </summary>
        Private ihavework As Boolean = False
        ''' <summary>
        ''' Tray key confirmed on the list, or "Tray not Found" after a failed match; "" tells step
        ''' 0 that a selection still has to be applied once the list is filled.
        ''' </summary>
        Dim _SelectedTray As String = ""
        Dim _SelectedPrinter As String = ""
        ''' <summary>
        ''' Tray the caller or the user asked for; SelectedTray returns this even before it is
        ''' confirmed.
        ''' </summary>
        Dim _UserSelectedTray As String = ""
        ''' <summary>
        ''' Pending request read by selectentrys; step 0 refills it from _UserSelectedTray (or with
        ''' "empty") just before moving to step 2.
        ''' </summary>
        Dim _DoSelectTray As String = ""
        ''' <summary>
        ''' Carries the request from selectentrys to ViewCurrentState("2"), which clears it after
        ''' either outcome.
        ''' </summary>
        Dim _DoSelectTrayHelper As String = ""
        Dim _Icon_Tray As String = ""
        Dim _Icon_Refresh As String = ""
        Dim _Icon_Error As String = ""
        Dim _Icon_TrayNotused As String = ""
        Dim _TrayNOtUsed As Boolean = False
        ''' <summary>
        ''' Once True it stays True, so FillTraylist starts the polling only once per control.
        ''' </summary>
        Dim workerstared As Boolean
        Dim CallInProgress As Boolean
        ''' <summary>
        ''' 0 is the idle check, 1 loads and rebuilds, 2 selects; mytimer_Tick reads it, and only
        ''' ViewCurrentState("0") sets it.
        ''' </summary>
        Dim workerstep As Integer = 0
        ''' <summary>
        ''' Name whose sources are shown, or "trnotused"; each idle step compares it with the wanted
        ''' name to detect a change.
        ''' </summary>
        Dim workerprintername As String
        Public Event TrayListFilled(current As Boolean)
        Public Event SelectedTrayChanged(current As String)
        ''' <summary>
        ''' Cache of ArrayLists of MyListItems keyed by printer name, so switching back to a printer
        ''' reuses its sources without a new query; VB Collection keys ignore case.
        ''' </summary>
        Dim mytraylists As Collection
        ''' <summary>
        ''' True only after a rebuild succeeded; it is cleared when the printer changes, so no
        ''' selection is tried against a stale or half-built list.
        ''' </summary>
        Dim xtraylistfilled As Boolean = False

        ''' <summary>
        ''' Has the same signature as ViewCurrentState, so that method can run itself again through
        ''' Me.Invoke.
        ''' </summary>
        Public Delegate Sub DelegateViewCurrentState(ByVal TimeValue As String)

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Group:
        '''<para> - Zustand: bearbeitung -</para>
        ''' Property: Combobox / Properties
        '''<para>The Windows-PrinterName of the Printer</para>
        ''' </summary>
        ''' <value>Printername</value>
        ''' <returns>String</returns>
        <System.ComponentModel.Browsable(False) _
        , System.ComponentModel.Bindable(False) _
        , System.ComponentModel.DefaultValue("") _
        > Public Property PrinterName() As String
            Get
                Return _SelectedPrinter
            End Get
            Set(ByVal Value As String)
                ' An empty name is ignored and leaves the current printer and the polling
                ' untouched.
                If Value = "" Then Exit Property
                _SelectedPrinter = Value
                Try
                    ' Only the first call starts the timer. Later calls return at once because
                    ' workerstared is set, and the running poll picks up the new _SelectedPrinter
                    ' on its next idle step.
                    FillTraylist()
                Catch ex As Exception
                End Try
            End Set
        End Property
        <System.ComponentModel.Browsable(False) _
        , System.ComponentModel.Bindable(False) _
        , System.ComponentModel.DefaultValue("") _
        > Public Property SelectedTray() As String
            Get
                ' Returns the requested tray, not the confirmed one held in _SelectedTray.
                Return _UserSelectedTray
            End Get
            Set(ByVal Value As String)
                ' Clearing the confirmed tray and queuing the value makes the next idle step go to
                ' step 2 once the list is filled; SelectedTray = "259" leaves _SelectedTray "" and
                ' _DoSelectTray "259".
                _SelectedTray = ""
                _DoSelectTray = Value
                _UserSelectedTray = Value
            End Set
        End Property

        <System.ComponentModel.Browsable(False) _
        , System.ComponentModel.Bindable(False) _
        , System.ComponentModel.DefaultValue("") _
        > Public Property Icon_TrayNotused() As String
            Get
                Return _Icon_TrayNotused
            End Get
            Set(ByVal Value As String)
                _Icon_TrayNotused = Value
            End Set
        End Property
        ''' <summary>
        ''' list PrinterTrays is not used
        ''' </summary>
        <System.ComponentModel.Browsable(False) _
            , System.ComponentModel.Bindable(False) _
        , System.ComponentModel.DefaultValue(False) _
        > Public Property TrayNOtUsed() As Boolean
            Get
                Return _TrayNOtUsed
            End Get
            Set(ByVal Value As Boolean)
                _TrayNOtUsed = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False) _
        , System.ComponentModel.Bindable(False) _
        , System.ComponentModel.DefaultValue("") _
        > Public Property Icon_Tray() As String
            Get
                Return _Icon_Tray
            End Get
            Set(ByVal Value As String)
                _Icon_Tray = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False) _
        , System.ComponentModel.Bindable(False) _
        , System.ComponentModel.DefaultValue("") _
        > Public Property Icon_Refresh() As String
            Get
                Return _Icon_Refresh
            End Get
            Set(ByVal Value As String)
                _Icon_Refresh = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False) _
        , System.ComponentModel.Bindable(False) _
        , System.ComponentModel.DefaultValue("") _
        > Public Property Icon_Error() As String
            Get
                Return _Icon_Error
            End Get
            Set(ByVal Value As String)
                _Icon_Error = Value
            End Set
        End Property
        Public Sub FillTraylist()
            Try
                If Me.workerstared = True Then Return
                ' The cache is created only here, on the first start.
                mytraylists = New Collection
                Me.workerstared = True
                workerstep = 0
                ' Milliseconds between the end of one step, when the timer is re-enabled, and the
                ' next tick.
                Me.mytimer.Interval = 300
                Me.mytimer.Enabled = True
            Catch ex As Exception
                MsgBox("DalleRa Err 013.02")
            End Try
        End Sub
        ''' <summary>
        ''' Runs on the UI thread, so Items and PopupList only change there, also before the control
        ''' has a handle, and no tick comes after Dispose has stopped the timer. The timer is off
        ''' while a step runs, so a slow paper-source query can never overlap the next tick. It is
        ''' turned back on even after an error, so polling continues every 300 ms for the life of
        ''' the control.
        ''' </summary>
        Private Sub mytimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles mytimer.Tick
            mytimer.Enabled = False
            Try
                ' For PrinterName "P1" and SelectedTray "259", tick one sees a new printer and
                ' sets step 1. Tick two caches and lists P1's sources and raises
                ' TrayListFilled(True). Tick three finds _SelectedTray empty and sets step 2. Tick
                ' four applies "259", and later ticks stay at step 0 until a setter changes
                ' something.
                Select Case workerstep
                    Case 0
                        ViewCurrentState("0")
                    Case 1
                        ' createentrys has to run before ViewCurrentState("1") because the rebuild
                        ' reads the list it caches; the following "0" call finishes the step and
                        ' returns to 0.
                        createentrys()
                        ViewCurrentState("1")
                        ViewCurrentState("0")
                    Case 2
                        ' selectentrys hands the request to _DoSelectTrayHelper, which
                        ' ViewCurrentState("2") then applies; the "0" call returns to idle.
                        selectentrys()
                        ViewCurrentState("2")
                        ViewCurrentState("0")
                End Select
            Catch ex As Exception
                MsgBox("DalleRa Err 013.12")
            End Try
            mytimer.Enabled = True
        End Sub

        Private Sub createentrys()
            Try
                ' The name the poll took decides, as TrayNOtUsed may have changed since: no queue
                ' named "trnotused" is asked for its trays.
                If workerprintername <> "trnotused" Then
                    'Lade die WindowsPrinterTraysBin aus
                    If mytraylists.Contains(workerprintername) = False Then
                        ' The PrintDocument is used only to reach PrinterSettings for the named
                        ' queue, whose PaperSources are enumerated once here and then cached.
                        Dim prtdoc As New PrintDocument
                        prtdoc.PrinterSettings.PrinterName = workerprintername

                        'Instanz erstellen...
                        Dim MyPaperSources As PaperSource
                        Dim mylist As New ArrayList
                        mylist.Clear()

                        Dim i As Integer = 0
                        For Each MyPaperSources In prtdoc.PrinterSettings.PaperSources
                            ' Each source becomes one item titled with its trimmed SourceName; its
                            ' RawKind number is passed as text, once with a "Bin:" prefix and once
                            ' bare, and item keys are what a requested tray is later matched
                            ' against.
                            Dim myitem As New FluentModule.MyListItems(MyPaperSources.SourceName.Trim, "Bin:" & MyPaperSources.RawKind.ToString, 0, MyPaperSources.RawKind.ToString, 0, 1, FluentModule.ItemType.ListboxItem, False, "", "", False)
                            mylist.Add(myitem)
                            i = i + 1
                        Next
                        ' Stored under the queue name, which is the key the rebuild in
                        ' ViewCurrentState looks up.
                        mytraylists.Add(mylist, workerprintername)
                    End If
                Else
                    If mytraylists.Contains(workerprintername) = False Then
                        'create hidden Item
                        Dim mylist As New ArrayList
                        mylist.Clear()
                        ' A single placeholder item whose key "empty" is what step 2 selects while
                        ' trays are not used.
                        Dim myitem As New FluentModule.MyListItems("", "", 0, "empty", 0, 1, FluentModule.ItemType.ListboxItem, False, "", "", False)
                        mylist.Add(myitem)
                        ' This stores under "trnotused", the same name the poll writes into workerprintername
                        ' when TrayNOtUsed is set. The lookup in ViewCurrentState relies on that match.
                        mytraylists.Add(mylist, "trnotused")
                    End If
                End If

            Catch ex As Exception
                Me.workerstared = Me.workerstared
                MsgBox("DalleRa Err 013.13")
            End Try
        End Sub

        Private Sub selectentrys()
            Try
                ' Hands on only a request that differs from the confirmed tray; otherwise
                ' _DoSelectTray is kept and nothing new is queued.
                If _DoSelectTray.Length > 0 And _DoSelectTray <> _SelectedTray Then
                    _DoSelectTrayHelper = _DoSelectTray
                    _DoSelectTray = ""
                End If
            Catch ex As Exception
                Me.workerstared = Me.workerstared
            End Try
        End Sub

        Public Sub ViewCurrentState(ByVal Value As String)
            Try
                ' A call from another thread waits in Me.Invoke until the UI thread has run it.
                If Me.InvokeRequired Or Me.ihavework = True Then
                    Dim d As New DelegateViewCurrentState(AddressOf ViewCurrentState)
                    Me.Invoke(d, New Object() {Value})
                Else
                    ihavework = True
                    Dim current As Double
                    ' Val turns "1" into 1, and text without a leading number yields 0, so it is
                    ' handled like "0".
                    current = Val(Value)
                    If current = 1 Then
                        Try
                            ' Special items of the popup are saved before the lists are cleared
                            ' and reloaded after the rebuild, each in its own Try so a failure
                            ' there doesn't stop the rebuild.
                            PopupList.SpecialItems_Save()
                        Catch ex As Exception
                        End Try
                        Try
                            Me.Items.Clear()
                            PopupList.Items.Clear()


                            Dim mylist As New ArrayList
                            Dim mypictureindex As Integer = 0
                            ' Throws if the name has no cached list, for example after
                            ' createentrys failed. The Catch then leaves xtraylistfilled False, so
                            ' TrayListFilled reports False and no selection is tried.
                            mylist = mytraylists(workerprintername)
                            If _TrayNOtUsed = False Then
                                ' IndexOfKey gives -1 when the key is not in the ImageList; one
                                ' icon index is used for every item.
                                mypictureindex = Me.ImageList.Images.IndexOfKey(_Icon_Tray)
                            Else
                                mypictureindex = Me.ImageList.Images.IndexOfKey(_Icon_TrayNotused)
                            End If
                            For i = 0 To mylist.Count - 1
                                Dim mymyItem As FluentModule.MyListItems = mylist.Item(i)
                                If _TrayNOtUsed = False Then
                                    Me.AddListboxItem(mymyItem.Titel, mymyItem.Description, mypictureindex, mymyItem.Key, 0.8)
                                Else
                                    Me.AddListboxItemhiddeen(mymyItem.Titel, mymyItem.Description, mypictureindex, mymyItem.Key, 0.8)
                                End If
                            Next
                            xtraylistfilled = True
                        Catch ex As Exception
                            Me._DoSelectTrayHelper = ""
                        End Try
                        Try
                            PopupList.SpecialItems_Reload()
                        Catch ex As Exception
                        End Try
                    ElseIf current = 2 Then
                        ' set the DoselectTray
                        Try
                            If _TrayNOtUsed = False Then
                                ' Reading Selected_Key back afterwards tells whether the list held
                                ' that key.
                                PopupList.Selected_Key = _DoSelectTrayHelper
                            Else
                                PopupList.Selected_Key = "empty"
                            End If

                            If PopupList.Selected_Key = _DoSelectTrayHelper Or _TrayNOtUsed = True Then
                                _SelectedTray = _DoSelectTrayHelper
                                _DoSelectTrayHelper = ""
                            Else
                                ' A failed match stores a non-empty marker, so step 0 doesn't
                                ' retry until SelectedTray is set again, and the list is replaced
                                ' by one error line.
                                _SelectedTray = "Tray not Found"
                                _DoSelectTrayHelper = ""
                                Dim myiconindex As Integer = Me.ImageList.Images.IndexOfKey(_Icon_Error)
                                Dim myItem As New FluentModule.MyListItems("Gewählten Schacht nicht gefunden.", "", myiconindex, "", myiconindex, 1, FluentModule.ItemType.ListboxItem, False, "", "", False)
                                Me.Items.Clear()
                                Me.Items.Add(myItem)
                                Me.Refresh()
                            End If
                        Catch ex As Exception
                        End Try
                    ElseIf current = 0 Then
                        Select Case Me.workerstep
                            Case 0
                                Dim wantedprinter As String = Me._SelectedPrinter
                                If Me.TrayNOtUsed = True Then
                                    ' While trays are not used, "trnotused" is loaded in place of the
                                    ' real printer name. _SelectedTray is cleared unless "empty" is
                                    ' already selected, so the hidden item is selected only once.
                                    wantedprinter = "trnotused"
                                    If Me._SelectedTray <> "empty" Then Me._SelectedTray = ""
                                End If
                                ' When PrinterName changes from "P1" to "P2", wanted "P2" differs
                                ' from workerprintername "P1". The list is replaced by a loading
                                ' line, and step 1 queries P2 unless it is already cached.
                                If wantedprinter <> workerprintername Then
                                    Me.xtraylistfilled = False
                                    Me.workerprintername = wantedprinter
                                    Dim iconIndex As Integer = Me.ImageList.Images.IndexOfKey(_Icon_Refresh)
                                    'Ausgabe
                                    Dim mytext As String = "gewählter Druckerschacht wird gesucht"
                                    If Me._DoSelectTray = "" Then mytext = "Lade Druckerschächte"
                                    Dim myItem As New FluentModule.MyListItems(mytext, "", iconIndex, "", iconIndex, 1, FluentModule.ItemType.ListboxItem, False, "", "", False)
                                    'Reset
                                    Me.Items.Clear()
                                    Me.Items.Add(myItem)
                                    Me.Refresh()
                                    Me._SelectedTray = ""
                                    Me.workerstep = 1
                                ElseIf (Me._SelectedTray = "" Or _DoSelectTray <> "") And xtraylistfilled = True Then
                                    Dim iconIndex As Integer = Me.ImageList.Images.IndexOfKey(_Icon_Refresh)
                                    'Ausgabe
                                    Dim mytext As String = "gewählter Druckerschacht wird gesucht"
                                    If Me._UserSelectedTray = "" Then mytext = "Bitte Druckerschacht auswählen"
                                    Dim myItem As New FluentModule.MyListItems(mytext, "", iconIndex, "", iconIndex, 1, FluentModule.ItemType.ListboxItem, False, "", "", False)
                                    'Reset
                                    Me.Items.Clear()
                                    Me.Items.Add(myItem)
                                    Me.Refresh()
                                    If Me.TrayNOtUsed = False Then
                                        Me._DoSelectTray = Me._UserSelectedTray
                                    Else
                                        Me._DoSelectTray = "empty"
                                    End If
                                    Me._SelectedTray = ""
                                    Me.workerstep = 2
                                Else
                                    ' Nothing to do; the control stays at step 0 and checks again
                                    ' on the next tick.
                                    Me.workerstep = 0
                                End If
                            Case 1
                                ' This is raised on the UI thread after each rebuild of the
                                ' list; the argument tells whether the list was filled.
                                RaiseEvent TrayListFilled(xtraylistfilled)
                                Me.workerstep = 0
                            Case 2
                                ' ViewCurrentState("2") has already applied the selection, so this
                                ' only returns to idle.
                                Me.workerstep = 0
                            Case Else
                                Me.workerstep = 0
                        End Select
                    End If
                    ihavework = False
                End If

            Catch ex As Exception
                ' Clears the flag so that one failed step doesn't block later calls.
                If Not Me.InvokeRequired Then ihavework = False
            End Try
        End Sub

        Private Sub PrinterTrayCombobox_ListboxItemSelectedChanged(current As FluentModule.MyListItems) Handles Me.ListboxItemSelectedChanged
            Try
                ' The event is raised before the fields change, so a handler that reads
                ' SelectedTray still sees the previous value.
                RaiseEvent SelectedTrayChanged(current.Key)
                _UserSelectedTray = current.Key
                ' Setting the confirmed tray as well keeps step 0 from queuing another selection
                ' for the user's own choice.
                _SelectedTray = current.Key
            Catch ex As Exception
                MsgBox("DalleRa Err 013.03")
            End Try
        End Sub
    End Class

End Namespace
