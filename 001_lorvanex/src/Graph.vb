Public Enum GraphType
    DAY = 0
    WEEK = 1
    MONTH = 2
    YEAR = 3
    TOTAL = 4
End Enum

Public Enum GraphParam
    ''' <summary>
    ''' Mixed hex and decimal: POSX is 162 and POSY is 14.
    ''' </summary>
    POSX = &HA2
    POSY = &HE
    WIDTH = 496
    HIGHT = 132
End Enum
