' A plain stand-in for the Windows print system (System.Printing.Interop), written from the project's
' calls. The "device mode" is the ticket's XML as bytes, so a ticket converted both ways comes back
' with the same settings.

Namespace Interop

    Public Enum BaseDevModeType
        UserDefault = 0
    End Enum

    Public Class PrintTicketConverter
        Private ReadOnly _deviceName As String

        Public Sub New(deviceName As String, clientPrintSchemaVersion As Integer)
            _deviceName = deviceName
        End Sub

        ''' <summary>
        ''' Without a ticket the user's ticket of the queue (UserDefault) is converted.
        ''' </summary>
        Public Function ConvertPrintTicketToDevMode(printTicket As PrintTicket, baseType As BaseDevModeType) As Byte()
            If printTicket Is Nothing Then printTicket = New LocalPrintServer().GetPrintQueue(_deviceName).UserPrintTicket
            Return printTicket.GetXmlStream().ToArray()
        End Function

        Public Function ConvertDevModeToPrintTicket(devMode As Byte()) As PrintTicket
            Return New PrintTicket(New IO.MemoryStream(devMode))
        End Function
    End Class

End Namespace
