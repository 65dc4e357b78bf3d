Option Strict Off
Option Explicit On

''' <summary>
''' The CSV of several users that the user list exports. user_list holds USER_IDs joined by
''' commas; mode 1 is blood pressure, 2 pedometer. For each user the file holds what
''' modBpDB.BpMakeFile writes for that user's whole data: the user line, a blank line, the column
''' titles and the rows.
''' </summary>
Module libCsv
	'CSV output of the user list

	Public Function muGetDataCnt(ByVal user_list As String, ByVal mode As Integer) As Long
		Dim Db As New libDB
		Dim rs As Object
		Dim cnt As Long = 0
		Dim tbl As String

		If mode = 1 Then
			tbl = "BPData"
		Else
			tbl = "NPData"
		End If
		Db.openDB()
		For Each id As String In user_list.Split(","c)
			rs = Db.query("SELECT COUNT(*) AS CNT FROM " & tbl & " WHERE USER_ID = ?", CInt(id))
			Do While Not Db.nextDB(rs)
				cnt = cnt + CLng(Db.result(rs, "CNT"))
			Loop
		Next
		Db.closeDB()
		Return cnt
	End Function

	Public Sub muMakeBpCSV(ByVal outputfilename As String, ByVal user_list As String, ByVal mode As Integer)
		Dim Db As New libDB
		Dim rs As Object
		Dim udata As sUserData
		Dim err_flg As Integer
		Dim part() As Byte
		Dim f As System.IO.FileStream
		Dim tmp As String = System.IO.Path.GetTempFileName()

		System.IO.File.WriteAllBytes(outputfilename, New Byte() {})
		For Each id As String In user_list.Split(","c)
			udata = New sUserData
			udata.user_id = CInt(id)
			udata.view_graph = mode
			Db.openDB()
			rs = Db.query("SELECT SEI, MEMO1, MEMO2 FROM PersonalInfo WHERE USER_ID = ?", udata.user_id)
			Do While Not Db.nextDB(rs)
				udata.user_name = Db.result(rs, "SEI")
				udata.memo1 = Db.result(rs, "MEMO1")
				udata.memo2 = Db.result(rs, "MEMO2")
			Loop
			Db.closeDB()

			Call modBpDB.SetDBuser(udata.user_id)
			Call modBpDB.BpMakeFile(udata, tmp, err_flg, #1/1/1900#, #12/31/9999#)
			part = System.IO.File.ReadAllBytes(tmp)
			f = New System.IO.FileStream(outputfilename, System.IO.FileMode.Append)
			f.Write(part, 0, part.Length)
			f.Close()
		Next
		System.IO.File.Delete(tmp)
	End Sub

End Module
