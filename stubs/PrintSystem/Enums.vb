' A plain stand-in for the Windows print system (System.Printing), written from the project's calls:
' the enums that the project names, with the members of the Windows print schema.

Public Enum OutputColor
    Unknown = 0
    Color = 1
    Grayscale = 2
    Monochrome = 3
End Enum

Public Enum Duplexing
    Unknown = 0
    OneSided = 1
    TwoSidedShortEdge = 2
    TwoSidedLongEdge = 3
End Enum

Public Enum PageOrientation
    Unknown = 0
    Landscape = 1
    Portrait = 2
    ReverseLandscape = 3
    ReversePortrait = 4
End Enum

Public Enum Stapling
    Unknown = 0
    SaddleStitch = 1
    StapleBottomLeft = 2
    StapleBottomRight = 3
    StapleDualLeft = 4
    StapleDualRight = 5
    StapleDualTop = 6
    StapleDualBottom = 7
    StapleTopLeft = 8
    StapleTopRight = 9
    None = 10
End Enum

''' <summary>
''' The paper names that CUPS gives for the sizes of a queue; any other size is Unknown.
''' </summary>
Public Enum PageMediaSizeName
    Unknown = 0
    ISOA3
    ISOA4
    ISOA5
    JISB5
    ISOB5Envelope
    ISOC5Envelope
    ISODLEnvelope
    NorthAmericaLetter
    NorthAmericaLegal
    NorthAmericaExecutive
    NorthAmericaTabloid
    NorthAmericaNumber10Envelope
    NorthAmericaMonarchEnvelope
End Enum

Public Enum EnumeratedPrintQueueTypes
    Connections = 16
End Enum
