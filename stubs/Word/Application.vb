' A plain stand-in for Word's application object (Microsoft.Office.Interop.Word), written from the project's
' calls. Word can't run here: a host creates an Application, adds a document (Documents.Add) and hands the
' Application to the add-in. What Word would do outside the document (dialogs shown, print jobs, exports,
' macro runs) is written as a line to Recorded, where a host window and tests read it.
Imports System.Collections.Generic

Partial Public Class _Application
    ''' <summary>Word's version as Word gives it, e.g. "16.0"; a host sets "11.0" for Word 2003.</summary>
    Public Version As String = "16.0"
    Public ScreenUpdating As Boolean = True
    Public ReadOnly Documents As New Documents(Me)
    Public ReadOnly Dialogs As New Dialogs(Me)
    ''' <summary>What Word did outside the document, one line each, oldest first.</summary>
    Public ReadOnly Recorded As New List(Of String)

    ''' <summary>The document added or activated last; Nothing while no document is open.</summary>
    Public ReadOnly Property ActiveDocument As Document
        Get
            Return Documents.Active
        End Get
    End Property

    Friend Sub Record(kind As String, details As String)
        Recorded.Add(kind & ": " & details)
    End Sub
End Class

Public Class Application
    Inherits _Application
End Class

Public Class Documents
    Inherits WordCollection(Of Document)

    Private ReadOnly app As _Application
    Friend Active As Document

    Friend Sub New(app As _Application)
        Me.app = app
    End Sub

    ''' <summary>How many pages each new document has; the stand-in lays out no text, so a host sets it.</summary>
    Public PageCount As Integer = 1

    ''' <summary>A new, empty document of PageCount pages and one section, based on Normal.dotm.</summary>
    Public Function Add() As Document
        Active = New Document(app, "Document" & (Items.Count + 1)) With {.PageCount = PageCount}
        Items.Add(Active)
        Return Active
    End Function
End Class

Public Class Template
    Public Name As String
End Class

Public Class Dialogs
    Private ReadOnly app As _Application

    Friend Sub New(app As _Application)
        Me.app = app
    End Sub

    Default Public ReadOnly Property Item(Index As WdWordDialog) As Dialog
        Get
            Return New Dialog(app, Index)
        End Get
    End Property
End Class

Public Class Dialog
    Private ReadOnly app As _Application
    Private ReadOnly type As WdWordDialog

    Friend Sub New(app As _Application, type As WdWordDialog)
        Me.app = app
        Me.type = type
    End Sub

    ''' <summary>Records the dialog as shown; no user answers it here.</summary>
    Public Sub Show()
        app.Record("Dialog", type.ToString())
    End Sub
End Class

''' <summary>Word's collections: counted from 1, and For Each reads by index, so a deletion while looping
''' skips the next item, as in Word.</summary>
Public Class WordCollection(Of T)
    Implements IEnumerable(Of T)

    Friend ReadOnly Items As New List(Of T)

    Public ReadOnly Property Count As Integer
        Get
            Return Items.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(Index As Integer) As T
        Get
            Return Items(Index - 1)
        End Get
    End Property

    Public Iterator Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
        Dim i As Integer = 0
        While i < Items.Count
            Yield Items(i)
            i += 1
        End While
    End Function

    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function
End Class
