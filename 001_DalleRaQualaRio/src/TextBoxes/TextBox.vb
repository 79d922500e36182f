Imports FluentModule
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace TextBoxes

<ToolboxItem(True), DefaultEvent("TextChanged")> _
Public Class TextBox
    Private _myImagelist As ImageList = New ImageList
    Friend AdditionalOptionDescription As String
    Private Mystyle As Myliststyle
    Private myData As MyListItems = New MyListItems("", "", 0, "", 0, 0, ItemType.ListboxItem, False, "", "", False)
    Private Mousein As Boolean = False ''Used to flag mouse is in
    Public Event TextChanged(current As MyListItems)
    Public Event KeyPressing(current As MyListItems, e As KeyPressEventArgs)
    ''We're going to keep a reference to the popup textbox. We need to be able to track when it closes or is lost focus etc.
    Private lastclickactopen As Boolean = False
    Private WithEvents mybox As System.Windows.Forms.TextBox

    ''private editbox info fields
    Dim ed_Mytitelpos As Point
    Dim ed_popupbuttwidth As Integer = 0
    Dim ed_cstyle As DrawItemStyle
    Dim ed_basecolor As Color

    Public Sub New()
        MyBase.New()
        InitializeComponent()

        If IsNothing(mybox) Then
            mybox = New System.Windows.Forms.TextBox
            mybox.Visible = False
            mybox.Font = ed_cstyle.DrawingFont
            mybox.BorderStyle = System.Windows.Forms.BorderStyle.None
            ' Parent is not assigned yet during construction, so the box is reparented each time
            ' it opens.
            mybox.Parent = Me.Parent
        End If
        ' InitializeComponent sets OwnerDrawFixed. Switching to OwnerDrawVariable afterwards makes
        ' MeasureItem run for each item.
        Me.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable

        ' Item 0 must always exist, because Text, the popup box and the key handlers all index it
        ' directly.
        Dim myData As MyListItems = New MyListItems("", "", 0, "", 0, 1, ItemType.ListboxItem, False, "", "", False)
        Items.Add(myData)

    End Sub
    Private Sub Combobox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        Mousein = False ''Needed because once the popup box opens and is visible, the initial mouse enter/leave events are called and focus is not yet set.
        ' Resetting this makes the next click open the box again.
        lastclickactopen = False
        Me.Refresh()
    End Sub
#Region "Component properties"
    <Browsable(False), Bindable(False)> Public Property ImageList As ImageList
        Set(ByVal Value As ImageList)
            _myImagelist = Value
        End Set
        Get
            Return _myImagelist
        End Get
    End Property

    ''We use this Mystyle variable to hold all the settings.
    <Browsable(False), Bindable(False)> Public Property Style As Myliststyle
        Set(ByVal Value As Myliststyle)
            Me.Mystyle = Value
        End Set
        Get
            Return Mystyle
        End Get
    End Property
    ''Our code uses a string to hold the value, not the listbox.text. This is because we're hiding the listboxitems. The public value comes from items(0).titel

    <Browsable(False), Bindable(True)> Overrides Property Text As String
        ''Capture the text from the popup box if possible.
        Set(ByVal Value As String)
            ' This throws if Items is empty.
            myData = CType(Items.Item(0), MyListItems)
            myData.Titel = Value
            Me.Invalidate()
        End Set
        Get
            ' Reading Text has side effects. If the edit box is open it is closed, its text is
            ' committed, TextChanged is raised and focus returns to the list. Not so while Mono
            ' builds CreateParams (TextBox.CreateParams.vb), which it does on every paint.
            If mybox.Visible = True And Not readingcreateparams Then
                _handlepopupbox(False)
            End If
            myData = CType(Items.Item(0), MyListItems)
            Return myData.Titel
        End Get
    End Property
    ''' <summary>
    ''' This is the caret of the popup edit box, not of the list.
    ''' </summary>
    <Browsable(False), Bindable(True)> Public Property SelectionStart As Integer
        Set(ByVal Value As Integer)
            mybox.SelectionStart = Value
            Me.Invalidate()
        End Set
        Get
            Return mybox.SelectionStart
        End Get
    End Property

#End Region

    Private Sub DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles MyBase.DrawItem
        ''This procedure draws the listboxitem
        If Me.DesignMode = False Then
            If e.Index >= 0 Then
                myData = CType(Items.Item(e.Index), MyListItems)
                Dim cstate As drawstate
                Dim cstyle As DrawItemStyle
                Dim iconindex As Integer = 0
                cstyle = Mystyle.ListItemStyle
                iconindex = myData.ImageIndex

                myData.lastmouseoverdrawn = e.Bounds ''Once an item starts to draw itself, we set this variable to keep track of its last known dimensions. This is used when the listboxitem is clicked to verify the click was actually in the iten itself

                ' If either the list or the edit box has focus, the item keeps the hover look
                ' while editing.
                If Me.Focused = True Or mybox.Focused = True Then
                    Mousein = False ''Mousein is reset just in case.
                    cstate = drawstate.Mouseover
                Else
                    If Mousein = True Then
                        cstate = drawstate.Mouseover
                    Else
                        cstate = drawstate.none
                    End If
                End If
                If myData.ItemType = ItemType.InfoItem Then cstate = drawstate.InfoRow ''If we're using an infoitem, we do need to know if it's clicked or not.
                Dim myrectf As Drawing.Rectangle = New Drawing.Rectangle(e.Bounds.Left, e.Bounds.Top, e.Bounds.Width, e.Bounds.Height)
                Using bgbrush As Brush = createBrush(Mystyle, e.Bounds, cstate)
                    e.Graphics.FillRectangle(bgbrush, e.Bounds)
                End Using

                ' This is read right after the background fill and later becomes the edit box's
                ' back colour.
                ed_basecolor = MyBrushBasecolor

                Dim myBrushtext As Brush
                Try

                    ' Any failure while drawing the icon is swallowed, so a bad image index only
                    ' leaves the icon out.
                    If iconindex <= _myImagelist.Images.Count And iconindex >= 0 Then
                        Dim _newimagescale As Single
                        _newimagescale = myData.ImageScaling
                        Dim margin As Integer
                        Dim imagebounds As Rectangle
                        ' The margin centres the scaled icon in a square of ItemHeight. For
                        ' example, height 40 and a 16px image at scale 1.5 gives (40 - 24) / 2 =
                        ' 8, so the icon is drawn 24x24. The same margin is used as the X offset.
                        margin = ((cstyle.ItemHeight) - (_myImagelist.Images(iconindex).Width * _newimagescale)) / 2
                        imagebounds = New Rectangle(margin, e.Bounds.Top + margin, cstyle.ItemHeight - margin - margin, cstyle.ItemHeight - margin - margin)
                        e.Graphics.DrawImage(_myImagelist.Images(iconindex), imagebounds)
                    End If

                Catch ex As Exception
                End Try

                Try
                    ''We store the titel coordinates and point for the popup editbutton
                    ed_Mytitelpos = New Point(e.Bounds.Left + cstyle.ImageAreaWidth, e.Bounds.Top + cstyle.TextTop)
                    ed_cstyle = cstyle

                    myBrushtext = SystemBrushes.WindowText
                    e.Graphics.DrawString(myData.Titel, cstyle.DrawingFont, myBrushtext, (e.Bounds.Left + cstyle.ImageAreaWidth), e.Bounds.Top + cstyle.TextTop)

                    If cstyle.DescrStyle.visible = True Then
                        e.Graphics.DrawString(myData.Description & Me.AdditionalOptionDescription, cstyle.DescrStyle.DrawingFont, myBrushtext, (e.Bounds.Left + cstyle.ImageAreaWidth), e.Bounds.Top + cstyle.DescrStyle.TextTop)
                    End If

                Catch ex As Exception
                End Try


                If (e.State And DrawItemState.Focus) = DrawItemState.Focus Then
                    e.DrawFocusRectangle()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Item types not listed here keep the default height.
    ''' </summary>
    Private Sub ListBox1_MeasureItem(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.MeasureItemEventArgs) Handles MyBase.MeasureItem

        If Me.DesignMode = False Then
            ''Draw the different itemheights
            If e.Index >= 0 Then
                myData = CType(Items.Item(e.Index), MyListItems)
                Select Case myData.ItemType
                    Case ItemType.ListboxItem
                        e.ItemHeight = Mystyle.ListItemStyle.ItemHeight
                    Case ItemType.CheckItem, ItemType.OptionItem, ItemType.TristateCheckItem
                        e.ItemHeight = Mystyle.OptionStyle.ItemHeight
                    Case ItemType.InfoItem
                        e.ItemHeight = Mystyle.InfoStyle.ItemHeight
                End Select
                e.ItemWidth = Me.Width
            End If
        End If
    End Sub

    ''' <summary>
    ''' A click while the box is open commits it instead of reopening it.
    ''' </summary>
    Private Sub WPB_LIST_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        _handlepopupbox(Not lastclickactopen)
    End Sub
    ''' <summary>
    ''' handlepopupbox toggles on the edit box's visibility, so Enter, Space and Escape each open
    ''' the box when closed and commit it when open.
    ''' </summary>
    Private Sub WPB_LIST_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = ControlChars.Cr Then handlepopupbox(False)
        If e.KeyChar = Chr(Keys.Space) Then handlepopupbox(False)
        If e.KeyChar = Chr(27) Then handlepopupbox(True)
    End Sub
    ''' <summary>
    ''' This replaces every item with one new item 0, which becomes the control's value.
    ''' </summary>
    Public Sub AddTextBoxItem(Titel As String, Description As String, Imageindex As Integer, Key As String, ImageScaling As Single)
        ''We clear all previous comboboxitems. The item that always holds our value is the first item.
        Dim myData As MyListItems = New MyListItems(Titel, Description, 0, Key, Imageindex, ImageScaling, ItemType.ListboxItem, False, "", "", False)
        Items.Clear()
        Items.Add(myData)
    End Sub

#Region "Popupbox/Addedtextbox open/close"
    ''' <summary>
    ''' The visibility of mybox alone decides whether the box opens or closes.
    ''' </summary>
    Private Sub handlepopupbox(break As Boolean)
        If mybox.Visible = True Then
            _handlepopupbox(False)
        Else
            _handlepopupbox(True)
        End If
    End Sub
    Private Sub _handlepopupbox(Makevisible As Boolean)
        ''Here we create the mybox control if not exist
        If IsNothing(mybox) Then
            mybox = New System.Windows.Forms.TextBox
            mybox.Font = ed_cstyle.DrawingFont
            mybox.BorderStyle = System.Windows.Forms.BorderStyle.None
        End If
        ''If makevisible false, we hide the box and store its text
        If Not IsNothing(mybox) Then
            If Makevisible = False Then
                lastclickactopen = False
                mybox.Visible = False
                myData = CType(Items.Item(0), MyListItems)
                myData.Titel = mybox.Text
                ' TextChanged is raised on every close, even when the text is unchanged.
                RaiseEvent TextChanged(myData)
                Me.Invalidate()
                Me.Focus()
            Else
                lastclickactopen = True
                mybox.Font = ed_cstyle.DrawingFont
                mybox.BackColor = Color.FromArgb(ed_basecolor.ToArgb)
                ' The location is in the parent's coordinates: the control's position plus the
                ' title offset plus a 3px inset.
                mybox.Location = New Point(Me.Left + 3 + ed_Mytitelpos.X, Me.Top + ed_Mytitelpos.Y + 3)
                Dim diff As Integer = Me.Width - Me.ClientSize.Width
                ' For example, Width 177, ClientSize.Width 173 and title X 40 give a width of 177
                ' - 40 - 4 - 1 = 132. Height 102 gives 102 / 1.5 = 68.
                mybox.Size = New Size(Me.Width - ed_Mytitelpos.X - diff - 1, Convert.ToInt32(Me.Height / 1.5))
                mybox.Parent = Parent
                myData = CType(Items.Item(0), MyListItems)
                mybox.Text = myData.Titel
                ' The control must already sit in a container here, or Parent is Nothing.
                Me.Parent.Controls.Add(mybox)
                mybox.BringToFront()
                mybox.Visible = True
                mybox.SelectionLength = 0
                ' Focus comes first, then the caret is placed at the end with nothing selected.
                mybox.Focus()
                mybox.SelectionStart = mybox.TextLength
                mybox.SelectionLength = 0
            End If
        End If

    End Sub
#End Region

#Region "Mouse enter/leave events"
    ''Here we set the variable Mousein
    Private Sub Combobox_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        Mousein = True
        Me.Refresh()
    End Sub
    Private Sub Combobox_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseLeave

        Mousein = False
        Me.Refresh()
    End Sub
#End Region

    ''' <summary>
    ''' KeyPress fires before the character is inserted, so the title copied here does not yet
    ''' include the key just typed. Handlers get a separate args object, so setting Handled there
    ''' never blocks the key from reaching the box.
    ''' </summary>
    Private Sub mybox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles mybox.KeyPress
        ''Set my title to data then recreate a keypress event
        myData = CType(Me.Items.Item(0), MyListItems)
        myData.Titel = mybox.Text
        Dim ev As KeyPressEventArgs = New KeyPressEventArgs(e.KeyChar)
        RaiseEvent KeyPressing(myData, ev)
        e.Handled = False
    End Sub
    ''' <summary>
    ''' Leaving the edit box commits its text through the toggle. Mono raises LostFocus only after
    ''' the box is hidden, where the toggle would open it again.
    ''' </summary>
    Private Sub mybox_LostFocus(sender As Object, e As EventArgs) Handles mybox.LostFocus
        If mybox.Visible Then handlepopupbox(False)
    End Sub

End Class
End Namespace
