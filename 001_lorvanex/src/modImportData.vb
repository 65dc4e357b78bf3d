Option Strict Off
Option Explicit On

''' <summary>
''' The CSV import that frmImportProgress runs on its worker thread. It reads the files the program
''' writes (modBpDB.BpMakeFile, libCsv.muMakeBpCSV): blood-pressure rows of 14 columns and
''' pedometer rows of 7 + 4 x 24 columns, each starting with a date. User lines, blank lines and
''' column titles are passed over. Every row goes to the user given to ImportCSV.
''' </summary>
Module modImportData
	'CSV import

	Dim parent_form As frmImportProgress
	' 0 while no row has been read, 1 blood pressure, 2 pedometer (the titles ImportMes1 to 3).
	Dim import_mode As Integer
	Dim import_cnt As Integer
	Dim cur_import_cnt As Integer
	Dim abort_flg As Boolean

	Public Sub ImportSetParentForm(ByVal frm As frmImportProgress)
		parent_form = frm
	End Sub

	Public Sub ImportAbort()
		abort_flg = True
	End Sub

	Public Function GetImportMode() As Integer
		Return import_mode
	End Function

	' The lines of the file, and the lines read so far.
	Public Function GetImportDataCnt() As Integer
		Return import_cnt
	End Function

	Public Function GetCurImportDataCnt() As Integer
		Return cur_import_cnt
	End Function

	' 0 when done, -1 when the file can't be read, 1 on any other error. data_cnt counts the
	' readings and days stored.
	Public Function ImportCSV(ByVal user_id As Integer, ByVal file_name As String, ByRef data_cnt As Integer) As Integer
		Dim lines() As String
		Dim f() As String
		Dim sep As String = libLocalize.GetListSep()
		Dim yes_text As String = libLocalize.GetResourceString("BpListArthYes")
		Dim conf As sNPUserConf
		Dim bpdata As sBpData
		Dim npday As sNpDay
		Dim bpsum As sBpSumData
		Dim weekly_data(500) As String
		Dim monthly_data(200) As String
		Dim cnt As Integer
		Dim sdate As Date
		Dim day As Date
		Dim i, h As Integer
		Dim is_date As Boolean
		Dim result As Integer = 0

		data_cnt = 0
		import_mode = 0
		cur_import_cnt = 0
		abort_flg = False
		Try
			lines = System.IO.File.ReadAllLines(file_name, System.Text.Encoding.Default)
		Catch ex As Exception
			Return -1
		End Try
		import_cnt = lines.Length

		Try
			conf.user_id = user_id
			Call GetUserConf(conf)
			Call modBpDB.SetDBuser(user_id)
			Call BpWsdateClear(weekly_data)
			Call BpMsdateClear(monthly_data)
			For i = 0 To lines.Length - 1
				If abort_flg Then Exit For
				cur_import_cnt = i + 1
				f = lines(i).Split(sep)
				Try
					day = libLocalize.ChangeDateFormat(f(0))
					is_date = True
				Catch ex As Exception
					is_date = False
				End Try

				If is_date And f.Length = 7 + 4 * 24 Then
					import_mode = 2
					npday.ndate = day.ToString("yyyy/MM/dd")
					npday.nwalk = StringToInt(f(1))
					npday.nwalks = StringToInt(f(2))
					npday.twalks = StringToInt(f(3))
					npday.carorie = StringToInt(f(4))
					npday.distance = CInt(CDbl(f(5)) * 100)
					npday.fat_burn = CInt(CDbl(f(6)) * 10)
					npday.time_nwalk = New Short(23) {}
					npday.time_nwalks = New Short(23) {}
					npday.armsflg = New Byte(23) {}
					npday.eventflg = New Byte(23) {}
					For h = 0 To 23
						npday.time_nwalk(h) = StringToInt(f(7 + h))
						npday.time_nwalks(h) = StringToInt(f(31 + h))
						npday.armsflg(h) = StringToInt(f(55 + h))
						npday.eventflg(h) = StringToInt(f(79 + h))
					Next
					Call NpRegistData(npday)
					data_cnt = data_cnt + 1
				ElseIf is_date And f.Length >= 14 Then
					' The comment in the last column is not read.
					import_mode = 1
					bpdata.bp_date = day.ToString("yyyy/MM/dd")
					bpdata.bp_time = DateTime.Parse(f(1), libLocalize.CulInfo.culture).ToString("HH:mm:ss")
					bpdata.sys = StringToInt(f(2))
					bpdata.dia = StringToInt(f(3))
					bpdata.pulse = StringToInt(f(4))
					If f(5) = yes_text Then
						bpdata.fpulse_flg = 1
					Else
						bpdata.fpulse_flg = 0
					End If
					If f(6) = yes_text Then
						bpdata.move_flg = 1
					Else
						bpdata.move_flg = 0
					End If
					If f(7) = yes_text Then
						bpdata.memo = 1
					Else
						bpdata.memo = 0
					End If
					bpdata.ms_setcnt = StringToInt(f(8))
					bpdata.ms_cnt = StringToInt(f(9))
					bpdata.ms_number = StringToInt(f(10))
					bpdata.bpkbn = StringToInt(f(12)) + 1
					If f(11) = "1" Then
						' A reading typed in by hand goes back as hand entry stores it, once: the same
						' hand reading already stored is left as it is.
						Dim db As New libDB
						db.openDB()
						Dim same As Integer = db.get_count("SELECT MEASURE_ID FROM BPData WHERE USER_ID = ? AND INPUT_TYPE = 1 AND MEASURE_DATE = ? AND MEASURE_TIME = ? AND MAXBP = ? AND MINBP = ? AND PULSE = ?", _
										   user_id, day.Date, CDate(bpdata.bp_time), bpdata.sys, bpdata.dia, bpdata.pulse)
						db.closeDB()
						If same = 0 Then
							Call BpInsertInputData(f(0), bpdata.bp_time, f(2), f(3), f(4), CStr(bpdata.fpulse_flg), "")
						End If
					Else
						Call modBpDB.BpRegistData(bpdata)
					End If
					Call BpMakeWsdate(weekly_data, bpdata)
					Call BpMakeMsdate(monthly_data, bpdata)
					data_cnt = data_cnt + 1
				End If
			Next
		Catch ex As Exception
			' A line that can't be read ends the import; the readings stored before it still get
			' their sums below.
			result = 1
		End Try

		Try
			' The weekly and monthly sums of the weeks and months read, built from BPData the way
			' SetDataList builds them for a monitor that keeps none.
			If weekly_data(0) <> "" Then
				Call BpGetWeekCnt(cnt, sdate, weekly_data)
				For i = 0 To cnt - 1
					Call BpGetWeekData(weekly_data(i), bpsum)
					Call BpRegistWeekData(bpsum)
				Next
				Call BpGetMonthCnt(cnt, sdate, monthly_data)
				For i = 0 To cnt - 1
					Call BpGetMonthData(monthly_data(i), bpsum)
					Call BpRegistMonthData(bpsum)
				Next
			End If
		Catch ex As Exception
			Return 1
		End Try
		Return result
	End Function

End Module
