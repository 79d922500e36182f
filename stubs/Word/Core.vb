' A plain stand-in for the Office core enums (Microsoft.Office.Core), written from the project's calls.
' The values are those the Office type library gives them.
Namespace Global.Microsoft.Office.Core

    Public Enum MsoShapeType
        msoLine = 9
        msoPicture = 13
        msoCanvas = 20
    End Enum

    Public Enum MsoTriState
        msoTrue = -1
        msoFalse = 0
    End Enum

    Public Enum MsoZOrderCmd
        msoSendToBack = 1
        msoSendBehindText = 5
    End Enum

    Public Enum MsoDocProperties
        msoPropertyTypeNumber = 1
        msoPropertyTypeBoolean = 2
    End Enum

End Namespace
