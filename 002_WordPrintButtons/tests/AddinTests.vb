Imports System.IO
Imports System.Threading
Imports Xunit
Imports Word = Microsoft.Office.Interop.Word

''' <summary>
''' The add-in's start and its buttons, through the real AddinModule in the Word and Add-in Express stand-ins, as
''' the stand-in host runs them: a settings file with seven print buttons, a new install (30-day demo, 5 buttons).
''' </summary>
<Collection("WPB module state")>
Public Class AddinTests
    Implements IDisposable

    Private ReadOnly settingsfile As String = New Settingsm().loadavepathb
    Private ReadOnly savedsettings As Byte() = If(File.Exists(settingsfile), File.ReadAllBytes(settingsfile), Nothing)
    ''' <summary>
    ''' Saved before Start installs a WindowsFormsSynchronizationContext on this thread, so that
    ''' Dispose can put the earlier context back and later tests in the collection run under it.
    ''' </summary>
    Private ReadOnly savedcontext As SynchronizationContext = SynchronizationContext.Current
    Private app As Word.Application

    ''' <summary>
    ''' The settings file is rewritten from the bytes saved at construction, or deleted if none
    ''' existed. usepassword is reset because WrongSettingsPasswordKeepsTheDialogShut sets it on the
    ''' shared default settings, where it would otherwise stay for later tests.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If savedsettings Is Nothing Then File.Delete(settingsfile) Else File.WriteAllBytes(settingsfile, savedsettings)
        Global.WordPrintButtons.My.MySettings.Default.usepassword = False
        SynchronizationContext.SetSynchronizationContext(savedcontext)
    End Sub

    ''' <summary>Writes the settings file, then does what the host does, and waits for the add-in's worker.</summary>
    Private Function Start(version As String) As AddinModule
        ' serialize holds module state shared by the whole collection, so its log and XML settings
        ' are replaced before each start.
        serialize.mylog = New logvalues
        serialize.UserSettings = New serialize.XMLSettings(True)
        Dim s As New Settingsm
        ' Seven buttons get order numbers 1 to 7 and captions "Print 1" to "Print 7". A new
        ' install is a demo, so only the first five may show, as
        ' StartShowsFivePrintButtonsWithTheirCaptions checks.
        For i As Integer = 0 To 6
            s.WorkButtons(i).OrderNumber = i + 1
            s.WorkButtons(i).OCaption_Butt = "Print " & (i + 1)
        Next
        ' Index 1, which shows as "Print 2", prints directly to Office_Laser with 2 copies;
        ' PrintButtonTwoRecordsAPrintJob expects both values in the recorded PrintOut.
        s.WorkButtons(1).PAction = Settingsm.printaktion.Directprint
        s.WorkButtons(1).PName_Butt = "Office_Laser"
        s.WorkButtons(1).OCopies_Butt = "2"
        ' Manual fold marks at 87 and 192 on the first button, which
        ' FoldMarkTooltipNamesTheWorkButtonsFoldMarks expects in its tooltip as "87 / 192".
        s.WorkButtons(0).Falzmarke.FMAktiv = Settingsm.Falzmarkenoptionen.manualvalue
        s.WorkButtons(0).Falzmarke.fm1_toppos = 87
        s.WorkButtons(0).Falzmarke.fm2_toppos = 192
        serialize.streamtofile(settingsfile, s, False)

        ' The context is set before the add-in is built, so code run during initialize and startup
        ' finds a WinForms context on this thread.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext)
        ' The version picks the user interface: with "16.0" the ribbon buttons are used, while
        ' with "11.0" the command bar is connected and ZenviLioWPButton stays hidden.
        app = New Word.Application With {.Version = version}
        app.Documents.Add()
        Dim addin As New AddinModule With {.HostApplication = app}
        ' Initialize is raised before startup complete.
        addin.RaiseAddinInitialize()
        addin.RaiseAddinStartupComplete()
        ' Start is done when either the ribbon button or the command bar is visible, which covers
        ' both Word versions used here.
        WaitFor(Function() addin.ZenviLioWPButton.Visible Or addin.AdxCommandBar1.Visible)
        Return addin
    End Function

    <Fact>
    Public Sub StartShowsFivePrintButtonsWithTheirCaptions()
        Dim addin = Start("16.0")
        Dim buttons = {addin.AdxRibbonButton1, addin.AdxRibbonButton2, addin.AdxRibbonButton3, addin.AdxRibbonButton4, addin.AdxRibbonButton5}
        ' A hidden button maps to "", so it fails the comparison instead of dropping out of it.
        Assert.Equal({"Print 1", "Print 2", "Print 3", "Print 4", "Print 5"}, buttons.Select(Function(b) If(b.Visible, b.Caption, "")))
        ' Buttons six to eight and the gallery stay hidden under the five-button demo limit.
        Assert.False(addin.AdxRibbonButton6.Visible Or addin.AdxRibbonButton7.Visible Or addin.AdxRibbonButton8.Visible)
        Assert.False(addin.AdxRibbonGallery1.Visible)
    End Sub

    <Fact>
    Public Sub FoldMarkTooltipNamesTheWorkButtonsFoldMarks()
        Dim addin = Start("16.0")
        Assert.Contains("87 / 192", addin.AdxRibbonButton1.SuperTip)
    End Sub

    <Fact>
    Public Sub PrintButtonTwoRecordsAPrintJob()
        Dim addin = Start("16.0")
        addin.AdxRibbonButton2.RaiseOnClick()
        ' Assert.Single fails if the click recorded no PrintOut or more than one.
        Dim job As String = Assert.Single(app.Recorded, Function(r) r.StartsWith("PrintOut"))
        Assert.Contains("printer=Office_Laser", job)
        Assert.Contains("copies=2", job)
    End Sub

    <Fact>
    Public Sub StampButtonHidesThenShowsAStamp()
        Dim addin = Start("16.0")
        Dim picture As String = Path.Combine(Path.GetTempPath(), "addintest_stamp.png")
        Using bmp As New Bitmap(20, 10)
            bmp.Save(picture)
        End Using
        Dim stamp = app.ActiveDocument.Shapes.AddPicture(picture)
        ' The alternative text "#st#1" is what marks this picture for button 17. After two clicks
        ' the stamp must be hidden, and a third click must show it again.
        stamp.AlternativeText = "#st#1"
        addin.AdxRibbonButton17.RaiseOnClick()
        addin.AdxRibbonButton17.RaiseOnClick()
        Assert.Equal(Microsoft.Office.Core.MsoTriState.msoFalse, stamp.Visible)
        addin.AdxRibbonButton17.RaiseOnClick()
        Assert.Equal(Microsoft.Office.Core.MsoTriState.msoTrue, stamp.Visible)
    End Sub

    <Fact>
    Public Sub WrongSettingsPasswordKeepsTheDialogShut()
        Dim addin = Start("16.0")
        ' The password is turned on only after Start, so the start itself is not affected.
        Global.WordPrintButtons.My.MySettings.Default.usepassword = True
        Global.WordPrintButtons.My.MySettings.Default.password = "right"
        ' Exactly two dialogs must appear, answered in turn with "wrong" and "OK". None of them
        ' may have a name starting with fOptionb, so the settings dialog stays shut.
        Dim seen = Answering(Sub() addin.AdxRibbonButton18.RaiseOnClick(), "wrong", "OK")
        Assert.Equal(2, seen.Count)
        Assert.DoesNotContain(seen, Function(s) s.StartsWith("fOptionb"))
    End Sub

    <Fact>
    Public Sub Word11SetsTheCommandBarsButtons()
        Dim addin = Start("11.0")
        Assert.True(addin.AdxCommandBar1.IsConnected)
        Assert.False(addin.ZenviLioWPButton.Visible)
        Assert.Equal("Print 2", addin.AdxCommandBarButton2.Caption)
        Assert.True(addin.AdxCommandBarButton5.Visible)
        Assert.False(addin.AdxCommandBarButton6.Visible)
    End Sub

    <Fact>
    Public Sub TimerRebuildsADisconnectedCommandBar()
        Dim xml As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "wpbsett.xml")
        ' AUTO_RESTORE_OLD_TOOLBAR in the base directory's wpbsett.xml is what turns Timer1 on
        ' under Word 11. The file is deleted in Finally because other tests read the same path.
        File.WriteAllText(xml, "<wpb><general AUTO_RESTORE_OLD_TOOLBAR=""True"" /></wpb>")
        Try
            Dim addin = Start("11.0")
            Assert.True(addin.Timer1.Enabled)
            addin.AdxCommandBar1.Disconnect()
            Dim seen = Answering(Sub()
                                     ' A 50 ms interval makes the timer fire soon. The wait runs
                                     ' inside Answering, so the two dialogs raised while the bar
                                     ' is rebuilt are answered from "", "Yes" and "OK".
                                     addin.Timer1.Interval = 50
                                     WaitFor(Function() addin.AdxCommandBar1.IsConnected)
                                 End Sub, "", "Yes", "OK")
            Assert.Equal(2, seen.Count)
        Finally
            File.Delete(xml)
        End Try
    End Sub
End Class
