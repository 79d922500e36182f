' A plain stand-in for the Windows print dialog (System.Windows.Controls.PrintDialog), written from the
' project's calls: a small window that lists the printers and lets the user pick one.

Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.System.Windows.Controls

    Public Class PrintDialog
        Public Property PrintQueue As Global.System.Printing.PrintQueue
        Public Property PrintTicket As Global.System.Printing.PrintTicket

        ''' <summary>
        ''' True when the user picked a printer with OK. The ticket is kept when one was set,
        ''' otherwise it becomes a copy of the picked queue's ticket.
        ''' </summary>
        Public Function ShowDialog() As Nullable(Of Boolean)
            Dim server As New Global.System.Printing.LocalPrintServer()
            Using frm As New Form(), lst As New ListBox(), ok As New Button(), cancel As New Button()
                frm.Text = "Print"
                frm.FormBorderStyle = FormBorderStyle.FixedDialog
                frm.StartPosition = FormStartPosition.CenterScreen
                frm.ClientSize = New Size(300, 200)
                lst.SetBounds(10, 10, 280, 140)
                For Each q As Global.System.Printing.PrintQueue In server.GetPrintQueues()
                    lst.Items.Add(q.FullName)
                Next
                If PrintQueue IsNot Nothing Then lst.SelectedItem = PrintQueue.FullName
                If lst.SelectedIndex < 0 AndAlso lst.Items.Count > 0 Then lst.SelectedIndex = 0
                ok.Text = "OK"
                ok.DialogResult = DialogResult.OK
                ok.SetBounds(130, 160, 75, 28)
                cancel.Text = "Cancel"
                cancel.DialogResult = DialogResult.Cancel
                cancel.SetBounds(215, 160, 75, 28)
                frm.Controls.AddRange(New Control() {lst, ok, cancel})
                frm.AcceptButton = ok
                frm.CancelButton = cancel
                If frm.ShowDialog() <> DialogResult.OK OrElse lst.SelectedItem Is Nothing Then Return False
                PrintQueue = server.GetPrintQueue(CStr(lst.SelectedItem))
                If PrintTicket Is Nothing Then PrintTicket = PrintQueue.UserPrintTicket.Clone()
                Return True
            End Using
        End Function
    End Class

End Namespace
