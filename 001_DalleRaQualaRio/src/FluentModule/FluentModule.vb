Imports System.Drawing.Drawing2D

''' <summary>
''' The item, style and theme types that the Combobox, Listbox and TextBox draw with, and the brushes
''' and colours of the themes.
''' </summary>
Public Module FluentModule

    Public Enum ItemType
        ListboxItem = 0
        CheckItem = 1
        OptionItem = 2
        TristateCheckItem = 3
        InfoItem = 4
    End Enum

    Public Enum optionstate
        isfalse = 0
        istrue = 1
        isundefined = 2
    End Enum

    Public Enum drawstate
        none = 0
        Mouseover = 1
        InfoRow = 2
    End Enum

    Public Enum Themes
        Standart = 0
        Office2007Silver = 1
        Blue = 2
    End Enum

    Public Enum coldarkness
        ganzdunkel = 0
    End Enum

    ''' <summary>
    ''' The colour at the top of the last background that createBrush made; the TextBox gives it to
    ''' its edit box.
    ''' </summary>
    Public MyBrushBasecolor As Color = Color.White

    Private _licensee As String = ""

    ''' <summary>
    ''' Keeps the licensee's key; nothing reads or checks it.
    ''' </summary>
    Public Sub SetLicensee(ByVal Licensee As String)
        _licensee = Licensee
    End Sub

    ''' <summary>
    ''' Check, option and three-state rows: their state, the texts that the owner shows for each state
    ''' and the images for the checked and undefined states (the unchecked image is the row's
    ''' ImageIndex).
    ''' </summary>
    Public Structure OptionTypeSetting
        Public itemchecked As optionstate
        Public CheckedDescription As String
        Public UnCheckedDescription As String
        Public AdditionalCheckedDescription As String
        Public AdditionalUnCheckedDescription As String
        Public CheckedImageIndex As Integer
        Public UndefinedImageIndex As Integer
    End Structure

    Public Class MyListItems
        Public Titel As String = ""
        Public Description As String = ""
        Public Key As String = ""
        Public ImageIndex As Integer
        Public ImageScaling As Single = 1
        Public ItemType As ItemType = ItemType.ListboxItem
        Public hidden As Boolean
        Public UseToolboxIcon As Boolean
        Public lastmouseoverdrawn As Rectangle
        Public OptTypeSetting As OptionTypeSetting

        Public Sub New()
            OptTypeSetting.CheckedDescription = ""
            OptTypeSetting.UnCheckedDescription = ""
            OptTypeSetting.AdditionalCheckedDescription = ""
            OptTypeSetting.AdditionalUnCheckedDescription = ""
        End Sub

        ''' <summary>
        ''' A new item with the values of another; the two share nothing afterwards.
        ''' </summary>
        Public Sub New(ByVal Other As MyListItems)
            Titel = Other.Titel
            Description = Other.Description
            Key = Other.Key
            ImageIndex = Other.ImageIndex
            ImageScaling = Other.ImageScaling
            ItemType = Other.ItemType
            hidden = Other.hidden
            UseToolboxIcon = Other.UseToolboxIcon
            lastmouseoverdrawn = Other.lastmouseoverdrawn
            OptTypeSetting = Other.OptTypeSetting
        End Sub

        Public Sub New(ByVal Titel As String, ByVal Description As String, ByVal CheckedImageIndex As Integer, ByVal Key As String, ByVal ImageIndex As Integer, ByVal ImageScaling As Single, ByVal ItemType As ItemType)
            Me.New()
            Me.Titel = Titel
            Me.Description = Description
            Me.Key = Key
            Me.ImageIndex = ImageIndex
            Me.ImageScaling = ImageScaling
            Me.ItemType = ItemType
            OptTypeSetting.CheckedImageIndex = CheckedImageIndex
        End Sub

        Public Sub New(ByVal Titel As String, ByVal Description As String, ByVal CheckedImageIndex As Integer, ByVal Key As String, ByVal ImageIndex As Integer, ByVal ImageScaling As Single, ByVal ItemType As ItemType, ByVal CheckedState As Boolean)
            Me.New(Titel, Description, CheckedImageIndex, Key, ImageIndex, ImageScaling, ItemType)
            OptTypeSetting.itemchecked = If(CheckedState, optionstate.istrue, optionstate.isfalse)
        End Sub

        Public Sub New(ByVal Titel As String, ByVal Description As String, ByVal CheckedImageIndex As Integer, ByVal Key As String, ByVal ImageIndex As Integer, ByVal ImageScaling As Single, ByVal ItemType As ItemType, ByVal CheckedState As Boolean, ByVal CheckedDescription As String, ByVal UncheckedDescription As String, ByVal Hidden As Boolean)
            Me.New(Titel, Description, CheckedImageIndex, Key, ImageIndex, ImageScaling, ItemType, CheckedState)
            OptTypeSetting.CheckedDescription = CheckedDescription
            OptTypeSetting.UnCheckedDescription = UncheckedDescription
            Me.hidden = Hidden
        End Sub

        Public Sub New(ByVal Titel As String, ByVal Description As String, ByVal CheckedImageIndex As Integer, ByVal Key As String, ByVal ImageIndex As Integer, ByVal ImageScaling As Single, ByVal ItemType As ItemType, ByVal CheckedState As optionstate, ByVal CheckedDescription As String, ByVal UncheckedDescription As String, ByVal Hidden As Boolean, ByVal UndefinedImageIndex As Integer)
            Me.New(Titel, Description, CheckedImageIndex, Key, ImageIndex, ImageScaling, ItemType)
            OptTypeSetting.itemchecked = CheckedState
            OptTypeSetting.CheckedDescription = CheckedDescription
            OptTypeSetting.UnCheckedDescription = UncheckedDescription
            OptTypeSetting.UndefinedImageIndex = UndefinedImageIndex
            Me.hidden = Hidden
        End Sub
    End Class

    ''' <summary>
    ''' How the second line of a row, the description, is drawn.
    ''' </summary>
    Public Structure DescriptionStyle
        Public visible As Boolean
        Public DrawingFont As Font
        Public TextTop As Integer
    End Structure

    ''' <summary>
    ''' The look of one kind of row: its height, the width kept free for the image at the left, and
    ''' the font and top of the title.
    ''' </summary>
    Public Structure DrawItemStyle
        Public ItemHeight As Integer
        Public ImageAreaWidth As Integer
        Public TextTop As Integer
        Public DrawingFont As Font
        Public DescrStyle As DescriptionStyle
    End Structure

    ''' <summary>
    ''' The styles of plain rows, of check/option/three-state rows and of info rows, and the theme
    ''' whose colours createBrush paints.
    ''' </summary>
    Public Structure Myliststyle
        Public ListItemStyle As DrawItemStyle
        Public OptionStyle As DrawItemStyle
        Public InfoStyle As DrawItemStyle
        Public Theme As Themes

        ''' <summary>
        ''' The fonts come from the theme.
        ''' </summary>
        Public Sub New(ByVal Theme As Themes)
            Me.New(New Font(ThemeFontName(Theme), 10.0F, FontStyle.Regular, GraphicsUnit.Point),
                   New Font(ThemeFontName(Theme), 8.25F, FontStyle.Regular, GraphicsUnit.Point),
                   New Font(ThemeFontName(Theme), 10.0F, FontStyle.Bold, GraphicsUnit.Point), Theme)
        End Sub

        ''' <summary>
        ''' ItemFont is the title of check, option and info rows, DescrFont the second line of every
        ''' row and TitelFont the title of plain rows.
        ''' </summary>
        Public Sub New(ByVal ItemFont As Font, ByVal DescrFont As Font, ByVal TitelFont As Font, ByVal Theme As Themes)
            Me.Theme = Theme

            ListItemStyle.ItemHeight = 40
            ListItemStyle.ImageAreaWidth = 42
            ListItemStyle.TextTop = 3
            ListItemStyle.DrawingFont = TitelFont
            ListItemStyle.DescrStyle.visible = True
            ListItemStyle.DescrStyle.DrawingFont = DescrFont
            ListItemStyle.DescrStyle.TextTop = 21

            OptionStyle.ItemHeight = 34
            OptionStyle.ImageAreaWidth = 36
            OptionStyle.TextTop = 2
            OptionStyle.DrawingFont = ItemFont
            OptionStyle.DescrStyle.visible = True
            OptionStyle.DescrStyle.DrawingFont = DescrFont
            OptionStyle.DescrStyle.TextTop = 18

            InfoStyle.ItemHeight = 20
            InfoStyle.ImageAreaWidth = 8
            InfoStyle.TextTop = 3
            InfoStyle.DrawingFont = New Font(DescrFont, FontStyle.Bold)
            InfoStyle.DescrStyle.visible = False
            InfoStyle.DescrStyle.DrawingFont = DescrFont
            InfoStyle.DescrStyle.TextTop = 3
        End Sub
    End Structure

    Private Function ThemeFontName(ByVal Theme As Themes) As String
        Select Case Theme
            Case Themes.Office2007Silver
                Return "Segoe UI"
            Case Themes.Blue
                Return "Verdana"
            Case Else
                Return "Tahoma"
        End Select
    End Function

    ''' <summary>
    ''' The top and bottom colour of a row's background in a theme and draw state.
    ''' </summary>
    Private Sub ThemeColors(ByVal Theme As Themes, ByVal state As drawstate, ByRef top As Color, ByRef bottom As Color)
        Select Case state
            Case drawstate.Mouseover
                Select Case Theme
                    Case Themes.Office2007Silver
                        top = Color.FromArgb(255, 248, 220) : bottom = Color.FromArgb(255, 214, 140)
                    Case Themes.Blue
                        top = Color.FromArgb(255, 239, 187) : bottom = Color.FromArgb(255, 206, 105)
                    Case Else
                        top = Color.FromArgb(232, 242, 254) : bottom = Color.FromArgb(193, 220, 252)
                End Select
            Case drawstate.InfoRow
                Select Case Theme
                    Case Themes.Office2007Silver
                        top = Color.FromArgb(233, 236, 240) : bottom = Color.FromArgb(208, 213, 221)
                    Case Themes.Blue
                        top = Color.FromArgb(214, 232, 255) : bottom = Color.FromArgb(175, 205, 245)
                    Case Else
                        top = Color.FromArgb(240, 240, 240) : bottom = Color.FromArgb(220, 220, 220)
                End Select
            Case Else
                Select Case Theme
                    Case Themes.Office2007Silver
                        top = Color.FromArgb(255, 255, 255) : bottom = Color.FromArgb(236, 239, 243)
                    Case Themes.Blue
                        top = Color.FromArgb(255, 255, 255) : bottom = Color.FromArgb(227, 239, 255)
                    Case Else
                        top = Color.FromArgb(255, 255, 255) : bottom = Color.FromArgb(248, 248, 248)
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' The background of a row: a top-to-bottom gradient in the colours of the style's theme for the
    ''' draw state. Its top colour becomes MyBrushBasecolor.
    ''' </summary>
    Public Function createBrush(ByVal style As Myliststyle, ByVal bounds As Rectangle, ByVal state As drawstate) As Brush
        Dim top As Color, bottom As Color
        ThemeColors(style.Theme, state, top, bottom)
        MyBrushBasecolor = top
        If bounds.Width <= 0 OrElse bounds.Height <= 0 Then Return New SolidBrush(top)
        Return New LinearGradientBrush(bounds, top, bottom, LinearGradientMode.Vertical)
    End Function

    ''' <summary>
    ''' The box behind the image of the chosen row.
    ''' </summary>
    Public Function createBrushSelected(ByVal rect As Rectangle) As Brush
        If rect.Width <= 0 OrElse rect.Height <= 0 Then Return New SolidBrush(Color.FromArgb(255, 213, 140))
        Return New LinearGradientBrush(rect, Color.FromArgb(255, 232, 166), Color.FromArgb(255, 189, 105), LinearGradientMode.Vertical)
    End Function

    Public Function getcolor(ByVal x As coldarkness) As Color
        Select Case x
            Case coldarkness.ganzdunkel
                Return Color.FromArgb(194, 118, 43)
        End Select
        Return Color.Black
    End Function

End Module
