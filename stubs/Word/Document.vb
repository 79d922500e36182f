' A plain stand-in for Word's document (Microsoft.Office.Interop.Word), written from the project's calls.
' The document is held in memory: its page count, its sections with their headers and footers, its shapes
' and a selection that stands on a page.

Partial Public Class Document
    Friend ReadOnly Application As _Application
    Public Name As String
    Public FullName As String
    Public AttachedTemplate As New Template
    ''' <summary>How many pages the document has; the stand-in lays out no text, so a host sets it.</summary>
    Public PageCount As Integer = 1
    Public ReadOnly Sections As New Sections
    Public ReadOnly Shapes As Shapes
    ''' <summary>Reached late-bound by the project (CObj(doc).Selection).</summary>
    Public ReadOnly Selection As Selection

    Friend Sub New(app As _Application, name As String)
        Application = app
        Me.Name = name
        FullName = name
        AttachedTemplate.Name = "Normal.dotm"
        Selection = New Selection(Me)
        Shapes = New Shapes(Me)
        Sections.Add()
    End Sub

    Public Function ComputeStatistics(Statistic As WdStatistic) As Integer
        Return PageCount
    End Function
End Class

Partial Public Class Selection
    Private ReadOnly doc As Document
    ''' <summary>The page the selection stands on.</summary>
    Public Page As Integer = 1

    Friend Sub New(doc As Document)
        Me.doc = doc
    End Sub

    ''' <summary>GoTo(wdGoToPage, wdGoToFirst, n) moves to page n (Word's wdGoToFirst is wdGoToAbsolute).</summary>
    Public Sub [GoTo](What As Object, Which As Object, Count As Object)
        If What = WdGoToItem.wdGoToPage AndAlso Which = WdGoToDirection.wdGoToFirst Then
            Page = Math.Max(1, Math.Min(CInt(Count), doc.PageCount))
        End If
    End Sub
End Class

Public Class Sections
    Inherits WordCollection(Of Section)

    Public Function Add() As Section
        Dim s As New Section
        Items.Add(s)
        Return s
    End Function
End Class

Public Class Section
    Public ReadOnly Headers As New HeadersFooters(True)
    Public ReadOnly Footers As New HeadersFooters(False)
End Class

''' <summary>The primary, first-page and even-pages header (or footer) of a section, at their index.</summary>
Public Class HeadersFooters
    Inherits WordCollection(Of HeaderFooter)

    Friend Sub New(isHeader As Boolean)
        For Each i As WdHeaderFooterIndex In {WdHeaderFooterIndex.wdHeaderFooterPrimary, WdHeaderFooterIndex.wdHeaderFooterFirstPage, WdHeaderFooterIndex.wdHeaderFooterEvenPages}
            Items.Add(New HeaderFooter(isHeader, i))
        Next
    End Sub
End Class

Public Class HeaderFooter
    Public ReadOnly IsHeader As Boolean
    Public ReadOnly Index As WdHeaderFooterIndex
    Public ReadOnly Range As New Range
    ''' <summary>Shapes of a header or footer stand on every page it is printed on (their Page is 0).</summary>
    Public ReadOnly Shapes As New Shapes(Nothing)

    Friend Sub New(isHeader As Boolean, index As WdHeaderFooterIndex)
        Me.IsHeader = isHeader
        Me.Index = index
    End Sub
End Class

Public Class Range
    Public ReadOnly Font As New Font
End Class

Public Class Font
    Public Hidden As Boolean
End Class
