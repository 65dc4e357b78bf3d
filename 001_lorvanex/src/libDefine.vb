''' <summary>
''' Holds application-wide shared state and record shapes: path and help settings, export counters
''' and output choices, regular-expression character classes of disallowed characters, user and
''' configuration records, and the connected device's model record. Every member is a module-level
''' global, so any form can read or change it without coordination.
''' </summary>
Public Module libDefine
    Public Bi_DebugMode As Integer = 0
    Public SystemFolder As String = "System\"
    Public HelpFileName As String = "Helps\Omron Health Management Software Users Manual.pdf"
    Public VerCopyright As String = "Copyright(C) 2006-2012"
    Public OutPutDataCnt As Long
    Public AllDataCnt As Long
    ''' <summary>
    ''' Regex character classes. The first rejects backslash, slash, colon, asterisk, question mark,
    ''' quote, angle brackets, pipe, comma and semicolon. The second rejects only comma and
    ''' semicolon. The third rejects asterisk, question mark, quote, angle brackets and pipe.
    ''' </summary>
    Public DisWord1 = "[\\/:*?""<>|,;]"
    Public DisWord2 = "[,;]"
    Public DisWord3 = "[*?""<>|]"

    Public appConf As sConfData
    Public OutPutCsvType As Integer
    Public OutPutFileName As String

    Public Structure sUserData
        Public user_id As Integer
        Public user_name As String
        Public memo1 As String
        Public memo2 As String
        Public pass As String
        Public view_graph As Integer
        Public use_language As Integer
        Public device As String
    End Structure

    Public Structure sConfData
        Public user_set_name1 As String
        Public user_set_name2 As String
        Public user_set_name3 As String
        Public user_sort1 As Integer
        Public user_sort2 As Integer
        Public user_list_view As Integer
        Public user_list_view_flg As Integer
    End Structure

    Public Enum OUTPUT_FORMAT
        CSV = 1
        PDF = 2
    End Enum

    Public DispAlreadyBp As Integer
    Public DispAlreadyNp As Integer
    Public DispAlreadyBi As Integer

    ''' <summary>
    ''' Sets the shared flag DispAlreadyBi; the Bp and Np flags have no setter here and are assigned
    ''' directly.
    ''' </summary>
    Public Sub SetReloadBi(ByVal val As Integer)
        DispAlreadyBi = val
    End Sub

    Enum MEASURE
        BP = 0
        NP = 1
    End Enum

    '通信/データ取得
    Enum BPINFO_TYPE
        '通信種別
        CMD_CLASS1 = 0 'CLASS1
        CMD_CLASS2 = 1 'CLASS2
        CMD_NONE = -1  'Local操作
        '接続方法
        CON_USB = 0
        ''' <summary>
        ''' CON_USB and CON_SERIAL reuse 0 and 1 from CMD_CLASS1 and CMD_CLASS2, so a number alone
        ''' does not tell which group it belongs to.
        ''' </summary>
        CON_SERIAL = 1
        CON_STORAGE = 2
    End Enum

    Public BpModelInfo As sBP_MODEL_INFO

    Public Enum ICON_TYPE
        NORMAL = 0
        MOUSE_OVER = 1
        MOUSE_DOWN = 2
        DISABLE = 3
        ''' <summary>
        ''' The image of a live date-search bar (Label10) when its Click arrives: MouseDown has set it
        ''' to MOUSE_DOWN before. A disabled bar keeps image 3.
        ''' </summary>
        RANGE_BAR = 2
    End Enum

    Public Structure sBP_MODEL_INFO
        Public bp_name As String 'Device Name
        Public bp_id As String 'ID
        Public user_cnt As Integer
        Public model_type As Integer
        Public weekly_data As Integer
        Public weekly_serial As Integer
        Public monthly_data As Integer
        Public con_class As Integer
        Public connect_type As Integer
    End Structure

End Module
