' A plain stand-in host for Word: it does Word's part in loading the add-in and no more. It starts the Word
' stand-in with a new document, creates the add-in's AddinModule, hands it the application and raises the start
' events as Add-in Express does, then shows the add-in's ribbon tab (or, for Word below 12, its command bar).
' Start: mono WordHost.exe [--word 11] [--pages N] [--macros A,B]; --pages gives each new document N pages,
' --macros names the macros its template holds (each run is recorded).
Imports Word = Microsoft.Office.Interop.Word

Module Program
    Sub Main(args As String())
        Dim app As New Word.Application
        Dim i As Integer = Array.IndexOf(args, "--word")
        If i >= 0 AndAlso i + 1 < args.Length Then app.Version = CInt(args(i + 1)) & ".0"
        i = Array.IndexOf(args, "--pages")
        If i >= 0 AndAlso i + 1 < args.Length Then app.Documents.PageCount = CInt(args(i + 1))
        i = Array.IndexOf(args, "--macros")
        If i >= 0 AndAlso i + 1 < args.Length Then Array.ForEach(args(i + 1).Split(","c), Sub(m) app.Macros(m) = Nothing)
        app.Documents.Add()
        Dim addin As New WordPrintButtons.AddinModule
        addin.HostApplication = app
        Application.EnableVisualStyles()
        Application.Run(New HostWindow(app, addin))
    End Sub
End Module
