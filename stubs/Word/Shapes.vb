' A plain stand-in for Word's shapes (Microsoft.Office.Interop.Word), written from the project's calls:
' pictures and canvases with their lines, with alternative text, visibility, position and z-order.
Imports Microsoft.Office.Core

Public Class Shapes
    Inherits WordCollection(Of Shape)

    Private ReadOnly doc As Document

    ''' <summary>doc is the document of body shapes, Nothing for the shapes of a header or footer.</summary>
    Friend Sub New(doc As Document)
        Me.doc = doc
    End Sub

    Public Function AddCanvas(Left As Single, Top As Single, Width As Single, Height As Single) As Shape
        Dim s = NewShape(MsoShapeType.msoCanvas, Left, Top, Width, Height)
        s.CanvasItems = New CanvasShapes
        Return s
    End Function

    ''' <summary>Places the picture file at the top left, in the picture's own size in points.</summary>
    Public Function AddPicture(FileName As String, Optional LinkToFile As Object = Nothing, Optional SaveWithDocument As Object = Nothing,
                               Optional Anchor As Object = Nothing) As Shape
        Using img = Drawing.Image.FromFile(FileName)
            Return NewShape(MsoShapeType.msoPicture, 0, 0, img.Width * 72 / img.HorizontalResolution, img.Height * 72 / img.VerticalResolution)
        End Using
    End Function

    ''' <summary>A body shape is anchored on the page where the selection stands.</summary>
    Private Function NewShape(type As MsoShapeType, left As Single, top As Single, width As Single, height As Single) As Shape
        Dim s As New Shape(Me) With {.Type = type, .Left = left, .Top = top, .Width = width, .Height = height}
        If doc IsNot Nothing Then s.Page = doc.Selection.Page
        Items.Add(s)
        Return s
    End Function
End Class

Public Class Shape
    Private ReadOnly parent As WordCollection(Of Shape)
    Public Type As MsoShapeType
    Public AlternativeText As String = ""
    Public Visible As MsoTriState = MsoTriState.msoTrue
    Public Left, Top, Width, Height As Single
    Public ReadOnly WrapFormat As New WrapFormat
    Public RelativeHorizontalPosition As WdRelativeHorizontalPosition
    Public RelativeVerticalPosition As WdRelativeVerticalPosition
    ''' <summary>The lines of a canvas; Nothing for other shapes.</summary>
    Public CanvasItems As CanvasShapes
    ''' <summary>The page a body shape is anchored on; 0 for a shape of a header or footer.</summary>
    Public Page As Integer

    Friend Sub New(parent As WordCollection(Of Shape))
        Me.parent = parent
    End Sub

    Public Sub Delete()
        parent.Items.Remove(Me)
    End Sub

    Public Sub ZOrder(ZOrderCmd As MsoZOrderCmd)
        Select Case ZOrderCmd
            Case MsoZOrderCmd.msoSendToBack
                parent.Items.Remove(Me)
                parent.Items.Insert(0, Me)
            Case MsoZOrderCmd.msoSendBehindText
                WrapFormat.Type = WdWrapType.wdWrapBehind
        End Select
    End Sub
End Class

Public Class WrapFormat
    Public Type As WdWrapType
End Class

Public Class CanvasShapes
    Inherits WordCollection(Of Shape)

    Public Function AddLine(BeginX As Single, BeginY As Single, EndX As Single, EndY As Single) As Shape
        Dim s As New Shape(Me) With {.Type = MsoShapeType.msoLine, .Left = BeginX, .Top = BeginY, .Width = EndX - BeginX, .Height = EndY - BeginY}
        Items.Add(s)
        Return s
    End Function
End Class
