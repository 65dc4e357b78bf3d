''' <summary>
''' Blood-pressure counterpart of libDefine and CommonInc: the BP work areas, the rows the BP
''' graphs draw, and the state the graph window shares with modBpDB and its dialogs.
''' </summary>
Public Module modBpDefine

    ' sUserData.view_graph: グラフ表示種別
    Public Enum BpNp
        ''' <summary>
        ''' Stored as Integer in sUserData.view_graph. Values start at 1, so 0 matches no member.
        ''' </summary>
        Bp = 1
        Np = 2
        Bi = 3
    End Enum

    ' BpGraphRangeFlg: 表示範囲 (4 = 検索範囲の一覧)
    Public Enum BpGraphRange
        ''' <summary>
        ''' BpSetRangeDay handles 0, 1 and 2 itself. It treats ALL, and the 4 used for the searched
        ''' list, as the visible data range.
        ''' </summary>
        WEEK = 0
        MONTH = 1
        YEAR = 2
        ALL = 3
    End Enum

    ' BpGraphTypeFlg: グラフ種別 (4 = 一覧)
    Public Enum BpGraphType
        HENDO = 0
        MEHIKAKU = 1
        HINDO = 2
        WEEKAVG = 3
    End Enum

    ''' <summary>
    ''' Both hold enum values as plain Integer, so a value outside the enums, such as 4, can be
    ''' stored.
    ''' </summary>
    Public BpGraphRangeFlg As Integer
    Public BpGraphTypeFlg As Integer
    ' 一覧・コメントの検索日 (BpSerchRangeFlg 2 = 月間、それ以外 = 日)
    Public BpSerchDate As Date
    Public BpSerchRangeFlg As Integer
    ' グラフ表示可能な最初と最後の日付（経過観察のフィルター）
    Public BpVisibleDataStartDate As Date
    Public BpVisibleDataEndDate As Date
    ' 手入力画面の週（日曜～土曜）と読み込んだ件数
    Public BpWeekStartDate As Date
    Public BpWeekEndDate As Date
    Public BpReadRecCnt As Integer
    ' 週間平均の基準シリアル (model_type 2)
    Public BpHEM7080ITWeekAVGBaseSerial As Long
    ' 書き出し形式 (libDefine.OUTPUT_FORMAT: 1 = CSV, 2 = PDF)
    Public OutPutFormat As Integer
    ' 最後に開いた機種
    Public LastBpModelName As String
    Public LastBpModelID As String

    ' 頻度グラフの度数（8区間）: All/Morning/Noon/Night/AVG = 時間帯、Low = 最低血圧、Pulse = 脈拍
    Public BPAllLowCnt1, BPAllLowCnt2, BPAllLowCnt3, BPAllLowCnt4, BPAllLowCnt5, BPAllLowCnt6, BPAllLowCnt7, BPAllLowCnt8 As Integer
    Public BPAllPulseCnt1, BPAllPulseCnt2, BPAllPulseCnt3, BPAllPulseCnt4, BPAllPulseCnt5, BPAllPulseCnt6, BPAllPulseCnt7, BPAllPulseCnt8 As Integer
    Public BPMorningLowCnt1, BPMorningLowCnt2, BPMorningLowCnt3, BPMorningLowCnt4, BPMorningLowCnt5, BPMorningLowCnt6, BPMorningLowCnt7, BPMorningLowCnt8 As Integer
    Public BPMorningPulseCnt1, BPMorningPulseCnt2, BPMorningPulseCnt3, BPMorningPulseCnt4, BPMorningPulseCnt5, BPMorningPulseCnt6, BPMorningPulseCnt7, BPMorningPulseCnt8 As Integer
    Public BPNoonLowCnt1, BPNoonLowCnt2, BPNoonLowCnt3, BPNoonLowCnt4, BPNoonLowCnt5, BPNoonLowCnt6, BPNoonLowCnt7, BPNoonLowCnt8 As Integer
    Public BPNoonPulseCnt1, BPNoonPulseCnt2, BPNoonPulseCnt3, BPNoonPulseCnt4, BPNoonPulseCnt5, BPNoonPulseCnt6, BPNoonPulseCnt7, BPNoonPulseCnt8 As Integer
    Public BPNightLowCnt1, BPNightLowCnt2, BPNightLowCnt3, BPNightLowCnt4, BPNightLowCnt5, BPNightLowCnt6, BPNightLowCnt7, BPNightLowCnt8 As Integer
    Public BPNightPulseCnt1, BPNightPulseCnt2, BPNightPulseCnt3, BPNightPulseCnt4, BPNightPulseCnt5, BPNightPulseCnt6, BPNightPulseCnt7, BPNightPulseCnt8 As Integer
    Public BPAVGLowCnt1, BPAVGLowCnt2, BPAVGLowCnt3, BPAVGLowCnt4, BPAVGLowCnt5, BPAVGLowCnt6, BPAVGLowCnt7, BPAVGLowCnt8 As Integer
    Public BPAVGPulseCnt1, BPAVGPulseCnt2, BPAVGPulseCnt3, BPAVGPulseCnt4, BPAVGPulseCnt5, BPAVGPulseCnt6, BPAVGPulseCnt7, BPAVGPulseCnt8 As Integer

    ' 表示状況管理ワーク（CommonInc の sPgWork の血圧版）
    Public Structure sBpPgWork
        ''' <summary>
        ''' modBpDB's loaders take this structure ByRef and write only bpgraphDataCnt. BpSetRangeDay
        ''' gets a ByVal copy.
        ''' </summary>
        Public bpcurDate As Date            ' 表示中の日付
        Public bpcurTime As Integer         ' 全件表示の現在位置 DISPLAY_TIME (999999 = 最後)
        Public bpcurMeasureID As Long       ' 全件表示の現在位置 MEASURE_ID (Int32.MaxValue = 最後)
        Public bpdataStartDate As Date      ' 最初のデータの日付
        Public bpdataEndDate As Date        ' 最後のデータの日付
        Public bpalldatacnt As Integer      ' 全データ件数
        ''' <summary>
        ''' Each loader overwrites this with its row count, 0 when nothing matched. Only that many
        ''' leading wdg elements are fresh.
        ''' </summary>
        Public bpgraphDataCnt As Integer    ' 最後に読み込んだグラフデータ件数
        Public bptargetRange As Integer
        Public bptargetGraph As Integer
        Public bptargetTimezone As Integer
        Public bpgraphScaleMax As Integer
        Public maxbp As Integer
        Public minbp As Integer
        Public maxpulse As Integer
        Public minpulse As Integer
    End Structure

    ' 血圧の一件（BPData の行、またはその日・月の時間帯平均）
    Public Structure sBpDispGraph
        ''' <summary>
        ''' BpGetReadings fills every field from one BPData row. BpGetHendoRows fills display_date,
        ''' measure_type, the three values, input_type and arth_flg, and leaves measure_id, the
        ''' measure date and time, and display_time as they were.
        ''' </summary>
        Public measure_id As Long
        Public maxbp As Integer
        Public minbp As Integer
        Public pulse As Integer
        Public measure_date As Date
        Public measure_time As Date
        Public input_type As Integer        ' 0 = 機器、1 = 手入力
        Public measure_type As Integer      ' 0 = 朝、1 = 昼、2 = 夜、4 = 就寝前
        Public arth_flg As Integer          ' 1 = 不整脈
        Public display_date As Date         ' 午前4時前は前日
        ''' <summary>
        ''' A reading at 01:30:00 becomes 013000 + 240000 = 253000 under the previous display_date,
        ''' so it sorts after that day's 235959.
        ''' </summary>
        Public display_time As Integer      ' HHMMSS、午前4時前は +240000
    End Structure

    ' 期間（日・週・月）ごとの時間帯別の合計と件数（WeeklyBPData の行と同じ形）
    Public Structure sBpMeDispGraph
        ''' <summary>
        ''' BpGetMESaRows fills one element per period, adds each zone into the total_* fields and
        ''' sets input_type to 1. It does not write measure_number.
        ''' </summary>
        Public target_date As Date
        Public wake_bpmax_sum As Integer
        Public wake_bpmin_sum As Integer
        Public wake_pulse_sum As Integer
        Public wake_measure_cnt As Integer
        Public usual_bpmax_sum As Integer
        Public usual_bpmin_sum As Integer
        Public usual_pulse_sum As Integer
        Public usual_measure_cnt As Integer
        Public sleep_bpmax_sum As Integer
        Public sleep_bpmin_sum As Integer
        Public sleep_pulse_sum As Integer
        Public sleep_measure_cnt As Integer
        ''' <summary>
        ''' Each total is the sum of the period's wake, usual and sleep values, since every zone row
        ''' is added once.
        ''' </summary>
        Public total_bpmax_sum As Integer
        Public total_bpmin_sum As Integer
        Public total_pulse_sum As Integer
        Public total_measure_cnt As Integer
        Public input_type As Integer
        Public measure_number As Long
    End Structure

    ' 日・月ごと、朝(0)・夜(2)ごとの血圧の合計と件数
    Public Structure sBpMeAveDispGraph
        ''' <summary>
        ''' BpGetMEBunpuRows writes one element per period and zone, so a period with both morning
        ''' and evening readings takes two consecutive elements.
        ''' </summary>
        Public target_date As Date
        Public measure_type As Integer
        Public measure_cnt As Integer
        ''' <summary>
        ''' These hold sums with a count rather than averages: readings of 130 and 120 give
        ''' bpmax_sum 250 and measure_cnt 2, a mean of 125.
        ''' </summary>
        Public bpmax_sum As Integer
        Public bpmin_sum As Integer
        Public input_type As Integer
    End Structure

    ' 朝晩の平均血圧の差(me_sa)と平均(me_ave)
    Public Structure sBpMeAveData
        Public target_date As Date
        Public me_sa As Integer
        Public me_ave As Integer
        Public input_type As Integer
    End Structure

    ' 表示範囲の日・月ごとの不整脈
    Public Structure sBpIrregularHeartbeatData
        ''' <summary>
        ''' Same fields as sBpIrregularHeartDispGraph. The loader in modBpDB fills that structure,
        ''' not this one.
        ''' </summary>
        Public target_date As Date
        Public total_cnt As Integer
        Public irregular_cnt As Integer
    End Structure

    ' 読み込んだ日・月ごとの測定件数と不整脈件数
    Public Structure sBpIrregularHeartDispGraph
        ''' <summary>
        ''' BpGetIrregularHeartbeatRows fills one element per day with readings, so irregular_cnt
        ''' never exceeds total_cnt.
        ''' </summary>
        Public target_date As Date
        Public total_cnt As Integer
        Public irregular_cnt As Integer
    End Structure

    ' PersonalConfBP の一行
    Public Structure sBpUserConf
        Public user_id As Integer
        Public bp_type As String            ' 機種名
        Public bp_type_id As String         ' 機種ID (BP_TYPE "名前:ID" の後半)
        Public user_kbn As Integer          ' 機器のユーザ区分
        Public model_select_view_flg As Integer ' 1 = 機種選択画面を表示する
        Public max_sys As Integer           ' 目標値（負 = 未設定）
        Public max_dia As Integer
        Public me_gap As Integer            ' 朝晩差の基準値（負 = 未設定）
    End Structure

    ' 月間の時間帯別の件数・最高・最低・平均・標準偏差
    Public Structure sBpAveList
        ''' <summary>
        ''' Every name on each line is Integer, so averages and deviations are whole numbers. Pulse
        ''' lines have count, average and deviation but no high or low.
        ''' </summary>
        Public wake_bpmax_cnt, wake_bpmax_high, wake_bpmax_low, wake_bpmax_avg, wake_bpmax_dev As Integer
        Public wake_bpmin_cnt, wake_bpmin_high, wake_bpmin_low, wake_bpmin_avg, wake_bpmin_dev As Integer
        Public wake_pulse_cnt, wake_pulse_avg, wake_pulse_dev As Integer
        Public usual_bpmax_cnt, usual_bpmax_high, usual_bpmax_low, usual_bpmax_avg, usual_bpmax_dev As Integer
        Public usual_bpmin_cnt, usual_bpmin_high, usual_bpmin_low, usual_bpmin_avg, usual_bpmin_dev As Integer
        Public usual_pulse_cnt, usual_pulse_avg, usual_pulse_dev As Integer
        Public sleep_bpmax_cnt, sleep_bpmax_high, sleep_bpmax_low, sleep_bpmax_avg, sleep_bpmax_dev As Integer
        Public sleep_bpmin_cnt, sleep_bpmin_high, sleep_bpmin_low, sleep_bpmin_avg, sleep_bpmin_dev As Integer
        Public sleep_pulse_cnt, sleep_pulse_avg, sleep_pulse_dev As Integer
        Public total_bpmax_cnt, total_bpmax_high, total_bpmax_low, total_bpmax_avg, total_bpmax_dev As Integer
        Public total_bpmin_cnt, total_bpmin_high, total_bpmin_low, total_bpmin_avg, total_bpmin_dev As Integer
        Public total_pulse_cnt, total_pulse_avg, total_pulse_dev As Integer
    End Structure

End Module
