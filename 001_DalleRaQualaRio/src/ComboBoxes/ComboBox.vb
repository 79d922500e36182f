' Owner-drawn list box that works as a drop-down. Its own Items hold only the one entry being
' shown, while every selectable entry lives in a separate ListBoxes.Listbox popup. The popup is
' created here, attached to this control's parent and placed just below the box. A click, Enter,
' Space or Escape toggles the popup; when it closes, its selected entry replaces the shown one and
' ListboxItemSelectedChanged is raised. Lookups, check states, keys and styles are passed straight
' to the popup, and its item events are re-raised from this control. myData is scratch storage
' shared by drawing, measuring and selection, and lastclickactopen carries the open state between
' the popup's LostFocus and this control's Click.
Namespace ComboBoxes
<System.ComponentModel.ToolboxItem(True), System.ComponentModel.DefaultEvent("ListboxItemSelectedChanged")> _
Partial Public Class Combobox
    Inherits ListBox

    ''' <summary>
    ''' Image list for entries drawn from their normal images; the ImageList property hands this
    ''' same instance to the popup so both draw the same pictures.
    ''' </summary>
    Dim _myImagelist As New ImageList
    ''' <summary>
    ''' Image list DrawItem uses for entries whose UseToolboxIcon is set; it is filled only through
    ''' ImageList_NonListboxItems.
    ''' </summary>
    Dim _mySysImagelist As New ImageList

    ''' <summary>
    ''' Text from the popup's GetOPtionstring, refreshed on UpdateParentDescription, on close and on
    ''' a SelectedIndex set; DrawItem appends it to the title or the description depending on the
    ''' swap flags.
    ''' </summary>
    Friend AdditionalOptionDescription As String
    ''' <summary>
    ''' Height given to the popup each time it opens; 200 pixels unless PopupListHeight changes it.
    ''' </summary>
    Dim _PopupBoxHeight As Integer
    Dim _DoPopupBitmap As Bitmap = Nothing
    ''' <summary>
    ''' Factor applied to the arrow bitmap's width in DrawItem; 1 draws it at its own pixel size.
    ''' </summary>
    Dim _DoPopupImageScaling As Single = 1
    Dim _AdditionalTitelInfo As String = ""
    Dim _AdditionalOptionInfo As String = ""
    ''' <summary>
    ''' Style shared with the popup; DrawItem and MeasureItem read row heights, fonts and text
    ''' offsets from it.
    ''' </summary>
    Dim Mystyle As FluentModule.Myliststyle
    ''' <summary>
    ''' Scratch item reused by drawing, measuring, selection and key updates; between calls it holds
    ''' whatever the last of these touched.
    ''' </summary>
    Dim myData As New FluentModule.MyListItems("", "", 0, "", 0, 0, FluentModule.ItemType.ListboxItem)
    ''' <summary>
    ''' Holds every entry; it is created in buildcombo, so the pass-through members can use it as
    ''' soon as the constructor has run.
    ''' </summary>
    Public PopupList As ListBoxes.Listbox
    ''' <summary>
    ''' True while the pointer is over the box; DrawItem then draws the row in the Mouseover state.
    ''' </summary>
    Dim Mousein As Boolean = False
    ''' <summary>
    ''' When set, DrawItem draws the description text in the title position and the title below it.
    ''' Neither swap flag repaints when it changes.
    ''' </summary>
    Public SwapTitelDescription As Boolean = False
    ''' <summary>
    ''' When set, and SwapTitelDescription is not, the option text follows the title instead of the
    ''' description.
    ''' </summary>
    Public SwapCheckInfosToTitel As Boolean = False
    ''' <summary>
    ''' Raised when a list entry becomes the shown one: forwarded from the popup, on closing, and
    ''' from SelectedIndex when SilentMode is off.
    ''' </summary>
    Public Event ListboxItemSelectedChanged(ByVal current As FluentModule.MyListItems)
    Public Event CheckboxItemStateChanged(ByVal current As FluentModule.MyListItems)
    Public Event OptionItemStateChanged(ByVal current As FluentModule.MyListItems)

    Sub New()
        InitializeComponent()
        ' Variable owner draw makes WinForms call MeasureItem and DrawItem for each row, so the
        ' row height follows the item type and the style.
        Me.DrawMode = DrawMode.OwnerDrawVariable
        _PopupBoxHeight = 200
        _DoPopupBitmap = My.Resources.cbo_pfeil
        _DoPopupImageScaling = 1
        ' Makes the bitmap's white pixels transparent so only the arrow shape shows over the row
        ' background.
        _DoPopupBitmap.MakeTransparent(Color.White)
        ' Placeholder with empty texts, so the box has a row to draw before anything is chosen.
        Dim infoitm As New MyListItems("", "", 0, "", 0, 1, FluentModule.ItemType.ListboxItem)
        Me.Items.Add(infoitm)
        buildcombo()

    End Sub
    ''' <summary>
    ''' Creates the popup hidden and subscribes to its events; it gets no parent here, because
    ''' _handlepopupbox attaches it to this control's parent on each open.
    ''' </summary>
    Private Sub buildcombo()

        PopupList = New ListBoxes.Listbox
        PopupList.Visible = False
        PopupList.ParentList = True
        ' This is the width at construction time; _handlepopupbox sets it again on every open.
        PopupList.Width = Me.Width
        PopupList.Height = _PopupBoxHeight
        PopupList.ImageList = Me.ImageList

        AddHandler PopupList.UpdateParentDescription, AddressOf Updatedescription
        AddHandler PopupList.PoupClosed, AddressOf PopupClosing
        AddHandler PopupList.LostFocus, AddressOf PopupLostFocus
        AddHandler PopupList.ListboxItemSelectedChanged, AddressOf LBItemSelchanged
        AddHandler PopupList.CheckboxItemStateChanged, AddressOf CBItemStatechanged
        AddHandler PopupList.OptionItemStateChanged, AddressOf OpItemStatechanged
    End Sub

    ''' <summary>
    ''' Called through the popup's UpdateParentDescription; repaints so changed option text shows in
    ''' the box while the popup is still open.
    ''' </summary>
    Private Sub updatedescription()
        AdditionalOptionDescription = PopupList.GetOPtionstring
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Handles the popup's close event. With break set, the shown entry stays as it was. Otherwise,
    ''' when the popup has a selection, that entry replaces the one in this box's Items, and dofocus
    ''' and doraiseevent decide whether focus returns here and whether the event is raised.
    ''' Exceptions are swallowed.
    ''' </summary>
    Private Sub PopupClosing(ByVal break As Boolean, ByVal doraiseevent As Boolean, ByVal dofocus As Boolean)
        Try
            ' The popup closes, so the next click on the box opens it again.
            lastclickactopen = False
            If break Then
                Me.Refresh()
                Me.Focus()
                Exit Sub
            End If

            ' A negative index means nothing is selected in the popup, so the shown entry is left
            ' unchanged.
            If PopupList.CurrentSelectedItem >= 0 Then
                ' Clearing first keeps the box at one item, which DrawItem and SetItemByKey read
                ' as index 0.
                Me.Items.Clear()
                AdditionalOptionDescription = PopupList.GetOPtionstring
                myData = PopupList.Items.Item(PopupList.CurrentSelectedItem)
                Me.Items.Add(myData)
                If dofocus Then
                    Me.Refresh()
                    Me.Focus()
                End If

                If doraiseevent Then
                    RaiseEvent ListboxItemSelectedChanged(myData)
                End If

            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Handles the popup losing focus by hiding it, taking focus back and clearing the hover state.
    ''' </summary>
    Private Sub PopupLostFocus(ByVal sender As Object, ByVal e As EventArgs)
        ' Only a mouse press on this box keeps the record of the open popup, so that the box's Click
        ' closes it. Focus taken by anything else, such as a modal window, has closed it already.
        If MouseButtons = MouseButtons.None OrElse Not ClientRectangle.Contains(PointToClient(MousePosition)) Then lastclickactopen = False
        Me.Focus()
        Mousein = False

        PopupList.Visible = False


    End Sub

    Private Sub Combobox_LostFocus(sender As Object, e As System.EventArgs) Handles MyBase.LostFocus
        ' Opening the popup moves focus into it, so without this check the box losing focus would
        ' hide the popup it just opened. Mono raises LostFocus before the popup counts as Focused,
        ' so the popup being shown is checked as well.
        If Not PopupList.Focused And Not PopupList.Visible Then

            PopupList.Visible = False
            Mousein = False

            ' Clearing this makes the next click on the box open the popup.
            lastclickactopen = False

            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Re-raises the popup's selection event from this control so callers subscribe only to the
    ''' combo box; exceptions thrown by their handlers are swallowed.
    ''' </summary>
    Public Sub LBItemSelchanged(ByVal Current As MyListItems)
        Try
            RaiseEvent ListboxItemSelectedChanged(Current)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same forwarding for the state changes of check items.
    ''' </summary>
    Public Sub CBItemStatechanged(ByVal Current As MyListItems)
        Try
            RaiseEvent CheckboxItemStateChanged(Current)
        Catch ex As Exception

        End Try
    End Sub

    Public Sub OpItemStatechanged(ByVal Current As MyListItems)
        Try
            RaiseEvent OptionItemStateChanged(Current)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Text appended to the title in DrawItem, or to the description text when SwapTitelDescription
    ''' is set; setting it repaints at once.
    ''' </summary>
    <ComponentModel.Browsable(False)> <ComponentModel.Bindable(False)> <System.ComponentModel.DefaultValue("")> Public Property AdditionalTitelInfo As String
        Get
            Return _AdditionalTitelInfo
        End Get
        Set(value As String)
            _AdditionalTitelInfo = value
            Me.Refresh()
        End Set
    End Property
    ''' <summary>
    ''' Text appended after the option text, wherever that text is drawn; setting it repaints at
    ''' once.
    ''' </summary>
    <ComponentModel.Browsable(False)> <ComponentModel.Bindable(False)> <System.ComponentModel.DefaultValue("")> Public Property AdditionalOptionInfo As String
        Get
            Return _AdditionalOptionInfo
        End Get
        Set(value As String)
            _AdditionalOptionInfo = value
            Me.Refresh()
        End Set
    End Property

    ''' <summary>
    ''' The setter hands the same list to the popup, so rows in the box and in the popup draw from
    ''' one source.
    ''' </summary>
    <ComponentModel.Browsable(False)> <ComponentModel.Bindable(False)> Public Property ImageList() As ImageList
        Get
            Return _myImagelist
        End Get
        Set(Value As ImageList)
            _myImagelist = Value
            PopupList.ImageList = Me.ImageList
        End Set
    End Property

    ''' <summary>
    ''' The getter reads the popup's list, but DrawItem draws from _mySysImagelist, which only this
    ''' setter fills.
    ''' </summary>
    <ComponentModel.Browsable(False)> <ComponentModel.Bindable(False)> Public Property ImageList_NonListboxItems As ImageList
        Get
            Return PopupList.ImageList_NonListboxItems
        End Get
        Set(value As ImageList)
            PopupList.ImageList_NonListboxItems = value
            _mySysImagelist = value
        End Set
    End Property
    ''' <summary>
    ''' The setter pushes the style into the popup; nothing repaints until the next draw.
    ''' </summary>
    <ComponentModel.Browsable(False)> <ComponentModel.Bindable(False)> Public Property Style As FluentModule.Myliststyle
        Get
            Return Mystyle
        End Get
        Set(value As FluentModule.Myliststyle)
            Mystyle = value
            PopupList.Style = Mystyle
        End Set
    End Property
    Dim _silentmode As Boolean = True
    ''' <summary>
    ''' Defaults to True, so setting SelectedIndex changes the shown entry without raising
    ''' ListboxItemSelectedChanged. The value is also passed to the popup.
    ''' </summary>
    <ComponentModel.Browsable(False)> <ComponentModel.Bindable(False)> <System.ComponentModel.DefaultValue(True)> Public Property SilentMode As Boolean
        Get
            Return _silentmode
        End Get
        Set(value As Boolean)
            _silentmode = value
            PopupList.SilentMode = value
        End Set
    End Property
    ''' <summary>
    ''' Applied to the popup at once, and reapplied by _handlepopupbox on each open.
    ''' </summary>
    <ComponentModel.Browsable(False)> <ComponentModel.Bindable(False)> Public Property PopupListHeight() As Integer
        Get
            Return _PopupBoxHeight
        End Get
        Set(Value As Integer)
            _PopupBoxHeight = Value
            PopupList.Height = _PopupBoxHeight
        End Set
    End Property
    ''' <summary>
    ''' Default property, so combo(key) reads or sets the check state of the popup entry with that
    ''' key.
    ''' </summary>
    <ComponentModel.Browsable(False)> <ComponentModel.Bindable(False)> Default Public Property IsChecked(key As String) As Boolean
        Get
            Return PopupList.IsChecked(key)
        End Get
        Set(value As Boolean)
            PopupList.IsChecked(key) = value
        End Set
    End Property
    <ComponentModel.Browsable(False)> <ComponentModel.Bindable(False)> Public Property IsCheckedState(key As String) As optionstate
        Get
            Return PopupList.IsCheckedState(key)
        End Get
        Set(Value As optionstate)
            PopupList.IsCheckedState(key) = Value
        End Set
    End Property
    <ComponentModel.Browsable(False)> <ComponentModel.Bindable(False)> <System.ComponentModel.DefaultValue("")> Public Property Selected_Key As String
        Get
            Return PopupList.Selected_Key
        End Get
        Set(value As String)
            PopupList.Selected_Key = value
        End Set
    End Property
    <ComponentModel.Browsable(False)> <ComponentModel.Bindable(False)> <System.ComponentModel.DefaultValue("")> Public Property Selected_Titel() As String

        Get
            Return PopupList.Selected_Titel
        End Get
        Set(Value As String)
            PopupList.Selected_Titel = Value
        End Set


    End Property
    Public Function GetIndexByTitel(ByVal Titel As String) As Integer
        Return PopupList.GetIndexByTitel(Titel)
    End Function

    Public Function GetIndexByKey(ByVal Key As String) As Integer
        Return PopupList.GetIndexByKey(Key)
    End Function

    Public Function GetDescriptionByKey(ByVal Key As String) As String
        Return PopupList.GetDescriptionByKey(Key)
    End Function

    Public Function SetDescriptionByKey(ByVal Key As String, ByVal NewDescription As String) As Boolean
        Return PopupList.SetDescriptionByKey(Key, NewDescription)


    End Function
    ''' <summary>
    ''' Reads and writes the popup's selection, not this box's Items, which this class keeps to the
    ''' one shown entry. The setter ignores -1, an empty popup and any index at or past the popup's
    ''' count, and acts only on list entries: if Value 1 points at a check item, nothing changes.
    ''' Other negative values make the lookup throw, which is swallowed.
    ''' </summary>
    <ComponentModel.Browsable(False)> <ComponentModel.Bindable(False)> <System.ComponentModel.DefaultValue(-1)> Public Overrides Property SelectedIndex() As Integer
        Get

            Return PopupList.CurrentSelectedItem
        End Get
        Set(Value As Integer)
            Try
                If Value = -1 Then Exit Property
                If PopupList.Items.Count = 0 Then Exit Property
                If Value < PopupList.Items.Count Then
                    ' myData is overwritten here even when the entry turns out not to be a list
                    ' entry.
                    myData = PopupList.Items.Item(Value)
                    If myData.ItemType = FluentModule.ItemType.ListboxItem Then

                        PopupList.CurrentSelectedItem = Value
                        PopupList.SetSelected(Value, True)
                        Me.Items.Clear()
                        AdditionalOptionDescription = PopupList.GetOPtionstring
                        Me.Items.Add(myData)
                        ' Raised only after both the popup and the box hold the new entry.
                        If Not _silentmode Then RaiseEvent ListboxItemSelectedChanged(myData)

                    End If
                End If
            Catch ex As Exception
            End Try
        End Set
    End Property

    ''' <summary>
    ''' If the popup lookup throws, the local is returned unassigned, holding its type's default
    ''' value.
    ''' </summary>
    Public Function GetItemByKey(ByVal Key As String) As FluentModule.MyListItems
        Dim _retde As FluentModule.MyListItems
        Try

            _retde = PopupList.GetItemByKey(Key)
        Catch ex As Exception
        End Try
        Return _retde
    End Function

    ''' <summary>
    ''' Updates the entry in the popup and, when the shown entry has the same key, replaces that one
    ''' too. The new item takes over the old one's drawn rectangle, and that rectangle is
    ''' invalidated so the box repaints. If the box holds no item, reading index 0 throws and False
    ''' is returned before the popup is touched.
    ''' </summary>
    Public Function SetItemByKey(ByVal Key As String, ByVal Newitem As FluentModule.MyListItems) As Boolean
        Try
            myData = Me.Items.Item(0)
            If myData.Key = Key Then
                'definig the current location as last location of mouseover 
                'a redraw in the scrool are will not happen
                Newitem.lastmouseoverdrawn = myData.lastmouseoverdrawn
                Me.Items.Item(0) = Newitem
                Me.Invalidate(myData.lastmouseoverdrawn)

            End If
            Return PopupList.SetItemByKey(Key, Newitem)
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function SetVisibleByKey(ByVal Key As String, ByVal Visible As Boolean) As Boolean
        Return PopupList.SetVisibleByKey(Key, Visible)
    End Function


    Public Function ItemIsVisibleByKey(ByVal Key As String) As Boolean

        Return PopupList.ItemIsVisibleByKey(Key)
    End Function


    Public Function RemoveItemByKey(ByVal Key As String) As Boolean
        Return PopupList.RemoveItemByKey(Key)
    End Function

    ''' <summary>
    ''' Rebuilds the popup's item list from a copy of itself so that every entry is added again. The
    ''' selection is then restored by key, not by index. Errors show a message box.
    ''' </summary>
    Public Sub RefreshALL()
        Try

            Dim SelectedKey As String = ""
            If Not IsNothing(PopupList.SelectedItem) Then
                myData = PopupList.SelectedItem
                SelectedKey = myData.Key
            End If
            With PopupList
                ' For an empty popup the upper bound is -1, which gives an empty array, so the
                ' rebuild adds nothing.
                Dim objArray(.Items.Count - 1) As Object
                .Items.CopyTo(objArray, 0)

                ' BeginUpdate and EndUpdate hold back repainting while the list is emptied and
                ' refilled.
                .BeginUpdate()
                .Items.Clear()
                .Items.AddRange(objArray)
                .EndUpdate()

            End With
            If Not SelectedKey = "" Then

                ' Every entry whose key matches is passed to SetSelected.
                For sel_ind As Integer = 0 To PopupList.Items.Count - 1


                    myData = PopupList.Items.Item(sel_ind)

                    If myData.Key = SelectedKey Then PopupList.SetSelected(sel_ind, True)

                Next
            End If
        Catch ex As Exception
            MsgBox("DalleRa Err 012.03")
        End Try
    End Sub


    ''' <summary>
    ''' Paints the box's single row in four separate Try blocks: background and image, popup arrow,
    ''' texts, and focus rectangle. A failure in one part still lets the later parts draw, while a
    ''' negative index ends the whole paint. Nothing is painted in design mode.
    ''' </summary>
    Private Sub DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles MyBase.DrawItem

        If Not Me.DesignMode Then

            Dim lastImageIndex As Integer = 0
            Dim myitemstyle As FluentModule.DrawItemStyle = Nothing
            Try
                If e.Index < 0 Then Exit Sub

                myData = Items.Item(e.Index)

                myitemstyle = Mystyle.ListItemStyle
                lastImageIndex = myData.ImageIndex
                'definig the current location as last location of mouseover 
                'a redraw in the scrool are will not happen
                myData.lastmouseoverdrawn = e.Bounds

                Dim myDrawstate As FluentModule.drawstate
                ' Focus or an open popup highlights the row whatever the pointer does; the hover
                ' flag is cleared here and set again only by the next MouseEnter.
                If Me.Focused Or PopupList.Visible Then
                    Mousein = False
                    myDrawstate = FluentModule.drawstate.Mouseover
                ElseIf Mousein Then
                    myDrawstate = FluentModule.drawstate.Mouseover
                Else
                    myDrawstate = FluentModule.drawstate.none
                End If


                ' Info entries always draw in the InfoRow state, whatever the focus or hover.
                If myData.ItemType = FluentModule.ItemType.InfoItem Then
                    myDrawstate = FluentModule.drawstate.InfoRow
                End If
                Dim myimagelist As ImageList
                If Not (myData.UseToolboxIcon) Then
                    myimagelist = _myImagelist
                Else
                    myimagelist = _mySysImagelist
                End If

                Dim CItemRec As New Rectangle(e.Bounds.Left, e.Bounds.Top, e.Bounds.Width, e.Bounds.Height)
                Using bgbrush As Brush = FluentModule.createBrush(Mystyle, e.Bounds, myDrawstate)
                    e.Graphics.FillRectangle(bgbrush, e.Bounds)
                End Using

                'draw image
                If (lastImageIndex <= myimagelist.Images.Count) And (lastImageIndex >= 0) Then
                    Dim imgscale As Single = myData.ImageScaling

                    ' Centres the scaled image in a square as tall as the row. ItemHeight 40,
                    ' image width 32 and scaling 0.5 give (40 - 16) / 2 = 12, so the image is
                    ' drawn 16 by 16 at x = 12 and 12 pixels below the row top. The x offset is
                    ' measured from the control's left edge, not from e.Bounds.Left.
                    Dim imgposition As Integer = (myitemstyle.ItemHeight - myimagelist.Images.Item(lastImageIndex).Width * imgscale) / 2
                    Dim imgRect As New Rectangle(imgposition, e.Bounds.Top + imgposition,
                           myitemstyle.ItemHeight - imgposition - imgposition,
                           myitemstyle.ItemHeight - imgposition - imgposition)
                    e.Graphics.DrawImage(myimagelist.Images.Item(lastImageIndex), imgRect)

                End If
            Catch ex As Exception

            End Try
            Try

                ' A Nothing bitmap, as left by SetPopupImage when given Nothing, skips the arrow.
                If Not IsNothing(_DoPopupBitmap) Then
                    Dim paintImageScaling As Single = Me.Height / _DoPopupBitmap.Height
                    ' The arrow's size comes from the scaling set through SetPopupImageScaling.
                    paintImageScaling = _DoPopupImageScaling

                    ' The arrow is drawn as a square sized from the bitmap width, placed at the
                    ' row's right edge and centred on the control height. Height 30, bitmap width
                    ' 16 and scaling 1 give a 16 by 16 square, 7 pixels below the row top.
                    Dim paintImageheight As Integer = _DoPopupBitmap.Width * paintImageScaling
                    Dim paintImageposition As Integer = (Me.Height - paintImageheight) / 2

                    Dim paintrect = New Rectangle(e.Bounds.Width - paintImageheight, e.Bounds.Top + paintImageposition,
                                                  paintImageheight, paintImageheight)


                    e.Graphics.DrawImage(_DoPopupBitmap, paintrect)
                End If

            Catch ex As Exception
            End Try
            Try
                'description

                Dim Titelstring As String = ""
                Dim DescriptionString = ""

                ' Chooses one of three layouts. Without flags the option text follows the
                ' description. With SwapCheckInfosToTitel it follows the title. With
                ' SwapTitelDescription the description and option text go in the title position
                ' and the title goes below; SwapCheckInfosToTitel is then ignored.
                If Not SwapTitelDescription Then
                    If Not SwapCheckInfosToTitel Then
                        Titelstring = myData.Titel & _AdditionalTitelInfo
                        DescriptionString = myData.Description & AdditionalOptionDescription & _AdditionalOptionInfo
                    Else
                        Titelstring = myData.Titel & AdditionalOptionDescription & _AdditionalTitelInfo
                        DescriptionString = myData.Description & _AdditionalOptionInfo
                    End If
                Else
                    DescriptionString = myData.Titel & _AdditionalTitelInfo
                    Titelstring = myData.Description & AdditionalOptionDescription & _AdditionalOptionInfo
                End If

                ' All text uses the system window-text colour, whatever the draw state.
                Dim myBrush As Brush = SystemBrushes.WindowText
                ' Text starts to the right of the image area; its vertical places come from the
                ' style's TextTop values.
                e.Graphics.DrawString(Titelstring, myitemstyle.DrawingFont, myBrush, e.Bounds.Left + myitemstyle.ImageAreaWidth, e.Bounds.Top + myitemstyle.TextTop)
                'description
                If myitemstyle.DescrStyle.visible Then
                    e.Graphics.DrawString(DescriptionString, myitemstyle.DescrStyle.DrawingFont, myBrush, e.Bounds.Left + myitemstyle.ImageAreaWidth, e.Bounds.Top + myitemstyle.DescrStyle.TextTop)
                End If
            Catch ex As Exception
            End Try
            Try
                If (e.State And DrawItemState.Focus) = DrawItemState.Focus Then e.DrawFocusRectangle()
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Gives each row the height that its item type's style asks for; an item type not listed keeps
    ''' the default height. The width is always the control width.
    ''' </summary>
    Private Sub ListBox1_MeasureItem(sender As Object, e As System.Windows.Forms.MeasureItemEventArgs) Handles Me.MeasureItem
        If Not Me.DesignMode Then
            Try
                If e.Index < 0 Then Exit Sub
                myData = Items.Item(e.Index)
                Select Case myData.ItemType
                    Case FluentModule.ItemType.ListboxItem
                        e.ItemHeight = Mystyle.ListItemStyle.ItemHeight
                    Case FluentModule.ItemType.CheckItem, FluentModule.ItemType.OptionItem, FluentModule.ItemType.TristateCheckItem
                        e.ItemHeight = Mystyle.OptionStyle.ItemHeight
                    Case FluentModule.ItemType.InfoItem
                        e.ItemHeight = Mystyle.InfoStyle.ItemHeight
                End Select
                e.ItemWidth = Me.Width
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' True after a click opened the popup and until it closes; a click opens when this is False
    ''' and closes when it is True. Trace: a press on the box while the popup is open makes the
    ''' popup lose focus. PopupLostFocus hides it but keeps this True, because the button is down
    ''' inside the box. Click then passes False, so the popup stays closed instead of reopening.
    ''' </summary>
    Dim lastclickactopen As Boolean = False
    Private Sub WPB_LIST_Click(sender As Object, e As EventArgs) Handles Me.Click
        _handlepopupbox(Not lastclickactopen)
    End Sub

    ''' <summary>
    ''' handlepopupbox does not read its argument, so Enter, Space and Escape all toggle the popup
    ''' according to whether it is visible.
    ''' </summary>
    Private Sub WPB_LIST_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then handlepopupbox(False)
            If e.KeyChar = ChrW(Keys.Space) Then handlepopupbox(False)
            If e.KeyChar = ChrW(Keys.Escape) Then handlepopupbox(True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds a selectable entry to the popup only; the box shows it once it is chosen. The third
    ''' constructor value is 0 and the image index goes in the fifth place, as in the other list and
    ''' info adders.
    ''' </summary>
    Public Sub AddListboxItem(ByVal Titel As String, ByVal Description As String, ByVal Imageindex As Integer, ByVal Key As String)
        Try
            Dim myData As New MyListItems(Titel, Description, 0, Key, Imageindex, 1, FluentModule.ItemType.ListboxItem)
            PopupList.Items.Add(myData)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub AddListboxItem(ByVal Titel As String, ByVal Description As String, ByVal Imageindex As Integer, ByVal Key As String, ImageScaling As Single)
        Try
            Dim myData As New MyListItems(Titel, Description, 0, Key, Imageindex, ImageScaling, FluentModule.ItemType.ListboxItem)
            PopupList.Items.Add(myData)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same as AddListboxItem, but the entry is marked hidden and drawn from the normal image list.
    ''' </summary>
    Public Sub AddListboxItemhiddeen(ByVal Titel As String, ByVal Description As String, ByVal Imageindex As Integer, ByVal Key As String, ImageScaling As Single)
        Try
            Dim myData As New MyListItems(Titel, Description, 0, Key, Imageindex, ImageScaling, FluentModule.ItemType.ListboxItem)
            myData.hidden = True
            myData.UseToolboxIcon = False
            PopupList.Items.Add(myData)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The entry draws from the ImageList_NonListboxItems images, because DrawItem picks that list
    ''' when UseToolboxIcon is set.
    ''' </summary>
    Public Sub AddListboxItemToolIcon(ByVal Titel As String, ByVal Description As String, ByVal Imageindex As Integer, ByVal Key As String, ImageScaling As Single)
        Try
            Dim myData As New MyListItems(Titel, Description, 0, Key, Imageindex, ImageScaling, FluentModule.ItemType.ListboxItem)
            myData.hidden = False
            myData.UseToolboxIcon = True
            PopupList.Items.Add(myData)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Info entries draw in the InfoRow state and take the InfoStyle height; SelectedIndex will not
    ''' select them.
    ''' </summary>
    Public Sub AddInfoItem(ByVal Titel As String, ByVal Description As String, ByVal InfoImageindex As Integer, ByVal Key As String, ImageScaling As Single)
        Try
            Dim myData As New MyListItems(Titel, Description, 0, Key, InfoImageindex, ImageScaling, FluentModule.ItemType.InfoItem)
            PopupList.Items.Add(myData)
        Catch ex As Exception
        End Try
    End Sub
    Public Sub AddInfoItem(ByVal Titel As String, ByVal Description As String, ByVal InfoImageindex As Integer, ByVal Key As String, ImageScaling As Single, Hidden As Boolean)
        Try
            Dim myData As New MyListItems(Titel, Description, 0, Key, InfoImageindex, ImageScaling, FluentModule.ItemType.InfoItem, False, "", "", Hidden)
            PopupList.Items.Add(myData)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Check entries take a checked and an unchecked image index and start in CheckedState. They
    ''' are measured with OptionStyle and cannot become the shown entry through SelectedIndex.
    ''' </summary>
    Public Sub AddCheckItem(ByVal Titel As String, ByVal Description As String, ByVal CheckedImageindex As Integer, ByVal Key As String, ByVal UnCheckedImageindex As Integer, ByVal CheckedState As Boolean, ImageScaling As Single)
        Try
            Dim myData As New MyListItems(Titel, Description, CheckedImageindex, Key, UnCheckedImageindex, ImageScaling, FluentModule.ItemType.CheckItem, CheckedState)
            PopupList.Items.Add(myData)
        Catch ex As Exception
        End Try
    End Sub
    Public Sub AddCheckItem(ByVal Titel As String, ByVal Description As String, ByVal CheckedImageindex As Integer, ByVal Key As String, ByVal UnCheckedImageindex As Integer, ByVal CheckedState As Boolean, ImageScaling As Single, CheckedDescription As String, UncheckedDescription As String, Hidden As Boolean)
        Try
            Dim myData As New MyListItems(Titel, Description, CheckedImageindex, Key, UnCheckedImageindex, ImageScaling, FluentModule.ItemType.CheckItem, CheckedState, CheckedDescription, UncheckedDescription, Hidden)
            PopupList.Items.Add(myData)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Takes an optionstate instead of a Boolean, plus an image index for the undefined state.
    ''' </summary>
    Public Sub AddTristateCheckItem(ByVal Titel As String, ByVal Description As String, ByVal CheckedImageindex As Integer, ByVal Key As String, ByVal UnCheckedImageindex As Integer, ByVal CheckedState As optionstate, ImageScaling As Single, ByVal CheckedDescription As String, ByVal UncheckedDescription As String, Hidden As Boolean, UndefinedImageindex As Integer)
        Try
            Dim myData As New MyListItems(Titel, Description, CheckedImageindex, Key, UnCheckedImageindex, ImageScaling, FluentModule.ItemType.TristateCheckItem, CheckedState, CheckedDescription, UncheckedDescription, Hidden, UndefinedImageindex)
            PopupList.Items.Add(myData)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Built like a check entry but with the OptionItem type; its changes arrive through
    ''' OptionItemStateChanged.
    ''' </summary>
    Public Sub AddOptionItem(ByVal Titel As String, ByVal Description As String, ByVal CheckedImageindex As Integer, ByVal Key As String, ByVal UnCheckedImageindex As Integer, ByVal CheckedState As Boolean, ImageScaling As Single)
        Try
            Dim myData As New MyListItems(Titel, Description, CheckedImageindex, Key, UnCheckedImageindex, ImageScaling, FluentModule.ItemType.OptionItem, CheckedState)
            PopupList.Items.Add(myData)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Also supplies texts for the checked and unchecked states, and the entry is never hidden.
    ''' </summary>
    Public Sub AddOptionItem(ByVal Titel As String, ByVal Description As String, ByVal CheckedImageindex As Integer, ByVal Key As String, ByVal UnCheckedImageindex As Integer, ByVal CheckedState As Boolean, ImageScaling As Single, ByVal CheckedDescription As String, ByVal UncheckedDescription As String)
        Try
            Dim myData As New MyListItems(Titel, Description, CheckedImageindex, Key, UnCheckedImageindex, ImageScaling, FluentModule.ItemType.OptionItem, CheckedState, CheckedDescription, UncheckedDescription, False)
            PopupList.Items.Add(myData)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' MakeTransparent alters the given bitmap itself, so the caller's bitmap loses its white
    ''' pixels too. The box does not repaint here.
    ''' </summary>
    Public Sub SetPopupImage(ByVal NewBitmap As Bitmap)
        Try
            _DoPopupBitmap = NewBitmap
            _DoPopupBitmap.MakeTransparent(Color.White)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Takes effect the next time the row is painted.
    ''' </summary>
    Public Sub SetPopupImageScaling(ByVal Scale As Single)
        _DoPopupImageScaling = Scale
    End Sub


    ''' <summary>
    ''' Empties both lists. The box then draws nothing until a selection puts an entry back, and
    ''' SetItemByKey returns False until then.
    ''' </summary>
    Public Sub ClearAll()
        Me.Items.Clear()
        PopupList.Items.Clear()

    End Sub

    Public Sub UncheckALL()
        PopupList.UncheckALL()

    End Sub

    ''' <summary>
    ''' Opens the popup only when it is closed, because handlepopupbox would close an open one.
    ''' </summary>
    Public Sub PopupChild()
        Try
            If Not IsNothing(PopupList) Then
                If Not PopupList.Visible Then
                    handlepopupbox(False)
                End If
            End If

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Toggles the popup according to whether it is visible.
    ''' </summary>
    Private Sub handlepopupbox(ByVal break As Boolean)
        Try
            If PopupList.Visible Then
                _handlepopupbox(False)

            Else
                _handlepopupbox(True)
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Opens or closes the popup and keeps lastclickactopen in step with it.
    ''' </summary>
    Private Sub _handlepopupbox(ByVal Makevisible As Boolean)
        Try
            ' Location is in the parent's coordinates, which match the popup's new parent:
            ' Location (10, 50) with Height 24 places the popup at (10, 76), 2 pixels below the
            ' box.
            Dim pos As Point = New Point(Me.Location.X, Me.Location.Y + Me.Height + 2)

            If Not IsNothing(PopupList) Then
                If Not Makevisible Then
                    lastclickactopen = False
                    PopupList.Visible = False
                    PopupList.ParentList = True
                    Me.Focus()

                Else
                    lastclickactopen = True
                    ' As a sibling of this control, the popup is not clipped to this control's
                    ' bounds; BringToFront keeps other siblings from covering it.
                    PopupList.Parent = Me.Parent
                    PopupList.Location = pos
                    PopupList.Width = Me.Width
                    PopupList.Height = _PopupBoxHeight
                    PopupList.Visible = True
                    PopupList.BringToFront()
                    ' Focus moves into the popup; Combobox_LostFocus checks for this, and
                    ' PopupLostFocus uses the popup losing it to close the popup.
                    PopupList.Focus()

                    ' Reselects the stored choice and clears any old hover highlight in the popup.
                    PopupList.SelectedIndex = PopupList.CurrentSelectedItem
                    PopupList.mouseoveritem = -1
                    PopupList.ParentList = True
                End If
            End If

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' The box shows one entry and has nothing to scroll. Mono's own wheel handler (ListBox.Scroll)
    ''' sets its scroll bar below its minimum when that entry is taller than the box.
    ''' </summary>
    Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
    End Sub

    ''' <summary>
    ''' Sets the hover flag and repaints so the row shows the Mouseover state.
    ''' </summary>
    Private Sub Combobox_MouseEnter(sender As Object, e As System.EventArgs) Handles MyBase.MouseEnter
        Mousein = True

        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Clears the hover flag; the row stays highlighted only while the box has focus or the popup
    ''' is open.
    ''' </summary>
    Private Sub Combobox_MouseLeave(sender As Object, e As System.EventArgs) Handles MyBase.MouseLeave
        Mousein = False
        Me.Refresh()
    End Sub


End Class
End Namespace
