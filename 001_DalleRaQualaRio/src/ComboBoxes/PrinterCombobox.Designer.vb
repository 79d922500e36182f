Namespace ComboBoxes
Partial Class PrinterCombobox
    Inherits DalleRa.QualaRio.ComboBoxes.Combobox

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            Try
                ' Cancel the CancellationTokenSource
                _Cts.Cancel()
            Catch ex As Exception

            End Try

            tempprinterloading = Nothing
            cmyqueuelists = Nothing
            Me.components.Dispose()
        End If

        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SuspendLayout()
        '
        'PrinterCombobox
        '
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
