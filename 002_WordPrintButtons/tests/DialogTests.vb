Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Xunit
Imports WordPrintButtons
Imports DalleRa.QualaRio.FluentModule

''' <summary>
''' The options dialog fOptionb over a Settingsm with three buttons (two printers and a PDF export)
''' and three stamps (two drawn, one number register), opened as the settings button opens it.
''' The OutBars are clicked where a user clicks; handlers that no control calls yet are reached by
''' name, as the dialog calls them.
''' </summary>
<Collection("WPB module state")>
Public Class DialogTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temp folder with a unique name, so register files and saved
    ''' settings never collide between runs; Dispose deletes it.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "wpbdialog_" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' Captured at construction so that Dispose can restore the runner's context after Open has
    ''' replaced it with a WinForms one.
    ''' </summary>
    Private ReadOnly savedcontext As SynchronizationContext = SynchronizationContext.Current
    ''' <summary>
    ''' Assigned only by Open, so it stays Nothing in tests that never open the dialog; Dispose
    ''' checks for that before disposing.
    ''' </summary>
    Private frm As fOptionb

    ''' <summary>
    ''' Resets the shared module state the dialog reads (log, user settings, settings, licence
    ''' fields) and shapes three buttons and three stamps. The tests share one Collection, so they
    ''' run one after another and do not overwrite these shared fields under each other.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(dir)
        ' A fresh log, so that the ERROR check after opening sees only what this test caused.
        serialize.mylog = New logvalues()
        serialize.UserSettings = New serialize.XMLSettings(True)
        serialize.mysettings = New Settingsm
        Registr.MaxPrintButtons = 5
        Registr.actualusertype = Registr.usertype.demouser
        Dim s As Settingsm = serialize.mysettings
        ' The third entry is empty because button 3 becomes a PDF export below and needs no
        ' printer.
        Dim printers() As String = {"Label_Printer", "Office_Laser", ""}
        For i As Integer = 0 To 2
            ' OrderNumber runs 1 to 3, and the captions and stamp names set here are what
            ' ViewButton and ViewStamp search by.
            s.WorkButtons(i).OrderNumber = i + 1
            s.WorkButtons(i).OCaption_Butt = "Button " & (i + 1)
            s.WorkButtons(i).PAction = Settingsm.printaktion.Directprint
            s.WorkButtons(i).PName_Butt = printers(i)
            s.WorkStamps(i).OrderNumber = i + 1
            s.WorkStamps(i).stampname = "Stamp " & (i + 1)
            s.WorkStamps(i).stamptext = "COPY " & (i + 1)
        Next
        s.WorkButtons(2).PAction = Settingsm.printaktion.CreatePDF
        ' OStamps_Butt is a comma-terminated list of stamp indexes: "1," gives button 1 the second
        ' stamp, which RefrListStamp's test expects as the checked key "1".
        s.WorkButtons(0).OStamps_Butt = "1,"
        ' Stamp 3 becomes a number-register stamp whose register file lies in the temp folder, so
        ' a register created there under the same name is the one the dialog shows.
        With s.WorkStamps(2)
            .stampdesign = Settingsm.stampdesigne.UniqueNumber
            .Numernkreis.Con_File_Path = Path.Combine(dir, "Invoices.wnd")
            .Numernkreis.NK_Typ = regndb.globadbtype.continuenumber
            ' Four zero-padded digits: with a start offset of 10, the preview reads RE-0010.
            .Numernkreis.NK_Format = "RE-<N_04_0>"
        End With
    End Sub

    ''' <summary>
    ''' The form is disposed first, then the context is restored, and only then is the folder
    ''' deleted, so nothing of the form still holds files in it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If frm IsNot Nothing Then frm.Dispose()
        SynchronizationContext.SetSynchronizationContext(savedcontext)
        Directory.Delete(dir, True)
    End Sub

#Region "Helpers"
    Private Function Open() As fOptionb
        ' The WinForms context must be in place before the form is built, so that work the form
        ' posts through it runs on this thread when Pump calls DoEvents.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext)
        frm = New fOptionb
        frm.Show()
        ' Pumping lets the form's loading messages run before the test reads any control.
        Pump(300)
        Return frm
    End Function

    ''' <summary>
    ''' Processes window messages in rounds of about 20 ms until the wall-clock deadline passes; 300
    ''' ms gives roughly 15 rounds.
    ''' </summary>
    Private Shared Sub Pump(ms As Integer)
        Dim until As Date = Now.AddMilliseconds(ms)
        While Now < until
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    Private Function Run(name As String, ParamArray args() As Object) As Object
        ' Reaches a private instance method by name. A missing name makes GetMethod return Nothing
        ' and the call fail; exceptions thrown inside come back wrapped in
        ' TargetInvocationException.
        Return GetType(fOptionb).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, args)
    End Function

    Private Function Field(name As String) As Object
        ' Reads a private instance field of the open form; a wrong name fails the same way as in
        ' Run.
        Return GetType(fOptionb).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)
    End Function

    ''' <summary>A left click on the header (group) or the menu item (item) of an OutBar, numbered from 0.</summary>
    Private Shared Sub Click(bar As sevSoft.OutBar, rect As String, index As Integer)
        ' Asks the bar for the private rectangle of the given header or item and targets a point 5
        ' pixels inside its top-left corner, so the click lands on that index.
        Dim r As Rectangle = CType(GetType(sevSoft.OutBar).GetMethod(rect, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {index}), Rectangle)
        ' OnMouseClick is called directly, so no real mouse, window position or screen is needed.
        GetType(sevSoft.OutBar).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 5, 0)})
        Pump(100)
    End Sub

    ''' <summary>Opens the button editor on the temp button with this caption, as picking it in lb_buttons does.</summary>
    Private Function ViewButton(caption As String) As Settingsm.WPButton
        ' The button page (OutBar1 header 1) is shown first, so the editor panels exist as they do
        ' when a user picks from the list.
        Click(frm.OutBar1, "HeaderRect", 1)
        ' FindIndex gives -1 when no caption matches, and TempButtons(-1) then throws. The index
        ' into TempButtons is what SetNewViewedButton takes.
        Dim index As Integer = Array.FindIndex(serialize.mysettings.TempButtons, Function(b) b.OCaption_Butt = caption)
        Run("SetNewViewedButton", index)
        Return serialize.mysettings.TempButtons(index)
    End Function

    ''' <summary>Picks the stamp with this name in lb_buttonsst.</summary>
    Private Function ViewStamp(name As String) As Settingsm.WPStamp
        ' First throws when no stamp has this name; the dialog works on TempStamps, not on
        ' WorkStamps.
        Dim st As Settingsm.WPStamp = serialize.mysettings.TempStamps.First(Function(x) x.stampname = name)
        ' SilentMode is turned off only around the key change, so that the change is handled as a
        ' pick; it is switched back on right after.
        frm.lb_buttonsst.SilentMode = False
        frm.lb_buttonsst.Selected_Key = st.SourceID.ToString
        frm.lb_buttonsst.SilentMode = True
        Return st
    End Function

    Private Shared Function Keys(box As DalleRa.QualaRio.ComboBoxes.Combobox) As List(Of String)
        ' Keys come back in display order, including placeholder rows such as "view" and empty
        ' separators.
        Return box.PopupList.Items.Cast(Of MyListItems).Select(Function(x) x.Key).ToList()
    End Function

    Private Shared Function ViewText(box As DalleRa.QualaRio.ComboBoxes.Combobox) As String
        ' The "view" row holds the summary text that the refresh_ methods rebuild from the checked
        ' items.
        Return box.GetDescriptionByKey("view")
    End Function
#End Region

#Region "The dialog's jobs"
    <Fact>
    Public Sub OpensWithItsListsFilledAndNoErrorInTheLog()
        Open()
        ' The printer list may still be filling after Open returns, so the test waits for a known
        ' queue before reading the log.
        WaitFor(Function() Keys(frm.lstListPrinter1).Contains("Office_Laser"))
        Assert.DoesNotContain("ERROR", serialize.mylog.GetAllMessageAsString)
        ' Three buttons and three stamps, as shaped in the constructor.
        Assert.Equal(3, frm.lb_buttons.Items.Count)
        Assert.Equal(3, frm.lb_buttonsst.Items.Count)
        ' The settings page is the one showing right after opening.
        Assert.True(frm.pnl_settings.Visible)
    End Sub

    <Fact>
    Public Sub OutBarClicksShowEveryPage()
        Open()
        ViewButton("Button 2")
        Assert.True(frm.pnl_buttons.Visible And frm.pnl_anzeige.Visible, "step 1")
        ' On OutBar2, header 1 shows the printer page and header 2 the document page.
        Click(frm.OutBar2, "HeaderRect", 1)
        Assert.True(frm.pnl_printer.Visible, "step 2")
        Click(frm.OutBar2, "HeaderRect", 2)
        Assert.True(frm.pnl_dokument.Visible And Not frm.pnl_printer.Visible, "step 3")
        ' Button 3 is a PDF export, so the same header 2 now shows the PDF page instead of the
        ' document page.
        ViewButton("Button 3")
        Click(frm.OutBar2, "HeaderRect", 2)
        Assert.True(frm.pnl_pdf.Visible, "step 4")
        ' OutBar1 header 2 opens the stamp pages and hides the button view.
        Click(frm.OutBar1, "HeaderRect", 2)
        Assert.True(frm.pnl_stampsausw.Visible And frm.pnl_stamps.Visible And Not frm.pnl_anzeige.Visible, "step 5")
        ViewStamp("Stamp 3")
        ' A smaller child index is higher in the z-order, so the register panel must lie in front
        ' of the stamp panel.
        Assert.True(frm.Pnl_NummernA.Visible And frm.Controls.GetChildIndex(frm.Pnl_NummernA) < frm.Controls.GetChildIndex(frm.pnl_stamps), "step 6")
        ' Header 0 is opened first, because its items (1 the log, 0 the settings) can only be
        ' clicked once it is open.
        Click(frm.OutBar1, "HeaderRect", 0)
        Click(frm.OutBar1, "ItemRect", 1)
        Assert.True(frm.pnl_logtxt.Visible, "step 7")
        Click(frm.OutBar1, "ItemRect", 0)
        Assert.True(frm.pnl_settings.Visible And Not frm.pnl_logtxt.Visible, "step 8")
    End Sub

    <Fact>
    Public Sub TypedCaptionReachesItsTempButton()
        Open()
        Dim b = ViewButton("Button 1")
        Pump(300)
        ' Control.OnClick is protected, so it is reached by reflection; it is raised once before
        ' and once after the text is typed.
        Dim onclick As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        onclick.Invoke(frm.txtCaption, {EventArgs.Empty})
        ' The private _mybox field holds the inner WinForms text box that carries what is typed.
        Dim edit = CType(GetType(DalleRa.QualaRio.TextBoxes.TextBox).GetField("_mybox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm.txtCaption), System.Windows.Forms.TextBox)
        edit.Text = "Invoice"
        onclick.Invoke(frm.txtCaption, {EventArgs.Empty})
        ' The list row keyed by the button's SourceID shows the new caption at once.
        Assert.Equal("Invoice", frm.lb_buttons.GetItemByKey(b.SourceID.ToString).Titel)
        ViewButton("Button 2")
        ' The caption reaches the temp button by the time another button is viewed.
        Assert.Equal("Invoice", b.OCaption_Butt)
    End Sub

    <Fact>
    Public Sub SplitCountTypedIntoAnEmptySplitReachesTheSettingsWithOK()
        Dim s As Settingsm = serialize.mysettings
        ' OK saves to this path, so it must point into the temp folder; the reload test reads the
        ' same file back.
        s.loadavepathb = Path.Combine(dir, "my.wpb")
        Open()
        ViewButton("Button 1")
        Click(frm.OutBar2, "HeaderRect", 2)
        ' An empty split shows 0 before anything is typed.
        Assert.Equal(0D, frm.txtsplitDok.Value)
        ' Focus enters the box and then moves to OK before the click, as it does when a user types
        ' and clicks OK.
        frm.txtsplitDok.Focus()
        frm.txtsplitDok.Text = "2"
        frm.cmdOK.Focus()
        Pump(100)
        frm.cmdOK.PerformClick()
        ' Read from WorkButtons, not TempButtons: the value must reach the settings through OK.
        Assert.Equal(2, s.WorkButtons.First(Function(b) b.OCaption_Butt = "Button 1").SplittAfterPages)
    End Sub

    <Fact>
    Public Sub StampEditReachesItsTempStampWithAPreview()
        Open()
        Click(frm.OutBar1, "HeaderRect", 2)
        Dim st = ViewStamp("Stamp 1")
        ' Edits go into the controls; viewing another stamp is what carries them into st.
        frm.txt_stamptext.Text = "PAID"
        frm.trb_stampangel.Value = 30
        ViewStamp("Stamp 2")
        Assert.Equal("PAID", st.stamptext)
        Assert.Equal(30, st.stampangel)
        ' The preview image is drawn later, so it is polled for.
        WaitFor(Function() frm.pic_stamppreview.Image IsNot Nothing)
    End Sub

    <Fact>
    Public Sub ChosenPrinterFillsItsTrays()
        Open()
        WaitFor(Function() Keys(frm.lstListPrinter1).Contains("Office_Laser"))
        Dim b = ViewButton("Button 1")
        Click(frm.OutBar2, "HeaderRect", 1)
        ' The check is set and its state-change handler is called separately, as for every
        ' checkable list in these tests.
        frm.lstListFirstPageTray2.IsChecked("setfpt") = True
        frm.lstListFirstPageTray2.CBItemStatechanged(frm.lstListFirstPageTray2.GetItemByKey("setfpt"))
        ' Picking the printer writes its name into the button and leads to its tray lists being
        ' filled.
        frm.lstListPrinter1.LBItemSelchanged(frm.lstListPrinter1.GetItemByKey("Office_Laser"))
        Assert.Equal("Office_Laser", b.PName_Butt)
        ' The trays of Office_Laser appear only after the pick, so both tray lists are polled
        ' until the named trays show up.
        WaitFor(Function() frm.lstListFirstPageTray2.PopupList.Items.Cast(Of MyListItems).Any(Function(x) x.Titel = "Tray 2") And
                           frm.lstListOtherPageTray3.PopupList.Items.Cast(Of MyListItems).Any(Function(x) x.Titel = "Manual Feed"))
    End Sub

    <Fact>
    Public Sub ProtectionAndCaptionsEditedInTheDialogReachTheSettingsOnlyWithOK()
        Dim s As Settingsm = serialize.mysettings
        s.loadavepathb = Path.Combine(dir, "my.wpb")
        ' Each call opens a new dialog and makes the same three edits; the two texts passed to
        ' Answering are the reply and the pressed key for the prompt that the handler raises.
        Dim edit = Sub()
                       Open()
                       frm.cbo_protdoc.IsChecked("unprotext") = True
                       frm.cbo_protdoc.CBItemStatechanged(frm.cbo_protdoc.GetItemByKey("unprotext"))
                       Answering(Sub() frm.cbo_protdoc.CBItemStatechanged(frm.cbo_protdoc.GetItemByKey("defpasswords")), "secret", "OK")
                       Answering(Sub() frm.cbo_toolbarart.CBItemStatechanged(frm.cbo_toolbarart.GetItemByKey("stamp")), "Mark", "OK")
                   End Sub
        edit()
        ' Abort must leave all three settings as they were: unprotect off, no passwords, and the
        ' stamp button caption "Stempel".
        frm.cmdAbort.PerformClick()
        Assert.Equal({"False", "", "Stempel"}, {s.Do_Unprotect.ToString, s.Do_Unprotect_Passwords, s.Stampbuttonbez})
        edit()
        ' The same edits followed by OK carry all three values into the settings.
        frm.cmdOK.PerformClick()
        Assert.Equal({"True", "secret", "Mark"}, {s.Do_Unprotect.ToString, s.Do_Unprotect_Passwords, s.Stampbuttonbez})
    End Sub

    <Fact>
    Public Sub ButtonsKeepTheirStampsAcrossADeleteOKAndANewStart()
        Dim s As Settingsm = serialize.mysettings
        s.loadavepathb = Path.Combine(dir, "my.wpb")
        ' Button 1 uses stamps 0 and 1 (Stamp 1, Stamp 2), and button 2 uses stamp 2 (Stamp 3).
        s.WorkButtons(0).OStamps_Butt = "0,1,"
        s.WorkButtons(1).OStamps_Butt = "2,"
        Open()
        ViewButton("Button 1")
        Click(frm.OutBar1, "HeaderRect", 2)
        ViewStamp("Stamp 1")
        ' Deletes the viewed Stamp 1 from the stamp task list and confirms with Yes.
        Answering(Sub() frm.cbo_aufgabenst.CBItemStatechanged(frm.cbo_aufgabenst.GetItemByKey("delbutton")), "", "Yes")
        ' The stamp preview's timer runs on; closing the dialog waits while it is drawing.
        Pump(300)
        ' isintimer False means the preview is not drawing at the moment OK closes the dialog.
        Assert.False(CBool(Field("isintimer")))
        frm.cmdOK.PerformClick()
        ' The saved file is read back and external buttons are bound again, as at a new start.
        serialize.Streamfromfile_WithXMLOverwrite(s.loadavepathb, serialize.mysettings)
        serialize.loadandbindexternalbuttons()
        Dim w As Settingsm = serialize.mysettings
        ' Maps a button's index list to stamp names, skipping the empty entry after the last
        ' comma. After the delete, Button 1's list must name only Stamp 2, and Button 2's must
        ' still name Stamp 3, even though that stamp's index moved down by one.
        Dim names = Function(caption As String) String.Join(",", Split(w.WorkButtons.First(Function(b) b.OCaption_Butt = caption).OStamps_Butt, ",").Where(Function(k) k <> "").Select(Function(k) w.WorkStamps(CInt(k)).stampname))
        Assert.Equal("Stamp 2", names("Button 1"))
        Assert.Equal("Stamp 3", names("Button 2"))
    End Sub
#End Region

#Region "The nine methods"
    <Fact>
    Public Sub RefrListStamp_ListsUsedStampsByIndexAndKeepsChecks()
        Open()
        ViewButton("Button 1")
        ' "view" heads the list, empty keys are separators, each stamp is listed by its index, and
        ' the manual and off entries close the list.
        Assert.Equal({"view", "", "0", "1", "2", "", "manualstamps", "stampsoff"}, Keys(frm.txtStamp))
        Assert.True(frm.txtStamp.IsChecked("1"))
        frm.txtStamp.SetDescriptionByKey("manualstamps", "Draft")
        ' With OrderNumber 0, stamp 3 leaves the list, so key "2" disappears on the rebuild.
        serialize.mysettings.TempStamps(2).OrderNumber = 0
        Run("RefrListStamp")
        Assert.DoesNotContain("2", Keys(frm.txtStamp))
        ' The rebuild keeps existing checks and a changed description.
        Assert.True(frm.txtStamp.IsChecked("1"))
        Assert.Equal("Draft", frm.txtStamp.GetDescriptionByKey("manualstamps"))
    End Sub

    <Fact>
    Public Sub RefrListNAeButt_OffersTheOtherButtonsBySourceID()
        Dim b3 = serialize.mysettings.WorkButtons(2)
        ' PNextButt holds the SourceID of the button that runs next.
        serialize.mysettings.WorkButtons(0).PNextButt = b3.SourceID
        Open()
        Dim b1 = ViewButton("Button 1")
        Assert.Equal(b3.SourceID.ToString, frm.lstNaeButton.Selected_Key)
        ' The viewed button is not offered as its own next button, and the "0" entry comes first.
        Assert.DoesNotContain(b1.SourceID.ToString, Keys(frm.lstNaeButton))
        Assert.Equal("0", Keys(frm.lstNaeButton)(0))
    End Sub

    <Fact>
    Public Sub RefreshCboFalzm_ShowsTheMarksThatAreStored()
        Open()
        ViewButton("Button 1")
        For Each key In {"falt_45mm", "falt_xxmm", "falt_entf", "kopf_aus", "kopf_ein"}
            frm.cb_falzm.IsChecked(key) = True
        Next
        Run("refresh_cbo_Falzm")
        ' The expected summary is built from the same language entries, with "; " between the two
        ' groups.
        Assert.Equal("; " & Getlangtext(4624) & Getlangtext(4621) & Getlangtext(4623) & "; " & Getlangtext(4632) & Getlangtext(4630) & Getlangtext(4631), ViewText(frm.cb_falzm))
        frm.cb_falzm.IsChecked("falt_45mm") = False
        Run("refresh_cbo_Falzm")
        ' With the 45 mm mark unchecked, the text names the page split "105 / 210" instead.
        Assert.StartsWith("; " & Getlangtext(4624) & "105 / 210" & Getlangtext(4622), ViewText(frm.cb_falzm))
    End Sub

    <Fact>
    Public Sub RefreshCboProtdoc_ShowsTheChecksAndMasksThePasswords()
        serialize.mysettings.Do_Unprotect_Passwords = "abc"
        Open()
        ' With nothing checked, the summary is a single language entry.
        Assert.Equal(Getlangtext(844), ViewText(frm.cbo_protdoc))
        frm.cbo_protdoc.IsChecked("unprotext") = True
        frm.cbo_protdoc.IsChecked("restoresecure") = True
        Run("refresh_cbo_protdoc")
        ' The password is shown as *** and never in clear.
        Assert.Equal(Getlangtext(841) & "; " & Getlangtext(842) & ": ***; " & Getlangtext(843), ViewText(frm.cbo_protdoc))
    End Sub

    <Fact>
    Public Sub RefreshCboAccess_TakesTheProtectionIntoTheDialogsCopy()
        Open()
        Assert.Equal(48, frm.cbo_access.GetItemByKey("view").ImageIndex)
        frm.cbo_access.IsChecked("protect") = True
        Run("refresh_cbo_access")
        ' The protect check goes into the dialog's private copy, not into the settings.
        Assert.True(CBool(Field("temp_MySettingsusepassword")))
        ' The image of the "view" row changes from 48 to 47 when protection is on.
        Assert.Equal(47, frm.cbo_access.GetItemByKey("view").ImageIndex)
        Assert.Equal(Getlangtext(507), ViewText(frm.cbo_access))
    End Sub

    <Fact>
    Public Sub RefreshCboNrconnection_StoresTheChosenStorage()
        Open()
        Click(frm.OutBar1, "HeaderRect", 2)
        Dim st = ViewStamp("Stamp 3")
        ' A new register first shows the file storage entry followed by ": ".
        Assert.StartsWith(Getlangtext(4830) & ": ", ViewText(frm.cbo_Nrconnection))
        st.Numernkreis.Con_Server_Tabelname = "Invoices"
        frm.cbo_Nrconnection.IsChecked("10") = False
        ' Unchecking key "10" and checking "20" switches the storage to mssql, and the summary
        ' ends with the table name.
        frm.cbo_Nrconnection.IsChecked("20") = True
        Run("refresh_cbo_Nrconnection")
        Assert.Equal(Settingsm.NRConnextiontypes.mssql, st.Numernkreis.Con_Type)
        Assert.Equal(Getlangtext(4831) & ": " & Getlangtext(4832) & " Invoices", ViewText(frm.cbo_Nrconnection))
        frm.cbo_Nrconnection.IsChecked("20") = False
        Run("refresh_cbo_Nrconnection")
        ' With neither key checked, Con_Type falls back to 0.
        Assert.Equal(0, CInt(st.Numernkreis.Con_Type))
    End Sub

    <Fact>
    Public Sub RefrCboHochform_WithoutCapabilitiesKeepsTheButtonsValues()
        serialize.mysettings.WorkButtons(1).OVT_Duplexing = System.Printing.Duplexing.TwoSidedLongEdge
        Open()
        Dim b = ViewButton("Button 2")
        ' Without capabilities, the combos cannot be filled from a printer.
        serialize.mysettings.TempPrintCapabilites = Nothing
        Run("Refr_cbo_hochform")
        Assert.False(frm.cbo_duplex.Enabled)
        Assert.Equal("refresh", frm.cbo_duplex.Selected_Key)
        ' Only "nozoom" is offered, and "refresh" stays selected in the disabled duplex box.
        Assert.Equal({"nozoom"}, Keys(frm.cbo_scalepagesize))
        ' Writing the viewer back must not overwrite the duplex value that the button already
        ' holds.
        Run("TempButtonToFromViewer", False)
        Assert.Equal(System.Printing.Duplexing.TwoSidedLongEdge, b.OVT_Duplexing)
    End Sub

    <Fact>
    Public Sub RefrCboHochform_WithCapabilitiesShowsTheButtonsValuesAndPaperSizes()
        serialize.mysettings.WorkButtons(1).OVT_Color = System.Printing.OutputColor.Grayscale
        serialize.mysettings.WorkButtons(1).PageZoom.Name = "ISOA4"
        Open()
        ViewButton("Button 2")
        ' Capabilities are read from the Office_Laser queue before the combos are refreshed.
        serialize.mysettings.BuildTempPrintCapabilites("Office_Laser")
        Run("Refr_cbo_hochform")
        Assert.True(frm.cbo_color.Enabled)
        ' Keys are enum values written as integers, and the "refresh" row is hidden once real
        ' values exist.
        Assert.Equal(CInt(System.Printing.OutputColor.Grayscale).ToString, frm.cbo_color.Selected_Key)
        Assert.False(frm.cbo_color.ItemIsVisibleByKey("refresh"))
        Assert.Equal("ISOA4", frm.cbo_scalepagesize.Selected_Key)
        Assert.Contains("NorthAmericaLetter", Keys(frm.cbo_scalepagesize))
    End Sub

    <Fact>
    Public Sub UserAccessview_LocksTheEditorForExternalButtons()
        serialize.mysettings.WorkButtons(1).IsExternalWP = True
        Open()
        ViewButton("Button 2")
        ' An external button locks all four editor panels; viewing a normal button unlocks them
        ' again.
        Assert.False(frm.pnl_anzeige.Enabled Or frm.pnl_printer.Enabled Or frm.pnl_dokument.Enabled Or frm.pnl_pdf.Enabled)
        ViewButton("Button 1")
        Assert.True(frm.pnl_anzeige.Enabled And frm.pnl_printer.Enabled And frm.pnl_dokument.Enabled And frm.pnl_pdf.Enabled)
    End Sub

    <Fact>
    Public Sub NummernkreisDopreview_NewRegisterShowsItsFirstNumber()
        With serialize.mysettings.WorkStamps(2).Numernkreis
            ' The start offset of 10 in the four-digit format gives RE-0010.
            .Opt_StartnummerO = True
            .Opt_Offsetwert = 10
        End With
        Open()
        Click(frm.OutBar1, "HeaderRect", 2)
        ViewStamp("Stamp 3")
        Assert.Equal("RE-0010", frm.lbl_previewnummernkreis.Text)
    End Sub

    <Fact>
    Public Sub NummernkreisDopreview_ExistingRegisterShowsItsNextNumber()
        ' Creates the register file that stamp 3 points to (Invoices.wnd in the temp folder) and
        ' draws two numbers from it with step 5.
        Dim r As New regndb("Invoices", dir, regndb.dbtype.filebasedSqlLite)
        r.DB_CreateIfNotExists()
        r.DB_CreateTable()
        r.DBInfos.dbtype = regndb.globadbtype.continuenumber
        r.DBInfos.RGnFormat = "NR<N_03_0>"
        r.DBInfos.dbIncrementStep = 5
        r.OpenDBInfo()
        Assert.Equal("NR001", r.GetNextNumber(Now))
        Assert.Equal("NR006", r.GetNextNumber(Now))
        Open()
        Click(frm.OutBar1, "HeaderRect", 2)
        ViewStamp("Stamp 3")
        ' After NR001 and NR006, the preview shows NR011.
        Assert.Equal("NR011", frm.lbl_previewnummernkreis.Text)
    End Sub
#End Region

End Class
