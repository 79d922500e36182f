' Shows the printer driver's own document-properties dialog for a named queue and turns the user's
' choices back into a System.Printing.PrintTicket. Each public method finds the queue and converts
' a print ticket into a DEVMODE byte array with PrintTicketConverter. It pins that array so the
' native DocumentPropertiesW call can read and overwrite it in place, then converts the edited
' bytes back and stores them as the queue's UserPrintTicket. The two methods differ only in how
' they find the queue, and both return Nothing when no queue matches or the dialog does not return
' 1.
Imports System
Imports System.Drawing.Printing
Imports System.Printing
Imports System.Printing.Interop
Imports System.Drawing.Printing.PrintDocument
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports System.Windows.Markup
Imports WordPrintButtons.WPBPrintticket.MyTicket
Namespace WPBPrintticketdialog
Public Class printticketb_dialog


    ''' <summary>
    ''' hPrinter is passed as Nothing (IntPtr.Zero), so the driver is located by pDeviceName alone.
    ''' Both methods pass the same pointer as input and output buffer, so the dialog edits the
    ''' DEVMODE in place.
    ''' </summary>
    <DllImport("winspool.Drv", EntryPoint:="DocumentPropertiesW", SetLastError:=True, ExactSpelling:=True, _
     CallingConvention:=CallingConvention.StdCall)> _
    Private Shared Function DocumentProperties(hwnd As IntPtr, hPrinter As IntPtr, _
            <MarshalAs(UnmanagedType.LPWStr)> pDeviceName As String, pDevModeOutput As IntPtr, _
            pDevModeInput As IntPtr, fMode As Integer) As Integer
    End Function

    <DllImport("kernel32.dll", ExactSpelling:=True)> _
    Friend Shared Function GlobalLock(handle As IntPtr) As IntPtr
    End Function

    <DllImport("kernel32.dll", ExactSpelling:=True)> _
    Friend Shared Function GlobalUnlock(handle As IntPtr) As Boolean
    End Function

    <DllImport("kernel32.dll", ExactSpelling:=True)> _
    Friend Shared Function GlobalFree(hMem As IntPtr) As IntPtr
    End Function

    'If PrintTicket is by OS implemted then we don't need a additional Dialog here
    'Open_Dialog_PrintTicket Shall only be used on Windows XP and Win Server 2003  
    'OS Independet solution would be if EditPrintTicket could call it's original GUI or if there were a Translation Layer between PT "old" and "new" style

    '*******************************************************************************************
    'Open_Dialog_PrintTicket
    '
    'Open the PrintTicketDialog
    'for a PrintTicket of type System.Printing.PrintTicket		
    '
    '*******************************************************************************************
            Public Function Open_Dialog_PrintTicket(ByVal parentwinhandle As IntPtr, ByVal printername As String, ByVal InputPrintTicket As System.Printing.PrintTicket, ByVal UseRefticket As Boolean) As System.Printing.PrintTicket
            Dim currentqueue As System.Printing.PrintQueue = Nothing
            Dim z As WordPrintButtons.WPBPrintticket.MyTicket = New WordPrintButtons.WPBPrintticket.MyTicket

            ' The queue comes from MyTicket.GetLokalOrnetQueue and may be Nothing; the check below
            ' covers that case.
            currentqueue = z.GetLokalOrnetQueue(printername)
            
            ' The queue's FullName must equal printername exactly, otherwise the method returns
            ' Nothing without showing any dialog.
            If currentqueue IsNot Nothing AndAlso printername = currentqueue.FullName Then
                Dim printTicketConverter = New PrintTicketConverter(currentqueue.FullName, currentqueue.ClientPrintSchemaVersion)
                Dim DevMode = printTicketConverter.ConvertPrintTicketToDevMode(currentqueue.UserPrintTicket, BaseDevModeType.UserDefault)
                ' With UseRefticket True, the caller's InputPrintTicket seeds the dialog instead
                ' of the queue's current user ticket.
                If UseRefticket = False Then
                    DevMode = printTicketConverter.ConvertPrintTicketToDevMode(currentqueue.UserPrintTicket, BaseDevModeType.UserDefault)
                Else
                    DevMode = printTicketConverter.ConvertPrintTicketToDevMode(InputPrintTicket, BaseDevModeType.UserDefault)
                End If
                ' Pinning stops the garbage collector from moving the byte array while native code
                ' writes through pDevMode. Each branch below frees the handle before it returns.
                Dim pinHandle = System.Runtime.InteropServices.GCHandle.Alloc(DevMode, System.Runtime.InteropServices.GCHandleType.Pinned)
                Dim pDevMode As IntPtr
                pDevMode = pinHandle.AddrOfPinnedObject()
                ' The flag values are DM_OUT_BUFFER 2, DM_IN_PROMPT 4 and DM_IN_BUFFER 8, so 2 + 4
                ' + 8 = 14.
                Dim result = DocumentProperties(parentwinhandle, Nothing, currentqueue.FullName, pDevMode, pDevMode, 14) '14 = DM_IN_BUFFER Or DM_IN_PROMPT Or DM_OUT_BUFFER
                ' A result of 1 means the user pressed OK. Cancel (2) and negative error codes
                ' take the Nothing path and leave the queue's ticket as it was.
                If result = 1 Then
                    ' The edited DEVMODE bytes become the new user ticket on this queue object,
                    ' and the same ticket is returned to the caller.
                    currentqueue.UserPrintTicket = printTicketConverter.ConvertDevModeToPrintTicket(DevMode)
                    pinHandle.Free()
                    Return currentqueue.UserPrintTicket
                Else
                    pinHandle.Free()
                    Return Nothing
                End If
            End If
            Return Nothing
        End Function
        ''' <summary>
        ''' Same flow as Open_Dialog_PrintTicket, but it looks the queue up only among the local
        ''' print server's queues.
        ''' </summary>
        Public Function Open_Dialog_PrintTicketold(ByVal parentwinhandle As IntPtr, ByVal printername As String, ByVal InputPrintTicket As System.Printing.PrintTicket, ByVal UseRefticket As Boolean) As System.Printing.PrintTicket
        Dim currentqueue As System.Printing.PrintQueue = Nothing
        Dim server As New LocalPrintServer()
        Dim localPrintQueues As PrintQueueCollection = server.GetPrintQueues()

        ' The first queue whose FullName matches is used, and the loop stops there by returning.
        For Each currentqueue In localPrintQueues
            If printername = currentqueue.FullName Then
                Dim printTicketConverter = New PrintTicketConverter(currentqueue.FullName, currentqueue.ClientPrintSchemaVersion)
                Dim DevMode = printTicketConverter.ConvertPrintTicketToDevMode(currentqueue.UserPrintTicket, BaseDevModeType.UserDefault)
                If UseRefticket = False Then
                    DevMode = printTicketConverter.ConvertPrintTicketToDevMode(currentqueue.UserPrintTicket, BaseDevModeType.UserDefault)
                Else

                    DevMode = printTicketConverter.ConvertPrintTicketToDevMode(InputPrintTicket, BaseDevModeType.UserDefault)
                End If
                Dim pinHandle = System.Runtime.InteropServices.GCHandle.Alloc(DevMode, System.Runtime.InteropServices.GCHandleType.Pinned)
                Dim pDevMode As IntPtr
                pDevMode = pinHandle.AddrOfPinnedObject()
                Dim result = DocumentProperties(parentwinhandle, Nothing, currentqueue.FullName, pDevMode, pDevMode, 14) '14 = DM_IN_BUFFER Or DM_IN_PROMPT Or DM_OUT_BUFFER
                If result = 1 Then
                    currentqueue.UserPrintTicket = printTicketConverter.ConvertDevModeToPrintTicket(DevMode)

                    pinHandle.Free()
                    Return currentqueue.UserPrintTicket
                Else
                    pinHandle.Free()
                    Return Nothing
                End If
            End If
        Next
        ' Reached only when no local queue has a FullName equal to printername.
        Return Nothing
    End Function

    End Class
End Namespace
