' A plain stand-in for the Windows print system (System.Printing), written from the project's calls.
' The queues are the printers that System.Drawing.Printing reads (under Mono: the CUPS queues).

Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Drawing.Printing

' Port (device-uri), driver (make and model), location and states of a queue are what CUPS holds for it.
Public Class PrintPort
    Friend Sub New(name As String)
        Me.Name = name
    End Sub

    Public ReadOnly Property Name As String
End Class

Public Class PrintDriver
    Friend Sub New(name As String)
        Me.Name = name
    End Sub

    Public ReadOnly Property Name As String
End Class

Public Class LocalPrintServer
    Public ReadOnly Property Name As String = Environment.MachineName

    ''' <summary>
    ''' Throws for a name that is no installed printer, as the Windows print system does.
    ''' </summary>
    Public Function GetPrintQueue(printQueueName As String) As PrintQueue
        For Each p As String In PrinterSettings.InstalledPrinters
            If String.Equals(p, printQueueName, StringComparison.OrdinalIgnoreCase) Then Return New PrintQueue(Me, p)
        Next
        Throw New InvalidOperationException("An exception occurred while creating the PrintQueue object. Target queue '" & printQueueName & "' doesn't exist.")
    End Function

    Public Function GetPrintQueues() As PrintQueueCollection
        Dim list As New List(Of PrintQueue)
        For Each p As String In PrinterSettings.InstalledPrinters
            list.Add(New PrintQueue(Me, p))
        Next
        Return New PrintQueueCollection(list)
    End Function

    ''' <summary>
    ''' All installed printers are queues of this machine; there are no per-user network
    ''' connections, so Connections alone gives an empty collection.
    ''' </summary>
    Public Function GetPrintQueues(enumerationFlag As EnumeratedPrintQueueTypes()) As PrintQueueCollection
        If enumerationFlag.All(Function(f) f = EnumeratedPrintQueueTypes.Connections) Then Return New PrintQueueCollection(New List(Of PrintQueue))
        Return GetPrintQueues()
    End Function
End Class

Public Class PrintQueueCollection
    Implements IEnumerable(Of PrintQueue)

    Private ReadOnly _queues As List(Of PrintQueue)

    Friend Sub New(queues As List(Of PrintQueue))
        _queues = queues
    End Sub

    Public Function GetEnumerator() As IEnumerator(Of PrintQueue) Implements IEnumerable(Of PrintQueue).GetEnumerator
        Return _queues.GetEnumerator()
    End Function

    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return _queues.GetEnumerator()
    End Function
End Class

Public Class PrintQueue
    ''' <summary>
    ''' The ticket committed on a queue stays with the queue name for the life of the process.
    ''' </summary>
    Private Shared ReadOnly _userTickets As New Dictionary(Of String, PrintTicket)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>The ticket set on this PrintQueue, the queue's once committed.</summary>
    Private _userTicket As PrintTicket
    Private ReadOnly _settings As PrinterSettings
    ''' <summary>The queue's default duplex, CUPS's "sides" option (Mono reads none from CUPS).</summary>
    Private ReadOnly _sides As String

    Friend Sub New(server As LocalPrintServer, queueName As String)
        _settings = New PrinterSettings()
        _settings.PrinterName = queueName
        FullName = queueName
        HostingPrintServer = server
        Dim o As String() = Cups.QueueOptions(queueName, "device-uri", "printer-make-and-model", "printer-location", "printer-is-shared", "printer-state", "printer-state-reasons", "sides")
        QueuePort = New PrintPort(o(0))
        QueueDriver = New PrintDriver(o(1))
        Location = o(2)
        IsShared = o(3) = "true"
        IsProcessing = o(4) = "4"
        IsPrinting = IsProcessing
        IsPaused = o(4) = "5"
        _sides = o(6)
        ' A reason may end in -error, -warning or -report; the flags that CUPS names no reason for stay False.
        For Each reason As String In o(5).Split(","c)
            IsInError = IsInError OrElse reason.EndsWith("-error")
            Select Case reason.Split({"-error", "-warning", "-report"}, StringSplitOptions.None)(0)
                Case "media-empty" : IsOutOfPaper = True
                Case "media-needed" : HasPaperProblem = True
                Case "media-jam" : IsPaperJammed = True
                Case "input-manual-input-request" : IsManualFeedRequired = True
                Case "toner-low", "toner-empty" : IsTonerLow = True
                Case "door-open", "cover-open" : IsDoorOpened = True
                Case "offline" : IsOffline = True
                Case "paused" : IsPaused = True
            End Select
        Next
    End Sub

    Public ReadOnly Property FullName As String
    Public ReadOnly Property HostingPrintServer As LocalPrintServer
    Public ReadOnly Property QueuePort As PrintPort
    Public ReadOnly Property QueueDriver As PrintDriver
    Public ReadOnly Property Location As String
    Public ReadOnly Property ClientPrintSchemaVersion As Integer = 1

    Public ReadOnly Property HasPaperProblem As Boolean
    Public ReadOnly Property IsDoorOpened As Boolean
    Public ReadOnly Property IsInError As Boolean
    Public ReadOnly Property IsInitializing As Boolean
    Public ReadOnly Property IsIOActive As Boolean
    Public ReadOnly Property IsManualFeedRequired As Boolean
    Public ReadOnly Property IsOffline As Boolean
    Public ReadOnly Property IsOutOfPaper As Boolean
    Public ReadOnly Property IsPaperJammed As Boolean
    Public ReadOnly Property IsPaused As Boolean
    Public ReadOnly Property IsPendingDeletion As Boolean
    Public ReadOnly Property IsPowerSaveOn As Boolean
    Public ReadOnly Property IsPrinting As Boolean
    Public ReadOnly Property IsProcessing As Boolean
    Public ReadOnly Property IsPublished As Boolean
    Public ReadOnly Property IsServerUnknown As Boolean
    Public ReadOnly Property IsShared As Boolean
    Public ReadOnly Property IsTonerLow As Boolean
    Public ReadOnly Property IsWaiting As Boolean
    Public ReadOnly Property IsWarmingUp As Boolean
    Public ReadOnly Property PrintingIsCancelled As Boolean

    ''' <summary>
    ''' Until a ticket is committed, the queue's ticket is its default one.
    ''' </summary>
    Public Property UserPrintTicket As PrintTicket
        Get
            If _userTicket IsNot Nothing Then Return _userTicket
            SyncLock _userTickets
                Dim t As PrintTicket = Nothing
                If Not _userTickets.TryGetValue(FullName, t) Then
                    t = DefaultPrintTicket
                    _userTickets(FullName) = t
                End If
                Return t
            End SyncLock
        End Get
        Set(value As PrintTicket)
            _userTicket = value
        End Set
    End Property

    ''' <summary>A new ticket with the queue's defaults.</summary>
    Public ReadOnly Property DefaultPrintTicket As PrintTicket
        Get
            Dim t As New PrintTicket()
            t.PageOrientation = If(_settings.DefaultPageSettings.Landscape, PageOrientation.Landscape, PageOrientation.Portrait)
            t.OutputColor = If(_settings.SupportsColor, OutputColor.Color, OutputColor.Monochrome)
            t.Duplexing = If(_sides = "two-sided-short-edge", Duplexing.TwoSidedShortEdge, If(_sides = "two-sided-long-edge", Duplexing.TwoSidedLongEdge, Duplexing.OneSided))
            Return t
        End Get
    End Property

    ''' <summary>Makes the ticket set on this PrintQueue the queue's.</summary>
    Public Sub Commit()
        SyncLock _userTickets
            _userTickets(FullName) = UserPrintTicket
        End SyncLock
    End Sub

    ''' <summary>
    ''' The paper sizes of the queue, in 1/96 inch.
    ''' </summary>
    Public Function GetPrintCapabilities() As PrintCapabilities
        Dim sizes As New List(Of PageMediaSize)
        For Each ps As PaperSize In _settings.PaperSizes
            sizes.Add(New PageMediaSize(MediaName(ps.PaperName), ps.Width * 0.96, ps.Height * 0.96))
        Next
        Return New PrintCapabilities(New ReadOnlyCollection(Of PageMediaSize)(sizes))
    End Function

    Private Shared Function MediaName(paperName As String) As PageMediaSizeName
        Select Case paperName
            Case "A3" : Return PageMediaSizeName.ISOA3
            Case "A4" : Return PageMediaSizeName.ISOA4
            Case "A5" : Return PageMediaSizeName.ISOA5
            Case "JIS B5" : Return PageMediaSizeName.JISB5
            Case "Envelope B5" : Return PageMediaSizeName.ISOB5Envelope
            Case "Envelope C5" : Return PageMediaSizeName.ISOC5Envelope
            Case "Envelope DL" : Return PageMediaSizeName.ISODLEnvelope
            Case "US Letter", "Letter" : Return PageMediaSizeName.NorthAmericaLetter
            Case "US Legal", "Legal" : Return PageMediaSizeName.NorthAmericaLegal
            Case "Executive" : Return PageMediaSizeName.NorthAmericaExecutive
            Case "Tabloid" : Return PageMediaSizeName.NorthAmericaTabloid
            Case "Envelope #10" : Return PageMediaSizeName.NorthAmericaNumber10Envelope
            Case "Envelope Monarch" : Return PageMediaSizeName.NorthAmericaMonarchEnvelope
            Case Else : Return PageMediaSizeName.Unknown
        End Select
    End Function
End Class

Public Class PrintCapabilities
    Friend Sub New(sizes As ReadOnlyCollection(Of PageMediaSize))
        PageMediaSizeCapability = sizes
    End Sub

    Public ReadOnly Property PageMediaSizeCapability As ReadOnlyCollection(Of PageMediaSize)
End Class

Public Class PageMediaSize
    Friend Sub New(mediaSizeName As PageMediaSizeName, width As Double, height As Double)
        PageMediaSizeName = mediaSizeName
        Me.Width = width
        Me.Height = height
    End Sub

    Public ReadOnly Property PageMediaSizeName As Nullable(Of PageMediaSizeName)
    Public ReadOnly Property Width As Nullable(Of Double)
    Public ReadOnly Property Height As Nullable(Of Double)
End Class
