''' <summary>
''' PDF modes, with BPNP as a third mode beside BP and NP, and one image index.
''' </summary>
Public Enum PDF_MODE
    BP = 0
    NP = 1
    BPNP = 2
End Enum

Public Enum NpModImageList
    IMG_MARU = 0
End Enum
