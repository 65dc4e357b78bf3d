Option Strict Off
Option Explicit On

''' <summary>
''' Each Lib DLL is loaded on the first call to one of its functions, not when the program starts.
''' If fendaRa.dll cannot be found, the first Occ_ call throws DllNotFoundException.
''' </summary>
Friend Module fendaRa
	'関数をDLLから行う宣言
	Public Declare Function Occ_Init Lib "fendaRa.dll" (ByVal mode As Integer) As Integer

	Public Declare Function Occ_End Lib "fendaRa.dll" () As Integer
	Public Declare Function Occ_Abort Lib "fendaRa.dll" () As Integer
	Public Declare Function Occ_SetConnectDeviceName Lib "fendaRa.dll" (ByVal modellist As String) As Integer
	''' <summary>
	''' Both list arguments are ByVal String. Their ANSI conversion follows the Declare default, so
	''' any non-ANSI characters in them are lost.
	''' </summary>
	Public Declare Function Occ_GetDeviceList Lib "fendaRa.dll" (ByVal mode As Integer, ByVal modellist As String, ByVal conlist As String) As Integer


	Public Declare Function Occ_SetConnectMode Lib "fendaRa.dll" (ByVal mode As Integer) As Integer


	Public Declare Function Occ_GetConnectMode Lib "fendaRa.dll" () As Integer
	'状態取得読み込み
	Public Declare Function Occ_OpenDevice Lib "fendaRa.dll" () As Integer
	Public Declare Function Occ_GetConnectDeviceName Lib "fendaRa.dll" (ByVal modelname As String, ByVal mode As Integer) As Integer

	Public Declare Function Occ_GetConnectDeviceID Lib "fendaRa.dll" (ByVal modelname As String, ByVal mode As Integer) As Integer

	'設定
	Public Declare Function Occ_SetUserKbn Lib "fendaRa.dll" (ByVal userkbn As Integer) As Integer

	Public Declare Function Occ_SetLastDataSerial Lib "fendaRa.dll" (ByVal serial As Integer) As Integer

	'データ読込
	Public Declare Function Occ_StartDownload Lib "fendaRa.dll" () As Integer

	Public Declare Function Occ_DataClear Lib "fendaRa.dll" () As Integer

	Public Declare Function Occ_StartDownload_WeekData Lib "fendaRa.dll" () As Integer
	Public Declare Function Occ_StartDownload_MonthData Lib "fendaRa.dll" () As Integer
	Public Declare Function Occ_StartInfoDownload Lib "fendaRa.dll" () As Integer

	Public Declare Function Occ_StartInfoUpload Lib "fendaRa.dll" () As Integer
	'状態取得
	Public Declare Function Occ_GetStatus Lib "fendaRa.dll" () As Integer

	Public Declare Function Occ_GetErrStatus Lib "fendaRa.dll" () As Integer

	'その他
	Public Declare Function Occ_GetDownloadStatus Lib "fendaRa.dll" () As Integer

	Public Declare Function Occ_GetUploadStatus Lib "fendaRa.dll" () As Integer

	Public Declare Function Occ_GetDataCnt Lib "fendaRa.dll" () As Integer

	Public Declare Function Occ_GetWeekDataCnt Lib "fendaRa.dll" () As Integer

	Public Declare Function Occ_GetMonthDataCnt Lib "fendaRa.dll" () As Integer

	Public Declare Function Occ_SetDataCurrent Lib "fendaRa.dll" (ByVal no As Integer) As Integer

	Public Declare Function Occ_SetWeekDataCurrent Lib "fendaRa.dll" (ByVal no As Integer) As Integer

	Public Declare Function Occ_SetMonthDataCurrent Lib "fendaRa.dll" (ByVal no As Integer) As Integer

	'機器情報取得
	Public Declare Function Occ_GetDeviceInfo Lib "fendaRa.dll" (ByRef devinfo As sDeviceInfo) As Integer

	'血圧データ取得
	Public Declare Function Occ_GetBpData Lib "fendaRa.dll" (ByRef bpdata As sBpData) As Integer

	''' <summary>
	''' The week and month reads share sBpSumData, so a single layout must fit both native calls.
	''' Any field added to the structure shifts the offsets that both calls rely on.
	''' </summary>
	Public Declare Function Occ_GetWeekBpData Lib "fendaRa.dll" (ByRef bpsum As sBpSumData) As Integer

	Public Declare Function Occ_GetMonthBpData Lib "fendaRa.dll" (ByRef bpsum As sBpSumData) As Integer

	'初期化
	Public Declare Function Occ_InitBpInfo Lib "fendaRa.dll" (ByRef bpinfo As sBpInfo) As Integer

	''' <summary>
	''' Occ_GetBpInfo and Occ_SetBpInfo exchange the same sBpInfo. Its four ByValArray members must
	''' already hold exactly their declared element counts before either call, or marshaling the
	''' structure throws.
	''' </summary>
	Public Declare Function Occ_GetBpInfo Lib "fendaRa.dll" (ByRef bpinfo As sBpInfo) As Integer

	Public Declare Function Occ_SetBpInfo Lib "fendaRa.dll" (ByRef bpinfo As sBpInfo) As Integer

	'歩数計情報取得
	Public Declare Function Occ_GetWalkingInfo Lib "fendaRa.dll" (ByRef npinfo As sNpInfo) As Integer

	''' <summary>
	''' sNpDay carries four ByValArray members of 24 elements each. Each must be allocated with
	''' indices 0 to 23 before this call, or the call fails.
	''' </summary>
	Public Declare Function Occ_GetWalkingData Lib "fendaRa.dll" (ByRef npdata As sNpDay) As Integer


	'データセット
	Public Declare Function Occ_DataSet Lib "fendaRa.dll" () As Integer


	'その他
	Public Declare Function Occ_InitStructure Lib "fendaRa.dll" (ByRef str As String, ByVal str_size As Integer) As Integer

	''' <summary>
	''' Occ_InitStrBpData and Occ_InitStrNpData take the same ByRef structures as the matching Get
	''' calls, so the same sizing rules apply.
	''' </summary>
	Public Declare Function Occ_InitStrBpData Lib "fendaRa.dll" (ByRef bpdata As sBpData) As Integer

	Public Declare Function Occ_InitStrNpData Lib "fendaRa.dll" (ByRef npdata As sNpDay) As Integer

	Public Declare Function Occ_SetComPort Lib "fendaRa.dll" (ByVal comport As Integer) As Integer

	Public Declare Function Occ_DebugMode Lib "fendaRa.dll" (ByVal mode As Integer) As Integer

End Module

''' <summary>
''' Same ANSI marshaling as fendaRa. Every call returns an Integer status.
''' </summary>
Friend Module pdfLib
	'関数をDLLから行う宣言
	'基本
	Public Declare Function PDF_Init Lib "pdfLib.dll" (ByVal mode As Integer) As Integer

	''' <summary>
	''' PDF_End is declared separately from PDF_Init. Pairing the two is left to the callers.
	''' </summary>
	Public Declare Function PDF_End Lib "pdfLib.dll" () As Integer


	'フォームタイプ設定
	Public Declare Function PDF_SetFormSize Lib "pdfLib.dll" (ByVal fsize As Integer) As Integer

	'タイトル設定
	Public Declare Function PDF_SetTitle Lib "pdfLib.dll" (ByVal title As String) As Integer

	''' <summary>
	''' All three strings go as ANSI, so a name or memo with characters outside the system code page
	''' reaches the PDF altered.
	''' </summary>
	Public Declare Function PDF_SetUserData Lib "pdfLib.dll" (ByVal name As String, ByVal memo1 As String, ByVal memo2 As String) As Integer

	Public Declare Function PDF_SetAuthor Lib "pdfLib.dll" (ByVal author As String, ByVal title As String) As Integer

	'印刷項目設定
	Public Declare Function PDF_SetListTitle Lib "pdfLib.dll" (ByVal no As Integer, ByVal title As String) As Integer

	Public Declare Function PDF_SetListTitle2 Lib "pdfLib.dll" (ByVal no As Integer, ByVal title As String) As Integer

	'データ設定
	Public Declare Function PDF_SetData Lib "pdfLib.dll" (ByVal no As Integer, ByVal sdata As String) As Integer

	''' <summary>
	''' PDF_AddData takes no arguments, so the row it commits comes entirely from earlier
	''' PDF_SetData calls.
	''' </summary>
	Public Declare Function PDF_AddData Lib "pdfLib.dll" () As Integer

	'機能実行
	Public Declare Function PDF_CreateFile Lib "pdfLib.dll" (ByVal fname As String) As Integer

End Module

	''' <summary>
	''' Nothing here passes sPgWork to either DLL, so its Date fields need no native layout.
	''' </summary>
	Public Structure sPgWork
        Dim dispMode As Integer
        Dim targetRange As Integer
        Dim targetGraph As Integer
        Dim graphScaleMax As Integer
        Dim graphDataCnt As Integer
        Dim curDate As Date
        Dim dataStartDate As Date
        Dim dataEndDate As Date
        Dim start_dayweek As Integer
        Dim npalldatacnt As Integer
    End Structure

    ''' <summary>
    ''' wdate is a plain String with no size limit, which works only because this structure never
    ''' crosses into native code.
    ''' </summary>
    Public Structure sWalkDispGraph
        Dim wdate As String
        Dim walk As Integer
        Dim swalk As Integer
        Dim swalk_time As Integer
        Dim calory As Integer
        Dim distance As Integer
        Dim fatburn As Integer
        Dim equipflg As Integer
        Dim eventflg As Integer
    End Structure
    ''' <summary>
    ''' The layout is sequential and must match the native record. Twelve Integers fill offsets 0 to
    ''' 47, bp_date takes 48 to 58 and bp_time takes 59 to 67, for 68 bytes in all. Reordering the
    ''' fields corrupts every record that is read.
    ''' </summary>
    Structure sBpData
        Dim sys As Integer
        Dim dia As Integer
        Dim pulse As Integer
        Dim ms_number As Integer
        Dim ms_cnt As Integer
        Dim ms_setcnt As Integer
        Dim memo As Integer
        Dim move_flg As Integer
        Dim fpulse_flg As Integer
        Dim bpkbn As Integer
        Dim serial As Integer
        Dim userkbn As Integer
        ''' <summary>
        ''' ByValTStr with SizeConst 11 reserves an inline 11-byte buffer, and one byte goes to the
        ''' terminator. At most 10 characters survive, and longer text is cut off when it is
        ''' marshaled to native code.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=11)> Public bp_date As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=9)> Public bp_time As String
    End Structure

    ''' <summary>
    ''' Every member is a single byte or a byte-sized character, so the fields need no padding. The
    ''' strings take 96 bytes, the seven Bytes end at 103, serial_no ends at 119, the two 8-byte
    ''' arrays end at 135, auto_mesure_flg ends at 136 and the two 4-byte arrays end at 144.
    ''' </summary>
    Structure sBpInfo
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=16)> Public user_name1 As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=16)> Public user_name2 As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=14)> Public user_id As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=10)> Public doctor_id As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=11)> Public machine_date As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=9)> Public machine_time As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=11)> Public sche_date As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=9)> Public sche_time As String
        Dim alarm_flg As Byte
        Dim start_alarm_hour As Byte
        Dim start_alarm_min As Byte
        Dim end_alarm_hour As Byte
        Dim end_alarm_min As Byte
        Dim alarm_interval As Byte
        Dim ver As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=16)> Public serial_no As String
        ''' <summary>
        ''' ByValArray with SizeConst 8 needs an array of exactly 8 elements, for example ReDim
        ''' add_alarm_hour(7), set before the structure is passed. A different length makes
        ''' marshaling throw.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, sizeconst:=8)> Public add_alarm_hour() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, sizeconst:=8)> Public add_alarm_min() As Byte
        Dim auto_mesure_flg As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, sizeconst:=4)> Public auto_measure_hour() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, sizeconst:=4)> Public auto_measure_min() As Byte
    End Structure

    ''' <summary>
    ''' The 11-byte bp_date is followed by an Integer, so one byte of padding puts serial at offset
    ''' 12. With sixteen Integers after it, the structure is 76 bytes.
    ''' </summary>
    Structure sBpSumData
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=11)> Public bp_date As String
        Dim serial As Integer
        Dim morning_sys As Integer
        Dim normal_sys As Integer
        Dim night_sys As Integer
        Dim total_sys As Integer
        Dim morning_dia As Integer
        Dim normal_dia As Integer
        Dim night_dia As Integer
        Dim total_dia As Integer
        Dim morning_pulse As Integer
        Dim normal_pulse As Integer
        Dim night_pulse As Integer
        Dim total_pulse As Integer
        Dim morning_cnt As Integer
        Dim normal_cnt As Integer
        Dim night_cnt As Integer
        Dim total_cnt As Integer
    End Structure

    ''' <summary>
    ''' The three strings take 10 + 10 + 16 = 36 bytes, so world sits at offset 36 and target at 40,
    ''' with no padding, for 44 bytes.
    ''' </summary>
    Structure sDeviceInfo
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=10)> Public device_name As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=10)> Public revision As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=16)> Public serial As String
        Dim world As Integer
        Dim target As Integer

    End Structure

    ''' <summary>
    ''' ConnectModel and ConnectSerial are unbounded Strings without MarshalAs. Passing this
    ''' structure to a Declare would therefore need attributes added first.
    ''' </summary>
    Public Structure sNPUserConf
        Dim user_id As Integer
        Dim Stride As Integer
        Dim ConnectModel As String
        Dim ConnectSerial As String
        Dim last_range As Integer
        Dim start_range As Integer
        Dim last_graph As Integer
        Dim start_graph As Integer
        Dim start_dayweek As Integer
        Dim target_walk As Integer
        Dim target_swalk As Integer
        Dim target_swalk_time As Integer
        Dim target_calory As Integer
        Dim target_distance As Integer
        Dim target_fatburn As Integer
    End Structure
    ''' <summary>
    ''' ndate fills bytes 0 to 11, and the seven Integers start aligned at 12 and end at 39. The two
    ''' Short arrays take 40 to 87 and the two Byte arrays take 88 to 135, so the structure is 136
    ''' bytes.
    ''' </summary>
    Structure sNpDay
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=12)> Public ndate As String
        Dim nwalk As Integer
        Dim nwalks As Integer
        Dim twalks As Integer
        Dim carorie As Integer
        Dim distance As Integer
        Dim fat_burn As Integer
        Dim day_serial As Integer
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, sizeconst:=24)> Public time_nwalk() As Short
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, sizeconst:=24)> Public time_nwalks() As Short
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, sizeconst:=24)> Public armsflg() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, sizeconst:=24)> Public eventflg() As Byte
    End Structure

    ''' <summary>
    ''' Two Bytes come before the Shorts, so height, weight and stride land on the even offsets 2, 4
    ''' and 6, for 8 bytes with no padding.
    ''' </summary>
    Structure sNpInfo
        Dim spec1 As Byte
        Dim spec2 As Byte
        Dim height As Short
        Dim weight As Short
        Dim stride As Short
    End Structure
    ''' <summary>
    ''' Both members are nested by value, so assigning a sWalkGraphConf copies all of sPgWork and
    ''' sWalkList. Changes made to a copy do not reach the original.
    ''' </summary>
    Public Structure sWalkGraphConf
        Dim pw As sPgWork
        Dim walkList As sWalkList
    End Structure
    ''' <summary>
    ''' The fields form three parallel groups with the same six measures: current values, targets
    ''' and totals. A new measure needs a field in each group to keep them aligned.
    ''' </summary>
    Public Structure sWalkList
        Dim walk As Integer
        Dim swalk As Integer
        Dim swalk_time As Integer
        Dim calory As Integer
        Dim distance As Integer
        Dim fatburn As Integer
        Dim equipflg As Integer
        Dim eventflg As Integer
        ''' <summary>
        ''' The target fields here mirror those in sNPUserConf, so a value must be copied across to
        ''' be shown against the current figures.
        ''' </summary>
        Dim target_walk As Integer
        Dim target_swalk As Integer
        Dim target_swalk_time As Integer
        Dim target_calory As Integer
        Dim target_distance As Integer
        Dim target_fatburn As Integer

        ''' <summary>
        ''' Integer totals overflow past 2,147,483,647. Summing many large daily values into these
        ''' fields can throw an OverflowException.
        ''' </summary>
        Dim total_walk As Integer
        Dim total_swalk As Integer
        Dim total_swalk_time As Integer
        Dim total_calory As Integer
        Dim total_distance As Integer
        Dim total_fatburn As Integer

    End Structure
