Option Strict Off
Option Explicit On

''' <summary>
''' The user table PersonalInfo and the users' settings rows. Each function works on a libDB the
''' caller has opened and leaves closing (and so committing) to the caller.
''' </summary>
Module libMasterTable
	'Database access for the user table

	' The USER_ID of the user with this name, or -1 when no user has it.
	Public Function SearchUser(ByVal db As libDB, ByVal user_name As String) As Integer
		Dim rs As Object
		Dim id As Integer = -1

		rs = db.query("SELECT USER_ID FROM PersonalInfo WHERE SEI = ? AND USER_ID <> 0", user_name)
		Do While Not db.nextDB(rs)
			id = CInt(db.result(rs, "USER_ID"))
		Loop
		Return id
	End Function

	' Adds the user with a BP and a pedometer settings row, which every later settings UPDATE
	' needs, and returns the new USER_ID.
	Public Function AddUserInfo(ByVal db As libDB, ByVal udata As sUserData) As Integer
		Dim rs As Object
		Dim id As Integer

		db.execute("INSERT INTO PersonalInfo (SEI, MEMO1, MEMO2, PASSWORD_CODE, FIRST_VIEW_GRAPH) VALUES (?, ?, ?, ?, ?)", _
			udata.user_name, udata.memo1 & "", udata.memo2 & "", udata.pass & "", udata.view_graph)
		rs = db.query("SELECT MAX(USER_ID) AS ID FROM PersonalInfo")
		Do While Not db.nextDB(rs)
			id = CInt(db.result(rs, "ID"))
		Loop
		db.execute("INSERT INTO PersonalConfBP (USER_ID) VALUES (?)", id)
		db.execute("INSERT INTO PersonalConfNP (USER_ID) VALUES (?)", id)
		Return id
	End Function

End Module
