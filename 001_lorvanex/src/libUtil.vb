' Shared helpers for several jobs: reading the settings file to pick the language, converting and
' clamping numeric text, and validating date and time strings. They also read and append text
' files, left-pad numbers with spaces, and query devices. Many of them report failure through a
' return value (0, -1, False or an empty string) rather than an exception. Main calls
' AppInitXmlReader before the first form, and it ends by calling InitLanguage.
Imports System.IO

Module libUtil
    ''' <summary>
    ''' These are padding tables indexed by the number of missing characters (0 to 10). digit_space
    ''' adds two spaces per missing character, and print_space adds one.
    ''' </summary>
    Private digit_space() As String = {"", "  ", "    ", "      ", "        ", "          ", "            ", "              ", "                ", "                  ", "                    "}
    Private print_space() As String = {"", " ", "  ", "   ", "    ", "     ", "      ", "       ", "        ", "         ", "          "}

    '----- Debug 用出力Sub
    Public Sub DebugOut(ByVal mes As String)
        TxtWriter("dbg.txt", mes)

    End Sub

    Public Sub AppInitXmlReader()
        ' The file lives under the startup folder plus SystemFolder. The language stays 1 when the
        ' file is missing or unreadable, or when it has no usable language element.
        Dim fname As String = System.Windows.Forms.Application.StartupPath & "\" & SystemFolder & "bidef.set"

        Dim tdata As String
        Dim iData As Integer
        Dim lng As Integer

        lng = 1

        Try
            Using setxml As New System.Xml.XmlTextReader(fname)
            setxml.XmlResolver = Nothing
            While (setxml.Read)
                Select Case setxml.NodeType
                    Case Xml.XmlNodeType.Element
                        '----- Language
                        If setxml.IsStartElement("language") Then
                            tdata = setxml.GetAttribute("no")
                            iData = StringToInt(tdata)
                            ' A "no" attribute that is missing, not numeric or 0 leaves lng
                            ' unchanged. When several language elements appear, the last nonzero
                            ' one wins: no="2" gives 2.
                            If iData <> 0 Then
                                lng = iData
                            End If
                        End If
                    Case Xml.XmlNodeType.Text
                    Case Xml.XmlNodeType.CDATA
                    Case Xml.XmlNodeType.EntityReference
                    Case Xml.XmlNodeType.Entity
                    Case Xml.XmlNodeType.ProcessingInstruction
                    Case Xml.XmlNodeType.Comment
                    Case Xml.XmlNodeType.Document
                    Case Xml.XmlNodeType.DocumentType
                    Case Xml.XmlNodeType.DocumentFragment
                    Case Xml.XmlNodeType.Notation
                    Case Xml.XmlNodeType.Whitespace
                    Case Xml.XmlNodeType.SignificantWhitespace
                    Case Xml.XmlNodeType.EndElement
                End Select
            End While
            End Using
        Catch err As Exception
            ' 読めない時は初期設定
            lng = 1
        End Try

        InitLanguage(lng)

    End Sub

    '----- 数字文字列を数字に変換
    Public Function StringToInt(ByVal str As String) As Integer
        Dim val As Integer
        ' Char.IsDigit sees only the first character, so the text must start with a digit and also
        ' parse as a whole. "42" gives 42, while "a1" and "4x" give 0, the same result as "0".
        If Char.IsDigit(str) AndAlso Integer.TryParse(str, val) Then
            Return val
        Else
            Return 0
        End If

    End Function

    '----- カンマ(",")で分割
    Public Function SplitString(ByVal str As String, ByRef rsv() As String) As Integer
        ' If the locale list separator is not a comma and occurs in the text, the text is split on
        ' it; otherwise it is split on commas. With ";" as the separator, "1;2" and "1,2" both
        ' give 2 items in rsv.
        Dim list_sep As String = GetListSep()
        If (list_sep.CompareTo(",") <> 0) Then
            If str.IndexOf(list_sep) < 0 Then
                '----- 見つからない場合、カンマ区切りが通っているか
                rsv = Split(str, ",")
            Else
                rsv = Split(str, list_sep)
            End If
        Else
            rsv = Split(str, ",")
        End If
        Return rsv.Length

    End Function

    '----- 範囲制限付き数字入力
    Public Function NumberLimit(ByVal num As String, ByVal min As Decimal, ByVal max As Decimal)
        Dim ival As Decimal = 0

        ' Clamps the value to [min, max], and text that IsNumeric rejects becomes min. For
        ' example, ("150", 0, 100) gives 100 and ("abc", 0, 100) gives 0.
        If Not IsNumeric(num) Then
            ival = min
        Else
            Dim tmp As Decimal
            tmp = Decimal.Parse(num)
            If tmp < min Then
                ival = min
            ElseIf tmp > max Then
                ival = max
            Else
                ival = tmp
            End If

        End If
        Return ival

    End Function

    '----- 日付数字チェック
    Public Function CheckNumeric(ByVal wdate As String) As Boolean
        Dim ret As Boolean = True

        Try
            Double.Parse(wdate)
        Catch
            ret = False
        End Try

        Return ret

    End Function

    '----- 日付妥当性チェック
    Public Function CheckDate(ByVal wdate As String) As Boolean
        Dim date_num As Boolean

        date_num = CheckNumeric(wdate)

        '----- 文字列長が8で数字なら日付と判断
        If date_num = True AndAlso wdate.Length = 8 Then
            wdate = wdate.Substring(0, 4) + "/" + wdate.Substring(4, 2) + "/" + wdate.Substring(6, 2)
            date_num = True
        End If

        If date_num Then
            Try
                Date.Parse(wdate)
            Catch
                date_num = False
            End Try
        End If

        Return date_num
    End Function

    '----- 時刻妥当性チェック
    Public Function CheckTime(ByVal wtime As String)
        Dim ret As Boolean = True
        Dim hour As Integer
        Dim min As Integer
        Dim sec As Integer
        Dim w_num As Boolean

        w_num = CheckNumeric(wtime)

        ' Text that is not numeric skips every check below and returns True. Numeric text is
        ' range-checked only as six-digit hhmmss (hours 0-23, minutes and seconds 0-59), so
        ' "235960" fails; any other length returns False.
        If w_num = True Then
            If wtime.Length = 6 Then    ' 6桁

                hour = Integer.Parse(Left(wtime, 2))
                If hour > 23 Then
                    Return False
                End If

                min = Integer.Parse(wtime.Substring(2, 2))
                If min > 59 Then
                    Return False
                End If

                sec = Integer.Parse(Right(wtime, 2))
                If sec > 59 Then
                    Return False
                End If
                Return True

            Else
                Return False
            End If
        End If

        '----- 以下、Windows設定に依存
        Return ret

    End Function

    '----- 日付妥当性チェック
    Public Function CheckDate2(ByVal wtime As String)
        Dim ret As Boolean = True

        Try
            ' The result of ChangeDateFormat is discarded; only whether it throws decides the
            ' answer.
            ChangeDateFormat(wtime)
        Catch
            ret = False
        End Try

        Return ret
    End Function

    '----- 時刻妥当性チェック
    Public Function CheckTime2(ByVal wtime As String)
        Dim ret As Boolean = True

        Try
            Date.Parse(wtime)
        Catch
            ret = False
        End Try

        Return ret
    End Function

    '----- ファイルの読込
    Public Function TxtReader(ByVal fname As String, ByRef lns() As String) As Integer
        Dim FileStream As StreamReader
        Dim num As Integer

        '----- テキストファイルのオープン
        Try
            ' Returns -1 on any failure, including a missing file; otherwise it returns the number
            ' of lines read.
            FileStream = File.OpenText(fname)
            num = 0

            While FileStream.Peek() >= 0
                ' The array always keeps one spare slot past the last line, so callers should use
                ' the returned count rather than lns.Length. For example, three lines give a count
                ' of 3 and an array of 4.
                ReDim Preserve lns(num + 1)
                lns(num) = FileStream.ReadLine
                num += 1
            End While
            FileStream.Close()
        Catch ex As Exception
            Try
                FileStream.Close()
            Catch sex As Exception
            End Try
            Return -1
        End Try

        Return num

    End Function

    '----- ファイルへの書込
    Public Function TxtWriter(ByVal fname As String, ByVal txt As String) As Integer
        Dim wStream As StreamWriter

        ' AppendText creates the file if needed and adds txt as one line. Exceptions are not
        ' caught here.
        wStream = File.AppendText(fname)
        wStream.WriteLine(txt)
        wStream.Close()
        Return 0

    End Function

    '----- ファイル書込可否
    Public Function CheckReadOnly(ByVal fname As String) As Boolean
        Dim wStream As StreamWriter

        Try
            ' A file that does not exist counts as writable. An existing file counts as writable
            ' only if it opens for appending, which writes nothing.
            If (Not File.Exists(fname)) Then
                Return True
            End If
            wStream = New StreamWriter(fname, True)
            wStream.Flush()
            wStream.Close()

        Catch ex As Exception
            Try
                If (wStream Is Nothing) Then
                Else
                    wStream.Flush()
                    wStream.Close()
                End If
            Catch sex As Exception
            End Try
            Return False
        End Try

        Return True

    End Function

    '----- オブジェクトエリア内へのマウス座標
    Public Function GetControlMousePosition(ByVal ctrl As System.Windows.Forms.Control, ByRef posx As Integer, ByRef posy As Integer)
        Dim flg As Boolean
        Dim mpos As System.Drawing.Point
        Dim cpos As System.Drawing.Point

        ' Converts the screen cursor position to ctrl's client coordinates. posx and posy are set
        ' even when the cursor is outside, and the return value says whether it lies in the client
        ' area.
        mpos = Control.MousePosition
        cpos = ctrl.PointToClient(mpos)

        flg = ctrl.ClientRectangle.Contains(cpos)
        posx = cpos.X
        posy = cpos.Y

        Return flg

    End Function

    '----- 桁数が足りない部分は空白で補う
    Public Function PdfDigitCorrection(ByVal str As String, ByVal len As Integer) As String
        Dim num As Integer

        ' Pads on the left with two spaces per missing character, so "7" with len 3 gets 4 spaces.
        ' len - str.Length must be 0 to 10 to index the table.
        num = len - str.Length

        If len > 0 Then
            str = digit_space(num) + str
        End If

        Return str

    End Function

    '----- 桁数が足りない部分は空白で補う
    Public Function PrintDigitCorrection(ByVal str As String, ByVal len As Integer) As String
        Dim num As Integer

        num = len - str.Length

        If len > 0 Then
            str = print_space(num) + str
        End If

        Return str

    End Function

    '----- Device 列挙
    Public Function GetFirstDevice()
        Dim ret As String

        Dim device_list As String
        Dim model_id As String

        Dim devices() As String
        Dim device_cnt As Integer = 0

        device_list = Space(500)
        model_id = Space(500)

        fendaRa.Occ_GetDeviceList(0, device_list, model_id)
        devices = Split(device_list, ",")
        ' A device is returned only when the split yields at least two pieces, that is, when the
        ' list contains a comma. "A,B," gives "A", but "A" alone gives an empty string.
        device_cnt = devices.Length - 1
        If device_cnt > 0 Then
            ret = devices(0)
        Else
            ret = ""
        End If

        Return ret

    End Function

    '----- BiaccessCore.dll on P-16H : Device名の返却フォーマット変更に伴う処理
    Public Sub BpModelSplit(ByRef model_name As String, ByRef model_id As String)
        Dim str As String

        str = model_name
        Dim split_str() As String = str.Split(New Char() {CType(":", Char)})

        ' Splits the name on colons. "NAME:ID" sets both values, and text without a colon keeps
        ' the name and clears model_id. With three or more pieces no case matches, so both
        ' arguments stay as passed in.
        Select Case split_str.Length
            Case 0
                model_name = ""
                model_id = ""
            Case 1
                model_name = split_str(0)
                model_id = ""
            Case 2
                model_name = split_str(0)
                model_id = split_str(1)
        End Select

    End Sub

End Module
