Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' The options dialog's handlers that were missing (issue 7), driven through the dialog's controls as
''' the user drives them, over settings with four print buttons and a new demo install (5 buttons).
''' </summary>
<Collection("WPB module state")>
Public Class HandlerTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temp folder named with a fresh GUID, so no two runs share a
    ''' settings file. Dispose deletes the folder with everything in it.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "wpbhnd_" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' This path becomes loadavepathb in the constructor. Saved reads it back, and the Cancel test
    ''' and the no-save-right test assert that it was never written.
    ''' </summary>
    Private ReadOnly settingsfile As String = Path.Combine(dir, "WordPrintButtons.wpb")
    ''' <summary>
    ''' Kept in a field so that Dispose can close a dialog that a test left open.
    ''' </summary>
    Private dlg As fOptionb

    ''' <summary>
    ''' The test collection shares module state, so each test resets the log, the user settings, the
    ''' settings and the registration here before it opens a dialog.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(dir)
        serialize.mylog = New logvalues
        serialize.UserSettings = New serialize.XMLSettings(True)
        serialize.mysettings = New Settingsm With {.loadavepathb = settingsfile, .installdate = Now}
        ' The tests rely on SourceID n naming WorkButtons(n-1). For example, Pick(3) shows "Print
        ' 3" and "Tip 3", and WorkButtons(1) keeps "Print 2" after SourceID 2 was edited and
        ' cancelled.
        For i As Integer = 0 To 3
            serialize.mysettings.WorkButtons(i).OrderNumber = i + 1
            serialize.mysettings.WorkButtons(i).OCaption_Butt = "Print " & (i + 1)
            serialize.mysettings.WorkButtons(i).Otoolt_Butt = "Tip " & (i + 1)
        Next
        ' Demo user at the demo maximum. The AddButton theory expects that maximum to be 5: with 4
        ' used, one more is added; with 5 used, the add is refused.
        Registr.iniisok = True
        Registr.actualusertype = Registr.usertype.demouser
        Registr.MaxPrintButtons = Registr.maxbuttonsdemo
    End Sub

    ''' <summary>
    ''' The dialog is closed before the folder is deleted. iniisok goes back to False so the next
    ''' test in the collection starts unregistered.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If dlg IsNot Nothing AndAlso Not dlg.IsDisposed Then dlg.Close()
        Directory.Delete(dir, True)
        Registr.iniisok = False
    End Sub

    ''' <summary>
    ''' Show, not ShowDialog, keeps the test in control so it can drive the controls itself. Because
    ''' the dialog is not modal, the Answering timer, which answers only modal forms, leaves it
    ''' alone.
    ''' </summary>
    Private Sub Open()
        dlg = New fOptionb
        dlg.Show()
    End Sub

    ''' <summary>Picks the button with this SourceID in lb_buttons.</summary>
    Private Sub Pick(sourceid As Integer)
        ' SilentMode is off only while the key is set, so the selection reaches the dialog's
        ' handler as a user click would. PickingAButton relies on this to fill txtCaption and
        ' txtTooltip.
        dlg.lb_buttons.SilentMode = False
        dlg.lb_buttons.Selected_Key = sourceid.ToString
        dlg.lb_buttons.SilentMode = True
    End Sub

    ''' <summary>Clicks a check entry of a box, as its popup reports the click.</summary>
    Private Shared Sub Check(box As DalleRa.QualaRio.ComboBoxes.Combobox, key As String)
        box.CBItemStatechanged(box.GetItemByKey(key))
    End Sub

    ''' <summary>
    ''' Deserialises the file into a new Settingsm, so the assertions see what was written and not
    ''' the objects in memory.
    ''' </summary>
    Private Function Saved() As Settingsm
        Dim s As Settingsm = Nothing
        serialize.streamfromfile_without_xml_overwrite(settingsfile, s)
        Return s
    End Function

    ''' <summary>
    ''' Counts the buttons in use, meaning those with OrderNumber above 0, in TempButtons, the copy
    ''' the dialog edits.
    ''' </summary>
    Private Shared Function UsedButtons() As Integer
        Return serialize.mysettings.TempButtons.Count(Function(b) b.OrderNumber > 0)
    End Function

    <Fact>
    Public Sub Ok_SavesTheCaptionTheLanguageAndTheToolbarStyle()
        Open()
        Pick(2)
        dlg.txtCaption.Text = "Renamed"
        dlg.cbo_langsett.Selected_Key = "0"
        dlg.cbo_toolbarart.Selected_Key = "short"
        ' Answering lists every modal dialog it answered. An empty list means OK saved and closed
        ' without asking anything.
        Assert.Empty(Answering(Sub() dlg.cmdOK.PerformClick(), "", "OK"))
        Assert.True(dlg.IsDisposed)
        Dim s = Saved()
        Assert.Equal("Renamed", s.WorkButtons.First(Function(b) b.SourceID = 2).OCaption_Butt)
        ' Language key "0" is expected to arrive as xenglish, and toolbar key "short" as
        ' UseSmalToolbar = True.
        Assert.Equal(Settingsm.languages.xenglish, s.mygeneralsett.UILanguage)
        Assert.True(s.UseSmalToolbar)
        Assert.DoesNotContain("ERROR", serialize.mylog.GetAllMessageAsString)
    End Sub

    <Fact>
    Public Sub Cancel_SavesAndKeepsNothing()
        Open()
        Pick(2)
        dlg.txtCaption.Text = "Renamed"
        ' A nested part of the temp button, as the editor's pages write them.
        serialize.mysettings.TempButtons.First(Function(b) b.SourceID = 2).pdfsettings.SaveAs_exportpath = "C:\out"
        ' Cancel must discard both the caption and the nested pdfsettings change. The assertions
        ' check WorkButtons, not TempButtons, so neither edit may leak back.
        dlg.cmdAbort.PerformClick()
        Assert.True(dlg.IsDisposed)
        Assert.False(File.Exists(settingsfile))
        Assert.Equal("Print 2", serialize.mysettings.WorkButtons(1).OCaption_Butt)
        Assert.Equal("", serialize.mysettings.WorkButtons(1).pdfsettings.SaveAs_exportpath)
    End Sub

    <Fact>
    Public Sub Ok_WithoutTheSaveRight_KeepsTheEditsUnsaved()
        ' Without the save right, OK still copies the edit into WorkButtons but writes no file.
        serialize.UserSettings.Userauth.ALLOW_Save_SETTINGS = False
        Open()
        Pick(2)
        dlg.txtCaption.Text = "Renamed"
        dlg.cmdOK.PerformClick()
        Assert.False(File.Exists(settingsfile))
        Assert.Equal("Renamed", serialize.mysettings.WorkButtons.First(Function(b) b.SourceID = 2).OCaption_Butt)
    End Sub

    <Fact>
    Public Sub PickingAButton_ShowsItsFields()
        Open()
        Pick(3)
        Assert.Equal("Print 3", dlg.txtCaption.Text)
        Assert.Equal("Tip 3", dlg.txtTooltip.Text)
    End Sub

    <Theory>
    <InlineData(4, 5)>
    <InlineData(5, 5)>
    Public Sub AddButton_IsRefusedBeyondMaxPrintButtons(used As Integer, expected As Integer)
        ' With used = 5 the fifth button gets OrderNumber 5. With used = 4 it gets 0, so the add
        ' fills it and ends at 5. Either way, 5 buttons remain in TempButtons and in the list.
        serialize.mysettings.WorkButtons(4).OrderNumber = If(used = 5, 5, 0)
        Open()
        Check(dlg.cbo_aufgaben, "addbutton")
        Assert.Equal(expected, UsedButtons())
        Assert.Equal(expected, dlg.lb_buttons.Items.Count)
    End Sub

    <Fact>
    Public Sub DeleteButton_RemovesIt()
        Open()
        Pick(2)
        ' Deleting asks exactly one confirmation, answered "Yes". Afterwards key "2" is gone
        ' (index -1) and the selection falls to the first button, "Print 1".
        Dim seen = Answering(Sub() Check(dlg.cbo_aufgaben, "delbutton"), "", "Yes")
        Assert.Single(seen)
        Assert.Equal(3, UsedButtons())
        Assert.Equal(-1, dlg.lb_buttons.GetIndexByKey("2"))
        Assert.Equal("Print 1", dlg.txtCaption.Text)
    End Sub

    <Fact>
    Public Sub ChangePos_MovesTheButtonToTheTypedPosition()
        Open()
        Pick(4)
        ' The input dialog gets "1" and OK. Moving button 4 to position 1 shifts the others down,
        ' giving the keys 4, 1, 2, 3, and its OrderNumber becomes 1.
        Answering(Sub() Check(dlg.cbo_aufgaben, "changepos"), "1", "OK")
        Assert.Equal({"4", "1", "2", "3"}, dlg.lb_buttons.Items.Cast(Of DalleRa.QualaRio.FluentModule.MyListItems).Select(Function(x) x.Key))
        Assert.Equal(1, serialize.mysettings.TempButtons.First(Function(b) b.SourceID = 4).OrderNumber)
    End Sub

    <Fact>
    Public Sub FoldMarkTypes_OnlyOneStaysChecked()
        Open()
        Pick(1)
        ' Check only reports a click, so the entry's state is set first, as the popup would set
        ' it. The handler must then clear falt_27mm when falt_45mm is clicked.
        dlg.cb_falzm.IsChecked("falt_27mm") = True
        Check(dlg.cb_falzm, "falt_27mm")
        dlg.cb_falzm.IsChecked("falt_45mm") = True
        Check(dlg.cb_falzm, "falt_45mm")
        Assert.False(dlg.cb_falzm.IsChecked("falt_27mm"))
        Assert.True(dlg.cb_falzm.IsChecked("falt_45mm"))
    End Sub

    <Fact>
    Public Sub ToolbarCaption_ReachesTheSettings()
        Open()
        ' The "standprint" entry asks for a caption, here "OFF". The test expects it in
        ' StandPrintButtonBez after the dialog's OK.
        Answering(Sub() Check(dlg.cbo_toolbarart, "standprint"), "OFF", "OK")
        dlg.cmdOK.PerformClick()
        Assert.Equal("OFF", serialize.mysettings.StandPrintButtonBez)
    End Sub

    <Fact>
    Public Sub RegisterCreatedFromTheDialog_ExistsAndHandsOut1()
        Open()
        ' The stamps page, the last group of OutBar1, clicked as the mouse does.
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dlg.OutBar1, {New MouseEventArgs(MouseButtons.Left, 1, 10, dlg.OutBar1.ClientSize.Height - 5, 0)})
        ' Adds a stamp whose design is UniqueNumber; the next line finds it by that design.
        Check(dlg.cbo_aufgabenst, "addbuttonNr")
        ' The file dialog of "sqllitefile" is not driven; the file is named on the new stamp.
        serialize.mysettings.TempStamps.First(Function(s) s.stampdesign = Settingsm.stampdesigne.UniqueNumber).Numernkreis.Con_File_Path = Path.Combine(dir, "Numbers.wnd")
        dlg.cbo_NrFormate.LBItemSelchanged(dlg.cbo_NrFormate.GetItemByKey("N1"))
        ' Creating the register shows one modal dialog, answered OK. After that, the new register
        ' must hand out "001" first and the create button must be hidden.
        Assert.Single(Answering(Sub() dlg.btn_creatnummernkreis.PerformClick(), "", "OK"))
        Dim reg As New regndb("Numbers", dir, regndb.dbtype.filebasedSqlLite)
        Assert.True(reg.DB_Exists())
        Assert.True(reg.OpenDBInfo())
        Assert.Equal("001", reg.GetNextNumber(Now))
        Assert.False(dlg.btn_creatnummernkreis.Visible)
        Assert.DoesNotContain("ERROR", serialize.mylog.GetAllMessageAsString)
    End Sub

    <Fact>
    Public Sub WrongUnlockCode_StaysDemo()
        Open()
        ' The wrong code is still stored in myregcodeuniqueId, but the user stays a demo user and
        ' cbo_reg falls back to "trial".
        Answering(Sub() Check(dlg.cbo_reg, "inscode"), "123456789", "OK")
        Assert.Equal("123456789", serialize.mysettings.mygeneralsett.myregcodeuniqueId)
        Assert.Equal(Registr.usertype.demouser, Registr.actualusertype)
        Assert.Equal("trial", dlg.cbo_reg.Selected_Key)
    End Sub

    <Fact>
    Public Sub Free_SwitchesToTheFreeEditionAndItsThreeButtons()
        Open()
        Check(dlg.cbo_reg, "free")
        Assert.Equal(Registr.usertype.freehomeuser, Registr.actualusertype)
        Assert.Equal("free", dlg.cbo_reg.Selected_Key)
        ' After the switch to free, the add is refused, so the 4 buttons already in use stay 4.
        Check(dlg.cbo_aufgaben, "addbutton")
        Assert.Equal(4, UsedButtons())
    End Sub
End Class
