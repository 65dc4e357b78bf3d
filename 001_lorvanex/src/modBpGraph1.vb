Option Strict Off
Option Explicit On
Module modBpGraph1

    '^**********************************************************^
    '* 処 理 名：ブランクデータ初期化処理                                     *
    '* 関 数 名：Public Sub BpInitMEDispGraph(ByRef WDg() As sBpMeDispGraph)    *
    '* 引    数：ByRef wdg() As sBpMeDispGraph - I       測定データ              *
    '* 機能　概要 | パラメータを初期化する
    '* @param wdg 測定データ
    '* @return なし
    '* @date 2013/03/06
    '* @version 1.30
    '* @note
    '**********************************************************
    Public Sub BpInitMEDispGraph(ByRef wdg() As sBpMeDispGraph)
        Dim ii As Int32
        ' Always clears exactly 31 entries; the array needs at least 31 elements or this throws,
        ' and any beyond are left unchanged.
        For ii = 0 To 30
            wdg(ii).target_date = CDate("#0:0:0#")
            wdg(ii).wake_bpmax_sum = 0
            wdg(ii).wake_bpmin_sum = 0
            wdg(ii).wake_pulse_sum = 0
            wdg(ii).wake_measure_cnt = 0
            wdg(ii).usual_bpmax_sum = 0
            wdg(ii).usual_bpmin_sum = 0
            wdg(ii).usual_pulse_sum = 0
            wdg(ii).usual_measure_cnt = 0
            wdg(ii).sleep_bpmax_sum = 0
            wdg(ii).sleep_bpmin_sum = 0
            wdg(ii).sleep_pulse_sum = 0
            wdg(ii).sleep_measure_cnt = 0
            wdg(ii).total_bpmax_sum = 0
            wdg(ii).total_bpmin_sum = 0
            wdg(ii).total_pulse_sum = 0
            wdg(ii).total_measure_cnt = 0
            wdg(ii).input_type = 9
        Next ii
    End Sub
    '**********************************************************
    '   機能　概要 | 四捨五入
    '   @param dValue　入力値
    '   @param iDigits　有効桁数
    '   @return 四捨五入後の値
    '   @date 2013/03/06
    '   @version 1.30
    '   @note
    '**********************************************************

    Public Function ToHalfAdjust(ByVal dValue As Double, ByVal iDigits As Integer) As Double
        Dim iDig As Double
        iDig = 10 ^ iDigits
        If dValue > 0 Then
            ' Int floors, so adding 0.5 rounds halves up: 2.345 with 2 digits gives 235 / 100 =
            ' 2.35.
            Return Int(dValue * iDig + 0.5) / iDig
        Else
            ' Zero and negative values take this branch, so halves round away from zero: -2.345
            ' with 2 digits gives Ceiling(-234.5 - 0.5) = -235, so -2.35.
            Return Math.Ceiling(dValue * iDig - 0.5) / iDig
        End If
    End Function
End Module
