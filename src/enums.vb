''' <summary>
''' Enumerations for unit groups shown in a grid, six directions, terrain types with unknown set
''' apart at 666, and the classic or fancy terrain image style.
''' </summary>
Public Enum GridModus
    ' Fields
    Charaktere = 5
    Kreaturen = 3
    Krieger = 0
    Reiter = 1
    Schiffe = 2
    Zauberer = 4
End Enum

Public Enum Direction
    ' Fields
    NO = 1
    NW = 0
    O = 2
    SO = 3
    SW = 4
    W = 5
End Enum

Public Enum GelaendeTyp
    ' Fields
    Auftauchpunkt = 10
    Bergland = 6
    DasNichts = 0
    Gebirge = 7
    Hochland = 2
    Sumpf = 5
    Tiefland = 9
    Tiefsee = 8
    Tiefseeeinbahnpunkt = 11
    unknown = 666
    Wald = 3
    Wasser = 1
    Wueste = 4
End Enum

Public Enum GelaendeImageStyle
classic
fancy
End Enum
