' Turns a numeric language code into one shared CulInfo record holding language id, date and time
' style, units and paper size, and trims the thread's date separator to a single character. Every
' getter and formatter below reads CulInfo, so InitLanguage must run first; before that, culture
' and date_format are Nothing. Date formatting maps short keys such as "YMD" through lookup tables
' whose row is the date type. Time formatting rewrites the culture's time patterns for 12- or
' 24-hour display. Resource strings come from the assembly's embedded ".Res" resources.
Imports System.Globalization
Imports System.Threading
Imports System.Resources
Imports System.Reflection

Module libLocalize
    Private ResourceAsm As Assembly = Assembly.GetExecutingAssembly
    ''' <summary>
    ''' The resource base name is the executing assembly's name followed by ".Res".
    ''' </summary>
    Private ResourceMgr As New ResourceManager(ResourceAsm.GetName.Name & ".Res", ResourceAsm)
    Public Structure sCultureInfo
        Public language_no As Integer
        Public language_serial As Integer
        Public language_id As String
        Public date_format As String
        Public date_sep As String
        Public time_sep As String
        Public point_sep As String
        Public number_sep As String
        Public list_sep As String
        Public culture As System.Globalization.CultureInfo
        Public os_culture As System.Globalization.CultureInfo
        Public date_type As String
        Public time_type As Integer
        Public distance_type As Integer
        Public weight_type As Integer
        Public print_size As Integer   '###012 pdfレイアウト
    End Structure
    Public CulInfo As sCultureInfo

    ''' <summary>
    ''' InitLanguage matches these three codes; any other number, OTHER included, gets the EU
    ''' settings.
    ''' </summary>
    Public Enum LANGUAGE_NO
        USA = 1
        JAPAN = 81
        CANADA = 11
        OTHER = 999
    End Enum

    Public Enum LANGUAGE_SERIAL
        USA = 1
        JAPAN = 2
        EU = 3
        CANADA = 4
    End Enum

    ''' <summary>
    ''' These values double as row indexes into the date-format tables, whose row 0 holds the lookup
    ''' keys.
    ''' </summary>
    Public Enum DATE_TYPE
        YMD = 1
        MDY = 2  'Not Use
        DMY = 3
    End Enum

    Public Enum TIME_TYPE
        H24 = 0
        H12 = 1
    End Enum

    Public Enum DISTANCE_TYPE
        KM = 0
        MILE = 1
    End Enum

    Public Enum WEIGHT_TYPE
        KG = 0
        LBS = 1
    End Enum

    '###012 pdfレイアウト >>>
    Public Enum PRINT_SIZE
        A4 = 0
        LETTER = 1
    End Enum
    '###012 pdfレイアウト <<<

    Sub InitLanguage(ByVal lngno As Integer)
        ' The raw code is kept even when the Else branch applies, so GetLanguageNo can return a
        ' value outside this enum while GetLanguageSerial reports EU.
        CulInfo.language_no = lngno

        ' For example, 81 gives ja-JP with YMD dates, 24-hour time, km, kg and A4. 11 gives en-CA
        ' with DMY dates, 12-hour time, km, kg and Letter.
        Select Case lngno
            Case LANGUAGE_NO.USA
                CulInfo.language_serial = LANGUAGE_SERIAL.USA
                CulInfo.language_id = "en-US"
                CulInfo.date_type = DATE_TYPE.MDY
                CulInfo.time_type = TIME_TYPE.H12
                CulInfo.distance_type = DISTANCE_TYPE.MILE
                CulInfo.weight_type = WEIGHT_TYPE.LBS
                CulInfo.print_size = PRINT_SIZE.LETTER
            Case LANGUAGE_NO.JAPAN
                CulInfo.language_serial = LANGUAGE_SERIAL.JAPAN
                CulInfo.language_id = "ja-JP"
                CulInfo.date_type = DATE_TYPE.YMD
                CulInfo.time_type = TIME_TYPE.H24
                CulInfo.distance_type = DISTANCE_TYPE.KM
                CulInfo.weight_type = WEIGHT_TYPE.KG
                CulInfo.print_size = PRINT_SIZE.A4
            Case LANGUAGE_NO.CANADA
                CulInfo.language_serial = LANGUAGE_SERIAL.CANADA
                CulInfo.language_id = "en-CA"
                CulInfo.date_type = DATE_TYPE.DMY
                CulInfo.time_type = TIME_TYPE.H12
                CulInfo.distance_type = DISTANCE_TYPE.KM
                CulInfo.weight_type = WEIGHT_TYPE.KG
                CulInfo.print_size = PRINT_SIZE.LETTER
            Case Else
                CulInfo.language_serial = LANGUAGE_SERIAL.EU
                CulInfo.language_id = "en-GB"
                CulInfo.date_type = DATE_TYPE.DMY
                CulInfo.time_type = TIME_TYPE.H24
                CulInfo.distance_type = DISTANCE_TYPE.KM
                CulInfo.weight_type = WEIGHT_TYPE.KG
                CulInfo.print_size = PRINT_SIZE.A4
        End Select

        Dim fmt As System.Globalization.CultureInfo
        Dim SepDefault As String
        Dim SepRevise As String
        ' A clone is modified because the thread's current culture can be read-only, while the
        ' clone is writable.
        fmt = CType(Thread.CurrentThread.CurrentCulture.Clone, System.Globalization.CultureInfo)

        SepDefault = fmt.DateTimeFormat.DateSeparator
        ' Only the first character of the separator is kept, and both date patterns are rewritten
        ' to match. With a separator ". ", the pattern "yyyy. MM. dd" becomes "yyyy.MM.dd".
        SepRevise = fmt.DateTimeFormat.DateSeparator.Substring(0, 1)
        fmt.DateTimeFormat.DateSeparator = SepRevise
        fmt.DateTimeFormat.LongDatePattern = fmt.DateTimeFormat.LongDatePattern.Replace(SepDefault, SepRevise)
        fmt.DateTimeFormat.ShortDatePattern = fmt.DateTimeFormat.ShortDatePattern.Replace(SepDefault, SepRevise)

        Thread.CurrentThread.CurrentCulture = fmt
        ' culture follows the chosen language rather than the OS, so date_format and the time
        ' patterns used later come from language_id.
        CulInfo.culture = New CultureInfo(CulInfo.language_id)
        CulInfo.date_format = CulInfo.culture.DateTimeFormat.ShortDatePattern

        ' Read after the thread culture was replaced, so os_culture is the patched culture and
        ' date_sep is a single character.
        CulInfo.os_culture = CultureInfo.CurrentCulture
        CulInfo.date_sep = CulInfo.os_culture.DateTimeFormat.DateSeparator
        CulInfo.point_sep = CulInfo.os_culture.NumberFormat.NumberDecimalSeparator
        CulInfo.number_sep = CulInfo.os_culture.NumberFormat.NumberGroupSeparator
        CulInfo.time_sep = CulInfo.os_culture.DateTimeFormat.TimeSeparator
        CulInfo.list_sep = CulInfo.os_culture.TextInfo.ListSeparator
    End Sub

    Function GetLanguageNo() As Integer

        Return (CulInfo.language_no)
    End Function

    Function GetLanguageSerial() As Integer
        Return (CulInfo.language_serial)
    End Function

    Function GetCurCulture() As System.Globalization.CultureInfo
        Return (CulInfo.culture)
    End Function

    Function GetCurDateFormat() As String
        Return (CulInfo.date_format)
    End Function

    Function GetPointSep() As String
        Return (CulInfo.point_sep)
    End Function

    Function GetNumberSep() As String
        Return (CulInfo.number_sep)
    End Function

    Function GetListSep() As String
        Return (CulInfo.list_sep)
    End Function

    Function GetDateSep() As String
        Return (CulInfo.date_sep)
    End Function

    Function GetTimeSep() As String
        Return (CulInfo.time_sep)
    End Function

    Function GetDistanceType() As Integer
        Return (CulInfo.distance_type)
    End Function

    Function GetWeightType() As Integer
        Return (CulInfo.weight_type)
    End Function

    Function GetDateType() As Integer
        Return (CulInfo.date_type)
    End Function

    Function GetTimeType() As Integer
        Return (CulInfo.time_type)
    End Function

    ''' <summary>
    ''' Literal \n sequences become carriage returns, and under the EU serial the word pedometer is
    ''' replaced. A missing name makes GetString return Nothing, so Replace throws and the catch
    ''' returns an empty string.
    ''' </summary>
    Function GetResourceString(ByVal name As String) As String
        Dim idmatch As String
        idmatch = ResourceMgr.GetString(name)
        Try
            idmatch = idmatch.Replace("\n", vbCr)

            If GetLanguageSerial() = LANGUAGE_SERIAL.EU Then
                idmatch = idmatch.Replace("pedometer", "step counter")
                idmatch = idmatch.Replace("Pedometer", "Step Counter")
            End If
        Catch ex As Exception
            idmatch = ""
        End Try

        Return (idmatch)
    End Function

    ''' <summary>
    ''' Row 0 holds the keys, and rows 1 to 3 hold the patterns for DATE_TYPE YMD, MDY and DMY.
    ''' LocalDateFormat finds the key's column and takes the pattern from row GetDateType: for key
    ''' "MD" under DMY, column 3 of row 3 gives "dd/MM". The "%" makes a lone M or d a custom format
    ''' rather than a standard one.
    ''' </summary>
    Private tblDateFormat(,) As String = {{"YMD", "YMDd", "YM", "MD", "MDd", "Y", "M", "D"}, _
                                      {"yyyy/MM/dd", "yyyy/MM/dd (ddd)", "yyyy/MM", "MM/dd", "MM/dd(ddd)", "yyyy", "%M", "%d"}, _
                                      {"M/dd/yyyy", "M/dd/yyyy (ddd)", "M/yyyy", "M/dd", "M/dd(ddd)", "yyyy", "%M", "%d"}, _
                                      {"dd/MM/yyyy", "dd/MM/yyyy (ddd)", "MM/yyyy", "dd/MM", "dd/MM(ddd)", "yyyy", "MM", "%d"}}


    ''' <summary>
    ''' Same layout without separators, plus an extra "Y2MD" column for two-digit years, so this
    ''' table has nine columns where the others have eight.
    ''' </summary>
    Private tblDateFormat2(,) As String = {{"YMD", "Y2MD", "YMDd", "YM", "MD", "MDd", "Y", "M", "D"}, _
                                          {"yyyyMMdd", "yyMMdd", "yyyyMMdd_ddd", "yyyyMM", "MMdd", "MMdd_ddd", "yyyy", "%M", "%d"}, _
                                          {"MMddyyyy", "MMddyy", "MMddyyyy_ddd", "MMyyyy", "MMdd", "MMdd_ddd", "yyyy", "%M", "%d"}, _
                                          {"ddMMyyyy", "ddMMyy", "ddMMyyyy_ddd", "MMyyyy", "ddMM", "ddMM_ddd", "yyyy", "MM", "%d"}}

    ''' <summary>
    ''' Same keys as tblDateFormat, but the first two pattern rows pad months and days to two
    ''' digits, such as "MM/dd/yyyy" under MDY.
    ''' </summary>
    Private tblDateFormat3(,) As String = {{"YMD", "YMDd", "YM", "MD", "MDd", "Y", "M", "D"}, _
                                        {"yyyy/MM/dd", "yyyy/MM/dd (ddd)", "yyyy/MM", "MM/dd", "MM/dd(ddd)", "yyyy", "MM", "dd"}, _
                                        {"MM/dd/yyyy", "MM/dd/yyyy (ddd)", "MM/yyyy", "MM/dd", "MM/dd(ddd)", "yyyy", "MM", "dd"}, _
                                        {"dd/MM/yyyy", "dd/MM/yyyy (ddd)", "MM/yyyy", "dd/MM", "dd/MM(ddd)", "yyyy", "MM", "%d"}}

    ''' <summary>
    ''' The index is the 24-hour hour: 0 gives 12, 13 gives 1 and 23 gives 11.
    ''' </summary>
    Public hour_tbl_h12() As Integer = {12, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11}

    ''' <summary>
    ''' Turns a ". " or "." date separator into "/"; any other separator leaves the string
    ''' unchanged.
    ''' </summary>
    Public Function SqlDateChange(ByVal dt As String) As String
        Dim set_dt As String

        If GetDateSep() = ". " Then
            set_dt = dt.Replace(". ", "/")
            Return set_dt
        ElseIf GetDateSep() = "." Then
            set_dt = dt.Replace(".", "/")
            Return set_dt
        End If

        Return (dt)
    End Function

    Public Function LocalDateFormat(ByVal ldate As String) As String
        ' Parses with the thread culture and formats with the chosen language's short date
        ' pattern.
        Return (DateTime.Parse(ldate).ToString(CulInfo.date_format))
    End Function

    ''' <summary>
    ''' An unknown key leaves dtstr empty, which ToString treats as the general format. Each "/" in
    ''' a pattern is the date-separator placeholder, so the output uses os_culture's separator:
    ''' "yyyy/MM/dd" with separator "." prints with dots.
    ''' </summary>
    Public Function LocalDateFormat(ByVal ldate As String, ByVal fmt As String) As String
        Dim idx As Integer
        Dim dtstr As String
        Dim DTime As DateTime
        dtstr = ""

        For idx = 0 To 7
            If fmt.CompareTo(tblDateFormat(0, idx)) = 0 Then
                dtstr = tblDateFormat(GetDateType, idx)
                Exit For
            End If
        Next

        DTime = DateTime.Parse(ldate)

        Return (DTime.ToString(dtstr, CulInfo.os_culture))
    End Function

    Public Function LocalDateFormat2(ByVal ldate As String, ByVal fmt As String) As String
        Dim idx As Integer
        Dim dtstr As String
        Dim DTime As DateTime
        dtstr = ""

        ' Same lookup over the nine columns of tblDateFormat2.
        For idx = 0 To 8
            If fmt.CompareTo(tblDateFormat2(0, idx)) = 0 Then
                dtstr = tblDateFormat2(GetDateType, idx)
                Exit For
            End If
        Next

        DTime = DateTime.Parse(ldate)

        Return (DTime.ToString(dtstr, CulInfo.os_culture))
    End Function

    Public Function LocalDateFormat3(ByVal ldate As String, ByVal fmt As String) As String
        Dim idx As Integer
        Dim dtstr As String
        Dim DTime As DateTime
        dtstr = ""

        For idx = 0 To 7
            If fmt.CompareTo(tblDateFormat3(0, idx)) = 0 Then
                dtstr = tblDateFormat3(GetDateType, idx)
                Exit For
            End If
        Next

        DTime = DateTime.Parse(ldate)

        Return (DTime.ToString(dtstr, CulInfo.os_culture))
    End Function

    ''' <summary>
    ''' Starts from the language's short time pattern for "HM" or "HMT" and from the long pattern
    ''' otherwise. Under 12-hour time every H becomes h. An empty tfrm then doubles each h for
    ''' two-digit hours, "HMT" ensures a trailing " tt" and "HM" removes it. Under 24-hour time
    ''' every h becomes H. For example, "h:mm:ss tt" with an empty tfrm becomes "hh:mm:ss tt".
    ''' </summary>
    Public Function LocalTimeFormat(ByVal ltime As String, Optional ByVal tfrm As String = "") As String
        Dim TimeFormat As String
        Dim DTime As DateTime

        If tfrm = "HM" Or tfrm = "HMT" Then
            TimeFormat = CulInfo.culture.DateTimeFormat.ShortTimePattern
        Else
            TimeFormat = CulInfo.culture.DateTimeFormat.LongTimePattern
        End If

        If GetTimeType() = TIME_TYPE.H12 Then
            TimeFormat = TimeFormat.Replace("H", "h")

            If tfrm = "" Then
                TimeFormat = TimeFormat.Replace("h", "hh")
            End If

            If tfrm = "HMT" Then
                If TimeFormat.IndexOf(" tt") < 0 Then
                    TimeFormat = TimeFormat + " tt"
                End If
            ElseIf tfrm = "HM" Then
                TimeFormat = TimeFormat.Replace(" tt", "")
            End If

        Else
            TimeFormat = TimeFormat.Replace("h", "H")
        End If

        DTime = DateTime.Parse(ltime)

        ' AM/PM designators and the time separator come from the chosen language's culture.
        Return (DTime.ToString(TimeFormat, CulInfo.culture.DateTimeFormat))
    End Function

    ''' <summary>
    ''' Differs from LocalTimeFormat: only "HMT" picks the short pattern, 12-hour output always gets
    ''' " tt", and the result uses the OS culture's designators and separators.
    ''' </summary>
    Public Function LocalTimeFormat2(ByVal ltime As String, Optional ByVal tfrm As String = "") As String
        Dim TimeFormat As String
        Dim DTime As DateTime

        If tfrm = "HMT" Then
            TimeFormat = CulInfo.culture.DateTimeFormat.ShortTimePattern
        Else
            TimeFormat = CulInfo.culture.DateTimeFormat.LongTimePattern
        End If

        If GetTimeType() = TIME_TYPE.H12 Then
            TimeFormat = TimeFormat.Replace("H", "h")

            If tfrm = "" Then
                TimeFormat = TimeFormat.Replace("h", "hh")
            End If

            If TimeFormat.IndexOf(" tt") < 0 Then
                TimeFormat = TimeFormat + " tt"
            End If
        Else
            TimeFormat = TimeFormat.Replace("h", "H")
        End If

        DTime = DateTime.Parse(ltime)
        Return (DTime.ToString(TimeFormat, CulInfo.os_culture.DateTimeFormat))

    End Function

    Public Function GetNowDate() As String
        ' ToShortDateString uses the same thread culture that LocalDateFormat parses with, so the
        ' round trip stays consistent.
        Return (LocalDateFormat(DateTime.Now.ToShortDateString, "YMD"))
    End Function

    Public Function GetNowTime() As String
        Return (LocalTimeFormat(DateTime.Now.ToLongTimeString))
    End Function

    Public Function GetNowDateTime() As String
        Dim ndt As DateTime
        Dim ret As String
        Dim ldate As String
        Dim ltime As String

        ndt = DateTime.Now
        ldate = LocalDateFormat(ndt.ToShortDateString, "YMD")
        ltime = LocalTimeFormat(ndt.ToLongTimeString)
        ret = ldate & " " & ltime

        Return (ret)
    End Function

    Public Function ChangeDateFormat(ByVal dt As String) As DateTime
        Dim dtstr As String
        Dim DTime As DateTime

        ' Column 0 of row GetDateType is the full-date pattern for the current date type.
        dtstr = tblDateFormat(GetDateType, 0)       'yyyy/MM/dd
        ' The ". " replacement must come before the lone "." replacement, or a space would remain
        ' in the string.
        dt = dt.Replace(". ", "/")   '" ．"を "/"に
        dt = dt.Replace(".", "/")    '"．"を "/"に
        dt = dt.Replace("-", "/")    '"-"を "/"に

        ' Each "/" in the pattern matches CulInfo.culture's date separator. ParseExact throws on a
        ' mismatch, and nothing here catches it.
        DTime = DateTime.ParseExact(dt, dtstr, CulInfo.culture.DateTimeFormat)

        Return (DTime)
    End Function

End Module
