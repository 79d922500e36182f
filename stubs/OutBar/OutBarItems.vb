' A plain stand-in for the outside OutBar control: its groups, menu items and event arguments, written from the
' calls of the options dialog (fOptionb).
Imports System.Collections.ObjectModel

Partial Public Class OutBar

    Public Class GroupClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Key As String
        ''' <summary>The group's number, from 1.</summary>
        Public ReadOnly Property Index As Integer
        Public Sub New(key As String, index As Integer)
            Me.Key = key
            Me.Index = index
        End Sub
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Key As String
        ''' <summary>index, the item's number in its group from 1, is read by no handler.</summary>
        Public Sub New(key As String, index As Integer)
            Me.Key = key
        End Sub
    End Class

    Public Class GroupItemCollection
        Inherits Collection(Of GroupItem)
        Private ReadOnly _owner As OutBar
        Friend Sub New(owner As OutBar)
            _owner = owner
        End Sub
        Default Public Overloads ReadOnly Property Item(key As String) As GroupItem
            Get
                Return Me.FirstOrDefault(Function(g) g.Key = key)
            End Get
        End Property
        Protected Overrides Sub InsertItem(index As Integer, item As GroupItem)
            item.Owner = _owner
            MyBase.InsertItem(index, item)
            _owner.Invalidate()
        End Sub
    End Class

    Public Class GroupItem
        ''' <summary>0, the default, is a group of icons.</summary>
        Public Enum GroupStyle
            Menu = 1
        End Enum
        ''' <summary>0, the default, shows large icons.</summary>
        Public Enum DisplayStyle
            SmallIcon = 1
        End Enum

        Friend Owner As OutBar
        Private _text As String = ""

        Public Property Key As String = ""
        Public Property BackColorFrom As Color
        Public Property BackColorTo As Color
        Public Property ForeColor As Color
        ''' <summary>A menu group keeps one checked item; an icon group only reports clicks.</summary>
        Public Property Style As GroupStyle
        Public Property ItemDisplayStyle As DisplayStyle
        Public ReadOnly Property MenuItems As MenuItemCollection

        Public Sub New()
            MenuItems = New MenuItemCollection(Me)
        End Sub

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Changed()
            End Set
        End Property

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class MenuItemCollection
        Inherits Collection(Of MenuItem)
        Private ReadOnly _group As GroupItem
        Friend Sub New(group As GroupItem)
            _group = group
        End Sub
        Default Public Overloads ReadOnly Property Item(key As String) As MenuItem
            Get
                Return Me.FirstOrDefault(Function(m) m.Key = key)
            End Get
        End Property
        Protected Overrides Sub InsertItem(index As Integer, item As MenuItem)
            item.Group = _group
            MyBase.InsertItem(index, item)
            _group.Changed()
        End Sub
    End Class

    Public Class MenuItem
        Friend Group As GroupItem
        Private _text As String = ""
        Private _image As Image

        Public Property Key As String = ""
        Public Property ForeColor As Color
        Friend Property Checked As Boolean

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                If Group IsNot Nothing Then Group.Changed()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                If Group IsNot Nothing Then Group.Changed()
            End Set
        End Property

        ''' <summary>Checking an item unchecks the other items of its group.</summary>
        Public Sub SetChecked(value As Boolean)
            If value AndAlso Group IsNot Nothing Then
                For Each m As MenuItem In Group.MenuItems
                    m.Checked = False
                Next
            End If
            Checked = value
            If Group IsNot Nothing Then Group.Changed()
        End Sub
    End Class
End Class
