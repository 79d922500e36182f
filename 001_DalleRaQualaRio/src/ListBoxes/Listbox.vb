' Owner-drawn list box whose rows are FluentModule.MyListItems of four kinds: plain list rows,
' check rows (two- or three-state), option rows and info rows. Rows are added through the Add
' methods and found by Key. They are measured and painted per row from Style, whose ListItemStyle,
' OptionStyle and InfoStyle give each kind its height, fonts and text offsets. Click, Enter and
' Space go through handlepopupbox, which toggles checks, keeps one checked option across the list,
' or commits a selection; Escape cancels. With ParentList set, the list acts as a popup: it raises
' PoupClosed and UpdateParentDescription for its owner and hides when it loses focus.
Imports System.ComponentModel

Namespace ListBoxes
''' <summary>
''' DefaultEvent makes a designer double-click generate a ListboxItemSelectedChanged handler.
''' </summary>
<ToolboxItem(True), DefaultEvent("ListboxItemSelectedChanged")>
Public Class Listbox
    Inherits Windows.Forms.ListBox
    ''' <summary>
    ''' Row index under the mouse from the latest MouseMove, or -1 for none. DrawItem paints this
    ''' row as hovered, but only while the control has focus.
    ''' </summary>
    Friend mouseoveritem As Integer
    ''' <summary>
    ''' Row hovered at the previous MouseMove. Comparing it with mouseoveritem lets MouseMove
    ''' repaint only the row being left and the row being entered. -1 means there are no old bounds,
    ''' so the whole control is repainted.
    ''' </summary>
    Private mouseoveritem_old As Integer = -1
    ''' <summary>
    ''' Images for plain list rows whose UseToolboxIcon is False.
    ''' </summary>
    Private _myImagelist As New ImageList
    ''' <summary>
    ''' Images for check, option and info rows, and for plain list rows with UseToolboxIcon set.
    ''' </summary>
    Private _mySysImagelist As New ImageList
    Private Mystyle As FluentModule.Myliststyle
    ''' <summary>
    ''' Scratch row that many methods overwrite with whatever row they are handling, including the
    ''' draw and measure handlers. Its value after a call is the last row touched, not the
    ''' selection.
    ''' </summary>
    Private myData As FluentModule.MyListItems = New FluentModule.MyListItems("", "", 0, "", 0, 0, FluentModule.ItemType.ListboxItem, False, "", "", False)
    ''' <summary>
    ''' When True, the list acts as a popup for an owner control. Commits raise PoupClosed, check
    ''' and option changes raise UpdateParentDescription, and losing focus hides the list.
    ''' </summary>
    Friend ParentList As Boolean
    ''' <summary>
    ''' Committed row index, kept apart from the base selection that moves with mouse and keyboard;
    ''' -1 means nothing is committed. DrawItem marks this row with the selection box and full-size
    ''' image, and the SelectedIndex getter returns it.
    ''' </summary>
    Friend CurrentSelectedItem As Integer = -1
    Friend Event UpdateParentDescription()
    ''' <summary>
    ''' Raised by handlepopupbox, Selected_Key and Selected_Titel in popup mode. handlepopupbox
    ''' passes True for Break only when Escape was pressed.
    ''' </summary>
    Friend Event PoupClosed(ByVal Break As Boolean, ByVal doraiseevent As Boolean, ByVal dofocus As Boolean)
    ''' <summary>
    ''' Rows other than plain list rows, recorded by SpecialItems_Save and added back by
    ''' SpecialItems_Reload.
    ''' </summary>
    Dim merkesonderitems As FluentModule.MyListItems()
    Public Event ListboxItemSelectedChanged(ByVal current As FluentModule.MyListItems)
    Public Event CheckboxItemStateChanged(ByVal current As FluentModule.MyListItems)
    Public Event OptionItemStateChanged(ByVal current As FluentModule.MyListItems)
    ''' <summary>
    ''' When True (the default), Selected_Key and SelectedIndex change the selection without raising
    ''' ListboxItemSelectedChanged.
    ''' </summary>
    Private _silentmode As Boolean = True
    Private components As IContainer

    <DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'Ownerdrawlistbox
        '
        Font = New Font("Tahoma", 10, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Name = "JR_Listbox"
        Size = New Size(177, 102)
        IntegralHeight = False
        Dim aa As New Font("Tahoma", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Dim bb As New Font("Tahoma", 10, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Style = New FluentModule.Myliststyle(Font, aa, bb, FluentModule.Themes.Office2007Silver)
        DrawMode = Windows.Forms.DrawMode.OwnerDrawFixed
        myData = New FluentModule.MyListItems("", "", 0, "", 0, 1, FluentModule.ItemType.ListboxItem, False, "", "", False)
        Me.ResumeLayout(False)
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' InitializeComponent leaves DrawMode at OwnerDrawFixed. Switching to OwnerDrawVariable
        ' makes the base list ask MeasureItem for each row's height, which is how hidden rows
        ' shrink to zero and each kind gets its own height.
        DrawMode = DrawMode.OwnerDrawVariable
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposes both image lists, including ones assigned through the properties, and drops
        ' cached references. An exception here is swallowed so that MyBase.Dispose still runs.
        If disposing Then
            Try
                _myImagelist.Dispose()
                _mySysImagelist.Dispose()
                Mystyle = Nothing
                myData = Nothing
                merkesonderitems = Nothing
                If components IsNot Nothing Then components.Dispose()
            Catch ex As Exception

            End Try
        End If
        MyBase.Dispose(disposing)
    End Sub

    <Browsable(False), Bindable(False)>
    Public Property ImageList As ImageList
        Get
            Return _myImagelist
        End Get
        Set(value As ImageList)
            ' The setter only swaps the reference and does not repaint; the new images appear on
            ' the next draw.
            _myImagelist = value
        End Set
    End Property

    <Browsable(False), Bindable(False)>
    Public Property ImageList_NonListboxItems As ImageList
        Get
            Return _mySysImagelist
        End Get
        Set(value As ImageList)
            _mySysImagelist = value
        End Set
    End Property

    <Browsable(False), Bindable(False)>
    Public Property Style As FluentModule.Myliststyle
        Get
            Return Mystyle
        End Get
        Set(value As FluentModule.Myliststyle)
            ' value must not be Nothing, because its three item styles are read right after to set
            ' ItemHeight.
            Mystyle = value
            ' Rows are measured per row; the list's own scrolling still counts in ItemHeight. Under
            ' Mono that must be the tallest row, else the mouse wheel sets its scroll bar below its
            ' minimum when more rows fit by ItemHeight than the list holds.
            ItemHeight = Math.Max(value.ListItemStyle.ItemHeight, Math.Max(value.OptionStyle.ItemHeight, value.InfoStyle.ItemHeight))
        End Set
    End Property

    <Browsable(False), Bindable(False), DefaultValue(True)>
    Public Property SilentMode As Boolean
        Get
            ' Read by Selected_Key, Selected_Titel and the SelectedIndex setter.
            Return _silentmode
        End Get
        Set(value As Boolean)
            _silentmode = value
        End Set
    End Property

    ''' <summary>
    ''' Default indexer, so list(key) reads or writes a check state by Key. Plain and info rows fall
    ''' into empty cases, so for them the getter returns False and the setter does nothing. The
    ''' getter is True only for istrue, so an undefined tristate reads as False. The setter keeps
    ''' looping, so every matching check or option row is updated, each repainted within the bounds
    ''' it had when last drawn.
    ''' </summary>
    <Browsable(False), Bindable(False), DefaultValue(False)>
    Default Public Property IsChecked(ByVal key As String) As Boolean
        Get
            For Each mailData As FluentModule.MyListItems In Items
                If mailData.Key = key Then
                    Select Case mailData.ItemType
                        Case FluentModule.ItemType.ListboxItem
                        Case FluentModule.ItemType.InfoItem
                        Case Else
                            Return mailData.OptTypeSetting.itemchecked = FluentModule.optionstate.istrue
                    End Select
                End If
            Next
            Return False
        End Get
        Set(value As Boolean)
            For Each mailData As FluentModule.MyListItems In Items
                If mailData.Key = key Then
                    Select Case mailData.ItemType
                        Case FluentModule.ItemType.ListboxItem
                        Case FluentModule.ItemType.InfoItem
                        Case Else
                            If value Then
                                mailData.OptTypeSetting.itemchecked = FluentModule.optionstate.istrue
                            Else
                                mailData.OptTypeSetting.itemchecked = FluentModule.optionstate.isfalse
                            End If
                            Me.Invalidate(mailData.lastmouseoverdrawn)
                            If ParentList Then
                                RaiseEvent UpdateParentDescription()
                            End If
                    End Select
                End If
            Next
        End Set
    End Property

    ''' <summary>
    ''' Tristate-aware form. The getter returns isundefined when no check, option or tristate row
    ''' has the key. The setter writes the raw state to the first match and stops. Unlike a click
    ''' through handlepopupbox, it leaves the other option rows unchanged.
    ''' </summary>
    <Browsable(False), Bindable(False), DefaultValue(False)>
    Public Property IsCheckedState(ByVal key As String) As FluentModule.optionstate
        Get
            For Each mailData As FluentModule.MyListItems In Items
                If mailData.Key = key Then
                    Select Case mailData.ItemType
                        Case FluentModule.ItemType.CheckItem, FluentModule.ItemType.OptionItem, FluentModule.ItemType.TristateCheckItem
                            Return mailData.OptTypeSetting.itemchecked
                    End Select
                End If
            Next
            Return FluentModule.optionstate.isundefined
        End Get
        Set(value As FluentModule.optionstate)
            For Each mailData As FluentModule.MyListItems In Items
                If mailData.Key = key Then
                    Select Case mailData.ItemType
                        Case FluentModule.ItemType.CheckItem, FluentModule.ItemType.OptionItem, FluentModule.ItemType.TristateCheckItem
                            mailData.OptTypeSetting.itemchecked = value
                            Me.Invalidate(mailData.lastmouseoverdrawn)
                            If ParentList Then
                                RaiseEvent UpdateParentDescription()
                            End If
                            Exit For
                    End Select
                End If
            Next
        End Set
    End Property


    <Browsable(False), Bindable(False), DefaultValue("")>
    Public Property Selected_Key As String
        Get
            ' Returns "" when nothing is committed or the committed index is beyond the current
            ' row count.
            If CurrentSelectedItem >= 0 And CurrentSelectedItem < Items.Count Then
                myData = Items(CurrentSelectedItem)
                Return myData.Key
            Else
                Return ""
            End If
        End Get
        Set(value As String)
            ' Only plain list rows can be chosen, because GetIndexByKey skips other kinds; an
            ' unknown key changes nothing.
            Dim tmpindex As Integer = GetIndexByKey(value)
            If tmpindex >= 0 Then
                CurrentSelectedItem = tmpindex
                If CurrentSelectedItem >= 0 Then
                    ' In silent mode only CurrentSelectedItem moves: the base selection is not
                    ' updated and no event fires. A popup owner is still sent PoupClosed, with its
                    ' third argument False.
                    If Not _silentmode Then
                        SetSelected(CurrentSelectedItem, True)
                        myData = Items(CurrentSelectedItem)
                        RaiseEvent ListboxItemSelectedChanged(myData)
                    End If
                    If ParentList Then
                        RaiseEvent PoupClosed(False, False, Not _silentmode)
                    End If
                End If
            End If
        End Set
    End Property

    <Browsable(False), Bindable(False), DefaultValue("")>
    Public Property Selected_Titel As String
        Get
            If CurrentSelectedItem >= 0 AndAlso CurrentSelectedItem < Items.Count Then
                myData = Items(CurrentSelectedItem)
                Return myData.Titel
            Else
                Return ""
            End If
        End Get
        Set(value As String)
            ' Unlike Selected_Key, this setter always calls SetSelected and never raises
            ' ListboxItemSelectedChanged. SilentMode only changes the third PoupClosed argument.
            Dim tmpindex As Integer = GetIndexByTitel(value)
            If tmpindex >= 0 Then
                CurrentSelectedItem = tmpindex
                If CurrentSelectedItem >= 0 Then
                    SetSelected(CurrentSelectedItem, True)
                    If ParentList Then
                        RaiseEvent PoupClosed(False, False, Not SilentMode)
                    End If
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Every check, option and tristate row becomes isfalse, undefined tristates included. The
    ''' whole control is then repainted at once rather than row by row.
    ''' </summary>
    Public Sub UncheckALL()
        For Each Mymail As FluentModule.MyListItems In Items
            Select Case Mymail.ItemType
                Case FluentModule.ItemType.ListboxItem
                Case FluentModule.ItemType.InfoItem
                Case Else
                    Mymail.OptTypeSetting.itemchecked = FluentModule.optionstate.isfalse
            End Select
        Next
        Me.Invalidate()
        If ParentList Then
            RaiseEvent UpdateParentDescription()
        End If
    End Sub

    ''' <summary>
    ''' Returns the first plain list row whose Titel matches exactly. Check, option and info rows
    ''' are never matched, so a title found only on such a row also gives -1.
    ''' </summary>
    Public Function GetIndexByTitel(ByVal Titel$) As Integer
        For x = 0 To Items.Count - 1
            myData = Items(x)
            If myData.ItemType = FluentModule.ItemType.ListboxItem Then
                If myData.Titel = Titel Then
                    Return x
                End If
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Searches rows of every kind and returns the first match, or Nothing when the key is absent.
    ''' </summary>
    Public Function GetItemByKey(ByVal Key$) As FluentModule.MyListItems
        For x = 0 To Items.Count - 1
            myData = Items(x)
            If myData.Key = Key Then
                Return myData
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Replaces the first matching row at the same index. The repaint uses the old row's last drawn
    ''' bounds, because the new row has not been drawn yet.
    ''' </summary>
    Public Function SetItemByKey(ByVal Key$, Newitem As FluentModule.MyListItems) As Boolean
        For x = 0 To Items.Count - 1
            myData = Items(x)
            If myData.Key = Key Then
                Items(x) = Newitem
                Me.Invalidate(myData.lastmouseoverdrawn)
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Like GetIndexByTitel, this matches plain list rows only; Selected_Key relies on that to
    ''' refuse other kinds.
    ''' </summary>
    Public Function GetIndexByKey(ByVal Key$) As Integer
        For x = 0 To Items.Count - 1
            myData = Items(x)
            If myData.ItemType = FluentModule.ItemType.ListboxItem Then
                If myData.Key = Key Then
                    Return x
                End If
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Searches rows of every kind. An unknown key returns "", the same as a row with an empty
    ''' description.
    ''' </summary>
    Public Function GetDescriptionByKey(ByVal Key$) As String
        For x = 0 To Items.Count - 1
            myData = Items(x)
            If myData.Key = Key Then
                Return myData.Description
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Changes only the first matching row. Nothing is repainted here; the new text appears the
    ''' next time that row is drawn.
    ''' </summary>
    Public Function SetDescriptionByKey(ByVal Key$, ByVal NewDescription$) As Boolean
        For x = 0 To Items.Count - 1
            myData = Items(x)
            If myData.Key = Key Then
                myData.Description = NewDescription
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Sets the hidden flag of the first matching row. MeasureItem gives hidden rows height 0 and
    ''' DrawItem skips them, but this method itself neither re-measures nor repaints.
    ''' </summary>
    Public Function SetVisibleByKey(ByVal Key$, ByVal Visible As Boolean) As Boolean
        For x = 0 To Items.Count - 1
            myData = Items(x)
            If myData.Key = Key Then
                myData.hidden = Not Visible
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' An unknown key returns False, the same answer as for a hidden row.
    ''' </summary>
    Public Function ItemIsVisibleByKey(ByVal Key$) As Boolean
        For x = 0 To Items.Count - 1
            myData = Items(x)
            If myData.Key = Key Then
                Return Not myData.hidden
            End If
        Next
        Return False
    End Function

    Public Function RemoveItemByKey(ByVal Key$) As Boolean
        For x = 0 To Items.Count - 1
            myData = Items(x)
            If myData.Key = Key Then
                ' Returns at once after the removal, so the loop never continues over the
                ' shortened list.
                Items.Remove(myData)
                Return True
            End If
        Next
        Return False
    End Function

    Public Overrides Property SelectedIndex As Integer
        Get
            Try
                ' The getter reports the committed row, not the base list's highlighted row;
                ' handlepopupbox reads MyBase.SelectedIndex when it needs the latter.
                Return CurrentSelectedItem
            Catch ex As Exception

            End Try
        End Get
        Set(value As Integer)
            ' -1, out-of-range indices and non-list rows are all ignored, so this setter can never
            ' clear the selection.
            If value <> -1 Then
                If Items.Count <> 0 Then
                    If value < Items.Count Then
                        myData = Items(value)
                        If myData.ItemType = FluentModule.ItemType.ListboxItem Then
                            If Not _silentmode Then
                                ' The event fires before CurrentSelectedItem is updated, so a
                                ' handler reading SelectedIndex still sees the previous row.
                                RaiseEvent ListboxItemSelectedChanged(myData)
                            End If
                            CurrentSelectedItem = value
                            SetSelected(value, True)
                        End If
                    End If
                End If
            End If
        End Set
    End Property

    Private Sub DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles MyBase.DrawItem
        Dim curstyle As FluentModule.drawstate
        Dim intImage As Int32
        Dim MS As FluentModule.DrawItemStyle
        Dim iml As ImageList
        Try
            ' In the designer no rows are painted, only the base background.
            If Me.DesignMode Then Exit Sub
            ' A negative index means there is no row to paint, as when the list is empty.
            If e.Index < 0 Then Exit Sub
            myData = Me.Items(e.Index)
            ' Hidden rows are measured to height 0 and are skipped here.
            If myData.hidden Then
                Exit Sub
            End If
            intImage = 0
            Select Case myData.ItemType
                Case FluentModule.ItemType.ListboxItem
                    MS = Mystyle.ListItemStyle
                    intImage = myData.ImageIndex
                    If Not myData.UseToolboxIcon Then
                        iml = _myImagelist
                    Else
                        iml = _mySysImagelist
                    End If
                Case FluentModule.ItemType.CheckItem, FluentModule.ItemType.OptionItem, FluentModule.ItemType.TristateCheckItem
                    MS = Mystyle.OptionStyle
                    ' istrue shows CheckedImageIndex and isundefined shows UndefinedImageIndex.
                    ' isfalse shows ImageIndex, which the Add methods fill from the unchecked
                    ' image index.
                    Select Case myData.OptTypeSetting.itemchecked
                        Case FluentModule.optionstate.istrue
                            intImage = myData.OptTypeSetting.CheckedImageIndex
                        Case FluentModule.optionstate.isfalse
                            intImage = myData.ImageIndex
                        Case FluentModule.optionstate.isundefined
                            intImage = myData.OptTypeSetting.UndefinedImageIndex
                    End Select
                    iml = _mySysImagelist
                Case FluentModule.ItemType.InfoItem
                    MS = Mystyle.InfoStyle
                    intImage = myData.ImageIndex
                    iml = _mySysImagelist
            End Select

            ' Kept on the row so that other methods can invalidate just this row's rectangle.
            myData.lastmouseoverdrawn = e.Bounds

            ' Hover highlighting only applies while the control has focus. Without focus, only
            ' base-selected rows are highlighted. Info rows always get the InfoRow style.
            If Me.Focused Then
                If e.Index = mouseoveritem Or (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
                    curstyle = FluentModule.drawstate.Mouseover
                Else
                    curstyle = FluentModule.drawstate.none
                End If
            Else
                If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
                    curstyle = FluentModule.drawstate.Mouseover
                Else
                    curstyle = FluentModule.drawstate.none
                End If
            End If
            If myData.ItemType = FluentModule.ItemType.InfoItem Then
                curstyle = FluentModule.drawstate.InfoRow
            End If
            Dim crBox = New Rectangle(e.Bounds.Left, e.Bounds.Top, e.Bounds.Width, e.Bounds.Height)
            Using bgbrush As Brush = FluentModule.createBrush(Mystyle, e.Bounds, curstyle)
                e.Graphics.FillRectangle(bgbrush, e.Bounds)
            End Using
            Dim scaling As Single = myData.ImageScaling
            ' The committed row gets a selection square inset by 3 pixels on each side: with
            ' ItemHeight 32 it is 26 by 26. Other rows draw their image at 0.7 of its scaling.
            If CurrentSelectedItem = e.Index Then
                crBox = New Rectangle(e.Bounds.Left + 3, e.Bounds.Top + 3, MS.ItemHeight - 6, MS.ItemHeight - 6)
                Using selbrush As Brush = FluentModule.createBrushSelected(crBox)
                    e.Graphics.FillRectangle(selbrush, crBox)
                End Using
                Using myPen As New Pen(FluentModule.getcolor(FluentModule.coldarkness.ganzdunkel))
                    e.Graphics.DrawRectangle(myPen, crBox)
                End Using
            Else
                scaling = scaling * Convert.ToSingle(0.7)
            End If
            Try
                If intImage <= iml.Images.Count And intImage >= 0 Then
                    ' The image is centred in a square of ItemHeight. With ItemHeight 32, an image
                    ' 24 wide and scaling 1: xx = (32 - 24) / 2 = 4, giving a 24 by 24 box. At
                    ' scaling 0.7: xx = CInt((32 - 16.8) / 2) = CInt(7.6) = 8, giving 16 by 16.
                    ' Drawing fails silently when the index has no image.
                    Dim xx As Int32 = CInt((MS.ItemHeight - (iml.Images(intImage).Width * scaling)) / 2)
                    Dim crImageClientRectangle = New Rectangle(xx, e.Bounds.Top + xx, MS.ItemHeight - xx - xx, MS.ItemHeight - xx - xx)
                    e.Graphics.DrawImage(iml.Images(intImage), crImageClientRectangle)
                End If
            Catch exi As Exception
            End Try
            Try
                Dim tbrush As Brush = SystemBrushes.WindowText
                ' Text starts ImageAreaWidth to the right of the row's left edge, so it clears the
                ' image square. The description line is drawn only when the style's DescrStyle is
                ' visible.
                e.Graphics.DrawString(myData.Titel, MS.DrawingFont, tbrush, e.Bounds.Left + MS.ImageAreaWidth, e.Bounds.Top + MS.TextTop)
                If MS.DescrStyle.visible Then
                    e.Graphics.DrawString(myData.Description, MS.DescrStyle.DrawingFont, tbrush, e.Bounds.Left + MS.ImageAreaWidth, e.Bounds.Top + MS.DescrStyle.TextTop)
                End If
            Catch extext As Exception
            End Try
            If (e.State And DrawItemState.Focus) = DrawItemState.Focus Then
                e.DrawFocusRectangle()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ListBox1_MeasureItem(ByVal sender As Object, ByVal e As System.Windows.Forms.MeasureItemEventArgs) Handles Me.MeasureItem
        ' OwnerDrawVariable calls this per row. Height comes from the Style block for the row's
        ' kind, hidden rows get 0, and every row is as wide as the control. Style must therefore
        ' be set before rows are added.
        If Not Me.DesignMode Then
            If e.Index >= 0 Then
                myData = Me.Items.Item(e.Index)
                If Not myData.hidden Then
                    Select Case myData.ItemType
                        Case FluentModule.ItemType.ListboxItem
                            e.ItemHeight = Mystyle.ListItemStyle.ItemHeight
                        Case FluentModule.ItemType.CheckItem, FluentModule.ItemType.OptionItem, FluentModule.ItemType.TristateCheckItem
                            e.ItemHeight = Mystyle.OptionStyle.ItemHeight
                        Case FluentModule.ItemType.InfoItem
                            e.ItemHeight = Mystyle.InfoStyle.ItemHeight
                    End Select
                Else
                    e.ItemHeight = 0
                End If
                e.ItemWidth = Me.Width
            End If
        End If
    End Sub

    Private Sub WPB_LIST_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Any key drops the mouse hover and repaints the row that was hovered, so DrawItem
        ' highlights only the keyboard selection.
        If mouseoveritem_old >= 0 AndAlso mouseoveritem_old < Items.Count Then
            myData = Items(mouseoveritem_old)
            Me.Invalidate(myData.lastmouseoverdrawn)
        End If
        mouseoveritem_old = -1
        mouseoveritem = -1
    End Sub

    Private Sub WPB_LIST_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        mouseoveritem = Me.IndexFromPoint(e.X, e.Y)

        ' 65535 is treated as a no-row result. The hover resets to -1 and the method returns before
        ' mouseoveritem_old is updated.
        If mouseoveritem = &HFFFF Then
            mouseoveritem = -1
            Exit Sub
        End If
        ' Example: moving from row 2 to row 5 repaints only the last drawn bounds of rows 2 and 5.
        ' Moving onto a row from -1 repaints everything.
        If mouseoveritem <> mouseoveritem_old Then
            If mouseoveritem_old = -1 Then
                Me.Invalidate()
            Else
                If mouseoveritem_old >= 0 And Items.Count > mouseoveritem_old Then
                    myData = Items(mouseoveritem_old)
                    Me.Invalidate(myData.lastmouseoverdrawn)
                End If
                ' A negative index has no row to repaint.
                If mouseoveritem >= 0 Then
                    myData = Items(mouseoveritem)
                    Me.Invalidate(myData.lastmouseoverdrawn)
                End If
            End If
        End If
        mouseoveritem_old = mouseoveritem
    End Sub

    Private Sub WPB_LIST_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        ' handlepopupbox acts on the row the base list has selected, not on mouseoveritem.
        handlepopupbox(False)
    End Sub

    Private Sub WPB_LIST_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter and Space act like a click; Escape cancels with break True.
        If e.KeyChar = Chr(13) Then
            handlepopupbox(False)
        End If
        If e.KeyChar = Chr(32) Then
            handlepopupbox(False)
        End If
        If e.KeyChar = Chr(27) Then
            handlepopupbox(True)
        End If
    End Sub

    Private Sub WPB_LIST_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Clears hover on hide, so the next showing starts with no hovered row and its first
        ' MouseMove repaints the whole list.
        If Not Me.Visible Then
            mouseoveritem = -1
            mouseoveritem_old = -1
        End If
    End Sub

    Public Sub AddListboxItem(ByVal Titel$, ByVal Description$, ByVal Imageindex As Integer, ByVal Key As String)
        Dim X As FluentModule.MyListItems
        ' Constructor order: Titel, Description, checked image index, Key, image index, scaling,
        ' kind, checked state, checked description, unchecked description, then False. Plain rows
        ' pass 0 for the checked index and use scaling 1.
        X = New FluentModule.MyListItems(Titel, Description, 0, Key, Imageindex, 1, FluentModule.ItemType.ListboxItem, False, "", "", False)
        Me.Items.Add(X)
    End Sub

    Public Sub AddListboxItem(ByVal Titel$, ByVal Description$, ByVal Imageindex As Integer, ByVal Key As String, ByVal ImageScaling As Single)
        Dim X As FluentModule.MyListItems
        X = New FluentModule.MyListItems(Titel, Description, 0, Key, Imageindex, ImageScaling, FluentModule.ItemType.ListboxItem, False, "", "", False)
        Me.Items.Add(X)
    End Sub

    ''' <summary>
    ''' Info rows take their image from the second image list and are never selected or toggled.
    ''' </summary>
    Public Sub AddInfoItem(ByVal Titel$, ByVal Description$, ByVal InfoImageindex As Integer, ByVal Key As String, ByVal ImageScaling As Single)
        Dim X As FluentModule.MyListItems
        X = New FluentModule.MyListItems(Titel, Description, 0, Key, InfoImageindex, ImageScaling, FluentModule.ItemType.InfoItem, False, "", "", False)
        Me.Items.Add(X)
    End Sub

    Public Sub AddCheckItem(ByVal Titel$, ByVal Description$, ByVal CheckedImageindex As Integer, ByVal Key As String, ByVal UnCheckedImageindex As Integer, ByVal CheckedState As Boolean, ByVal ImageScaling As Single)
        Dim X As FluentModule.MyListItems
        ' The unchecked image index goes into the slot DrawItem shows for isfalse. CheckedState
        ' sets the starting state.
        X = New FluentModule.MyListItems(Titel, Description, CheckedImageindex, Key, UnCheckedImageindex, ImageScaling, FluentModule.ItemType.CheckItem, CheckedState, "", "", False)
        Me.Items.Add(X)
    End Sub

    Public Sub AddCheckItem(ByVal Titel$, ByVal Description$, ByVal CheckedImageindex As Integer, ByVal Key As String, ByVal UnCheckedImageindex As Integer, ByVal CheckedState As Boolean, ByVal ImageScaling As Single, ByVal CheckedDescription$, ByVal UncheckedDescription$)
        Dim X As FluentModule.MyListItems
        ' CheckedDescription and UncheckedDescription feed GetOPtionstring.
        X = New FluentModule.MyListItems(Titel, Description, CheckedImageindex, Key, UnCheckedImageindex, ImageScaling, FluentModule.ItemType.CheckItem, CheckedState, CheckedDescription, UncheckedDescription, False)
        Me.Items.Add(X)
    End Sub

    Public Sub AddOptionItem(ByVal Titel$, ByVal Description$, ByVal CheckedImageindex As Integer, ByVal Key As String, ByVal UnCheckedImageindex As Integer, ByVal CheckedState As Boolean, ByVal ImageScaling As Single)
        Dim X As FluentModule.MyListItems
        ' Adding a checked option does not uncheck the others; only handlepopupbox keeps a single
        ' option checked.
        X = New FluentModule.MyListItems(Titel, Description, CheckedImageindex, Key, UnCheckedImageindex, ImageScaling, FluentModule.ItemType.OptionItem, CheckedState, "", "", False)
        Me.Items.Add(X)
    End Sub

    Public Sub AddOptionItem(ByVal Titel$, ByVal Description$, ByVal CheckedImageindex As Integer, ByVal Key As String, ByVal UnCheckedImageindex As Integer, ByVal CheckedState As Boolean, ByVal ImageScaling As Single, ByVal CheckedDescription$, ByVal UncheckedDescription$)
        Dim X As FluentModule.MyListItems
        X = New FluentModule.MyListItems(Titel, Description, CheckedImageindex, Key, UnCheckedImageindex, ImageScaling, FluentModule.ItemType.OptionItem, CheckedState, CheckedDescription, UncheckedDescription, False)
        Me.Items.Add(X)
    End Sub

    Public Sub SpecialItems_Save()
        Dim Mydeb As FluentModule.MyListItems
        Dim Mydebstate As FluentModule.ItemType
        Dim lzer As Integer = -1
        ' ReDim to -1 leaves an empty array, so a list with only plain rows records a zero-length
        ' array rather than Nothing.
        ReDim merkesonderitems(-1)
        For x = 0 To Items.Count - 1
            Mydeb = Items(x)
            Mydebstate = Mydeb.ItemType
            ' Rows are recorded in list order, and the array grows by one element per match.
            If Mydebstate <> FluentModule.ItemType.ListboxItem Then
                lzer += 1
                ReDim Preserve merkesonderitems(lzer)
                merkesonderitems(lzer) = Mydeb
            End If
        Next
    End Sub

    Public Sub SpecialItems_Reload()
        ' Nothing here means SpecialItems_Save has not run yet.
        If merkesonderitems Is Nothing Then Exit Sub
        For x = 0 To merkesonderitems.Length - 1
            ' Each recorded row goes through the MyListItems constructor before it is appended.
            ' Rows already in the list stay, so each call adds the full recorded set again.
            Dim Olditem As New FluentModule.MyListItems(merkesonderitems(x))
            Items.Add(Olditem)
        Next
    End Sub
    Private Sub handlepopupbox(ByVal break As Boolean)
        ' Escape skips straight to the close logic, and nothing is toggled.
        If Not break Then
            Dim CurSel As Integer = MyBase.SelectedIndex
            If CurSel >= 0 Then
                myData = Items(CurSel)
                ' Info rows ignore clicks and keys entirely.
                If myData.ItemType = FluentModule.ItemType.InfoItem Then
                    Exit Sub
                End If
                If myData.ItemType = FluentModule.ItemType.CheckItem Then
                    ' isfalse becomes istrue; istrue and isundefined both become isfalse.
                    Select Case myData.OptTypeSetting.itemchecked
                        Case FluentModule.optionstate.isfalse
                            myData.OptTypeSetting.itemchecked = FluentModule.optionstate.istrue
                        Case Else
                            myData.OptTypeSetting.itemchecked = FluentModule.optionstate.isfalse
                    End Select
                End If
                If myData.ItemType = FluentModule.ItemType.TristateCheckItem Then
                    ' Tristate rows cycle isfalse to istrue to isundefined and back to isfalse.
                    Select Case myData.OptTypeSetting.itemchecked
                        Case FluentModule.optionstate.isfalse
                            myData.OptTypeSetting.itemchecked = FluentModule.optionstate.istrue
                        Case FluentModule.optionstate.istrue
                            myData.OptTypeSetting.itemchecked = FluentModule.optionstate.isundefined
                        Case FluentModule.optionstate.isundefined
                            myData.OptTypeSetting.itemchecked = FluentModule.optionstate.isfalse
                    End Select
                End If

                If myData.ItemType = FluentModule.ItemType.CheckItem Or myData.ItemType = FluentModule.ItemType.TristateCheckItem Then
                    Me.Invalidate(myData.lastmouseoverdrawn)
                    If ParentList Then
                        RaiseEvent UpdateParentDescription()
                    End If
                    RaiseEvent CheckboxItemStateChanged(myData)
                    ' Toggling a check commits no selection. In popup mode the popup stays open so
                    ' several boxes can be changed.
                    Exit Sub
                End If

                If myData.ItemType = FluentModule.ItemType.OptionItem Then
                    ' Every checked option in the whole list is cleared, then the clicked one gets
                    ' the opposite of its old state. Example: A checked, B unchecked; clicking B
                    ' clears A and checks B. Clicking B again clears it in the loop, then sets
                    ' isfalse from the old istrue, so no option stays checked.
                    Dim myoldcheckstate As FluentModule.optionstate = myData.OptTypeSetting.itemchecked
                    Dim myDataloop As FluentModule.MyListItems
                    For Each myDataloop In Items
                        If myDataloop.OptTypeSetting.itemchecked = FluentModule.optionstate.istrue Then
                            If myDataloop.ItemType = FluentModule.ItemType.OptionItem Then
                                myDataloop.OptTypeSetting.itemchecked = FluentModule.optionstate.isfalse
                                Me.Invalidate(myDataloop.lastmouseoverdrawn)
                            End If
                        End If
                    Next
                    If myoldcheckstate = FluentModule.optionstate.istrue Then
                        myData.OptTypeSetting.itemchecked = FluentModule.optionstate.isfalse
                    Else
                        myData.OptTypeSetting.itemchecked = FluentModule.optionstate.istrue
                    End If
                    Me.Invalidate(myData.lastmouseoverdrawn)
                    RaiseEvent OptionItemStateChanged(myData)
                    If ParentList Then
                        RaiseEvent UpdateParentDescription()
                    End If
                    Exit Sub
                End If
            End If
        End If
        ' Reached for plain list rows and for Escape.
        If ParentList Then
            Dim dofocus As Boolean = False
            If Not break Then
                ' Escape leaves CurrentSelectedItem as it was and passes False for the second
                ' argument; a commit passes True.
                CurrentSelectedItem = MyBase.SelectedIndex
                If CurrentSelectedItem >= 0 Then
                    SetSelected(CurrentSelectedItem, True)
                End If
                dofocus = True
            End If
            RaiseEvent PoupClosed(break, dofocus, True)
        Else
            Try

                ' Repaints the previously committed row so its selection square is drawn away.
                If CurrentSelectedItem >= 0 Then
                    myData = Me.Items(CurrentSelectedItem)
                    CurrentSelectedItem = MyBase.SelectedIndex
                    Me.Invalidate(myData.lastmouseoverdrawn)
                End If
            Catch ex As Exception

            End Try
            ' ListboxItemSelectedChanged is raised here whatever SilentMode says. With no base
            ' selection, Items(-1) throws and the Catch skips the event.
            Try
                CurrentSelectedItem = MyBase.SelectedIndex
                myData = Me.Items(CurrentSelectedItem)
                Me.Invalidate(myData.lastmouseoverdrawn)
                RaiseEvent ListboxItemSelectedChanged(myData)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Joins the check, option and tristate descriptions into one string, each fragment prefixed
    ''' with "; ". Example: one checked row with CheckedDescription "bold" and an empty addition,
    ''' plus one unchecked row with an empty UnCheckedDescription, gives "; bold". Undefined rows
    ''' and empty descriptions add nothing.
    ''' </summary>
    Friend Function GetOPtionstring() As String
        Dim item As FluentModule.MyListItems
        Dim mystring$ = ""
        For x = 0 To Items.Count - 1
            item = Items(x)
            If item.ItemType = FluentModule.ItemType.OptionItem Or item.ItemType = FluentModule.ItemType.CheckItem Or item.ItemType = FluentModule.ItemType.TristateCheckItem Then
                Select Case item.OptTypeSetting.itemchecked
                    Case FluentModule.optionstate.isundefined
                    Case FluentModule.optionstate.istrue
                        If item.OptTypeSetting.CheckedDescription = "" Then Continue For
                        mystring = mystring & "; " & item.OptTypeSetting.CheckedDescription & item.OptTypeSetting.AdditionalCheckedDescription
                    Case FluentModule.optionstate.isfalse
                        If item.OptTypeSetting.UnCheckedDescription = "" Then Continue For
                        mystring = mystring & "; " & item.OptTypeSetting.UnCheckedDescription & item.OptTypeSetting.AdditionalUnCheckedDescription
                End Select
            End If
        Next
        Return mystring
    End Function

    Private Sub Listbox_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        ' Hiding also triggers VisibleChanged, which clears the hover state.
        If ParentList Then Visible = False
    End Sub
End Class
End Namespace
