Namespace TextBoxes

Partial Class TextBox
    ''' <summary>
    ''' True while CreateParams is built. Mono builds it on every paint and reads Text for the
    ''' caption; the Text getter must not close the edit box then.
    ''' </summary>
    Private readingcreateparams As Boolean = False

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            readingcreateparams = True
            Try
                Return MyBase.CreateParams
            Finally
                readingcreateparams = False
            End Try
        End Get
    End Property
End Class
End Namespace
