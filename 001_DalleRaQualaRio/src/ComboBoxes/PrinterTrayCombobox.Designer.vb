Namespace ComboBoxes
    Partial Class PrinterTrayCombobox
        Inherits Combobox

        Private components As System.ComponentModel.IContainer

        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Me.SuspendLayout()
            '
            'PrinterTrayCombobox
            '

            Me.ResumeLayout(False)

        End Sub
        ''' <summary>
        ''' Verwendete Ressourcen bereinigen.
        ''' </summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Me.components IsNot Nothing Then
                    If mytimer.Enabled = True Then mytimer.Enabled = False
                    mytraylists = Nothing
                    Me.components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
