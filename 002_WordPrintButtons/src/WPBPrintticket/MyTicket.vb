' Holds per-button print settings for slots 0 through 30. Each slot has a flag, a printer full
' name, print ticket XML and restore flags. The strings and flags are serializable, while the live
' PrintTicket objects are marked NonSerialized and are rebuilt from the XML by loadticket.
' GetTicketFromDialog shows a WPF print dialog, optionally preloaded with a queue found by
' GetLokalOrnetQueue and a matching stored ticket, then writes the chosen ticket's XML and queue
' name back into a slot. Clone copies every slot into a new instance.
Option Explicit On
Option Infer Off

Imports System.IO.IsolatedStorage
Imports System.IO
Imports System.Printing
Imports System.Text
Imports System.Windows.Xps
Imports System.Windows.Xps.Packaging

Namespace WPBPrintticket

    ''' <summary>
    ''' Serializable with ICloneable, so persisted settings can be copied and edited without
    ''' touching the original.
    ''' </summary>
    <Serializable()> Friend Class MyTicket : Implements System.ICloneable

        ''' <summary>
        ''' VB array bounds are inclusive, so every array declared with this bound has 31 elements,
        ''' indices 0 to 30.
        ''' </summary>
        Private Const maxbuttons As Integer = 30

        Friend UseTicket(maxbuttons) As Boolean
        Friend TicketName(maxbuttons) As String
        ''' <summary>
        ''' Ticket XML as text, the serializable form of the PrintTickets entry with the same index.
        ''' </summary>
        Friend _actual_TicketXML(maxbuttons) As String
        Friend RestoreDefaultTicket(maxbuttons) As Boolean
        Friend RestoreMyTicket(maxbuttons) As Boolean
        Friend _actual_RestoreMyTicketXML(maxbuttons) As String
        Friend ReloadPrinter(maxbuttons) As Boolean
        Friend ReloadPrinterJobsEnd As Boolean
        ''' <summary>
        ''' These are excluded from serialization, so after a round trip they must be rebuilt from
        ''' the XML strings by calling loadticket.
        ''' </summary>
        <NonSerialized()> Friend PrintTickets() As System.Printing.PrintTicket
        <NonSerialized()> Friend RestorePrintTickets() As System.Printing.PrintTicket
        <NonSerialized()> Friend TempTicket As System.Printing.PrintTicket

        Friend Sub loadticket()
            ' ReDim replaces both arrays, so RestorePrintTickets comes back all Nothing and is not
            ' repopulated here.
            ReDim PrintTickets(maxbuttons)
            ReDim RestorePrintTickets(maxbuttons)
            ' Each ticket is parsed in its own Try, so one unparsable ticket leaves only that slot
            ' Nothing.
            Try
                Dim ts As MemoryStream
                ' Starts at 1, so slot 0 is never parsed and stays Nothing.
                For y As Long = 1 To maxbuttons
                    PrintTickets(y) = Nothing
                    If _actual_TicketXML(y) Is Nothing Then
                        Continue For
                    End If
                    If TicketName(y) Is Nothing Then
                        Continue For
                    End If
                    ts = New MemoryStream(System.Text.Encoding.UTF8.GetBytes(_actual_TicketXML(y)))
                    ' A zero-length encoding skips the slot rather than passing an empty stream to
                    ' the PrintTicket constructor.
                    If ts.Length <= 0 Then
                        Continue For
                    End If
                    Try
                        PrintTickets(y) = New System.Printing.PrintTicket(ts)
                    Catch exa As Exception
                        serialize.mylog.AddLogData("LoadTicket:", exa.Message, True)
                    End Try
                Next
            Catch ex As Exception
                serialize.mylog.AddLogData("LoadTicket:", ex.Message, True)
            End Try
        End Sub

        ''' <summary>
        ''' Returns the selected queue's full name, or Nothing when the queue cannot be found, the
        ''' dialog is cancelled or storing fails.
        ''' </summary>
        Friend Function GetTicketFromDialog(ByVal LoadDialogWithTicketNumber As Integer, ByVal storetoticketnumber As Integer, ByVal printername As String) As String
            Dim PrintDialog As New System.Windows.Controls.PrintDialog
            If printername <> "" Then
                Try
                    Dim MyPrintQueue As System.Printing.PrintQueue = GetLokalOrnetQueue(printername)
                    ' An unknown printer name aborts before the dialog is shown.
                    If MyPrintQueue Is Nothing Then
                        Return Nothing
                    End If
                    PrintDialog.PrintQueue = MyPrintQueue
                    ' A stored ticket is preloaded only if its slot was saved for this same
                    ' printer, so settings from another printer are never applied.
                    If PrintTickets(LoadDialogWithTicketNumber) Is Nothing = False And TicketName(LoadDialogWithTicketNumber) = printername Then
                        PrintDialog.PrintTicket = PrintTickets(LoadDialogWithTicketNumber)
                    End If
                Catch ex As Exception
                    serialize.mylog.AddLogData("GetTicketFromDialogA:", ex.Message, True)
                End Try
            End If

            ' ShowDialog returns a nullable Boolean, so both cancel and no result fall to the Else
            ' branch.
            If PrintDialog.ShowDialog() = True Then
                Try
                    PrintTickets(storetoticketnumber) = PrintDialog.PrintTicket
                    ' The ticket is read back out as XML text because only the string survives
                    ' serialization.
                    Dim ts As New System.IO.StreamReader(PrintTickets(storetoticketnumber).GetXmlStream())
                    _actual_TicketXML(storetoticketnumber) = ts.ReadToEnd
                    ' FullName is stored because GetLokalOrnetQueue matches connection queues by
                    ' FullName.
                    TicketName(storetoticketnumber) = PrintDialog.PrintQueue.FullName
                    Return PrintDialog.PrintQueue.FullName
                Catch ex As Exception
                    serialize.mylog.AddLogData("GetTicketFromDialogB:", ex.Message, True)
                    Return Nothing
                End Try
            Else
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' First asks the local print server for the name directly. If that throws, it scans the
        ''' Connections queues and compares FullName. It returns Nothing when neither path finds a
        ''' queue.
        ''' </summary>
        Friend Function GetLokalOrnetQueue(ByVal printername As String) As PrintQueue
            Dim pq As PrintQueue = Nothing
            Dim locprserv As LocalPrintServer = New LocalPrintServer()
            Try
                pq = locprserv.GetPrintQueue(printername)
                Return pq
            Catch ex As Exception
                Try
                    ' GetPrintQueues takes an array of queue types, here holding only Connections.
                    Dim queueTypes(0) As System.Printing.EnumeratedPrintQueueTypes
                    queueTypes(0) = EnumeratedPrintQueueTypes.Connections
                    Dim pqc As PrintQueueCollection = locprserv.GetPrintQueues(queueTypes)
                    Dim searchqueue As PrintQueue
                    For Each searchqueue In pqc
                        If printername = searchqueue.FullName Then
                            Return searchqueue
                        End If
                    Next searchqueue
                    serialize.mylog.AddLogData("GetLokalOrnetQueue:", "Printer not found", True)
                Catch exb As Exception
                    serialize.mylog.AddLogData("GetLokalOrnetQueue:", exb.Message, True)
                    Return Nothing
                End Try
            End Try
            Return Nothing
        End Function

        ''' <summary>
        ''' Fills all 31 slots with empty strings and False so later string comparisons and lookups
        ''' never meet an uninitialized element.
        ''' </summary>
        Friend Sub New()
            Try

                ReDim PrintTickets(maxbuttons)
                ReDim RestorePrintTickets(maxbuttons)
                For x As Long = 0 To maxbuttons
                    UseTicket(x) = False
                    TicketName(x) = ""
                    _actual_TicketXML(x) = ""
                    RestoreDefaultTicket(x) = False
                    ReloadPrinter(x) = False
                    ' This is set inside the loop, but it always receives the same value, True.
                    ReloadPrinterJobsEnd = True
                    RestoreMyTicket(x) = False
                    _actual_RestoreMyTicketXML(x) = ""
                    PrintTickets(x) = Nothing
                    RestorePrintTickets(x) = Nothing
                Next
            Catch ex As Exception
                serialize.mylog.AddLogData("MyTicketNew:", ex.Message, True)
            End Try
        End Sub

        ''' <summary>
        ''' The new instance gets its own arrays, but PrintTicket entries are copied as references,
        ''' so both instances share the same ticket objects.
        ''' </summary>
        Public Function Clone() As Object Implements System.ICloneable.Clone
            Try
                Dim mt As New MyTicket

                For x As Long = 0 To maxbuttons
                    mt.UseTicket(x) = UseTicket(x)
                    mt.TicketName(x) = TicketName(x)
                    mt._actual_TicketXML(x) = _actual_TicketXML(x)
                    mt.RestoreDefaultTicket(x) = RestoreDefaultTicket(x)
                    mt.ReloadPrinterJobsEnd = ReloadPrinterJobsEnd
                    mt.ReloadPrinter(x) = ReloadPrinter(x)
                    mt.RestoreMyTicket(x) = RestoreMyTicket(x)
                    mt._actual_RestoreMyTicketXML(x) = _actual_RestoreMyTicketXML(x)
                    mt.PrintTickets(x) = PrintTickets(x)
                    mt.RestorePrintTickets(x) = RestorePrintTickets(x)
                Next
                Return mt
            Catch ex As Exception
                serialize.mylog.AddLogData("MyTicketClone:", ex.Message, True)
            End Try
            ' Reached only when the copy throws, so callers must handle Nothing.
            Return Nothing
        End Function

    End Class

End Namespace
