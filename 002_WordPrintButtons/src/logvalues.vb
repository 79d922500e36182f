''' <summary>
''' The add-in's log: every step and error is added with its source, and the settings dialog shows
''' the whole log (fOptionb.LoadAndClose.vb). The background loader writes to it too, so adding is locked.
''' </summary>
Friend Class logvalues

    Private ReadOnly entries As New System.Text.StringBuilder
    Private ReadOnly lockobj As New Object

    Public Sub AddLogData(ByVal source As String, ByVal message As String, Optional ByVal isError As Boolean = False)
        SyncLock lockobj
            entries.Append(Now.ToString("yyyy-MM-dd HH:mm:ss")).Append(If(isError, " ERROR ", " ")).Append(source).Append(" ").Append(message).Append(vbCrLf)
        End SyncLock
    End Sub

    Public Function GetAllMessageAsString() As String
        SyncLock lockobj
            Return entries.ToString
        End SyncLock
    End Function

End Class
