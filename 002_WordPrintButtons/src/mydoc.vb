Imports Word = Microsoft.Office.Interop.Word

''' <summary>
''' The document a print button or the stamp button works on, with its protection. unprotectdoc takes
''' the protection off with the passwords of the settings, reprotectdoc puts back the protection that
''' the document had when the session started. The XML settings (SET_Document_Protect) overrule the
''' settings of the dialog (Do_Unprotect, Do_Unprotect_Passwords, Do_Reprotect).
''' </summary>
Public Class mydoc
    Public ActDoc As Word.Document
    Private oldprotection As Word.WdProtectionType
    Private usedpassword As String
    Private isunprotected As Boolean

    Public Sub New(ByVal doc As Word.Document)
        ActDoc = doc
    End Sub

    ''' <summary>Starts an action: the protection the document has now is the one reprotectdoc restores.</summary>
    Public Sub NewPrintSession()
        oldprotection = ActDoc.ProtectionType
        usedpassword = ""
        isunprotected = False
    End Sub

    ''' <summary>
    ''' True when the document can be changed: it is not protected, or its protection was taken off,
    ''' first without a password, then with each of the passwords (separated by ";").
    ''' </summary>
    Public Function unprotectdoc() As Boolean
        If ActDoc.ProtectionType = Word.WdProtectionType.wdNoProtection Then Return True
        Dim dounprotect As Boolean = mysettings.Do_Unprotect
        Dim passwords As String = mysettings.Do_Unprotect_Passwords
        If UserSettings.Settings.SET_Document_Protect Then
            dounprotect = UserSettings.Settings.Document_Do_unprotect
            passwords = UserSettings.Settings.Document_Do_unprotect_Password
        End If
        If Not dounprotect Then Return False
        For Each pw As String In (";" & passwords).Split(";"c)
            Try
                ActDoc.Unprotect(pw.Trim)
                usedpassword = pw.Trim
                isunprotected = True
                Return True
            Catch ex As Exception
            End Try
        Next
        mylog.AddLogData("Unprotect:", ActDoc.Name & " no password fits", True)
        Return False
    End Function

    ''' <summary>Protects the document again, with its old protection and password, where the settings say so.</summary>
    Public Sub reprotectdoc()
        If Not isunprotected Then Exit Sub
        Dim doreprotect As Boolean = mysettings.Do_Reprotect
        If UserSettings.Settings.SET_Document_Protect Then doreprotect = UserSettings.Settings.Document_Do_Reprotect
        If doreprotect Then ActDoc.Protect(oldprotection, True, usedpassword)
        isunprotected = False
    End Sub

    Public Sub dispose()
        ActDoc = Nothing
    End Sub
End Class
