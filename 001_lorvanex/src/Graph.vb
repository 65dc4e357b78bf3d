''' <summary>
''' Display-range choices from day to total, plus fixed graph position and size values.
''' </summary>
Public Enum DispRangeDef
    DISP_DAY = 0
    DISP_WEEK = 1
    DISP_MONTH = 2
    DISP_YEAR = 3
    DISP_TOTAL = 4
End Enum

Public Enum GraphParam
    POSX = &HA2
    POSY = &HE
    WIDTH = 496
    HIGHT = 132
End Enum
