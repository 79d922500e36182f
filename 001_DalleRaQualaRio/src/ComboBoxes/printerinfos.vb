' Groups a printer name, its PrintCapabilities object and three more strings as plain fields, with
' no logic of its own.
Imports System.Printing
Imports System.Windows.Xps

Namespace ComboBoxes

    Friend Class printerinfos

        Friend sSelectedPrinter As String
        Friend oPrintCapabilities As PrintCapabilities
        Friend sinfo As String
        Friend sadddescription As String
        Friend simageindex As String

    End Class

End Namespace
