Imports System.Reflection
Imports System.Threading
Imports Xunit

' The controls share one X display and their timers post to the thread that made them.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Puts a control on a shown form and does what the user's click and the message loop would do.
''' </summary>
Friend Module UiHelper

    Friend Function Host(ParamArray controls As Control()) As Form
        Dim frm As New Form With {.ClientSize = New Size(700, 500), .StartPosition = FormStartPosition.Manual}
        Dim y As Integer = 10
        For Each c As Control In controls
            c.SetBounds(10, y, 400, 46)
            y += 60
            frm.Controls.Add(c)
        Next
        frm.Show()
        Pump()
        Return frm
    End Function

    ''' <summary>
    ''' The Click that a mouse click on the control raises.
    ''' </summary>
    Friend Sub ClickOn(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        Pump()
    End Sub

    ''' <summary>
    ''' A click on the row with that key in a popup or list.
    ''' </summary>
    Friend Sub ClickRow(lst As ListBox, key As String)
        For i As Integer = 0 To lst.Items.Count - 1
            If CType(lst.Items(i), DalleRa.QualaRio.MyListItems).Key = key Then
                lst.SetSelected(i, True)
                ClickOn(lst)
                Return
            End If
        Next
        Throw New ArgumentException("no row " & key)
    End Sub

    ''' <summary>
    ''' A turn of the mouse wheel over the control; delta -120 is one notch down.
    ''' </summary>
    Friend Sub Wheel(c As Control, delta As Integer)
        GetType(Control).GetMethod("OnMouseWheel", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.None, 0, 5, 5, delta)})
        Pump()
    End Sub

    Friend Sub Pump(Optional ms As Integer = 50)
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While Date.Now < until
    End Sub

    Friend Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 10) As Boolean
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > until Then Return False
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return True
    End Function

    Friend Function Titles(lst As ListBox) As List(Of String)
        Return lst.Items.Cast(Of DalleRa.QualaRio.MyListItems)().Select(Function(i) i.Titel).ToList()
    End Function
End Module
