Imports DalleRa.QualaRio
Imports DalleRa.QualaRio.ComboBoxes
Imports Xunit

''' <summary>
''' The Combobox, Listbox and TextBox as a user works them: open the popup, click rows, type text.
''' </summary>
Public Class ControlsTests

    ''' <summary>
    ''' The rows land in this order: 0 info, 1 a4, 2 letter, 3 bold (unchecked), 4 wrap (undefined),
    ''' 5 colour (checked), 6 grey. The tests below rely on these keys, indices and starting states.
    ''' </summary>
    Private Shared Function NewCombo() As Combobox
        Dim cbo As New Combobox
        cbo.AddInfoItem("Paper", "", 0, "info", 1)
        cbo.AddListboxItem("A4", "210 x 297 mm", 0, "a4")
        cbo.AddListboxItem("Letter", "8.5 x 11 in", 0, "letter")
        cbo.AddCheckItem("Bold", "", 1, "bold", 0, False, 1, "Bold", "", False)
        cbo.AddTristateCheckItem("Wrap", "", 1, "wrap", 0, optionstate.isundefined, 1, "Wrap", "No wrap", False, 2)
        cbo.AddOptionItem("Colour", "", 1, "colour", 0, True, 1, "Colour", "")
        cbo.AddOptionItem("Grey", "", 1, "grey", 0, False, 1, "Grey", "")
        Return cbo
    End Function

    <Fact>
    Public Sub PickingAnEntryInThePopupRaisesListboxItemSelectedChanged()
        Dim cbo = NewCombo()
        Using frm = Host(cbo)
            Dim picked As MyListItems = Nothing
            AddHandler cbo.ListboxItemSelectedChanged, Sub(c) picked = c
            ClickOn(cbo)
            Assert.True(cbo.PopupList.Visible)
            ClickRow(cbo.PopupList, "letter")
            Assert.Equal("letter", picked.Key)
            Assert.Equal("letter", cbo.Selected_Key)
            Assert.False(cbo.PopupList.Visible)
            ' The test expects the raised item itself, not a copy, to be the entry the combobox
            ' holds at Items(0).
            Assert.Same(picked, cbo.Items(0))
            ' one click opens the popup again
            ClickOn(cbo)
            Assert.True(cbo.PopupList.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TheMouseWheelScrollsAPopupLongerThanItShows()
        Dim cbo = NewCombo()
        Using frm = Host(cbo)
            cbo.PopupListHeight = 150
            ClickOn(cbo)
            ' OnMouseWheel is protected, so reflection calls it directly. A delta of -120 is one
            ' notch down, and a TopIndex above 0 means the popup scrolled.
            GetType(Control).GetMethod("OnMouseWheel", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cbo.PopupList, {New MouseEventArgs(MouseButtons.None, 0, 5, 5, -120)})
            Assert.True(cbo.PopupList.TopIndex > 0)
        End Using
    End Sub

    ''' <summary>
    ''' Check rows are drawn with OptionStyle, which Myliststyle gives a height of 34. Eight check
    ''' rows need 272 pixels against a popup of 214, while plain rows are set to 23.
    ''' </summary>
    <Fact>
    Public Sub TheMouseWheelScrollsAPopupWhoseRowsAreTallerThanItsListRows()
        Dim cbo As New Combobox
        Dim st As New Myliststyle(Themes.Blue)
        st.ListItemStyle.ItemHeight = 23
        cbo.Style = st
        For i As Integer = 1 To 8
            cbo.AddCheckItem("Task " & i, "", 1, "task" & i, 0, False, 1)
        Next
        Using frm = Host(cbo)
            cbo.PopupListHeight = 214
            ClickOn(cbo)
            Wheel(cbo.PopupList, -120)
            Assert.True(cbo.PopupList.TopIndex > 0)
        End Using
    End Sub

    ''' <summary>
    ''' There is no assertion here. The test passes when the wheel event over a 40-pixel box throws
    ''' nothing.
    ''' </summary>
    <Fact>
    Public Sub TheMouseWheelOverABoxLowerThanItsEntryEndsNothing()
        Dim cbo = NewCombo()
        Using frm = Host(cbo)
            ' 40 pixels, as the boxes of the options dialog: less than the entry within the border
            cbo.Height = 40
            Pump()
            Wheel(cbo, -120)
        End Using
    End Sub

    ''' <summary>
    ''' The handler opens a modal dialog that a 100 ms timer closes. The test checks that after this
    ''' nested message loop, the popup is closed and one click still opens it.
    ''' </summary>
    <Fact>
    Public Sub OneClickOpensThePopupAfterAnEntryOpenedAModalWindow()
        Dim cbo = NewCombo()
        AddHandler cbo.CheckboxItemStateChanged, Sub(c)
                                                     Using dlg As New Form, t As New Timer With {.Interval = 100, .Enabled = True}
                                                         AddHandler t.Tick, Sub() dlg.Close()
                                                         dlg.ShowDialog(cbo.FindForm())
                                                     End Using
                                                 End Sub
        Using frm = Host(cbo)
            ClickOn(cbo)
            ClickRow(cbo.PopupList, "bold")
            Assert.False(cbo.PopupList.Visible)
            ClickOn(cbo)
            Assert.True(cbo.PopupList.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub CheckingACheckItemRaisesCheckboxItemStateChanged()
        Dim cbo = NewCombo()
        Using frm = Host(cbo)
            Dim changed As MyListItems = Nothing
            AddHandler cbo.CheckboxItemStateChanged, Sub(c) changed = c
            ClickOn(cbo)
            ClickRow(cbo.PopupList, "bold")
            Assert.Equal("bold", changed.Key)
            ' The default indexer gives the check state by key. Bold started unchecked, so one
            ' click checks it.
            Assert.True(cbo("bold"))
            ' a check keeps the popup open; a second click unchecks
            Assert.True(cbo.PopupList.Visible)
            ClickRow(cbo.PopupList, "bold")
            Assert.False(cbo("bold"))
        End Using
    End Sub

    ''' <summary>
    ''' Colour loses its check when Grey is picked, and its unchecked text is empty too, so only
    ''' Grey's checked text remains, behind "; ".
    ''' </summary>
    <Fact>
    Public Sub OptionItemsRaiseOptionItemStateChangedAndShowTheirDescription()
        Dim cbo = NewCombo()
        Using frm = Host(cbo)
            Dim changed As MyListItems = Nothing
            AddHandler cbo.OptionItemStateChanged, Sub(c) changed = c
            ClickOn(cbo)
            ClickRow(cbo.PopupList, "grey")
            Assert.Equal("grey", changed.Key)
            Assert.Equal(optionstate.istrue, cbo.IsCheckedState("grey"))
            Assert.Equal(optionstate.isfalse, cbo.IsCheckedState("colour"))
            ' Wrap is undefined and adds nothing; Bold is unchecked and has no unchecked text.
            Assert.Equal("; Grey", cbo.AdditionalOptionDescription)
        End Using
    End Sub

    <Fact>
    Public Sub GetSetAndRemoveItemByKey()
        Dim cbo = NewCombo()
        Using frm = Host(cbo)
            cbo.Selected_Key = "a4"
            Dim item = cbo.GetItemByKey("a4")
            Assert.Equal("A4", item.Titel)
            ' The copy constructor gives an independent item, and With changes the title on the
            ' copy only. SetItemByKey is expected to store that very object.
            Dim changed As New MyListItems(item) With {.Titel = "A4 portrait"}
            Assert.True(cbo.SetItemByKey("a4", changed))
            Assert.Equal("A4 portrait", cbo.GetItemByKey("a4").Titel)
            Assert.Same(changed, cbo.Items(0))
            Assert.True(cbo.RemoveItemByKey("letter"))
            Assert.Null(cbo.GetItemByKey("letter"))
            ' The second removal of the same key finds nothing and returns False.
            Assert.False(cbo.RemoveItemByKey("letter"))
        End Using
    End Sub

    <Fact>
    Public Sub TheTextBoxRaisesTextChangedWithItsItem()
        Dim txt As New TextBoxes.TextBox
        txt.AddTextBoxItem("Caption", "", 0, "cap", 1)
        Using frm = Host(txt)
            Dim changed As MyListItems = Nothing
            AddHandler txt.TextChanged, Sub(c) changed = c
            ClickOn(txt)
            ' The edit box is a plain Windows Forms TextBox placed on the form. Single also
            ' asserts that there is exactly one.
            Dim edit = frm.Controls.OfType(Of System.Windows.Forms.TextBox)().Single()
            Assert.True(edit.Visible)
            Assert.Equal("Caption", edit.Text)
            ' Setting the edit text is expected to update the control's Text, raise TextChanged
            ' with the item carrying the new title, and hide the edit box.
            edit.Text = "Print 2"
            Assert.Equal("Print 2", txt.Text)
            Assert.Equal("cap", changed.Key)
            Assert.Equal("Print 2", changed.Titel)
            Assert.False(edit.Visible)
        End Using
    End Sub

    ''' <summary>
    ''' Wrap starts undefined, so three clicks go undefined, false, true, undefined.
    ''' </summary>
    <Fact>
    Public Sub ATristateRowCyclesFalseTrueUndefined()
        Dim cbo = NewCombo()
        Using frm = Host(cbo)
            ClickOn(cbo)
            ClickRow(cbo.PopupList, "wrap")
            Assert.Equal(optionstate.isfalse, cbo.IsCheckedState("wrap"))
            ClickRow(cbo.PopupList, "wrap")
            Assert.Equal(optionstate.istrue, cbo.IsCheckedState("wrap"))
            ClickRow(cbo.PopupList, "wrap")
            Assert.Equal(optionstate.isundefined, cbo.IsCheckedState("wrap"))
        End Using
    End Sub

    ''' <summary>
    ''' Colour starts checked, and clicking it unchecks it without checking Grey. No option is left
    ''' checked, and the added description is empty.
    ''' </summary>
    <Fact>
    Public Sub ClickingTheCheckedOptionLeavesNoneChecked()
        Dim cbo = NewCombo()
        Using frm = Host(cbo)
            ClickOn(cbo)
            ClickRow(cbo.PopupList, "colour")
            Assert.False(cbo("colour"))
            Assert.False(cbo("grey"))
            Assert.Equal("", cbo.AdditionalOptionDescription)
        End Using
    End Sub

    <Fact>
    Public Sub OnlyPlainRowsBecomeTheShownEntry()
        Dim cbo = NewCombo()
        Using frm = Host(cbo)
            cbo.SilentMode = False
            Dim raised As Integer = 0
            AddHandler cbo.ListboxItemSelectedChanged, Sub(c) raised += 1
            ' Index 1 (a4, a plain row) raises the event once. Index 3 (the bold check row) and
            ' index 0 (the info row) raise nothing and leave a4 shown.
            cbo.SelectedIndex = 1
            cbo.SelectedIndex = 3
            cbo.SelectedIndex = 0
            Assert.Equal(1, raised)
            Assert.Equal("a4", CType(cbo.Items(0), MyListItems).Key)
            ' a key of a check row is no selection either
            cbo.Selected_Key = "bold"
            Assert.Equal("a4", cbo.Selected_Key)
        End Using
    End Sub

    ''' <summary>
    ''' The rows are 0 info, 1 first, 2 chk. Only "first" is reported; clicking chk checks it but
    ''' leaves "first" selected.
    ''' </summary>
    <Fact>
    Public Sub AListboxIgnoresClicksOnInfoRows_AndACheckRowIsNoSelection()
        Dim lst As New ListBoxes.Listbox
        lst.AddInfoItem("Info", "", 0, "info", 1)
        lst.AddListboxItem("First", "", 0, "first")
        lst.AddCheckItem("Checked", "", 1, "chk", 0, False, 1)
        Using frm = Host(lst)
            Dim picked As New List(Of String)
            AddHandler lst.ListboxItemSelectedChanged, Sub(c) picked.Add(c.Key)
            ClickRow(lst, "first")
            ClickRow(lst, "info")
            ClickRow(lst, "chk")
            Assert.True(lst.IsChecked("chk"))
            Assert.Equal({"first"}, picked)
            Assert.Equal("first", lst.Selected_Key)
        End Using
    End Sub

    <Fact>
    Public Sub SetItemByKeyOnAnEmptyBoxFails()
        Dim cbo = NewCombo()
        Using frm = Host(cbo)
            ' After ClearAll no row has the key a4, so the replacement is refused.
            cbo.ClearAll()
            Assert.False(cbo.SetItemByKey("a4", New MyListItems()))
        End Using
    End Sub
End Class
