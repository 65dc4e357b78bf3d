''' <summary>
''' Result codes: OK is 0 and NG is 1, and fourteen E_ codes numbered 2 to 15 name specific
''' failures.
''' </summary>
Public Enum OCC_STATUS
    OK = 0
    NG = 1
    E_BUSY = 2
    E_START = 3
    E_TIMEOUT = 4
    E_HANDSHAKE = 5
    E_BCC = 6
    E_USS = 7
    E_FATAL = 8
    E_FILE = 9
    E_PRODUCT = 10
    E_ABORT = 11
    E_PARITY = 12
    E_OVERFLOW = 13
    E_CLOCK = 14
    E_ENDMARK = 15
End Enum
