' A plain stand-in for the outside OutBar control (an Outlook-style bar), written from the calls of the
' options dialog (fOptionb). It draws the group headers, opens one group at a time and lists the menu
' items of the open group. Group numbers (Group, GroupStartUp, the Index of GroupClick) count from 1.
Partial Public Class OutBar
    Inherits Control

    Public Event GroupClick(sender As Object, e As GroupClickEventArgs)
    Public Event ItemClick(sender As Object, e As ItemClickEventArgs)

    Private _group As Integer
    Private _groupStartUp As Integer
    Private _groupFont As Font
    Private _itemSize As New Size(40, 40)
    Private ReadOnly _tip As New ToolTip()
    Private _tipText As String = ""

    Public ReadOnly Property GroupItems As GroupItemCollection

    ' The bar's own colours.
    Public Property BackColorFrom As Color = Color.FromArgb(227, 239, 255)
    Public Property BackColorTo As Color = Color.FromArgb(173, 209, 255)
    Public Property GroupDownColorFrom As Color = Color.FromArgb(255, 217, 170)
    Public Property GroupDownColorTo As Color = Color.FromArgb(255, 187, 110)
    Public Property GroupBorderColor As Color = Color.FromArgb(101, 147, 207)
    ''' <summary>The dialog only sets it False: the colours stay as set.</summary>
    Public Property LoadDefaults As Boolean

    Public Sub New()
        GroupItems = New GroupItemCollection(Me)
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
    End Sub

    ''' <summary>The open group, from 1; 0 or a number beyond the groups leaves every group shut.</summary>
    Public Property Group As Integer
        Get
            Return _group
        End Get
        Set(value As Integer)
            _group = value
            Invalidate()
        End Set
    End Property

    ''' <summary>The group that is open when the bar starts; setting it opens that group.</summary>
    Public Property GroupStartUp As Integer
        Get
            Return _groupStartUp
        End Get
        Set(value As Integer)
            _groupStartUp = value
            Group = value
        End Set
    End Property

    Public Property GroupFont As Font
        Get
            Return If(_groupFont, Font)
        End Get
        Set(value As Font)
            _groupFont = value
            Invalidate()
        End Set
    End Property

    ''' <summary>The size of one item row: its height is the row's, the image fits in it.</summary>
    Public Property ItemSize As Size
        Get
            Return _itemSize
        End Get
        Set(value As Size)
            _itemSize = value
            Invalidate()
        End Set
    End Property

    Public Property ToolTipInitialDelay As Integer
        Get
            Return _tip.InitialDelay
        End Get
        Set(value As Integer)
            _tip.InitialDelay = value
        End Set
    End Property

    Public Property ToolTipIsBalloon As Boolean
        Get
            Return _tip.IsBalloon
        End Get
        Set(value As Boolean)
            _tip.IsBalloon = value
        End Set
    End Property

    Private ReadOnly Property HeaderHeight As Integer
        Get
            Return GroupFont.Height + 10
        End Get
    End Property

    Private ReadOnly Property OpenIndex As Integer
        Get
            If _group >= 1 AndAlso _group <= GroupItems.Count Then Return _group - 1
            Return -1
        End Get
    End Property

    ''' <summary>The header of group i (from 0): the open group and those above it sit at the top,
    ''' the groups below it at the bottom.</summary>
    Private Function HeaderRect(i As Integer) As Rectangle
        Dim h As Integer = HeaderHeight
        Dim open As Integer = OpenIndex
        If open < 0 OrElse i <= open Then Return New Rectangle(0, i * h, ClientSize.Width, h)
        Return New Rectangle(0, ClientSize.Height - (GroupItems.Count - i) * h, ClientSize.Width, h)
    End Function

    ''' <summary>The area between the open group's header and the next header, relative to the bar.</summary>
    Public ReadOnly Property ItemClientRect As Rectangle
        Get
            Dim h As Integer = HeaderHeight
            Dim top As Integer = (OpenIndex + 1) * h
            If OpenIndex < 0 Then top = GroupItems.Count * h
            Dim bottom As Integer = ClientSize.Height - (GroupItems.Count - OpenIndex - 1) * h
            If OpenIndex < 0 Then bottom = ClientSize.Height
            Return New Rectangle(0, top, ClientSize.Width, Math.Max(0, bottom - top))
        End Get
    End Property

    Private Function ItemRect(i As Integer) As Rectangle
        Dim area As Rectangle = ItemClientRect
        Return New Rectangle(area.X, area.Y + i * _itemSize.Height, area.Width, _itemSize.Height)
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Dim area As Rectangle = ItemClientRect
        If area.Width > 0 AndAlso area.Height > 0 Then
            Using b As New LinearGradientBrush(area, BackColorFrom, BackColorTo, LinearGradientMode.Vertical)
                g.FillRectangle(b, area)
            End Using
        End If
        For i As Integer = 0 To GroupItems.Count - 1
            DrawHeader(g, GroupItems(i), HeaderRect(i), i = OpenIndex)
        Next
        If OpenIndex >= 0 Then
            Dim grp As GroupItem = GroupItems(OpenIndex)
            g.SetClip(area)
            For i As Integer = 0 To grp.MenuItems.Count - 1
                DrawItem(g, grp, grp.MenuItems(i), ItemRect(i))
            Next
            g.ResetClip()
        End If
        Using p As New Pen(GroupBorderColor)
            g.DrawRectangle(p, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
        End Using
    End Sub

    Private Sub DrawHeader(g As Graphics, grp As GroupItem, r As Rectangle, open As Boolean)
        Dim cFrom As Color = If(open, GroupDownColorFrom, If(grp.BackColorFrom.IsEmpty, BackColorTo, grp.BackColorFrom))
        Dim cTo As Color = If(open, GroupDownColorTo, If(grp.BackColorTo.IsEmpty, BackColorFrom, grp.BackColorTo))
        Using b As New LinearGradientBrush(r, cFrom, cTo, LinearGradientMode.Vertical)
            g.FillRectangle(b, r)
        End Using
        Using p As New Pen(GroupBorderColor)
            g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1)
        End Using
        TextRenderer.DrawText(g, grp.Text, GroupFont, New Rectangle(r.X + 6, r.Y, r.Width - 12, r.Height),
            If(grp.ForeColor.IsEmpty, ForeColor, grp.ForeColor), TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
    End Sub

    Private Sub DrawItem(g As Graphics, grp As GroupItem, item As MenuItem, r As Rectangle)
        If item.Checked Then
            Dim hl As New Rectangle(r.X + 2, r.Y + 2, r.Width - 5, r.Height - 5)
            Using b As New LinearGradientBrush(hl, GroupDownColorFrom, GroupDownColorTo, LinearGradientMode.Vertical)
                g.FillRectangle(b, hl)
            End Using
            Using p As New Pen(GroupBorderColor)
                g.DrawRectangle(p, hl)
            End Using
        End If
        Dim icon As Integer = If(grp.ItemDisplayStyle = GroupItem.DisplayStyle.SmallIcon, 16, r.Height - 8)
        If item.Image IsNot Nothing Then
            g.DrawImage(item.Image, New Rectangle(r.X + 6, r.Y + (r.Height - icon) \ 2, icon, icon))
        End If
        TextRenderer.DrawText(g, item.Text, Font, New Rectangle(r.X + icon + 12, r.Y, r.Width - icon - 16, r.Height),
            If(item.ForeColor.IsEmpty, ForeColor, item.ForeColor), TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
    End Sub

    Private Function HitGroup(pt As Point) As Integer
        For i As Integer = 0 To GroupItems.Count - 1
            If HeaderRect(i).Contains(pt) Then Return i
        Next
        Return -1
    End Function

    Private Function HitItem(pt As Point) As Integer
        If OpenIndex < 0 OrElse Not ItemClientRect.Contains(pt) Then Return -1
        For i As Integer = 0 To GroupItems(OpenIndex).MenuItems.Count - 1
            If ItemRect(i).Contains(pt) Then Return i
        Next
        Return -1
    End Function

    ''' <summary>A click on a header opens that group and raises GroupClick; a click on an item of the
    ''' open group raises ItemClick, and in a menu group checks that item.</summary>
    Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        If e.Button <> MouseButtons.Left Then Exit Sub
        Dim gi As Integer = HitGroup(e.Location)
        If gi >= 0 Then
            Group = gi + 1
            RaiseEvent GroupClick(Me, New GroupClickEventArgs(GroupItems(gi).Key, gi + 1))
            Exit Sub
        End If
        Dim ii As Integer = HitItem(e.Location)
        If ii >= 0 Then
            Dim grp As GroupItem = GroupItems(OpenIndex)
            Dim item As MenuItem = grp.MenuItems(ii)
            If grp.Style = GroupItem.GroupStyle.Menu Then item.SetChecked(True)
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(item.Key, ii + 1))
        End If
    End Sub

    ''' <summary>The tooltip names the header or item under the mouse.</summary>
    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        Dim text As String = ""
        Dim gi As Integer = HitGroup(e.Location)
        If gi >= 0 Then
            text = GroupItems(gi).Text
        Else
            Dim ii As Integer = HitItem(e.Location)
            If ii >= 0 Then text = GroupItems(OpenIndex).MenuItems(ii).Text
        End If
        If text <> _tipText Then
            _tipText = text
            _tip.SetToolTip(Me, text)
        End If
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then _tip.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
