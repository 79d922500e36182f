' A plain stand-in for Word's enums (Microsoft.Office.Interop.Word), written from the project's calls.
' The values are those Word's type library gives them.

Public Enum WdWordDialog
    wdDialogFileSaveAs = 84
    wdDialogFilePrint = 88
    wdDialogToolsCreateEnvelope = 173
    wdDialogToolsCreateLabels = 489
    wdDialogMailMerge = 676
End Enum

Public Enum WdStatistic
    wdStatisticPages = 2
End Enum

Public Enum WdGoToItem
    wdGoToPage = 1
End Enum

''' <summary>In Word wdGoToFirst has the value of wdGoToAbsolute: GoTo goes to item number Count.</summary>
Public Enum WdGoToDirection
    wdGoToFirst = 1
End Enum

Public Enum WdWrapType
    wdWrapNone = 3
    wdWrapBehind = 5
End Enum

Public Enum WdRelativeHorizontalPosition
    wdRelativeHorizontalPositionPage = 1
End Enum

Public Enum WdRelativeVerticalPosition
    wdRelativeVerticalPositionPage = 1
End Enum

Public Enum WdHeaderFooterIndex
    wdHeaderFooterPrimary = 1
    wdHeaderFooterFirstPage = 2
    wdHeaderFooterEvenPages = 3
End Enum
