Imports System.Printing
Imports DalleRa.QualaRio.ComboBoxes
Imports Xunit

''' <summary>
''' The printer and tray boxes on the CUPS test queues Office_Laser and Label_Printer, and State_Queue that one test stops.
''' </summary>
Public Class PrinterControlsTests

    <Fact>
    Public Sub PrinterComboboxListsTheQueuesAndReportsTheCapabilitiesOfTheChosenOne()
        Dim prn As New PrinterCombobox
        Using frm = Host(prn)
            Dim caps As PrintCapabilities = Nothing
            Dim capsPrinter As String = Nothing
            ' The event hands over the capabilities and the queue name. Both are kept so the test
            ' can check that the capabilities belong to the chosen queue.
            AddHandler prn.PrinterListNewCapabilities, Sub(c, n)
                                                           caps = c
                                                           capsPrinter = n
                                                       End Sub
            prn.RefreshPrinterlist("Office_Laser")
            ' WaitFor runs Application.DoEvents between checks, so work posted to this thread gets
            ' a chance to raise the event. After ten seconds it returns False and the assertion
            ' fails.
            Assert.True(WaitFor(Function() caps IsNot Nothing))
            Assert.Contains("Office_Laser", Titles(prn.PopupList))
            Assert.Contains("Label_Printer", Titles(prn.PopupList))
            Assert.Equal("Office_Laser", prn.SelectedPrinter)
            Assert.Equal("Office_Laser", capsPrinter)
            ' Single throws unless exactly one A4 entry is listed, so a missing or duplicated size
            ' also fails the test here.
            Dim a4 = caps.PageMediaSizeCapability.Single(Function(s) s.PageMediaSizeName.Value = PageMediaSizeName.ISOA4)
            Assert.Equal(793, CInt(a4.Width.Value))
            Assert.Contains("Server:", prn.GetItemByKey("Office_Laser").Description)
        End Using
    End Sub

    <Fact>
    Public Sub PrinterComboboxShowsTheCupsStateOfTheChosenQueue()
        ' WaitForExit makes the queue change finish before the description is read. The queue is
        ' enabled again further down, so other tests find it running.
        Process.Start("cupsdisable", "State_Queue").WaitForExit()
        Dim paused As String = Description("State_Queue")
        Assert.Contains("State: Paused", paused)
        Assert.Contains("Port:file:///dev/null", paused)
        Process.Start("cupsenable", "State_Queue").WaitForExit()
        Assert.DoesNotContain("Paused", Description("State_Queue"))
    End Sub

    ''' <summary>
    ''' Each call builds a fresh box and form, so the read after cupsenable does not reuse the items
    ''' of the first read. The description is taken only after the capabilities event has fired.
    ''' </summary>
    Private Function Description(queue As String) As String
        Dim prn As New PrinterCombobox
        Using frm = Host(prn)
            Dim raised As Boolean = False
            AddHandler prn.PrinterListNewCapabilities, Sub(c, n) raised = True
            prn.RefreshPrinterlist(queue)
            Assert.True(WaitFor(Function() raised))
            ' Returning inside Using still disposes the hosting form.
            Return prn.GetItemByKey(queue).Description
        End Using
    End Function

    <Fact>
    Public Sub AnUnknownPrinterIsReportedAsNotFound()
        Dim prn As New PrinterCombobox
        Using frm = Host(prn)
            Dim raised As Boolean = False
            AddHandler prn.PrinterListNewCapabilities, Sub(c, n) raised = True
            prn.RefreshPrinterlist("No_Such_Printer")
            ' The event is expected not to fire, so WaitFor cannot be used. Pump allows a fixed
            ' 300 ms for a late event before raised is checked.
            Pump(300)
            Assert.Equal("Printer not Found", prn.SelectedPrinter)
            Assert.False(raised)
            Assert.Equal("Gewählten Drucker nicht gefunden ", CType(prn.Items(0), DalleRa.QualaRio.MyListItems).Titel)
        End Using
    End Sub

    <Fact>
    Public Sub PrinterTrayComboboxListsTheTraysOfTheChosenPrinter()
        Dim tray As New PrinterTrayCombobox
        Using frm = Host(tray)
            Dim filled As Boolean = False
            ' The event carries a Boolean, and only a True value ends the wait below.
            AddHandler tray.TrayListFilled, Sub(c) filled = c
            tray.PrinterName = "Office_Laser"
            Assert.True(WaitFor(Function() filled))
            Assert.Equal({"Printer Default", "Tray 1", "Tray 2", "Tray 3", "Tray 4", "Manual Feed", "Envelope Feed"}, Titles(tray.PopupList))
        End Using
    End Sub

    <Fact>
    Public Sub ATrayBoxWithoutAHandleFillsItsListOnTheUIThread()
        ' The box is not hosted, so it never gets a window handle. The test expects the fill to
        ' still arrive on the thread that created the box and pumps its messages.
        Using tray As New PrinterTrayCombobox
            Dim filledon As Threading.Thread = Nothing
            AddHandler tray.TrayListFilled, Sub(c) filledon = Threading.Thread.CurrentThread
            tray.PrinterName = "Office_Laser"
            Assert.True(WaitFor(Function() filledon IsNot Nothing))
            Assert.Same(Threading.Thread.CurrentThread, filledon)
        End Using
    End Sub

    <Fact>
    Public Sub TraysTakenIntoUseBeforeTheNextPollLoadWithoutAnErrorBox()
        ' The timer ticks on this thread while WaitFor pumps. It records and closes every modal
        ' form, so a message box appears in boxes instead of blocking the test.
        Using tray As New PrinterTrayCombobox With {.TrayNOtUsed = True}, t As New Timer With {.Interval = 50}
            Dim boxes As New List(Of String)
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                       boxes.Add(f.Text)
                                       f.Close()
                                   Next
                               End Sub
            t.Start()
            ' The box is first put into the not-used state with a dummy printer name. The flag is
            ' then cleared and a real queue is set, and the trays are expected to load with no
            ' modal form recorded.
            tray.PrinterName = "x"
            tray.ViewCurrentState("0")
            tray.TrayNOtUsed = False
            tray.PrinterName = "Office_Laser"
            Assert.True(WaitFor(Function() Titles(tray.PopupList).Contains("Tray 1")))
            Assert.Empty(boxes)
        End Using
    End Sub

    <Fact>
    Public Sub AMissingTrayIsShownAsNotFound()
        Dim tray As New PrinterTrayCombobox
        Using frm = Host(tray)
            ' The tray is chosen before the printer, so the list fills without that key. The test
            ' expects a single not-found row.
            tray.SelectedTray = "99"
            tray.PrinterName = "Office_Laser"
            Assert.True(WaitFor(Function() tray.Items.Count = 1 AndAlso CType(tray.Items(0), DalleRa.QualaRio.MyListItems).Titel = "Gewählten Schacht nicht gefunden."))
            ' Choosing a tray that exists afterwards should replace that row and select key 4.
            tray.SelectedTray = "4"
            Assert.True(WaitFor(Function() tray.PopupList.Selected_Key = "4"))
        End Using
    End Sub
End Class
