''' <summary>
''' Asks for one line of text: a password, a macro name, a step or an offset. Show it with
''' ShowDialog(owner); Canceled tells whether the user left it without OK, TextInput holds the text.
''' </summary>
Friend Class MyInputBox
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl_prompt As Label
    Friend WithEvents txt_input As TextBox
    Friend WithEvents btn_ok As Button
    Friend WithEvents btn_cancel As Button

    ''' <summary>
    ''' True until OK is clicked, so closing the window also counts as Cancel.
    ''' </summary>
    Public Canceled As Boolean = True
    Private myminlength As Integer
    Private myvalidchars As String

    ''' <summary>
    ''' prompt above the field, defaultvalue in it. An empty title shows the add-in's name.
    ''' passwordchar hides the typed characters, showcancel shows the Cancel button, selecttext
    ''' selects the default text so typing replaces it. OK takes minlength to maxlength characters.
    ''' validchars, when not empty, are the only characters that can be typed.
    ''' </summary>
    Sub New(ByVal prompt As String, ByVal defaultvalue As String, ByVal title As String, ByVal passwordchar As Boolean, ByVal showcancel As Boolean, ByVal selecttext As Boolean, ByVal minlength As Integer, ByVal maxlength As Integer, ByVal validchars As String)

        lbl_prompt = New Label With {.Left = 12, .Top = 12, .Width = 356, .Height = 34, .Text = prompt}
        txt_input = New TextBox With {.Left = 12, .Top = 50, .Width = 356, .MaxLength = maxlength, .Text = defaultvalue, .UseSystemPasswordChar = passwordchar}
        btn_ok = New Button With {.Left = 212, .Top = 82, .Width = 75, .Text = "OK"}
        btn_cancel = New Button With {.Left = 293, .Top = 82, .Width = 75, .Text = "Cancel", .Visible = showcancel, .DialogResult = DialogResult.Cancel}
        Controls.AddRange(New Control() {lbl_prompt, txt_input, btn_ok, btn_cancel})

        If title = "" Then title = My.Application.Info.Title
        Text = title
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        ClientSize = New Size(380, 116)
        AcceptButton = btn_ok
        CancelButton = btn_cancel

        myminlength = minlength
        myvalidchars = validchars
        If selecttext Then txt_input.SelectAll() Else txt_input.SelectionStart = txt_input.TextLength
        btn_ok.Enabled = txt_input.TextLength >= myminlength

    End Sub

    ReadOnly Property TextInput As String
        Get
            Return txt_input.Text
        End Get
    End Property

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        Canceled = False
        DialogResult = DialogResult.OK
    End Sub

    Private Sub txt_input_TextChanged(sender As Object, e As EventArgs) Handles txt_input.TextChanged
        btn_ok.Enabled = txt_input.TextLength >= myminlength
    End Sub

    Private Sub txt_input_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_input.KeyPress
        ' Control keys such as Backspace always pass.
        If myvalidchars <> "" AndAlso Not Char.IsControl(e.KeyChar) AndAlso myvalidchars.IndexOf(e.KeyChar) < 0 Then e.Handled = True
    End Sub

End Class
