Option Strict Off
Option Explicit On

Partial Module modBpDB

    ''' <summary>
    ''' Every other routine of this module works on the database and user set here.
    ''' </summary>
    Public Sub SetDBuser(ByVal user_id As Integer)
        Db = New libDB
        dbuser_id = user_id
    End Sub

    Public Sub BpGetUserConf(ByVal udata As sUserData)
        Call SetDBuser(udata.user_id)
    End Sub

    ''' <summary>
    ''' Reads the user's PersonalConfBP row. Without a row, the model stays unchosen and the
    ''' target values unset (negative).
    ''' </summary>
    Public Sub BpGetConf(ByRef conf As sBpUserConf)
        Dim rs As Object

        conf.user_id = dbuser_id
        conf.bp_type = ""
        conf.bp_type_id = ""
        conf.user_kbn = 0
        conf.model_select_view_flg = 0
        conf.me_gap = -1
        conf.max_sys = -1
        conf.max_dia = -1

        Db.openDB()
        rs = Db.query("SELECT BP_TYPE, BP_TYPE_DIALOG_VIEW, USER_TYPE, ME_GAP, MAX_SYS, MAX_DIA FROM PersonalConfBP WHERE PersonalConfBP.USER_ID = ?", dbuser_id)
        While Not Db.nextDB(rs)
            ' BP_TYPE holds "name" or "name:id".
            conf.bp_type = Db.result(rs, "BP_TYPE")
            Call BpModelSplit(conf.bp_type, conf.bp_type_id)
            conf.model_select_view_flg = StringToInt(Db.result(rs, "BP_TYPE_DIALOG_VIEW"))
            conf.user_kbn = StringToInt(Db.result(rs, "USER_TYPE"))
            conf.me_gap = CSng(Db.result(rs, "ME_GAP"))
            conf.max_sys = CSng(Db.result(rs, "MAX_SYS"))
            conf.max_dia = CSng(Db.result(rs, "MAX_DIA"))
        End While
        Db.closeDB()
    End Sub

    ''' <summary>
    ''' No model list ships with the program, so every model is taken as a one-user model whose
    ''' weekly and monthly summaries are computed from its readings (SetDataList).
    ''' </summary>
    Public Sub GetBpModelInfo(ByVal bp_name As String, ByVal bp_id As String, ByRef info As sBP_MODEL_INFO)
        info = New sBP_MODEL_INFO
        info.bp_name = bp_name
        info.bp_id = bp_id
        info.user_cnt = 1
    End Sub

    ''' <summary>
    ''' First and last display date of the user's readings; both are today when there are none.
    ''' </summary>
    Public Sub BpGetDateRange(ByRef pw As sBpPgWork)
        Dim rs As Object
        Dim st As String = ""
        Dim ed As String = ""

        Db.openDB()
        rs = Db.query("SELECT MIN(DISPLAY_DATE) AS START_DATE, MAX(DISPLAY_DATE) AS END_DATE FROM BPData WHERE BPData.USER_ID = ? AND BPData.OUT_FLG = 0", dbuser_id)
        While Not Db.nextDB(rs)
            st = Db.result(rs, "START_DATE")
            ed = Db.result(rs, "END_DATE")
        End While
        Db.closeDB()

        If st = "" Then
            pw.bpdataStartDate = Date.Today
            pw.bpdataEndDate = Date.Today
        Else
            pw.bpdataStartDate = CDate(st)
            pw.bpdataEndDate = CDate(ed)
        End If
    End Sub

    Public Sub BpGetAllDataCount(ByRef cnt As Long)
        Dim rs As Object

        cnt = 0
        Db.openDB()
        rs = Db.query("SELECT COUNT(*) AS DATACNT FROM BPData WHERE BPData.USER_ID = ? AND BPData.OUT_FLG = 0", dbuser_id)
        While Not Db.nextDB(rs)
            cnt = Db.result(rs, "DATACNT")
        End While
        Db.closeDB()
    End Sub

    Public Sub BpGetBaseData(ByRef pw As sBpPgWork)
        Dim cnt As Long

        Call BpGetAllDataCount(cnt)
        pw.bpalldatacnt = cnt
    End Sub

    ''' <summary>
    ''' After readings were typed in, edited or deleted: the date range may have changed too.
    ''' </summary>
    Public Sub BpGetBaseData2(ByRef pw As sBpPgWork)
        Call BpGetDateRange(pw)
        Call BpGetBaseData(pw)
    End Sub

    ''' <summary>
    ''' After a month or year step: the last day with readings in the new month (range 1) or year
    ''' (range 2), so a later switch to the week range opens on readings. Without readings there
    ''' the date stays. Callers pass mode 0.
    ''' </summary>
    Public Function GetBpCurNewDate(ByVal pw As sBpPgWork, ByVal mode As Integer) As Date
        Dim rs As Object
        Dim st, ed As Date
        Dim last As String = ""

        Call BpSetRangeDay(pw.bptargetRange, pw, st, ed)
        Db.openDB()
        rs = Db.query("SELECT MAX(DISPLAY_DATE) AS LAST_DATE FROM BPData WHERE BPData.USER_ID = ? AND BPData.OUT_FLG = 0 AND BPData.DISPLAY_DATE >= ? AND BPData.DISPLAY_DATE <= ?", dbuser_id, st, ed)
        While Not Db.nextDB(rs)
            last = Db.result(rs, "LAST_DATE")
        End While
        Db.closeDB()

        If last = "" Then
            Return pw.bpcurDate
        End If
        Return CDate(last)
    End Function

    ''' <summary>
    ''' The number of lines BpMakeFile writes for this range and view (1 BP, 2 NP, 3 both), so the
    ''' progress bar reaches 100 exactly.
    ''' </summary>
    Public Sub BpGetOutputDataCnt(ByVal udata As sUserData, ByVal startdate As Date, ByVal enddate As Date, ByRef cnt As Long)
        Dim rs As Object

        cnt = 0
        Db.openDB()
        rs = BpQueryOutputData(udata, startdate, enddate)
        While Not Db.nextDB(rs)
            cnt = cnt + 1
        End While
        Db.closeDB()
    End Sub

    ''' <summary>
    ''' The printed report lists the same lines as the file output.
    ''' </summary>
    Public Sub BpGetOutputDataCnt2(ByVal udata As sUserData, ByVal startdate As Date, ByVal enddate As Date, ByRef cnt As Long)
        Call BpGetOutputDataCnt(udata, startdate, enddate, cnt)
    End Sub

    ''' <summary>
    ''' The lines of the file output and the report, on the open Db: BP readings, NP days, or per
    ''' day the BP averages with that day's steps (days with steps only included).
    ''' </summary>
    Private Function BpQueryOutputData(ByVal udata As sUserData, ByVal startdate As Date, ByVal enddate As Date) As Object
        Dim st As Date = startdate.Date
        Dim ed As Date = enddate.Date

        If udata.view_graph = 1 Then
            Return Db.query("SELECT * FROM BPData WHERE BPData.USER_ID = ? AND BPData.DISPLAY_DATE >= ? AND BPData.DISPLAY_DATE <= ? " & _
                            "ORDER BY MEASURE_DATE, MEASURE_TIME, MEASURE_ID", dbuser_id, st, ed)
        ElseIf udata.view_graph = 2 Then
            Return Db.query("SELECT * FROM NPData WHERE NPData.USER_ID = ? AND NPData.REGIST_DATE >= ? AND NPData.REGIST_DATE <= ? " & _
                            "ORDER BY NPData.REGIST_DATE", dbuser_id, st, ed)
        End If
        Return Db.query("SELECT FIX(AVG(BPData.MAXBP)+0.5) AS MAXBP, FIX(AVG(BPData.MINBP)+0.5) AS MINBP, FIX(AVG(BPData.PULSE)+0.5) AS PULSE, " & _
                        "BPData.DISPLAY_DATE AS DISPLAY_DATE, NPData.TOTAL_NS, NPData.TOTAL_SNS " & _
                        "FROM BPData LEFT JOIN NPData ON BPData.DISPLAY_DATE = NPData.REGIST_DATE AND BPData.USER_ID = NPData.USER_ID " & _
                        "WHERE BPData.USER_ID = ? AND BPData.DISPLAY_DATE >= ? AND BPData.DISPLAY_DATE <= ? " & _
                        "GROUP BY BPData.DISPLAY_DATE, NPData.TOTAL_NS, NPData.TOTAL_SNS " & _
                        "UNION SELECT NULL, NULL, NULL, NPData.REGIST_DATE, NPData.TOTAL_NS, NPData.TOTAL_SNS FROM NPData " & _
                        "WHERE NPData.USER_ID = ? AND NPData.REGIST_DATE >= ? AND NPData.REGIST_DATE <= ? " & _
                        "AND NPData.REGIST_DATE NOT IN (SELECT DISPLAY_DATE FROM BPData WHERE BPData.USER_ID = ?) " & _
                        "ORDER BY DISPLAY_DATE", dbuser_id, st, ed, dbuser_id, st, ed, dbuser_id)
    End Function

    ''' <summary>
    ''' Draws page number page of the report: title, user, period and column titles, then as many
    ''' lines as fit; HasMorePages tells whether lines are left for the next page.
    ''' </summary>
    Public Sub BpPrintReport(ByVal udata As sUserData, ByVal startdate As Date, ByVal enddate As Date, ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByRef page As Integer)
        Dim fnt As New Font(FontFamily.GenericSansSerif, 9)
        Dim sf As New StringFormat(StringFormatFlags.NoClip)
        Dim lh As Single = fnt.GetHeight(e.Graphics)
        Dim x As Single = e.MarginBounds.Left
        Dim y As Single = e.MarginBounds.Top
        Dim ttl() As String
        Dim vals() As String
        Dim arth As String
        Dim colw As Single
        Dim rows As Integer
        Dim rs As Object
        Dim i, n As Integer

        ' The report is drawn in the page's units, hundredths of an inch. Mono's print Graphics
        ' draws them as points whatever its PageUnit (fonts to the same scale), so there the page
        ' is scaled to 0.72 (points per hundredth of an inch) and the columns stay in the margins.
        ' Its Graphics serves every page, so the scale is set anew, not multiplied.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            e.Graphics.ResetTransform()
            e.Graphics.ScaleTransform(0.72F, 0.72F)
        End If

        If udata.view_graph = 1 Then
            ttl = New String() {"PDF_TitleBP", "BpListColTitle1", "BpListColTitle2", "BpListColTitle3", "BpListColTitle4", "BpListColTitle5", "BpListColTitle8"}
        ElseIf udata.view_graph = 2 Then
            ttl = New String() {"PDF_TitleNP", "PDF_ListNP1-1", "PDF_ListNP1-2", "PDF_ListNP1-3", "PDF_ListNP1-4", "PDF_ListNP1-5", "PDF_ListNP1-6", "PDF_ListNP1-7"}
        Else
            ttl = New String() {"PDF_TitleBPNP", "PDF_ListBPNP1-1", "PDF_ListBPNP1-2", "PDF_ListBPNP1-3", "PDF_ListBPNP1-4", "PDF_ListBPNP1-5", "PDF_ListBPNP1-6"}
        End If
        colw = e.MarginBounds.Width / (ttl.Length - 1)

        e.Graphics.DrawString(libLocalize.GetResourceString(ttl(0)), fnt, Brushes.Black, x, y)
        y = y + lh
        e.Graphics.DrawString(udata.user_name & "  " & udata.memo1 & "  " & udata.memo2, fnt, Brushes.Black, x, y)
        y = y + lh
        e.Graphics.DrawString(libLocalize.LocalDateFormat(startdate.ToString("yyyy/MM/dd"), "YMD") & " - " & libLocalize.LocalDateFormat(enddate.ToString("yyyy/MM/dd"), "YMD") & "    " & page, fnt, Brushes.Black, x, y)
        y = y + lh * 2
        ' Each column title wraps within its column, on at most two lines (NoClip: Mono's print
        ' Graphics draws nothing of a clipped layout rectangle).
        For i = 1 To ttl.Length - 1
            e.Graphics.DrawString(libLocalize.GetResourceString(ttl(i)), fnt, Brushes.Black, New RectangleF(x + (i - 1) * colw, y, colw, lh * 2), sf)
        Next
        y = y + lh * 2.5F
        rows = Int((e.MarginBounds.Bottom - y) / lh)

        ' The reader is read to its end, which closes it, even past this page's lines.
        Db.openDB()
        rs = BpQueryOutputData(udata, startdate, enddate)
        n = 0
        While Not Db.nextDB(rs)
            If n >= (page - 1) * rows And n < page * rows Then
                If udata.view_graph = 1 Then
                    If Db.result(rs, "ARTH_FLG") = "1" Then
                        arth = "BpListArthYes"
                    Else
                        arth = "BpListArthNo"
                    End If
                    vals = New String() {libLocalize.LocalDateFormat3(Db.result(rs, "MEASURE_DATE"), "YMD"), libLocalize.LocalTimeFormat(Db.result(rs, "MEASURE_TIME"), ""), _
                                         Db.result(rs, "MAXBP"), Db.result(rs, "MINBP"), Db.result(rs, "PULSE"), _
                                         libLocalize.GetResourceString(arth)}
                ElseIf udata.view_graph = 2 Then
                    vals = New String() {libLocalize.LocalDateFormat3(Db.result(rs, "REGIST_DATE"), "YMD"), Db.result(rs, "TOTAL_NS"), Db.result(rs, "TOTAL_SNS"), _
                                         Db.result(rs, "TOTAL_TNS"), Db.result(rs, "TOTAL_CNS"), Format(CSng(Db.result(rs, "TOTAL_DISTANCE")) / 100, "#0.00"), _
                                         Format(CSng(Db.result(rs, "TOTAL_FATBURN")) / 10, "#0.0")}
                Else
                    vals = New String() {libLocalize.LocalDateFormat3(Db.result(rs, "DISPLAY_DATE"), "YMD"), Db.result(rs, "MAXBP"), Db.result(rs, "MINBP"), _
                                         Db.result(rs, "PULSE"), Db.result(rs, "TOTAL_NS"), Db.result(rs, "TOTAL_SNS")}
                End If
                For i = 0 To vals.Length - 1
                    e.Graphics.DrawString(vals(i), fnt, Brushes.Black, x + i * colw, y)
                Next
                y = y + lh
            End If
            n = n + 1
        End While
        Db.closeDB()

        e.HasMorePages = (n > page * rows)
        sf.Dispose()
        fnt.Dispose()
    End Sub

    ''' <summary>
    ''' MEASURE_IDs of the typed-in readings with exactly these values, ascending, ended by a 0
    ''' (ids holds at most 100). measure_id, the grid's id of a row not yet stored, is not used.
    ''' </summary>
    Public Sub BpGetBeforeInputMeasureid(ByVal measure_date As String, ByVal measure_time As String, ByVal maxbp As String, ByVal minbp As String, ByVal pulse As String, ByVal arth_flg As String, ByVal measure_id As String, ByRef ids() As Long)
        Dim rs As Object
        Dim i As Integer

        ' Stored as BpInsertInputData writes them: the time on Jet's day zero.
        Db.openDB()
        rs = Db.query("SELECT MEASURE_ID FROM BPData WHERE BPData.USER_ID = ? AND MEASURE_DATE = ? AND MEASURE_TIME = ? AND MAXBP = ? AND MINBP = ? AND PULSE = ? AND ARTH_FLG = ? AND INPUT_TYPE = 1 ORDER BY MEASURE_ID", _
                      dbuser_id, libLocalize.ChangeDateFormat(measure_date), New Date(1899, 12, 30).Add(CDate(measure_time).TimeOfDay), _
                      SqlNumber(maxbp), SqlNumber(minbp), SqlNumber(pulse), SqlNumber(arth_flg))
        i = 0
        While Not Db.nextDB(rs)
            If i < 100 Then
                ids(i) = Db.result(rs, "MEASURE_ID")
                i = i + 1
            End If
        End While
        Db.closeDB()
        ids(i) = 0
    End Sub

    ''' <summary>
    ''' The same look-up, run after the insert: the one id not in the list from before is the new row.
    ''' </summary>
    Public Sub BpGetAfterInputMeasureid(ByVal measure_date As String, ByVal measure_time As String, ByVal maxbp As String, ByVal minbp As String, ByVal pulse As String, ByVal arth_flg As String, ByVal measure_id As String, ByRef ids() As Long)
        Call BpGetBeforeInputMeasureid(measure_date, measure_time, maxbp, minbp, pulse, arth_flg, measure_id, ids)
    End Sub

    ''' <summary>
    ''' Rewrites the month's sums as BpUpdateWeekBPData does for a week; MEASURE_NUMBER stays.
    ''' </summary>
    Public Sub BpUpdateMonthBPData(ByVal bpmdata As sBpSumData, ByVal monthly_id As String)
        Dim input_type As Integer

        ' 0 when the model supplies monthly data, 1 when it is computed from BPData.
        If BpModelInfo.monthly_data = 1 Then
            input_type = 0
        Else
            input_type = 1
        End If

        Db.openDB()
        Db.execute("UPDATE MonthlyBPData SET USER_ID = ?, MONTH_DATE = ?, " & _
                   "WAKE_BPMAX_SUM = ?, WAKE_BPMIN_SUM = ?, WAKE_PULSE_SUM = ?, WAKE_MEASURE_CNT = ?, " & _
                   "USUAL_BPMAX_SUM = ?, USUAL_BPMIN_SUM = ?, USUAL_PULSE_SUM = ?, USUAL_MEASURE_CNT = ?, " & _
                   "SLEEP_BPMAX_SUM = ?, SLEEP_BPMIN_SUM = ?, SLEEP_PULSE_SUM = ?, SLEEP_MEASURE_CNT = ?, " & _
                   "TOTAL_BPMAX_SUM = ?, TOTAL_BPMIN_SUM = ?, TOTAL_PULSE_SUM = ?, TOTAL_MEASURE_CNT = ?, " & _
                   "INPUT_TYPE = ? WHERE MONTHLY_ID = ?", _
                   dbuser_id, CDate(bpmdata.bp_date), _
                   bpmdata.morning_sys, bpmdata.morning_dia, bpmdata.morning_pulse, bpmdata.morning_cnt, _
                   bpmdata.normal_sys, bpmdata.normal_dia, bpmdata.normal_pulse, bpmdata.normal_cnt, _
                   bpmdata.night_sys, bpmdata.night_dia, bpmdata.night_pulse, bpmdata.night_cnt, _
                   bpmdata.total_sys, bpmdata.total_dia, bpmdata.total_pulse, bpmdata.total_cnt, _
                   input_type, CLng(monthly_id))
        Db.closeDB()
    End Sub

End Module
