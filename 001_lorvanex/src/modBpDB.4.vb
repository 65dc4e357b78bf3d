' Exports one user's blood-pressure readings, daily step records, or a per-day mix of both for a
' date range, either as a separator-delimited text file or through the PDF library. BpMakeFile
' chooses one of three queries by view_graph, opens the database and runs the query. It then walks
' the result set once: in text mode it writes one line per row, and in PDF mode it feeds pdfLib
' one row at a time. The output mode comes from the shared modBpDefine.OutPutFormat, and the
' running row count is published through OutPutDataCnt. CsvQuote protects the free-text comment
' column of the blood-pressure text export.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module modBpDB
	
	'************************************************************************************************
	'
	' 機能:  ファイル作成処理（CSV/PDF出力）
	'
	' 機能:  一覧をファイル出力する
	'
	' 返り:  正常時 0、エラー時 -1
	'
	' 備考:  なし
	'
	'   date    Ver.         comment
	' ---------------------------------------------------------------------------
	' 02/02/21   1.1        初版
	'
	'************************************************************************************************
	Function BpMakeFile(ByVal sel_user_data As sUserData, ByVal filename As String, ByRef err_flg As Integer, ByVal startdate As Date, ByVal enddate As Date) As Object
		
		' Holds the status returned by PDF_CreateFile. The Finally block treats any nonzero value
		' as a failure, and it stays zero in text mode because nothing assigns it there.
		Dim nCount As Integer
		' Column separator used for every header and data line of the text export.
		Dim listsep As String
		Dim dist_name As String
		Dim unit_name As String
		Dim sql As String
		' Result handle from Db.query; every nextDB and result call reads through it, so it is
		' only used between openDB and closeDB.
		Dim dbStr As Object
		Dim i As Integer
		Dim user_cnt As Integer
		Dim ret As Integer
		Dim start_date, end_date As String
		'UPGRADE_WARNING: 配列 valname は、新しくなった境界以外で初期化されます。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="92AFD3F2-37A9-4A8D-8456-0C8768A2AB78"' をクリックしてください。
		Dim valname(10) As String
		' File number from FreeFile; used only in text mode and closed in the Finally block.
		Dim h As Integer
		Dim h12_posi1, h12_posi2 As String
		Dim hour_ttl1, hour_ttl2, hour_ttl3, hour_ttl4 As String
		Dim hours_name As String
		Dim arth_yes, arth_no As String
		Dim ttl_date, ttl_time, ttl_max, ttl_min, ttl_pulse, ttl_arth, ttl_comment As String
		Dim ttl_steps, ttl_steps2, ttl_exercise, ttl_calorie, ttl_distance, ttl_fatburn As String
		Dim val_date, val_time, val_max, val_min, val_pulse, val_arth, val_comment As String
		Dim val_ns, val_sns, val_tns, val_cns, val_distance, val_fatburn As String
		Dim app_title, pdf_author, pdf_doctitle, pdf_title As String
		Dim pdf_kind As Integer
		
		' Both bounds become yyyy/MM/dd text and then, through SqlDateChange, #...# date literals.
		' Every query compares with >= and <=, so records on startdate and enddate are themselves
		' included.
		start_date = startdate.ToString("yyyy/MM/dd")
		end_date = enddate.ToString("yyyy/MM/dd")
		
		listsep = libLocalize.GetListSep
		
		' These yes/no labels are reused for the ARTH, MOVE and MEMO flags of the text export.
		arth_yes = libLocalize.GetResourceString("BpListArthYes")
		arth_no = libLocalize.GetResourceString("BpListArthNo")
		
		' AM/PM suffixes, used only by the 12-hour hourly headers of the step export.
		h12_posi1 = libLocalize.GetResourceString("BpStrAM")
		h12_posi2 = libLocalize.GetResourceString("BpStrPM")
		
		' ret stays 0 unless PDF creation reports a nonzero status. err_flg is only ever set to 1
		' here and is never cleared, so a caller that checks it must reset it before calling.
		ret = 0
		
		Try
			
			'血圧表示の場合
			If (sel_user_data.view_graph = 1) Then
				
				' The LEFT JOIN keeps readings that have no comment and gives them an empty
				' COMMENT. The join turns DISPLAY_DATE into a yyyymmdd number to match
				' COMMENT_DATE and the same user. Rows are filtered on DISPLAY_DATE but ordered by
				' measure date, time and id.
				sql = "SELECT BPData.*, CommentTbl.COMMENT " & " FROM BPData LEFT JOIN CommentTbl ON Clng(FORMAT(BPData.DISPLAY_DATE, 'yyyymmdd')) = CommentTbl.COMMENT_DATE AND BPData.USER_ID = CommentTbl.USER_ID " & "WHERE BPData.USER_ID=" & dbuser_id & " AND DISPLAY_DATE <= #" & libLocalize.SqlDateChange(end_date) & "# AND DISPLAY_DATE >= #" & libLocalize.SqlDateChange(start_date) & "# " & "ORDER BY MEASURE_DATE, MEASURE_TIME, MEASURE_ID"
				
				'歩数表示の場合
			ElseIf (sel_user_data.view_graph = 2) Then 
				
				' One row per registered day, in date order. SELECT * is needed because the text
				' export also reads the hourly columns NS0..NS23, SNS0..SNS23, EQUIP0..EQUIP23 and
				' EVENT0..EVENT23.
				sql = "SELECT * " & "FROM NPData " & "WHERE NPData.USER_ID=" & dbuser_id & " AND NPData.REGIST_DATE <= #" & libLocalize.SqlDateChange(end_date) & "# AND NPData.REGIST_DATE >= #" & libLocalize.SqlDateChange(start_date) & "# " & "ORDER BY NPData.REGIST_DATE"
				
				'２つ同時に表示の場合
			Else
				
				' Two halves are joined by UNION. The first half groups blood-pressure days,
				' rounds their averages half away from zero and attaches that day's step totals if
				' any: an average of 120.5 gives FIX(121.0)=121, 120.4 gives 120, and -2.5 gives
				' FIX(-3.0)=-3. The second half, through the RIGHT JOIN with MAXBP IS NULL, adds
				' step days that have no readings and leaves their pressure columns null. ORDER BY
				' DISPLAY_DATE merges both halves into one dated list.
				sql = " SELECT IIF(AVG(BPData.MAXBP)>0, FIX(AVG(BPData.MAXBP)+0.5), " & "FIX(AVG(BPData.MAXBP)-0.5)) AS MAXBP, " & "IIF(AVG(BPData.MINBP)>0, FIX(AVG(BPData.MINBP)+0.5), " & "FIX(AVG(BPData.MINBP)-0.5)) AS MINBP, " & "IIF(AVG(BPData.PULSE)>0, FIX(AVG(BPData.PULSE)+0.5), " & "FIX(AVG(BPData.PULSE)-0.5)) AS PULSE, BPData.DISPLAY_DATE AS DISPLAY_DATE, " & "NPData.TOTAL_NS, NPData.TOTAL_SNS, NPData.TOTAL_TNS, NPData.TOTAL_CNS, NPData.TOTAL_DISTANCE, NPData.TOTAL_FATBURN " & "FROM BPData LEFT JOIN NPData ON BPData.DISPLAY_DATE = NPData.REGIST_DATE AND BPData.USER_ID = NPData.USER_ID " & "WHERE BPData.USER_ID=" & dbuser_id & " AND BPData.DISPLAY_DATE >= #" & libLocalize.SqlDateChange(start_date) & "# AND BPData.DISPLAY_DATE <= #" & libLocalize.SqlDateChange(end_date) & _
					"# " & "GROUP BY BPData.DISPLAY_DATE, NPData.TOTAL_NS, " & "NPData.TOTAL_SNS, NPData.TOTAL_TNS, NPData.TOTAL_CNS, NPData.TOTAL_DISTANCE, NPData.TOTAL_FATBURN " & "UNION SELECT IIF(AVG(BPData.MAXBP)>0, FIX(AVG(BPData.MAXBP)+0.5), " & "FIX(AVG(BPData.MAXBP)-0.5)) AS MAXBP, " & "IIF(AVG(BPData.MINBP)>0, FIX(AVG(BPData.MINBP)+0.5), " & "FIX(AVG(BPData.MINBP)-0.5)) AS MINBP, " & "IIF(AVG(BPData.PULSE)>0, FIX(AVG(BPData.PULSE)+0.5), " & "FIX(AVG(BPData.PULSE)-0.5)) AS PULSE, NPData.REGIST_DATE AS DISPLAY_DATE, " & "NPData.TOTAL_NS, NPData.TOTAL_SNS, NPData.TOTAL_TNS, NPData.TOTAL_CNS, NPData.TOTAL_DISTANCE, NPData.TOTAL_FATBURN " & "FROM BPData RIGHT JOIN NPData ON BPData.DISPLAY_DATE = NPData.REGIST_DATE " & "AND NPData.USER_ID = BPData.USER_ID " & "WHERE NPData.USER_ID=" & dbuser_id & " AND NPData.REGIST_DATE >= #" & libLocalize.SqlDateChange(start_date) & "# AND NPData.REGIST_DATE <= #" & libLocalize.SqlDateChange(end_date) & "# AND MAXBP IS NULL GROUP BY NPData.REGIST_DATE, " & "NPData.TOTAL_NS, NPData.TOTAL_SNS, NPData.TOTAL_TNS, NPData.TOTAL_CNS, NPData.TOTAL_DISTANCE, NPData.TOTAL_FATBURN " & _
					"ORDER BY DISPLAY_DATE"
			End If
			
			'開く
			Call Db.openDB()
			
			'ＳＱＬ設定
			dbStr = Db.query(sql)
			
			'ファイル生成の場合
			If (modBpDefine.OutPutFormat = 1) Then
				'ファイルオープン
				h = FreeFile
				' OpenMode.Output creates the file, or truncates an existing one, before anything
				' is written.
				FileOpen(h, filename, OpenMode.Output)
				
				'項目名
				unit_name = sel_user_data.user_name & listsep & sel_user_data.memo1 & listsep & sel_user_data.memo2
				' The first line identifies the user through name, memo1 and memo2, and a blank
				' line follows before the column header.
				PrintLine(h, unit_name)
				PrintLine(h)
				If (sel_user_data.view_graph = 1) Then 'BP
					
					' The blood-pressure header has 14 columns in the same order as the data line
					' built further down.
					ttl_date = libLocalize.GetResourceString("BpListColTitle1")
					ttl_time = libLocalize.GetResourceString("BpListColTitle2")
					
					ttl_max = libLocalize.GetResourceString("BpListColTitle3")
					ttl_min = libLocalize.GetResourceString("BpListColTitle4")
					ttl_pulse = libLocalize.GetResourceString("BpListColTitle5")
					ttl_arth = libLocalize.GetResourceString("BpListColTitle8")
					' valname holds the seven extra column titles here, and the loop later
					' overwrites it with per-row values; only indices 0 to 6 are used.
					valname(0) = libLocalize.GetResourceString("BpListColTitle10")
					valname(1) = libLocalize.GetResourceString("BpListColTitle11")
					valname(2) = libLocalize.GetResourceString("BpListColTitle12")
					valname(3) = libLocalize.GetResourceString("BpListColTitle13")
					valname(4) = libLocalize.GetResourceString("BpListColTitle14")
					valname(5) = libLocalize.GetResourceString("BpListColTitle15")
					valname(6) = libLocalize.GetResourceString("BpListColTitle16")
					ttl_comment = libLocalize.GetResourceString("BiOutPutFileCommentTitle")
					
					unit_name = ttl_date & listsep & ttl_time & listsep & ttl_max & listsep & ttl_min & listsep & ttl_pulse & listsep & ttl_arth & listsep & valname(0) & listsep & valname(1) & listsep & valname(2) & listsep & valname(3) & listsep & valname(4) & listsep & valname(5) & listsep & valname(6) & listsep & ttl_comment
					
				ElseIf (sel_user_data.view_graph = 2) Then 'NP
					
					ttl_date = libLocalize.GetResourceString("BpListColTitle1")
					
					ttl_steps = libLocalize.GetResourceString("NpMsgSteps2")
					ttl_steps2 = libLocalize.GetResourceString("NpMsgSteps3")
					ttl_exercise = libLocalize.GetResourceString("NpGraphKind2")
					ttl_calorie = libLocalize.GetResourceString("NpMsgCalorie2")
					ttl_distance = libLocalize.GetResourceString("NpMsgDistance2")
					ttl_fatburn = libLocalize.GetResourceString("NpMsgBurnedFat2")
					hours_name = libLocalize.GetResourceString("NpHoursName")
					
					' Seven summary columns come first, then four blocks of 24 hourly columns are
					' appended, 103 columns in all, matching the row layout of the step data line.
					unit_name = ttl_date & listsep & ttl_steps & listsep & ttl_steps2 & listsep & ttl_exercise & listsep & ttl_calorie & listsep & ttl_distance & listsep & ttl_fatburn
					
					' In 12-hour mode, each hourly title is the block label, then hour_tbl_h12(i),
					' then the AM suffix for i 0 to 11 or the PM suffix for i 12 to 23.
					If (libLocalize.GetTimeType = 1) Then '12時間表記
						
						hour_ttl1 = libLocalize.GetResourceString("NpOutputCSV_H12_1")
						hour_ttl2 = libLocalize.GetResourceString("NpOutputCSV_H12_2")
						hour_ttl3 = libLocalize.GetResourceString("NpOutputCSV_H12_3")
						hour_ttl4 = libLocalize.GetResourceString("NpOutputCSV_H12_4")
						For i = 0 To 23
							If i < 12 Then
								unit_name = unit_name & listsep & hour_ttl1 & libLocalize.hour_tbl_h12(i) & h12_posi1
							Else
								unit_name = unit_name & listsep & hour_ttl1 & libLocalize.hour_tbl_h12(i) & h12_posi2
							End If
						Next 
						For i = 0 To 23
							If i < 12 Then
								unit_name = unit_name & listsep & hour_ttl2 & libLocalize.hour_tbl_h12(i) & h12_posi1
							Else
								unit_name = unit_name & listsep & hour_ttl2 & libLocalize.hour_tbl_h12(i) & h12_posi2
							End If
						Next 
						For i = 0 To 23
							If i < 12 Then
								unit_name = unit_name & listsep & hour_ttl3 & libLocalize.hour_tbl_h12(i) & h12_posi1
							Else
								unit_name = unit_name & listsep & hour_ttl3 & libLocalize.hour_tbl_h12(i) & h12_posi2
							End If
						Next 
						For i = 0 To 23
							If i < 12 Then
								unit_name = unit_name & listsep & hour_ttl4 & libLocalize.hour_tbl_h12(i) & h12_posi1
							Else
								unit_name = unit_name & listsep & hour_ttl4 & libLocalize.hour_tbl_h12(i) & h12_posi2
							End If
						Next 
						
					Else '24時間表記
						
						' In 24-hour mode, each hourly title is the block label followed by the
						' bare hour number, for example the label then 13 when i is 13.
						hour_ttl1 = libLocalize.GetResourceString("NpOutputCSV1")
						hour_ttl2 = libLocalize.GetResourceString("NpOutputCSV2")
						hour_ttl3 = libLocalize.GetResourceString("NpOutputCSV3")
						hour_ttl4 = libLocalize.GetResourceString("NpOutputCSV4")
						For i = 0 To 23
							unit_name = unit_name & listsep & hour_ttl1 & i
						Next 
						For i = 0 To 23
							unit_name = unit_name & listsep & hour_ttl2 & i
						Next 
						For i = 0 To 23
							unit_name = unit_name & listsep & hour_ttl3 & i
						Next 
						For i = 0 To 23
							unit_name = unit_name & listsep & hour_ttl4 & i
						Next 
						
					End If
					
				Else '複合
					ttl_date = libLocalize.GetResourceString("BpListColTitle1")
					
					ttl_max = libLocalize.GetResourceString("BpListColTitle3")
					ttl_min = libLocalize.GetResourceString("BpListColTitle4")
					ttl_pulse = libLocalize.GetResourceString("BpListColTitle5")
					' Combined titles carry their unit in parentheses, and the distance unit text
					' depends on GetDistanceType.
					ttl_steps = libLocalize.GetResourceString("NpMsgSteps2") & " (" & libLocalize.GetResourceString("NpStepCntName") & " )"
					ttl_steps2 = libLocalize.GetResourceString("NpMsgSteps3") & " (" & libLocalize.GetResourceString("NpStepCntName") & " )"
					ttl_exercise = libLocalize.GetResourceString("NpGraphKind2") & " (" & libLocalize.GetResourceString("NpMinutesName") & " )"
					ttl_calorie = libLocalize.GetResourceString("NpMsgCalorie2") & " (" & libLocalize.GetResourceString("NpCalName") & " )"
					If (libLocalize.GetDistanceType = 1) Then
						dist_name = libLocalize.GetResourceString("NpDistanceName")
					Else
						dist_name = libLocalize.GetResourceString("NpDistanceName2")
					End If
					ttl_distance = libLocalize.GetResourceString("NpMsgDistance2") & " (" & dist_name & " )"
					ttl_fatburn = libLocalize.GetResourceString("NpMsgBurnedFat2") & " (" & libLocalize.GetResourceString("NpFatBurnName") & " )"
					
					' The doubled separator leaves an empty column between pulse and steps; the
					' combined data line does the same, so the columns stay aligned.
					unit_name = ttl_date & listsep & ttl_max & listsep & ttl_min & listsep & ttl_pulse & listsep & listsep & ttl_steps & listsep & ttl_steps2
				End If
				
				PrintLine(h, unit_name)
				
				'データが無くなるまで
				user_cnt = 0
				' nextDB moves to the next row, and the loop runs while it returns False and stops
				' when it reports the end; an empty result leaves a file holding only the user
				' line, the blank line and the header.
				While (Not Db.nextDB(dbStr))
					
					'BPの場合
					If (sel_user_data.view_graph = 1) Then 
						val_date = Db.result(dbStr, "MEASURE_DATE")
						val_time = libLocalize.LocalTimeFormat(Db.result(dbStr, "MEASURE_TIME"), "")
						val_max = Db.result(dbStr, "MAXBP")
						val_min = Db.result(dbStr, "MINBP")
						val_pulse = Db.result(dbStr, "PULSE")
						' Flags are compared with the text 1; any other value, empty included, is
						' written as the no label.
						If (Db.result(dbStr, "ARTH_FLG") = "1") Then
							val_arth = arth_yes
						Else
							val_arth = arth_no
						End If
						If (Db.result(dbStr, "MOVE_FLG") = "1") Then
							valname(0) = arth_yes
						Else
							valname(0) = arth_no
						End If
						If (Db.result(dbStr, "MEMO_FLG") = "1") Then
							valname(1) = arth_yes
						Else
							valname(1) = arth_no
						End If
						valname(2) = Db.result(dbStr, "MES_SET_CNT")
						valname(3) = Db.result(dbStr, "MES_CNT")
						valname(4) = Db.result(dbStr, "MES_NO")
						valname(5) = Db.result(dbStr, "INPUT_TYPE")
						valname(6) = Db.result(dbStr, "MEASURE_TYPE")
						val_comment = Db.result(dbStr, "COMMENT")
						' Only the comment goes through CsvQuote, since it is the one free-text
						' field that can contain the separator, quotes or line breaks.
						unit_name = libLocalize.LocalDateFormat(val_date, "YMD") & listsep & val_time & listsep & val_max & listsep & val_min & listsep & val_pulse & listsep & val_arth & listsep & valname(0) & listsep & valname(1) & listsep & valname(2) & listsep & valname(3) & listsep & valname(4) & listsep & valname(5) & listsep & valname(6) & listsep & CsvQuote(val_comment, listsep)
						
					ElseIf (sel_user_data.view_graph = 2) Then 
						val_date = Db.result(dbStr, "REGIST_DATE")
						val_ns = Db.result(dbStr, "TOTAL_NS")
						val_sns = Db.result(dbStr, "TOTAL_SNS")
						val_tns = Db.result(dbStr, "TOTAL_TNS")
						val_cns = Db.result(dbStr, "TOTAL_CNS")
						val_distance = Db.result(dbStr, "TOTAL_DISTANCE")
						val_fatburn = Db.result(dbStr, "TOTAL_FATBURN")
						
						' Distance is stored in hundredths and fat burn in tenths. For example,
						' TOTAL_DISTANCE 1234 is written as 12.34 and TOTAL_FATBURN 57 as 5.7.
						unit_name = libLocalize.LocalDateFormat(val_date, "YMD") & listsep & val_ns & listsep & val_sns & listsep & val_tns & listsep & val_cns & listsep & Format(CSng(val_distance) / 100, "#0.00") & listsep & Format(CSng(val_fatburn) / 10, "#0.0")
						For i = 0 To 23
							unit_name = unit_name & listsep & Db.result(dbStr, "NS" & i)
						Next 
						For i = 0 To 23
							unit_name = unit_name & listsep & Db.result(dbStr, "SNS" & i)
						Next 
						For i = 0 To 23
							' EQUIP and EVENT values go through StringToInt, while NS and SNS
							' values are written as read.
							unit_name = unit_name & listsep & StringToInt(Db.result(dbStr, "EQUIP" & i))
						Next 
						For i = 0 To 23
							unit_name = unit_name & listsep & StringToInt(Db.result(dbStr, "EVENT" & i))
						Next 
						
					Else
						val_date = Db.result(dbStr, "DISPLAY_DATE")
						val_max = Db.result(dbStr, "MAXBP")
						val_min = Db.result(dbStr, "MINBP")
						val_pulse = Db.result(dbStr, "PULSE")
						val_ns = Db.result(dbStr, "TOTAL_NS")
						val_sns = Db.result(dbStr, "TOTAL_SNS")
						
						' Days that come from the second half of the union have empty pressure
						' fields here, and days without steps have empty step fields.
						unit_name = libLocalize.LocalDateFormat(val_date, "YMD") & listsep & val_max & listsep & val_min & listsep & val_pulse & listsep & listsep & val_ns & listsep & val_sns
					End If
					
					PrintLine(h, unit_name)
					'データ件数をカウント
					user_cnt = user_cnt + 1
					' The shared count is updated after every row, so after the loop it equals the
					' number of rows written whenever there was at least one.
					OutPutDataCnt = user_cnt
				End While 
				
			Else
				
				' In the PDF branch, pdf_kind is 0 for blood pressure, 1 for steps and 2 for the
				' mix; it is passed to PDF_Init before any other pdfLib call.
				pdf_author = libLocalize.GetResourceString("PDF_Author")
				
				'BP
				If (sel_user_data.view_graph = 1) Then 
					pdf_kind = 0
					pdf_title = libLocalize.GetResourceString("PDF_TitleBP")
					pdf_doctitle = libLocalize.GetResourceString("PDF_DocTitle1")
					
					'NP
				ElseIf (sel_user_data.view_graph = 2) Then 
					pdf_kind = 1
					pdf_title = libLocalize.GetResourceString("PDF_TitleNP")
					pdf_doctitle = libLocalize.GetResourceString("PDF_DocTitle2")
					
					'複合
				Else
					pdf_kind = 2
					pdf_title = libLocalize.GetResourceString("PDF_TitleBPNP")
					pdf_doctitle = libLocalize.GetResourceString("PDF_DocTitle3")
				End If
				
				' Language serial 3 selects the alternate application title. The document title
				' becomes that title, a space, then the kind-specific title.
				If libLocalize.GetLanguageSerial() = 3 Then
					app_title = libLocalize.GetResourceString("AppTitle2")
				Else
					app_title = libLocalize.GetResourceString("AppTitle")
				End If
				pdf_doctitle = app_title & " " & pdf_doctitle
				
				'初期設定
				Call pdfLib.PDF_Init(pdf_kind)
				
				' pdfLib is configured in a fixed order: form size (1 when print_size is 1,
				' otherwise 0), title, author, user data and list titles, then rows, then
				' PDF_CreateFile. PDF_End runs in the Finally block.
				If libLocalize.CulInfo.print_size = 1 Then
					Call pdfLib.PDF_SetFormSize(1)
				Else
					Call pdfLib.PDF_SetFormSize(0)
				End If
				
				Call pdfLib.PDF_SetTitle(pdf_title)
				
				Call pdfLib.PDF_SetAuthor(pdf_author, pdf_doctitle)
				
				'ユーザデータのセット
				Call pdfLib.PDF_SetUserData(sel_user_data.user_name, sel_user_data.memo1, sel_user_data.memo2)
				
				If (sel_user_data.view_graph = 1) Then 'BPの場合
					
					'ラベル名の取得
					Call pdfLib.PDF_SetListTitle(0, libLocalize.GetResourceString("PDF_ListBP1-1"))
					' SetListTitle fills the first label row and SetListTitle2 the second; the
					' blood-pressure list uses five labels in each row.
					Call pdfLib.PDF_SetListTitle(1, libLocalize.GetResourceString("PDF_ListBP1-2"))
					Call pdfLib.PDF_SetListTitle(2, libLocalize.GetResourceString("PDF_ListBP1-3"))
					Call pdfLib.PDF_SetListTitle(3, libLocalize.GetResourceString("PDF_ListBP1-4"))
					Call pdfLib.PDF_SetListTitle(4, libLocalize.GetResourceString("PDF_ListBP1-5"))
					Call pdfLib.PDF_SetListTitle2(0, libLocalize.GetResourceString("PDF_ListBP2-1"))
					Call pdfLib.PDF_SetListTitle2(1, libLocalize.GetResourceString("PDF_ListBP2-2"))
					Call pdfLib.PDF_SetListTitle2(2, libLocalize.GetResourceString("PDF_ListBP2-3"))
					Call pdfLib.PDF_SetListTitle2(3, libLocalize.GetResourceString("PDF_ListBP2-4"))
					Call pdfLib.PDF_SetListTitle2(4, libLocalize.GetResourceString("PDF_ListBP2-5"))
				ElseIf (sel_user_data.view_graph = 2) Then 'NPの場合
					' The step list uses seven labels per row, and the sixth label of the second
					' row depends on the distance unit setting.
					Call pdfLib.PDF_SetListTitle(0, libLocalize.GetResourceString("PDF_ListNP1-1"))
					Call pdfLib.PDF_SetListTitle(1, libLocalize.GetResourceString("PDF_ListNP1-2"))
					Call pdfLib.PDF_SetListTitle(2, libLocalize.GetResourceString("PDF_ListNP1-3"))
					Call pdfLib.PDF_SetListTitle(3, libLocalize.GetResourceString("PDF_ListNP1-4"))
					Call pdfLib.PDF_SetListTitle(4, libLocalize.GetResourceString("PDF_ListNP1-5"))
					Call pdfLib.PDF_SetListTitle(5, libLocalize.GetResourceString("PDF_ListNP1-6"))
					Call pdfLib.PDF_SetListTitle(6, libLocalize.GetResourceString("PDF_ListNP1-7"))
					Call pdfLib.PDF_SetListTitle2(0, libLocalize.GetResourceString("PDF_ListNP2-1"))
					Call pdfLib.PDF_SetListTitle2(1, libLocalize.GetResourceString("PDF_ListNP2-2"))
					Call pdfLib.PDF_SetListTitle2(2, libLocalize.GetResourceString("PDF_ListNP2-3"))
					Call pdfLib.PDF_SetListTitle2(3, libLocalize.GetResourceString("PDF_ListNP2-4"))
					Call pdfLib.PDF_SetListTitle2(4, libLocalize.GetResourceString("PDF_ListNP2-5"))
					If (libLocalize.GetDistanceType = 1) Then
						Call pdfLib.PDF_SetListTitle2(5, libLocalize.GetResourceString("PDF_ListNP2-6"))
					Else
						Call pdfLib.PDF_SetListTitle2(5, libLocalize.GetResourceString("PDF_ListNP2-6-2"))
					End If
					Call pdfLib.PDF_SetListTitle2(6, libLocalize.GetResourceString("PDF_ListNP2-7"))
				Else '複合
					' The combined list uses six labels per row, matching the six data fields set
					' for each combined row.
					Call pdfLib.PDF_SetListTitle(0, libLocalize.GetResourceString("PDF_ListBPNP1-1"))
					Call pdfLib.PDF_SetListTitle(1, libLocalize.GetResourceString("PDF_ListBPNP1-2"))
					Call pdfLib.PDF_SetListTitle(2, libLocalize.GetResourceString("PDF_ListBPNP1-3"))
					Call pdfLib.PDF_SetListTitle(3, libLocalize.GetResourceString("PDF_ListBPNP1-4"))
					Call pdfLib.PDF_SetListTitle(4, libLocalize.GetResourceString("PDF_ListBPNP1-5"))
					Call pdfLib.PDF_SetListTitle(5, libLocalize.GetResourceString("PDF_ListBPNP1-6"))
					Call pdfLib.PDF_SetListTitle2(0, libLocalize.GetResourceString("PDF_ListBPNP2-1"))
					Call pdfLib.PDF_SetListTitle2(1, libLocalize.GetResourceString("PDF_ListBPNP2-2"))
					Call pdfLib.PDF_SetListTitle2(2, libLocalize.GetResourceString("PDF_ListBPNP2-3"))
					Call pdfLib.PDF_SetListTitle2(3, libLocalize.GetResourceString("PDF_ListBPNP2-4"))
					Call pdfLib.PDF_SetListTitle2(4, libLocalize.GetResourceString("PDF_ListBPNP2-5"))
					Call pdfLib.PDF_SetListTitle2(5, libLocalize.GetResourceString("PDF_ListBPNP2-6"))
				End If
				
				'データが無くなるまで
				user_cnt = 0
				While (Not Db.nextDB(dbStr))
					
					If (sel_user_data.view_graph = 1) Then 'BPの場合
						'UPGRADE_WARNING: オブジェクト Db.result(dbStr, ... に新しいデフォルト プロパティが設定されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
						val_date = libLocalize.LocalDateFormat3(Db.result(dbStr, "MEASURE_DATE"), "YMD")
						' PDF dates use LocalDateFormat3 rather than LocalDateFormat, and ARTH_FLG
						' is passed as the raw stored value instead of the yes/no label used in
						' the text file.
						val_time = libLocalize.LocalTimeFormat(Db.result(dbStr, "MEASURE_TIME"), "")
						val_max = Db.result(dbStr, "MAXBP")
						val_min = Db.result(dbStr, "MINBP")
						val_pulse = Db.result(dbStr, "PULSE")
						val_arth = Db.result(dbStr, "ARTH_FLG")
						
						Call pdfLib.PDF_SetData(0, val_date)
						Call pdfLib.PDF_SetData(1, val_time)
						Call pdfLib.PDF_SetData(2, val_max)
						Call pdfLib.PDF_SetData(3, val_min)
						Call pdfLib.PDF_SetData(4, val_pulse)
						Call pdfLib.PDF_SetData(5, val_arth)
						
					ElseIf (sel_user_data.view_graph = 2) Then 'NPの場合
						'UPGRADE_WARNING: オブジェクト Db.result(dbStr, ... に新しいデフォルト プロパティが設定されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
						val_date = libLocalize.LocalDateFormat3(Db.result(dbStr, "REGIST_DATE"), "YMD")
						val_ns = Db.result(dbStr, "TOTAL_NS")
						val_sns = Db.result(dbStr, "TOTAL_SNS")
						val_tns = Db.result(dbStr, "TOTAL_TNS")
						val_cns = Db.result(dbStr, "TOTAL_CNS")
						val_distance = Db.result(dbStr, "TOTAL_DISTANCE")
						val_fatburn = Db.result(dbStr, "TOTAL_FATBURN")
						
						' Uses the same hundredths and tenths scaling as the text export, so 1234
						' becomes 12.34 and 57 becomes 5.7.
						val_distance = Format((CSng(val_distance) / 100), "#0.00")
						val_fatburn = Format((CSng(val_fatburn) / 10), "#0.0")
						
						Call pdfLib.PDF_SetData(0, val_date)
						Call pdfLib.PDF_SetData(1, val_ns)
						Call pdfLib.PDF_SetData(2, val_sns)
						Call pdfLib.PDF_SetData(3, val_tns)
						Call pdfLib.PDF_SetData(4, val_cns)
						Call pdfLib.PDF_SetData(5, val_distance)
						Call pdfLib.PDF_SetData(6, val_fatburn)
					Else
						'UPGRADE_WARNING: オブジェクト Db.result(dbStr, ... に新しいデフォルト プロパティが設定されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
						val_date = libLocalize.LocalDateFormat3(Db.result(dbStr, "DISPLAY_DATE"), "YMD")
						val_max = Db.result(dbStr, "MAXBP")
						val_min = Db.result(dbStr, "MINBP")
						val_pulse = Db.result(dbStr, "PULSE")
						val_ns = Db.result(dbStr, "TOTAL_NS")
						val_sns = Db.result(dbStr, "TOTAL_SNS")
						
						Call pdfLib.PDF_SetData(0, val_date)
						Call pdfLib.PDF_SetData(1, val_max)
						Call pdfLib.PDF_SetData(2, val_min)
						Call pdfLib.PDF_SetData(3, val_pulse)
						Call pdfLib.PDF_SetData(4, val_ns)
						Call pdfLib.PDF_SetData(5, val_sns)
					End If
					
					
					' PDF_AddData commits the fields set by PDF_SetData as one list row, and every
					' field index is set again for each row.
					Call pdfLib.PDF_AddData()
					
					'データ件数をカウント
					user_cnt = user_cnt + 1
					OutPutDataCnt = user_cnt
					
				End While 
				
				' Writes the document to filename. The returned status is only checked in Finally,
				' after PDF_End.
				nCount = pdfLib.PDF_CreateFile(filename)
			End If
			
			' Closes the database on the normal path; the Catch block closes it on the error path.
			Call Db.closeDB()
			
		Catch excep As System.Exception
			
			' On any exception, the code closes the database, sets the flag and returns -1. Exit
			' Function still runs the Finally block, and ret does not affect the result on this
			' path.
			Call Db.closeDB()
			err_flg = 1
			BpMakeFile = -1
			Exit Function
			
		Finally
			
			' Cleanup uses the same OutPutFormat test as the main branch, so it closes the file
			' number in text mode and releases the PDF library otherwise.
			If (modBpDefine.OutPutFormat = 1) Then
				FileClose(h)
			Else
				'ＰＤＦライブラリをクリアする
				Call pdfLib.PDF_End()
				
				'エラーの有り無し
				If (nCount) Then
					' A nonzero status from PDF_CreateFile turns the result into -1 and sets
					' err_flg to 1.
					err_flg = 1
					ret = -1
				End If
			End If
			
		End Try
		
		' The result is 0 or -1, returned as an Object.
		BpMakeFile = ret
		
	End Function
	
	' Wraps a CSV field in double quotes when it holds the separator, a quote or a line break.
	Private Function CsvQuote(ByVal s As String, ByVal sep As String) As String
		' Null or empty input is returned unchanged and never quoted.
		If String.IsNullOrEmpty(s) Then Return s
		' Quoting is needed when the text contains the separator (this check is skipped when the
		' separator is empty), a double quote, CR or LF.
		If (sep <> "" AndAlso s.Contains(sep)) OrElse s.Contains("""") OrElse s.Contains(vbCr) OrElse s.Contains(vbLf) Then
			' Inner quotes are doubled before the text is wrapped in quotes. For example, x,"y"
			' with a comma separator becomes "x,""y""".
			Return """" & s.Replace("""", """""") & """"
		End If
		Return s
	End Function
	
End Module
