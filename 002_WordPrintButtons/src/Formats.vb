' One catalogue entry pairing a placeholder token with its display text and date pattern.
Imports System

Class Formats
    Property Id As Integer
    Property Name As String
    Property shortcut As String
    Property formatshortcut As String
End Class
