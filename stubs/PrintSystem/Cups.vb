' A plain stand-in for the Windows print system (System.Printing), written from the project's calls:
' the calls into CUPS's own library (libcups, which Mono prints with) that give a queue's data.

Friend Module Cups
    Private Structure Dest
        Public Name As String
        Public Instance As String
        Public IsDefault As Integer
        Public NumOptions As Integer
        Public Options As IntPtr
    End Structure

    <DllImport("libcups.so.2")> Private Function cupsGetDests(ByRef dests As IntPtr) As Integer
    End Function
    <DllImport("libcups.so.2")> Private Function cupsGetDest(name As String, instance As String, numDests As Integer, dests As IntPtr) As IntPtr
    End Function
    <DllImport("libcups.so.2")> Private Function cupsGetOption(name As String, numOptions As Integer, options As IntPtr) As IntPtr
    End Function
    <DllImport("libcups.so.2")> Private Sub cupsFreeDests(numDests As Integer, dests As IntPtr)
    End Sub

    ''' <summary>
    ''' The named options of the queue, as `lpoptions -p` shows them; "" for one the queue lacks.
    ''' </summary>
    Friend Function QueueOptions(queueName As String, ParamArray names As String()) As String()
        Dim dests As IntPtr
        Dim count As Integer = cupsGetDests(dests)
        Dim d As IntPtr = cupsGetDest(queueName, Nothing, count, dests)
        Dim dest As Dest = If(d = IntPtr.Zero, New Dest, Marshal.PtrToStructure(Of Dest)(d))
        Dim values As String() = names.Select(Function(n) If(Marshal.PtrToStringAnsi(cupsGetOption(n, dest.NumOptions, dest.Options)), "")).ToArray()
        cupsFreeDests(count, dests)
        Return values
    End Function
End Module
