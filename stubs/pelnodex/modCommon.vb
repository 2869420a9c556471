' Stand-in for the maker's shared library pelnodexModCommon (database access, messages, sign-in,
' rights, small helpers), written from the calls in src/, not from the maker's code. Users, rights,
' the login log, patient completion and settings live in the tables of db/02_pelnodex.sql.
Imports System.IO
Imports System.Reflection
Imports MySql.Data.MySqlClient
Imports pelnodexVarSetup.clsVarSetup

Namespace pelnodexModCommon

    ''' <summary>The workstation record: DBDir is the database name, Setup118 a print setting.</summary>
    Public Structure WSRecord
        Dim DBDir As String
        Dim Setup118 As String
    End Structure

    ''' <summary>The hospital record: SangHo is the hospital's name.</summary>
    Public Structure WKSRecord
        Dim SangHo As String
    End Structure

    Public Module modCommon
        Public myCon As MySqlConnection
        Public WSREC As WSRecord
        Public WKSREC(1) As WKSRecord
        Public BasePath As String = Application.StartupPath
        ''' <summary>Messages of work in progress that must not be cut off by a logout.</summary>
        Public LogoutTimerMessageList As New List(Of String)
        Public BaseListR As New BaseList

        ' ---------- database ----------

        ''' <summary>Opens a closed connection and switches to DBName; True when this call opened it.</summary>
        Private Function OpenOn(Con As MySqlConnection, DBName As String) As Boolean
            Dim Opened As Boolean = False
            If Con.State <> ConnectionState.Open Then
                Con.Open()
                Opened = True
            End If
            If DBName <> "" AndAlso Not String.Equals(Con.Database, DBName, StringComparison.OrdinalIgnoreCase) Then
                Con.ChangeDatabase(DBName)
            End If
            Return Opened
        End Function

        ''' <summary>Runs a query and returns its rows; on an error it logs, says so and returns no rows.</summary>
        Public Function My_SELECT(Con As MySqlConnection, Query As String, Optional DBName As String = "") As DataTable
            Dim dt As New DataTable
            Try
                Dim Opened As Boolean = OpenOn(Con, DBName)
                Try
                    Using Command As New MySqlCommand(Query, Con), da As New MySqlDataAdapter(Command)
                        da.Fill(dt)
                    End Using
                Finally
                    If Opened Then Con.Close()
                End Try
            Catch ex As Exception
                ErrLog2("My_SELECT - " & ex.Message & vbNewLine & Query, True)
            End Try
            Return dt
        End Function

        ''' <summary>Runs a statement; returns the rows affected, or -1 after logging an error.</summary>
        Public Function My_EXECUTE(Con As MySqlConnection, Query As String, Optional DBName As String = "") As Integer
            Try
                Dim Opened As Boolean = OpenOn(Con, DBName)
                Try
                    Using Command As New MySqlCommand(Query, Con)
                        Return Command.ExecuteNonQuery()
                    End Using
                Finally
                    If Opened Then Con.Close()
                End Try
            Catch ex As Exception
                ErrLog2("My_EXECUTE - " & ex.Message & vbNewLine & Query, True)
                Return -1
            End Try
        End Function

        ''' <summary>Returns a reader; a connection opened here closes with the reader.</summary>
        Public Function MyReader(Con As MySqlConnection, Query As String, Optional DBName As String = "") As MySqlDataReader
            Try
                Dim Opened As Boolean = OpenOn(Con, DBName)
                Dim Command As New MySqlCommand(Query, Con)
                Return Command.ExecuteReader(If(Opened, CommandBehavior.CloseConnection, CommandBehavior.Default))
            Catch ex As Exception
                ErrLog2("MyReader - " & ex.Message & vbNewLine & Query, False)
                Throw
            End Try
        End Function

        ''' <summary>Parameterised query on myCon for this library's own SQL (name, value, name, value ...).</summary>
        Friend Function ParamSelect(Query As String, ParamArray NameValues() As Object) As DataTable
            Dim dt As New DataTable
            Dim Opened As Boolean = OpenOn(myCon, WSREC.DBDir)
            Try
                Using Command As New MySqlCommand(Query, myCon), da As New MySqlDataAdapter(Command)
                    For i As Integer = 0 To NameValues.Length - 2 Step 2
                        Command.Parameters.AddWithValue(CStr(NameValues(i)), If(NameValues(i + 1), ""))
                    Next
                    da.Fill(dt)
                End Using
            Finally
                If Opened Then myCon.Close()
            End Try
            Return dt
        End Function

        ''' <summary>Parameterised statement on myCon; returns the auto id of an inserted row.</summary>
        Friend Function ParamExecute(Query As String, ParamArray NameValues() As Object) As Long
            Dim Opened As Boolean = OpenOn(myCon, WSREC.DBDir)
            Try
                Using Command As New MySqlCommand(Query, myCon)
                    For i As Integer = 0 To NameValues.Length - 2 Step 2
                        Command.Parameters.AddWithValue(CStr(NameValues(i)), If(NameValues(i + 1), ""))
                    Next
                    Command.ExecuteNonQuery()
                    Return Command.LastInsertedId
                End Using
            Finally
                If Opened Then myCon.Close()
            End Try
        End Function

        ' ---------- log and messages ----------

        ''' <summary>Appends the message to ErrLog\yyyyMMdd.log in the program's folder; with Show also a message box.</summary>
        Public Sub ErrLog2(Message As String, Optional Show As Boolean = False)
            Try
                Dim Dir As String = Path.Combine(BasePath, "ErrLog")
                Directory.CreateDirectory(Dir)
                File.AppendAllText(Path.Combine(Dir, Format(Now, "yyyyMMdd") & ".log"),
                                   Format(Now, "HH:mm:ss") & " " & Message & vbNewLine)
            Catch
            End Try
            If Show Then MessageBox.Show(Message, "오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        ''' <summary>
        ''' Shows a message. Buttons takes MessageBoxButtons or the matching MsgBoxStyle values; Icon is
        ''' 0 none, 1 information, 2 question, 3 warning, 4 error; an empty caption shows the program's title.
        ''' </summary>
        Public Function Msg(Text As String, Optional Buttons As Integer = 0, Optional Icon As Integer = 1, Optional Caption As String = "") As DialogResult
            Dim Icons() As MessageBoxIcon = {MessageBoxIcon.None, MessageBoxIcon.Information, MessageBoxIcon.Question, MessageBoxIcon.Warning, MessageBoxIcon.Error}
            If Caption = "" Then Caption = Application.ProductName
            Return MessageBox.Show(Text, Caption, CType(Buttons, MessageBoxButtons), Icons(If(Icon >= 0 AndAlso Icon <= 4, Icon, 0)))
        End Function

        ' ---------- sign-in and rights ----------

        ''' <summary>
        ''' Signs the user in: reads the user, refuses with a message when absent, writes a login-log row
        ''' whose id becomes User.plogAuto.
        ''' </summary>
        Public Function UserLogin(ID As String, ByRef User As userRecord) As Boolean
            ID = Trim(ID & "")
            Dim dt As DataTable
            Try
                dt = ParamSelect("SELECT user_id, user_name FROM pel_user WHERE user_id = @id AND user_use = 'Y'", "@id", ID)
                If dt.Rows.Count = 0 Then
                    Msg("등록되지 않았거나 사용할 수 없는 사용자입니다. (" & ID & ")", MessageBoxButtons.OK, 3, "로그인")
                    Return False
                End If
                User = New userRecord With {.ID = dt.Rows(0)("user_id") & "", .Name = dt.Rows(0)("user_name") & ""}
                User.plogAuto = ParamExecute("INSERT INTO pel_loginlog (log_user, log_host, log_in) VALUES (@id, @host, NOW())",
                                             "@id", User.ID, "@host", Environment.MachineName)
                Return True
            Catch ex As Exception
                ErrLog2("로그인 - " & ex.Message, True)
                Return False
            End Try
        End Function

        ''' <summary>Stamps the logout time on the login-log row.</summary>
        Public Sub LoginLogInsert_Out(plogAuto As Long)
            Try
                ParamExecute("UPDATE pel_loginlog SET log_out = NOW() WHERE log_auto = @auto", "@auto", plogAuto)
            Catch ex As Exception
                ErrLog2("로그아웃 - " & ex.Message, False)
            End Try
        End Sub

        Private Function RightName(Letter As Char) As String
            Select Case Char.ToLower(Letter)
                Case "s"c : Return "조회"
                Case "i"c : Return "입력"
                Case "u"c : Return "수정"
                Case "d"c : Return "삭제"
                Case "p"c : Return "출력"
                Case Else : Return Letter
            End Select
        End Function

        ''' <summary>
        ''' True when the user holds every right letter asked for (s view, i insert, u update, d delete,
        ''' p print) on the program, as granted in pel_auth; otherwise False, with a message when asked.
        ''' </summary>
        Public Function AuthChk(User As userRecord, Program As String, Rights As String, Optional ShowMessage As Boolean = False) As Boolean
            Dim Granted As String = ""
            Try
                Dim dt As DataTable = ParamSelect("SELECT auth_rights FROM pel_auth WHERE auth_user = @id AND auth_program = @prg",
                                                  "@id", User.ID & "", "@prg", Program)
                If dt.Rows.Count > 0 Then Granted = (dt.Rows(0)(0) & "").ToLower()
            Catch ex As Exception
                ErrLog2("권한 확인 - " & ex.Message, ShowMessage)
                Return False
            End Try
            Dim Missing As String = ""
            For Each c As Char In (Rights & "").ToLower()
                If Not Granted.Contains(c) Then Missing &= If(Missing = "", "", ", ") & RightName(c)
            Next
            If Missing = "" Then Return True
            If ShowMessage Then Msg("[" & Program & "] " & Missing & " 권한이 없습니다.", MessageBoxButtons.OK, 3, "권한")
            Return False
        End Function

        ''' <summary>
        ''' Checks the insert right when no row of Table matches the key columns, else the update right.
        ''' </summary>
        Public Function AuthInsertUpdate(User As userRecord, Program As String, Table As String, Columns() As String, Values() As String) As Boolean
            Dim Where As New List(Of String)
            Dim Params As New List(Of Object)
            For i As Integer = 0 To Columns.Length - 1
                Where.Add("`" & Columns(i).Replace("`", "") & "` = @v" & i)
                Params.Add("@v" & i) : Params.Add(Values(i))
            Next
            Dim Exists As Boolean
            Try
                Exists = ParamSelect("SELECT 1 FROM `" & Table.Replace("`", "") & "` WHERE " & String.Join(" AND ", Where) & " LIMIT 1",
                                     Params.ToArray()).Rows.Count > 0
            Catch ex As Exception
                ErrLog2("권한 확인 - " & ex.Message, True)
                Return False
            End Try
            Return AuthChk(User, Program, If(Exists, "u", "i"), True)
        End Function

        ''' <summary>
        ''' Fills the record of the user whose ID it holds and checks that the user may open Program
        ''' (right "s"); False with a message when asked.
        ''' </summary>
        Public Function authReadFromID(ByRef User As userRecord, Program As String, Optional ShowMessage As Boolean = False) As Boolean
            Dim dt As DataTable
            Try
                dt = ParamSelect("SELECT user_name FROM pel_user WHERE user_id = @id AND user_use = 'Y'", "@id", User.ID & "")
            Catch ex As Exception
                ErrLog2("사용자 확인 - " & ex.Message, ShowMessage)
                Return False
            End Try
            If dt.Rows.Count = 0 Then
                If ShowMessage Then Msg("등록되지 않은 사용자입니다. (" & User.ID & ")", MessageBoxButtons.OK, 3, "권한")
                Return False
            End If
            User.Name = dt.Rows(0)(0) & ""
            Return AuthChk(User, Program, "s", ShowMessage)
        End Function

        ''' <summary>The user's name, or "" when there is no such user.</summary>
        Public Function userNameSeek(ID As String) As String
            Try
                Dim dt As DataTable = ParamSelect("SELECT user_name FROM pel_user WHERE user_id = @id", "@id", ID & "")
                If dt.Rows.Count > 0 Then Return Trim(dt.Rows(0)(0) & "")
            Catch ex As Exception
                ErrLog2("사용자명 - " & ex.Message, False)
            End Try
            Return ""
        End Function

        ' ---------- helpers ----------

        Private Function Digits(Text As String) As String
            Return New String((Text & "").Where(Function(c) Char.IsDigit(c)).ToArray())
        End Function

        ''' <summary>Full years from the birthday to Ymd (both yyyyMMdd, dashes allowed) as "45 세"; "" when unknown.</summary>
        Public Function AgeCalculate(Ymd As String, Birthday As String) As String
            Dim D As String = Digits(Ymd), B As String = Digits(Birthday)
            If D.Length < 8 OrElse B.Length < 8 Then Return ""
            Dim Age As Integer = CInt(D.Substring(0, 4)) - CInt(B.Substring(0, 4))
            If D.Substring(4, 4) < B.Substring(4, 4) Then Age -= 1
            Return Age & " 세"
        End Function

        ''' <summary>The text trimmed and cut to MaxLength characters (0 = no limit).</summary>
        Public Function GetStr(Text As String, MaxLength As Integer) As String
            Dim s As String = Trim(Text & "")
            If MaxLength > 0 AndAlso s.Length > MaxLength Then s = s.Substring(0, MaxLength)
            Return s
        End Function

        ''' <summary>Lays the characters of Text into the 0/# places of Mask: ("20240115", "0000-00-00") gives "2024-01-15".</summary>
        Public Function sFormat(Text As String, Mask As String) As String
            Dim s As String = Trim(Text & "")
            If s = "" Then Return ""
            Dim r As New System.Text.StringBuilder, i As Integer = 0
            For Each m As Char In Mask
                If m = "0"c OrElse m = "#"c Then
                    If i >= s.Length Then Exit For
                    r.Append(s(i)) : i += 1
                Else
                    If i >= s.Length Then Exit For
                    r.Append(m)
                End If
            Next
            Return r.ToString()
        End Function

        ''' <summary>Lets only digits and control keys through a KeyPress.</summary>
        Public Sub CheckNum(e As KeyPressEventArgs)
            If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then e.Handled = True
        End Sub

        ''' <summary>
        ''' Picks the combo item whose leading code matches the typed text ("1" or "01" picks "01 ..."),
        ''' else the first item containing it; an empty text takes Default.
        ''' </summary>
        Public Sub GubunAuto(Combo As Object, Optional [Default] As String = "")
            Dim t As String = Trim(Combo.Text & "")
            If t = "" Then t = [Default]
            If t = "" Then Exit Sub
            Dim n As Integer = Combo.Items.Count
            For i As Integer = 0 To n - 1
                Dim Code As String = Split(Trim(Combo.Items(i).ToString()), " ")(0)
                If Code = t OrElse (IsNumeric(t) AndAlso IsNumeric(Code) AndAlso Val(Code) = Val(t)) Then
                    Combo.SelectedIndex = i
                    Exit Sub
                End If
            Next
            For i As Integer = 0 To n - 1
                If Combo.Items(i).ToString().Contains(t) Then
                    Combo.SelectedIndex = i
                    Exit Sub
                End If
            Next
        End Sub

        Private DoEventsCalls As Integer

        ''' <summary>
        ''' Processes window messages on every Count-th call: the reports call it once per line, so it keeps
        ''' them responsive without slowing them down.
        ''' </summary>
        Public Sub DoEvents(Count As Integer)
            DoEventsCalls += 1
            If Count <= 1 OrElse DoEventsCalls Mod Count = 0 Then Application.DoEvents()
        End Sub

        ''' <summary>True when a form of that Name is open; with Activate it is restored and brought to the front.</summary>
        Public Function FormActing(FormName As String, Optional Activate As Boolean = True) As Boolean
            For Each f As Form In Application.OpenForms
                If f.Name = FormName Then
                    If Activate Then
                        If f.WindowState = FormWindowState.Minimized Then f.WindowState = FormWindowState.Normal
                        f.Activate()
                        f.BringToFront()
                    End If
                    Return True
                End If
            Next
            Return False
        End Function

        ''' <summary>
        ''' Loads the DLL from the program's folder (else the folder of this library) and creates the
        ''' class of that name; Nothing with a message on failure.
        ''' </summary>
        Public Function DllReflection(DllName As String, ClassName As String) As Object
            Try
                Dim File As String = Path.Combine(BasePath, DllName)
                If Not IO.File.Exists(File) Then File = Path.Combine(Path.GetDirectoryName(GetType(modCommon).Assembly.Location), DllName)
                Dim Asm As Assembly = Assembly.LoadFrom(File)
                Dim T As Type = Asm.GetTypes().FirstOrDefault(Function(x) x.Name = ClassName)
                If T Is Nothing Then Throw New TypeLoadException(ClassName & " 클래스가 " & DllName & "에 없습니다.")
                Return Activator.CreateInstance(T)
            Catch ex As Exception
                ErrLog2("DllReflection " & DllName & " - " & ex.Message, True)
                Return Nothing
            End Try
        End Function

        ''' <summary>Fills the combo with the wards of bsbase, after a "전체" item (value "") when AddAll.</summary>
        Public Sub ComboSet_Ward(Combo As Object, Optional AddAll As Boolean = True)
            Combo.Items.Clear()
            If AddAll Then Combo.Items.Add(New csCombo.Item("전체", ""))
            Dim dt As DataTable = My_SELECT(myCon, "SELECT bsb_station, bsb_stationname FROM bsbase WHERE bsb_index = '0' ORDER BY bsb_station", WSREC.DBDir)
            For Each r As DataRow In dt.Rows
                Dim Code As String = Trim(r(0) & "")
                Combo.Items.Add(New csCombo.Item(Code & " " & Trim(r(1) & ""), Code))
            Next
            If Combo.Items.Count > 0 Then Combo.SelectedIndex = 0
        End Sub
    End Module

    ''' <summary>Combo items that carry values beside their text.</summary>
    Public Class csCombo
        Public Class Item
            Public ReadOnly Text As String
            Public ReadOnly Values() As String
            Public Sub New(Text As String, ParamArray Values() As String)
                Me.Text = Text
                Me.Values = Values
            End Sub
            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class

        ''' <summary>Value Index of the selected item; for plain text items the Index-th word of the text.</summary>
        Public Shared Function SelectedValue(Combo As Object, Optional Index As Integer = 0) As String
            Dim it As Object = Combo.SelectedItem
            If TypeOf it Is Item Then
                Dim v() As String = DirectCast(it, Item).Values
                Return If(Index < v.Length, v(Index), "")
            End If
            Dim Words() As String = Split(Trim(Combo.Text & ""), " ")
            Return If(Index < Words.Length, Words(Index), "")
        End Function
    End Class

    ''' <summary>Admissions: ward codes and the bed code (3 ward + 4 room + 2 bed) of a chart.</summary>
    Public Class clsIt
        ''' <summary>The 3-character ward codes of bsbase that start with Ward ("1" gives every 1xx ward); empty for "" (all wards).</summary>
        Public Shared Function getWards(Ward As String) As List(Of String)
            Dim Wards As New List(Of String)
            If Trim(Ward & "") = "" Then Return Wards
            Dim dt As DataTable = ParamSelect("SELECT bsb_station FROM bsbase WHERE bsb_index = '0' AND bsb_station LIKE CONCAT(@w, '%') ORDER BY bsb_station",
                                              "@w", Trim(Ward))
            For Each r As DataRow In dt.Rows
                Wards.Add(Trim(r(0) & ""))
            Next
            Return Wards
        End Function

        ''' <summary>The chart's bed code on Ymd: the latest bsh row on or before it, else it_bscode of that admission.</summary>
        Public Shared Function GetBsCode(Chart As String, Ymd As String, Optional IbYmd As String = "") As String
            Dim Q As String = "SELECT bsh_bscode FROM bsh WHERE bsh_chart = @chart AND bsh_ymd <= @ymd"
            If IbYmd <> "" Then Q &= " AND bsh_ibymd = @ibymd"
            Dim dt As DataTable = ParamSelect(Q & " ORDER BY bsh_ymd DESC LIMIT 1", "@chart", Chart, "@ymd", Ymd, "@ibymd", IbYmd)
            If dt.Rows.Count > 0 Then Return Trim(dt.Rows(0)(0) & "")
            Q = "SELECT it_bscode FROM it WHERE it_chart = @chart AND it_ibymd <= @ymd"
            If IbYmd <> "" Then Q &= " AND it_ibymd = @ibymd"
            dt = ParamSelect(Q & " ORDER BY it_ibymd DESC LIMIT 1", "@chart", Chart, "@ymd", Ymd, "@ibymd", IbYmd)
            If dt.Rows.Count > 0 Then Return Trim(dt.Rows(0)(0) & "")
            Return ""
        End Function

        ''' <summary>"101030501" gives "101/0305/01".</summary>
        Public Shared Function GetBsCodeStr(BsCode As String) As String
            Dim s As String = Trim(BsCode & "")
            If s.Length <= 3 Then Return s
            If s.Length <= 7 Then Return s.Substring(0, 3) & "/" & s.Substring(3)
            Return s.Substring(0, 3) & "/" & s.Substring(3, 4) & "/" & s.Substring(7)
        End Function
    End Class

    ''' <summary>Completion status of patients (table pel_pstatus).</summary>
    Public Class PStatusData
        ''' <summary>
        ''' "N:message" (closed to everything) or "U:message" (closed to saving) when the chart is
        ''' completed for Kind on Ymd, else "".
        ''' </summary>
        Public Shared Function GetCheckMsg(User As userRecord, Chart As String, Kind As String, Ymd As String) As String
            Dim dt As DataTable = ParamSelect("SELECT ps_flag, ps_msg FROM pel_pstatus WHERE ps_chart = @chart AND ps_kind = @kind " &
                                              "AND ps_symd <= @ymd AND (ps_eymd = '' OR ps_eymd >= @ymd) ORDER BY ps_flag LIMIT 1",
                                              "@chart", Chart, "@kind", Kind, "@ymd", Ymd)
            If dt.Rows.Count = 0 Then Return ""
            Dim Flag As String = Trim(dt.Rows(0)(0) & "")
            Dim Text As String = Trim(dt.Rows(0)(1) & "")
            If Text = "" Then Text = If(Flag = "N", "완료된 환자입니다.", "완료된 환자는 수정할 수 없습니다.")
            Return Flag & ":" & Text
        End Function
    End Class

    ''' <summary>A wj (patient) row.</summary>
    Public Class WjData
        Public Property Chart As String = ""
        Public Property SuName As String = ""
        Public Property Sex As String = ""
        Public Property Birthday As String = ""
        Public Property Tel As String = ""

        ''' <summary>
        ''' Reads the given wj columns ("*" for all) of the chart through Con (myCon when Nothing); an
        ''' absent chart gives a record with only Chart set, and a message when asked.
        ''' </summary>
        Public Shared Function GetModel(Chart As String, Optional Columns As String = "*", Optional Con As MySqlConnection = Nothing, Optional ShowMessage As Boolean = False) As WjData
            Dim w As New WjData With {.Chart = Chart}
            Dim cols As String = If(Trim(Columns & "") = "" OrElse Columns.Contains("*"), "*",
                                    String.Join(", ", Columns.Split(","c).Select(Function(c) "`" & Trim(c).Replace("`", "") & "`")))
            Using Command As New MySqlCommand("SELECT " & cols & " FROM wj WHERE wj_chart = @chart LIMIT 1", If(Con, myCon))
                Command.Parameters.AddWithValue("@chart", Chart)
                Dim dt As New DataTable
                Using da As New MySqlDataAdapter(Command)
                    da.Fill(dt)
                End Using
                If dt.Rows.Count = 0 Then
                    If ShowMessage Then Msg("등록되지 않은 차트입니다. (" & Chart & ")", MessageBoxButtons.OK, 3, "")
                    Return w
                End If
                Dim r As DataRow = dt.Rows(0)
                Dim Take = Function(c As String) If(dt.Columns.Contains(c), Trim(r(c) & ""), "")
                If dt.Columns.Contains("wj_chart") Then w.Chart = Take("wj_chart")
                w.SuName = Take("wj_suname")
                w.Sex = Take("wj_sex")
                w.Birthday = Take("wj_birthday")
                w.Tel = Take("wj_tel")
            End Using
            Return w
        End Function
    End Class

    ''' <summary>Base settings read from pel_setting by Load.</summary>
    Public Class BaseList
        Public Class 간식비설정
            ''' <summary>Whether completed patients (pel_pstatus) are refused.</summary>
            Public 완료환자체크 As Boolean
        End Class
        Public 간식비 As New 간식비설정

        ''' <summary>Reads the settings: 간식비.완료환자체크 (Y/N), Setup118 and SangHo (the hospital's name).</summary>
        Public Sub Load()
            Dim dt As DataTable = ParamSelect("SELECT setting_key, setting_value FROM pel_setting")
            Dim Setting = Function(Key As String) As String
                              Dim r() As DataRow = dt.Select("setting_key = '" & Key & "'")
                              Return If(r.Length > 0, Trim(r(0)(1) & ""), "")
                          End Function
            간식비.완료환자체크 = (Setting("간식비.완료환자체크").ToUpper() = "Y")
            WSREC.Setup118 = Setting("Setup118")
            WKSREC(1).SangHo = Setting("SangHo")
        End Sub
    End Class
End Namespace
