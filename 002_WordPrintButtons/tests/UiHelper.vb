Imports System.Threading
Imports Xunit

''' <summary>
''' Does what the user and the message loop would do while a test drives the add-in's windows.
''' </summary>
Friend Module UiHelper

    Friend Sub WaitFor(done As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(60)
        While Not done() And Now < until
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Assert.True(done())
    End Sub

    ''' <summary>Runs action while a timer answers each dialog it opens: text into its text boxes, then the first
    ''' button captioned as one of buttons (or closing the window). Gives the type and title of each dialog seen.</summary>
    Friend Function Answering(action As Action, text As String, ParamArray buttons As String()) As List(Of String)
        Dim seen As New List(Of String)
        Using t As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                       seen.Add(f.GetType().Name & ": " & f.Text)
                                       Dim all = AllControls(f)
                                       For Each box In all.OfType(Of TextBox)()
                                           box.Text = text
                                       Next
                                       Dim b = all.OfType(Of Button).FirstOrDefault(Function(x) buttons.Contains(x.Text.Replace("&", "")))
                                       If b IsNot Nothing Then b.PerformClick() Else f.Close()
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
        Return seen
    End Function

    Private Function AllControls(c As Control) As List(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x))).ToList()
    End Function
End Module
