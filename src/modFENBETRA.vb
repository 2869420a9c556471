' Starts the program and holds the shared database routines its forms call. Main reads the
' settings and logs the user in, runs the conversion form twice when the gcj table still needs it,
' then runs the main form. Records travel as gcjRecord values into the gcj and gcjm insert and
' update builders. Those builders and most lookups go through ParamExecute and ParamSelect on the
' one shared myCon connection, passing parameters as alternating name and value pairs. Slip
' numbers come from GcjNumSeek and GcjmNumSeek, row sequence numbers from DupQuery, and GcjmSave
' then inserts or updates the matching gcjm row. Item codes in gsm are tested against their start,
' end and stop dates both in SQL (GsmSql) and in a DataView filter (Sprinput).
Option Explicit On
Imports pelnodexVarSetup.clsVarSetup
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Module modFENBETRA
    ''' <summary>
    ''' Filled by UserLogin in Main before any form opens; its ID is written as the inserting,
    ''' updating or cancelling user by every gcj and gcjm write below.
    ''' </summary>
    Public CurrentUser As userRecord
    ''' <summary>
    ''' One gcj row as passed between forms and the query builders; the fields prefixed with m, and
    ''' SuName, Chart, Ymd, Gubun, Num and IbYmd, are what Gcjm_Insert_Query writes to gcjm.
    ''' </summary>
    Public Structure gcjRecord
        Dim Chart As String
        Dim IbYmd As String
        Dim Gubun As String
        Dim Ymd As String
        Dim Num As String
        ''' <summary>
        ''' Sequence number that tells apart several rows of the same chart, date and kind; DupQuery
        ''' gives the next free value, and the gcj update matches on it unless it is cancelling.
        ''' </summary>
        Dim Dup As Integer
        Dim Code As String
        Dim Myung As String
        Dim CodeGubun As String
        Dim Su As Integer
        Dim Danga As Double
        Dim InDanga As Double
        Dim Kumak As Double
        Dim Kwange As String
        Dim bohoja As String
        Dim SuName As String
        Dim UserName As String
        Dim InGubun As String 'cbo_ingubun.text
        Dim SunapGubun As String 'cbo_sunapgubun.text
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String
        Dim Dc As String
        ''' <summary>
        ''' Timestamp text that becomes gcj_indate on insert, gcj_update on edit and gcj_dcdate on
        ''' cancel, depending on which builder receives the record.
        ''' </summary>
        Dim DateNow As String
        Dim InDate As String
        Dim UpDate As String
        Dim DcDate As String
        ''' <summary>
        ''' The insert ignores InUser, UpUser and DcUser and writes CurrentUser.ID instead;
        ''' GetCheoriUser reads UpUser and then InUser from a record loaded elsewhere.
        ''' </summary>
        Dim InUser As String
        Dim UpUser As String
        Dim DcUser As String
        Dim Boho1 As String
        Dim BohoTel1 As String
        Dim Boho2 As String
        Dim BohoTel2 As String
        ''' <summary>
        ''' ItWjQuery fills Tel from wj_tel, but none of the writes in this module store it.
        ''' </summary>
        Dim Tel As String
        Dim mChamgo As String
        Dim mBsCode As String
        Dim mSex As String
        Dim mNai As String
        Dim mBirthday As String
    End Structure
    Public Structure itRecord
        Dim Chart As String
        Dim BsCode As String
        Dim SuName As String
        Dim ibYmd As String
        Dim teYmd As String
        Dim Sex As String
        Dim Birthday As String
        Dim Nai As String
    End Structure
    Public Structure gcjmRecord
        Dim Gubun As String
        Dim BsCode As String
        Dim Chart As String
        Dim SuName As String
        Dim Sex As String
        Dim Nai As String
        Dim Birthday As String
        Dim IbYmd As String
        Dim Chamgo As String
    End Structure
    Public Structure KumakRecord
        Dim GroupAmount1 As Double
        Dim GroupAmount2 As Double
        Dim GroupAmount3 As Double
        Dim Suib As Double
        Dim Pay As Double
        Dim Prev As Double
        Dim Balance As Double
        Dim Su As Integer
    End Structure

    ''' <summary>
    ''' Holds one gsm item code row. sYmd, eYmd and Jungji are date strings compared as text, so
    ''' they must share the yyyyMMdd layout that GsmSql uses for its default date. Ymd is read only
    ''' by GsmSql, as the reference date.
    ''' </summary>
    Public Structure gsmRecord
        Dim Code As String
        Dim Myung As String
        Dim Chamgo As String
        Dim Danga As Double
        Dim InDanga As Double
        Dim Gubun As String
        Dim Su As Integer
        Dim sYmd As String
        Dim eYmd As String
        Dim Jungji As String
        Dim Ymd As String
    End Structure
    Public Structure bsRecord
        Dim Dong As String
        Dim Sil As String
    End Structure

    Sub Main(ByVal Args() As String)
        Application.EnableVisualStyles()
        ' The database settings and the user come from the program's settings; a first argument
        ' names another user.
        myCon = New MySqlConnection(My.Settings.DBConnection)
        ' The database name from the connection string, passed as the third argument to every
        ' My_SELECT call in this module.
        WSREC.DBDir = myCon.Database
        ' Every setting is read here, since 화면저장 writes back only the ones that were read; Mono
        ' writes a setting that still stands at its default back empty, so these two are set to themselves.
        My.Settings.DBConnection = My.Settings.DBConnection
        My.Settings.UserID = My.Settings.UserID
        Dim UserID As String = My.Settings.UserID
        ' A first argument replaces the saved user ID only for this run; the setting itself keeps
        ' its stored value.
        If Args.Length > 0 Then UserID = Args(0)
        ' A failed login ends Main before any form or query runs.
        If UserLogin(UserID, CurrentUser) = False Then Exit Sub
        BaseListR.Load()
        ' AndAlso keeps ConvCheck from running when gcj lacks gcj_indate (result 2) or gcj is
        ' absent (result 0), since its query selects that column. Conversion runs only when the
        ' column exists and ConvCheck reports work left.
        If gcj_indate_Exist() = 1 AndAlso ConvCheck() = False Then
            ' The form is designed disabled, which ShowDialog refuses; it runs alone until it
            ' closes itself.
            For Each Index As Integer In {0, 1}
                ' Runs ConvIndex 0 and then ConvIndex 1, each in its own message loop, so the
                ' second starts only after the first form has closed.
                Application.Run(New frmFENBETRAConv With {.ConvIndex = Index})
            Next
        End If
        ' The main form disposes itself in Load when the user lacks the right; the start ends then.
        Dim MainForm As New frmFENBETRAMain
        ' Ends the message loop when the main form is disposed, including the disposal in Load, so
        ' that Run returns and Main finishes.
        AddHandler MainForm.Disposed, Sub() Application.ExitThread()
        Application.Run(MainForm)
    End Sub

    Private Sub AddParams(ByVal Command As MySqlCommand, ByVal NameValues() As Object)
        For i As Integer = 0 To NameValues.Length - 2 Step 2
            Dim Value As Object = NameValues(i + 1)
            If Value Is Nothing Then Value = ""
            Command.Parameters.AddWithValue(CStr(NameValues(i)), Value)
        Next
    End Sub

    ''' <summary>
    ''' Runs a parameterised SELECT and returns its rows, an empty table when nothing matches. The
    ''' data adapter opens and closes the shared connection itself when it is closed, and any
    ''' exception reaches the caller.
    ''' </summary>
    Friend Function ParamSelect(ByVal Query As String, ByVal ParamArray NameValues() As Object) As DataTable
        Dim dt As New DataTable
        Using Command As New MySqlCommand(Query, myCon)
            AddParams(Command, NameValues)
            Using da As New MySqlDataAdapter(Command)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Runs a parameterised statement. The connection is opened only if it was not already open,
    ''' and only then closed in Finally, so a caller that opened myCon itself still finds it open
    ''' afterwards.
    ''' </summary>
    Private Sub ParamExecute(ByVal Query As String, ByVal ParamArray NameValues() As Object)
        Using Command As New MySqlCommand(Query, myCon)
            AddParams(Command, NameValues)
            Dim Opened As Boolean = False
            If myCon.State <> ConnectionState.Open Then
                myCon.Open()
                Opened = True
            End If
            Try
                Command.ExecuteNonQuery()
            Finally
                If Opened Then myCon.Close()
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Returns 0 when the gcj table is absent, 1 when it has the gcj_indate column and 2 when it
    ''' does not; Main converts only on 1.
    ''' </summary>
    Friend Function gcj_indate_Exist() As Short
        Dim BuildQuery As String
        BuildQuery = " SHOW TABLES LIKE 'gcj' "
        If My_SELECT(myCon, BuildQuery, WSREC.DBDir).Rows.Count = 0 Then
            gcj_indate_Exist = 0 ' gcj 테이블 자체가 없음
            Exit Function
        End If
        BuildQuery = " SHOW COLUMNS FROM `gcj` LIKE 'gcj_indate' "
        If My_SELECT(myCon, BuildQuery, WSREC.DBDir).Rows.Count > 0 Then
            gcj_indate_Exist = 1 ' indate 컬럼 존재함
            Exit Function
        Else
            gcj_indate_Exist = 2 ' indate 컬럼 없음
            Exit Function
        End If
    End Function
    ''' <summary>
    ''' Returns True only when no gcj row has an empty gcj_indate and gcjm holds at least one row.
    ''' For example, gcjm empty gives False even when every gcj_indate is filled, so Main runs the
    ''' conversion.
    ''' </summary>
    Friend Function ConvCheck() As Boolean
        Dim BQ As String
        Dim DQ As DataTable
        BQ = " SELECT gcj_indate FROM gcj "
        BQ = BQ & " WHERE gcj_indate = '' "
        BQ = BQ & " LIMIT 1 "
        DQ = My_SELECT(myCon, BQ, WSREC.DBDir)
        ' LIMIT 1 is enough here, because only whether any row exists matters, not how many there
        ' are.
        ConvCheck = (DQ.rows.count = 0)
        BQ = " SELECT 1 FROM gcjm LIMIT 1"
        DQ = My_SELECT(myCon, BQ, WSREC.DBDir)
        ConvCheck = ConvCheck And (DQ.rows.count <> 0)
    End Function

    ''' <summary>
    ''' Registers prjeXec.dll silently through regsvr32 without waiting for it, then uses that COM
    ''' class to start prjAutoReg.exe from BasePath with the arguments N and prjGansik.exe.
    ''' </summary>
    Public Sub DllReg()
        Shell("regsvr32.exe /s """ & BasePath & "\prjeXec.dll""", AppWinStyle.NormalFocus, False)
        CreateObject("prjeXec.clseXec").exec("""" & BasePath & "\prjAutoReg.exe"" N prjGansik.exe")
    End Sub


    ''' <summary>
    ''' Returns the sum of gcj_kumak for kind '1' minus the sum for kind '2' for one chart, counting
    ''' rows dated before Ymd, or on or before it when include_Dday is set. Cancelled rows (gcj_dc =
    ''' '1') are left out. A blank chart returns 0 without querying. For example, kind '1' rows
    ''' totalling 50000 and kind '2' rows totalling 30000 give 20000.
    ''' </summary>
    Public Function ForeJangoGaesan(ByVal Chart As String, ByVal Ymd As String, Optional ByVal include_Dday As Boolean = False) As Decimal
        Dim BQ As String
        Dim DQ As DataTable
        Dim DepositSum As Decimal = 0
        Dim PaySum As Decimal = 0

        If Trim(Chart) = "" Then
            ForeJangoGaesan = 0
            Exit Function
        End If

        BQ = " SELECT IFNULL(SUM(gcj_kumak), 0) FROM gcj "
        BQ = BQ & " WHERE gcj_chart = @chart "
        ' Dates are compared as strings, so Ymd must have the same fixed-width layout as gcj_ymd
        ' for the comparison to follow date order.
        If include_Dday = True Then
            BQ = BQ & " AND gcj_ymd <= @ymd "
        Else
            BQ = BQ & " AND gcj_ymd < @ymd "
        End If
        BQ = BQ & " AND gcj_gubun = '1' "
        BQ = BQ & " AND gcj_dc <> '1' "

        DQ = ParamSelect(BQ, "@chart", Chart, "@ymd", Ymd)

        ' SUM always yields one row, and IFNULL turns the no-match NULL into 0, so DepositSum is 0
        ' rather than DBNull for a chart without rows.
        If DQ.rows.count > 0 Then DepositSum = DQ.rows(0).Item(0)

        DQ = Nothing

        BQ = " SELECT IFNULL(SUM(gcj_kumak), 0) FROM gcj "
        BQ = BQ & " WHERE gcj_chart = @chart "
        If include_Dday = True Then
            BQ = BQ & " AND gcj_ymd <= @ymd "
        Else
            BQ = BQ & " AND gcj_ymd < @ymd "
        End If
        BQ = BQ & " AND gcj_gubun = '2' "
        BQ = BQ & " AND gcj_dc <> '1' "

        DQ = ParamSelect(BQ, "@chart", Chart, "@ymd", Ymd)

        If DQ.rows.count > 0 Then PaySum = DQ.rows(0).Item(0)

        DQ = Nothing

        ForeJangoGaesan = DepositSum - PaySum
    End Function


    ''' <summary>
    ''' Reads the kt codes that start with "50", using characters 3 and 4 as the sub-code (kt_code
    ''' "5003" gives "03"). Without Combo, it looks up the sub-code equal to Code and returns its
    ''' name in Myung. With Combo, it lists every sub-code except "00" in code order. It returns
    ''' True when any row matched. Errors are logged and leave the result False.
    ''' </summary>
    Public Function KtQuery(ByVal Code As String, ByRef Myung As String, Optional Combo As Object = Nothing) As Boolean
        '순수기타코드에 의한 고객기타코드 추출
        Dim BuildQuery As String
        Dim DQ As DataTable
        Dim ComboObj As Object
        Dim DqR As DataRow
        KtQuery = False
        Try
            BuildQuery = " SELECT MID(kt_code, 3, 2), kt_myung FROM kt "
            BuildQuery = BuildQuery & " WHERE LEFT(kt_code, 2) = '50' "
            If Combo Is Nothing Then
                BuildQuery = BuildQuery & " AND MID(kt_code ,3, 2) = @code "
            Else
                BuildQuery = BuildQuery & " AND MID(kt_code, 3, 2) <> '00' "
            End If
            BuildQuery = BuildQuery & " ORDER BY kt_code ASC "
            ' @code is bound in both modes, but the combo query does not reference it.
            DQ = ParamSelect(BuildQuery, "@code", Code)
            If DQ.rows.count > 0 Then
                KtQuery = True
                If Combo Is Nothing Then ' 해당기타코드에 대한 명
                    Myung = DQ.rows(0).Item(1) & ""
                Else
                    ComboObj = Combo
                    ComboObj.Items.Clear()
                    ' The "00" entry for everything is put first only when Code is "1"; any other
                    ' Code gives a list of the real sub-codes alone.
                    If Code = "1" Then ComboObj.Items.Add("00  전 체")
                    For Each DqR In DQ.Rows
                        ' Each item is "sub-code name", so a caller can recover the code from the
                        ' first two characters of the selected text.
                        ComboObj.Items.Add(DqR(0) & " " & DqR(1))
                    Next
                    ' The first item is selected only when the combo's text is blank, so a value
                    ' the user already typed or chose is kept.
                    If Trim(Combo.Text) = "" Then Combo.SelectedIndex = 0
                    ComboObj = Nothing
                End If
            End If
        Catch e As Exception
            ErrLog2("기타코드 50번 관련 - " & e.Message, True)
        End Try
        DQ = Nothing
    End Function

    ''' <summary>
    ''' On a right-click outside the column header, moves the active cell to the clicked cell. It
    ''' leaves the selection alone when there are several selections or when the single selection
    ''' spans more than one row, so a multi-row block survives the right-click.
    ''' </summary>
    Public Sub SetActiveCell_Rclick(Spread As FarPoint.Win.Spread.FpSpread, e As FarPoint.Win.Spread.CellClickEventArgs)
        Dim gSheetView As FarPoint.Win.Spread.SheetView
        If (e.Button = Windows.Forms.MouseButtons.Right) And e.ColumnHeader = False Then
            gSheetView = Spread.ActiveSheet
            If gSheetView.GetSelections.Count() > 1 Then
            Else
                If gSheetView.SelectionCount = 0 Then
                    gSheetView.SetActiveCell(e.Row, e.Column)
                Else
                    If gSheetView.GetSelection(0).RowCount = 1 Then
                        gSheetView.SetActiveCell(e.Row, e.Column)
                    End If
                    gSheetView = Nothing
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Inserts one live gcj row. gcj_dc is '0', the update and cancel columns are empty, and
    ''' gcj_username and gcj_inuser both get CurrentUser.ID. Su, Dup and the amounts are bound as
    ''' numbers, and Kumak is stored as given rather than recomputed from Su and Danga. Exceptions
    ''' are logged through ErrLog2 and not rethrown.
    ''' </summary>
    Public Sub Gcj_Insert_Query(ByVal GcjR As gcjRecord)
        Dim BuildQuery As String
        Try
            BuildQuery = " INSERT INTO gcj( "
            BuildQuery = BuildQuery & " gcj_chart , gcj_ibymd   , gcj_gubun   , gcj_ymd       , gcj_num, "
            BuildQuery = BuildQuery & " gcj_dup   , gcj_code    , gcj_myung   , gcj_codegubun , gcj_su, "
            BuildQuery = BuildQuery & " gcj_danga , gcj_indanga , gcj_kumak   , gcj_kwange    , gcj_bohoja, "
            BuildQuery = BuildQuery & " gcj_suname, gcj_username, gcj_ingubun , gcj_sunapgubun, gcj_etc1, "
            BuildQuery = BuildQuery & " gcj_etc2  , gcj_etc3    , gcj_etc4    , gcj_etc5      , gcj_dc, "
            BuildQuery = BuildQuery & " gcj_indate, gcj_update  , gcj_dcdate  , gcj_inuser    , gcj_upuser, "
            BuildQuery = BuildQuery & " gcj_dcuser, gcj_boho1   , gcj_bohotel1, gcj_boho2     , gcj_bohotel2 ) "

            BuildQuery = BuildQuery & " VALUES ( "
            BuildQuery = BuildQuery & " @chart   , @ibymd   , @gubun   , @ymd       , @num, "
            BuildQuery = BuildQuery & " @dup     , @code    , @myung   , @codegubun , @su, "
            BuildQuery = BuildQuery & " @danga   , @indanga , @kumak   , @kwange    , @bohoja, "
            BuildQuery = BuildQuery & " @suname  , @userid  , @ingubun , @sunapgubun, @etc1, "
            BuildQuery = BuildQuery & " @etc2    , @etc3    , @etc4    , @etc5      , '0', "
            BuildQuery = BuildQuery & " @datenow , ''       , ''       , @userid    , '', "
            BuildQuery = BuildQuery & " ''       , @boho1   , @bohotel1, @boho2     , @bohotel2 ) "
            ParamExecute(BuildQuery,
                         "@chart", GcjR.Chart, "@ibymd", GcjR.IbYmd, "@gubun", GcjR.Gubun, "@ymd", GcjR.Ymd, "@num", GcjR.Num,
                         "@dup", GcjR.Dup, "@code", GcjR.Code, "@myung", GcjR.Myung, "@codegubun", GcjR.CodeGubun, "@su", GcjR.Su,
                         "@danga", GcjR.Danga, "@indanga", GcjR.InDanga, "@kumak", GcjR.Kumak, "@kwange", GcjR.Kwange, "@bohoja", GcjR.bohoja,
                         "@suname", GcjR.SuName, "@userid", CurrentUser.ID, "@ingubun", GcjR.InGubun, "@sunapgubun", GcjR.SunapGubun, "@etc1", GcjR.Etc1,
                         "@etc2", GcjR.Etc2, "@etc3", GcjR.Etc3, "@etc4", GcjR.Etc4, "@etc5", GcjR.Etc5,
                         "@datenow", GcjR.DateNow,
                         "@boho1", GcjR.Boho1, "@bohotel1", GcjR.BohoTel1, "@boho2", GcjR.Boho2, "@bohotel2", GcjR.BohoTel2)
        Catch e As Exception
            ErrLog2("GcjInsert 관련 - " & e.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' When NotDc is False, it cancels rows by setting gcj_dc to '1' with the cancel date and user.
    ''' When NotDc is True, it rewrites the editable fields with the update date and user. Rows
    ''' always match on kind and chart, and on date and number unless OnlyChart is set. Delete
    ''' matches every row not yet cancelled instead of one dup. For example, Delete with OnlyChart
    ''' cancels every live row of that chart and kind.
    ''' </summary>
    Public Sub Gcj_Update_Query(ByVal GcjR As gcjRecord,
                                ByVal NotDc As Boolean,
                                Optional Delete As Boolean = False,
                                Optional OnlyChart As Boolean = False)
        Dim BuildQuery As String = ""
        Try
            BuildQuery = " UPDATE gcj SET "
            If NotDc = False Then
                BuildQuery = BuildQuery & " gcj_dc = '1', "
                BuildQuery = BuildQuery & " gcj_dcdate = @datenow, "
                BuildQuery = BuildQuery & " gcj_dcuser = @userid, "
            Else
                BuildQuery = BuildQuery & " gcj_ingubun = @ingubun, "
                BuildQuery = BuildQuery & " gcj_update = @datenow, "
                BuildQuery = BuildQuery & " gcj_upuser = @userid, "
                BuildQuery = BuildQuery & " gcj_code = @code, "
                BuildQuery = BuildQuery & " gcj_myung = @myung, "
                BuildQuery = BuildQuery & " gcj_codegubun = @codegubun, "
                BuildQuery = BuildQuery & " gcj_su = @su, "
                BuildQuery = BuildQuery & " gcj_danga = @danga, "
                BuildQuery = BuildQuery & " gcj_kumak = @kumak, "
                BuildQuery = BuildQuery & " gcj_kwange = @kwange, "
                BuildQuery = BuildQuery & " gcj_bohoja = @bohoja, "
                BuildQuery = BuildQuery & " gcj_sunapgubun = @sunapgubun, "
            End If
            ' gcj_username is set in both branches, and it is the one column without a trailing
            ' comma, so it must remain the last assignment in the SET list.
            BuildQuery = BuildQuery & " gcj_username = @userid "
            BuildQuery = BuildQuery & " WHERE gcj_gubun = @gubun "
            BuildQuery = BuildQuery & " AND gcj_chart = @chart "
            If OnlyChart = False Then
                BuildQuery = BuildQuery & " AND gcj_ymd = @ymd "
                BuildQuery = BuildQuery & " AND gcj_num = @num "
            End If
            If Delete Then
                BuildQuery = BuildQuery & " AND gcj_dc <> '1' "
            Else
                BuildQuery = BuildQuery & " AND gcj_dup = @dup "
            End If
            ' Every parameter is bound whatever the branch; unused names are harmless. Su, Danga,
            ' Kumak and Dup are passed as text and converted by MySQL on comparison and
            ' assignment.
            ParamExecute(BuildQuery,
                         "@datenow", GcjR.DateNow, "@userid", CurrentUser.ID, "@ingubun", GcjR.InGubun,
                         "@code", GcjR.Code, "@myung", GcjR.Myung, "@codegubun", GcjR.CodeGubun,
                         "@su", CStr(GcjR.Su), "@danga", CStr(GcjR.Danga), "@kumak", CStr(GcjR.Kumak),
                         "@kwange", GcjR.Kwange, "@bohoja", GcjR.bohoja, "@sunapgubun", GcjR.SunapGubun,
                         "@gubun", GcjR.Gubun, "@chart", GcjR.Chart, "@ymd", GcjR.Ymd, "@num", GcjR.Num,
                         "@dup", CStr(GcjR.Dup))
        Catch e As Exception
            ErrLog2("GcjUpdate 관련 - " & e.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a gcjm row from the record's m fields, with gcjm_dc '0', gcjm_indate from DateNow and
    ''' the insert user from CurrentUser. With UseReplaceQuery, MySQL's REPLACE first deletes any
    ''' row that clashes on a unique key and then inserts, so the old row's other values are lost
    ''' rather than merged.
    ''' </summary>
    Public Sub Gcjm_Insert_Query(ByVal GcjR As gcjRecord, Optional ByVal UseReplaceQuery As Boolean = False)
        Dim BuildQuery As String
        Try
            If UseReplaceQuery Then
                BuildQuery = " REPLACE INTO gcjm ( "
            Else
                BuildQuery = " INSERT INTO gcjm ( "
            End If
            BuildQuery = BuildQuery & " gcjm_ymd   , gcjm_gubun , gcjm_num   , gcjm_chart   , gcjm_ibymd, "
            BuildQuery = BuildQuery & " gcjm_suname, gcjm_sex   , gcjm_nai   , gcjm_birthday, gcjm_bscode, "
            BuildQuery = BuildQuery & " gcjm_chamgo, gcjm_dc    , gcjm_indate, gcjm_update  , gcjm_dcdate, "
            BuildQuery = BuildQuery & " gcjm_inuser, gcjm_upuser, gcjm_dcuser, gcjm_etc1    , gcjm_etc2, "
            BuildQuery = BuildQuery & " gcjm_etc3  , gcjm_etc4  , gcjm_etc5 ) "
            BuildQuery = BuildQuery & " VALUES ("
            BuildQuery = BuildQuery & " @ymd    , @gubun, @num    , @chart    , @ibymd, "
            BuildQuery = BuildQuery & " @suname , @sex  , @nai    , @birthday , @bscode, "
            BuildQuery = BuildQuery & " @chamgo , '0'   , @datenow, ''        , '', "
            BuildQuery = BuildQuery & " @userid , ''    , ''      , @etc1     , @etc2, "
            BuildQuery = BuildQuery & " @etc3   , @etc4 , @etc5 ) "
            ParamExecute(BuildQuery,
                         "@ymd", GcjR.Ymd, "@gubun", GcjR.Gubun, "@num", GcjR.Num, "@chart", GcjR.Chart, "@ibymd", GcjR.IbYmd,
                         "@suname", GcjR.SuName, "@sex", GcjR.mSex, "@nai", GcjR.mNai, "@birthday", GcjR.mBirthday, "@bscode", GcjR.mBsCode,
                         "@chamgo", GcjR.mChamgo, "@datenow", GcjR.DateNow,
                         "@userid", CurrentUser.ID, "@etc1", GcjR.Etc1, "@etc2", GcjR.Etc2,
                         "@etc3", GcjR.Etc3, "@etc4", GcjR.Etc4, "@etc5", GcjR.Etc5)
        Catch e As Exception
            ErrLog2("GcjmInsert 관련 - " & e.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' When NotDc is True, it restores the row (gcjm_dc '0', cancel date cleared) and updates the
    ''' note with the update date and user. When NotDc is False, it cancels the row with the cancel
    ''' date and user. OnlyChart widens the match from one date and number to every gcjm row of that
    ''' chart and kind.
    ''' </summary>
    Public Sub Gcjm_Update_Query(ByVal gcjR As gcjRecord,
                                 Optional ByVal NotDc As Boolean = True,
                                 Optional ByVal OnlyChart As Boolean = False)
        Dim BuildQuery As String = ""
        Try

            BuildQuery = " UPDATE gcjm SET "
            If NotDc = True Then
                BuildQuery = BuildQuery & " gcjm_dc = '0', "
                BuildQuery = BuildQuery & " gcjm_dcdate = '', "
                BuildQuery = BuildQuery & " gcjm_update = @datenow, "
                BuildQuery = BuildQuery & " gcjm_upuser = @userid, "
                BuildQuery = BuildQuery & " gcjm_chamgo = @chamgo "
            Else
                BuildQuery = BuildQuery & " gcjm_dc = '1', "
                BuildQuery = BuildQuery & " gcjm_dcdate = @datenow, "
                BuildQuery = BuildQuery & " gcjm_dcuser = @userid "
            End If
            BuildQuery = BuildQuery & " WHERE gcjm_gubun = @gubun "
            BuildQuery = BuildQuery & " AND gcjm_chart = @chart "
            If OnlyChart = False Then
                BuildQuery = BuildQuery & " AND gcjm_ymd = @ymd "
                BuildQuery = BuildQuery & " AND gcjm_num = @num "
            End If
            ParamExecute(BuildQuery,
                         "@datenow", gcjR.DateNow, "@userid", CurrentUser.ID, "@chamgo", gcjR.mChamgo,
                         "@gubun", gcjR.Gubun, "@chart", gcjR.Chart, "@ymd", gcjR.Ymd, "@num", gcjR.Num)
        Catch e As Exception
            ErrLog2("GcjmUpdate 관련 - " & e.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Finds the slip number for a chart on a date and kind. Num receives the gcj number that chart
    ''' already uses, and the result is True only then. Otherwise Num comes from GcjmNumSeek and the
    ''' result stays False even if gcjm had the chart. Dup above 0 limits the search to that dup,
    ''' and NotDc skips cancelled gcj rows.
    ''' </summary>
    Public Function GcjNumSeek(ByVal Ymd As String, ByVal Gubun As String, ByVal Chart As String, Optional ByRef Num As String = "", Optional Dup As Integer = 0, Optional NotDc As Boolean = False) As Boolean
        Dim BuildQuery As String
        Dim DQ As DataTable
        Dim DqR() As DataRow
        GcjNumSeek = False
        BuildQuery = " SELECT gcj_chart, gcj_num FROM gcj "
        BuildQuery = BuildQuery & " WHERE gcj_ymd = @ymd "
        BuildQuery = BuildQuery & " AND gcj_gubun = @gubun "
        If Dup > 0 Then
            BuildQuery = BuildQuery & " AND gcj_dup = @dup "
        End If
        If NotDc Then
            BuildQuery = BuildQuery & " AND gcj_dc <> '1' "
        End If
        ' LPAD to five zeros makes text numbers sort numerically, so "12" ("00012") comes before
        ' "9" ("00009") in descending order and the first row holds the highest number.
        BuildQuery = BuildQuery & " ORDER BY LPAD(gcj_num, 5, '00000') DESC"
        DQ = ParamSelect(BuildQuery, "@ymd", Ymd, "@gubun", Gubun, "@dup", Dup)
        If DQ.rows.count = 0 Then
            DQ = Nothing
            ' With no gcj rows for the date and kind, the number comes entirely from gcjm, which
            ' yields the chart's gcjm number, gcjm's highest number plus one, or "1".
            GcjmNumSeek(Ymd, Gubun, Chart, Num)
        Else
            Num = Val(DQ.rows(0).Item("gcj_num")) + 1
            ' The chart is quoted with doubled single quotes because DataTable.Select takes an
            ' expression string, not a parameter.
            DqR = DQ.Select(" gcj_chart = '" & Replace(Chart & "", "'", "''") & "' ")
            If DqR.Length = 0 Then
                Dim gcjmNum As String = ""
                GcjmNumSeek(Ymd, Gubun, Chart, gcjmNum)
                Num = gcjmNum
            Else
                ' For example, gcj rows numbered 3 for chart A and 12 for chart B give "12" for
                ' chart B; for chart C the gcj rows do not decide, and GcjmNumSeek supplies the
                ' number.
                Num = DqR(0).Item("gcj_num")
                GcjNumSeek = True
            End If
            DQ = Nothing
        End If
    End Function


    ''' <summary>
    ''' Finds the gcjm number for a chart on a date and kind. It returns the chart's existing number
    ''' with True. When the date and kind have rows but not for this chart, it gives the highest
    ''' number plus one, and it gives "1" when there are none. For example, numbers 1, 2 and 7
    ''' without this chart give "8". Val reads a non-numeric number as 0.
    ''' </summary>
    Public Function GcjmNumSeek(ByVal Ymd As String, ByVal Gubun As String, ByVal Chart As String, Optional ByRef Num As String = "", Optional NotDc As Boolean = False) As Boolean
        Dim BuildQuery As String
        Dim DQ As DataTable
        Dim DqR() As DataRow
        GcjmNumSeek = False
        BuildQuery = " SELECT gcjm_chart, gcjm_num FROM gcjm "
        BuildQuery = BuildQuery & " WHERE gcjm_ymd = @ymd "
        BuildQuery = BuildQuery & " AND gcjm_gubun = @gubun "
        If NotDc Then
            BuildQuery = BuildQuery & " AND gcjm_dc <> '1' "
        End If
        BuildQuery = BuildQuery & " ORDER BY LPAD(gcjm_num, 5, '00000') DESC"
        DQ = ParamSelect(BuildQuery, "@ymd", Ymd, "@gubun", Gubun)
        If DQ.rows.count = 0 Then
            DQ = Nothing
            Num = "1"
        Else
            Num = Val(DQ.rows(0).Item("gcjm_num")) + 1
            DqR = DQ.Select(" gcjm_chart = '" & Replace(Chart & "", "'", "''") & "' ")
            If DqR.Length > 0 Then
                Num = DqR(0).Item("gcjm_num")
                GcjmNumSeek = True
            End If
            DQ = Nothing
        End If
    End Function
    ''' <summary>
    ''' Reports whether any gcjm row has this date, kind and number; Chart does not take part in the
    ''' match, so a row of another chart with the same number also counts.
    ''' </summary>
    Public Function GcjmExist(ByVal Ymd As String, ByVal Gubun As String, ByVal Chart As String, ByVal Num As String) As Boolean
        Dim BuildQuery As String
        Dim DQ As DataTable
        GcjmExist = False
        BuildQuery = " SELECT gcjm_chart, gcjm_num FROM gcjm "
        BuildQuery = BuildQuery & " WHERE gcjm_ymd = @ymd "
        BuildQuery = BuildQuery & " AND gcjm_gubun = @gubun "
        BuildQuery = BuildQuery & " AND gcjm_num = @num "
        BuildQuery = BuildQuery & " ORDER BY gcjm_num DESC "
        DQ = ParamSelect(BuildQuery, "@ymd", Ymd, "@gubun", Gubun, "@num", Num)
        If DQ.rows.count = 0 Then
            GcjmExist = False
        Else
            GcjmExist = True
        End If
        DQ = Nothing
    End Function
    ''' <summary>
    ''' Sets Dup to the highest gcj_dup for the chart, date and kind plus one. Cancelled rows are
    ''' counted too, so a freed dup is never handed out again. IFNULL makes the first row get 1; for
    ''' example, existing dups 1 to 3 give 4. The kind defaults to "2".
    ''' </summary>
    Public Sub DupQuery(ByRef Dup As Integer, ByVal Ymd As String, ByVal Chart As String, Optional ByVal Gubun As String = "2")
        '***** 설명 : ymd에 해당하는 chart의 최고 Dup에 +1 한다(new 버전).
        Dim BuildQuery As String
        Dim DQ As DataTable
        BuildQuery = " SELECT ifnull(max(gcj_dup),0) FROM gcj "
        BuildQuery = BuildQuery & " WHERE gcj_chart = @chart  "
        BuildQuery = BuildQuery & " AND gcj_ymd = @ymd  "
        BuildQuery = BuildQuery & " AND gcj_gubun = @gubun "
        DQ = ParamSelect(BuildQuery, "@chart", Chart, "@ymd", Ymd, "@gubun", Gubun)
        If DQ.rows.count > 0 Then
            Dup = DQ.rows(0).Item(0) + 1
        Else
            Dup = 1
        End If
        DQ = Nothing
    End Sub
    ''' <summary>
    ''' Refills the list of a combo-like object with "000 전체" followed by "station name" for each
    ''' bsbase row with index '0', in station order.
    ''' </summary>
    Public Sub ByungDongSeek(ByVal Obj As Object)
        '***** 병동코드 읽기 *****
        Dim BuildQuery As String
        Dim DQ As DataTable
        Dim DqR As DataRow
        Obj.items.Clear()
        Obj.Items.Add("000 전체")
        BuildQuery = " SELECT bsb_station, bsb_stationname FROM bsbase "
        BuildQuery = BuildQuery & " WHERE bsb_index = '0' "
        BuildQuery = BuildQuery & " ORDER BY bsb_station ASC  "
        DQ = My_SELECT(myCon, BuildQuery, WSREC.DBDir)
        If DQ.rows.count > 0 Then
            For Each DqR In DQ.Rows
                Obj.Items.add(Trim((DqR("bsb_station") & "")) & " " & Trim((DqR("bsb_stationname") & "")))
                ' Setting the index inside the loop selects the first item whenever at least one
                ' station exists; with no stations, the list holds only the first entry and
                ' nothing is selected.
                Obj.SelectedIndex = 0
            Next
        End If
        DQ = Nothing
    End Sub

    ''' <summary>
    ''' Reads the patient's admission (it) joined with wj on chart, taking the most recent admission
    ''' or, when Ibymd is given, that exact admission. It copies the first row into a new gcjRecord
    ''' whose Chart and Ymd are the arguments. When no row matches, the result is an empty structure
    ''' with every field at its default.
    ''' </summary>
    Public Function ItWjQuery(ByVal Chart As String, ByVal Ibymd As String, ByVal Ymd As String) As gcjRecord
        Dim BuildQuery As String
        Dim DQ As DataTable
        Dim gcjR As gcjRecord = Nothing
        Dim DqR As DataRow
        BuildQuery = " SELECT it_ibymd, it_bscode, it_birthday, it_gubun, it_guardianname, it_guardiantel, it_guardianname2, it_guardiantel2, wj_suname, wj_tel, wj_sex, wj_birthday FROM it, wj "
        BuildQuery = BuildQuery & " WHERE it_chart = wj_chart "
        BuildQuery = BuildQuery & " AND it_chart = @chart "
        If Ibymd <> "" Then
            BuildQuery = BuildQuery & " AND it_ibymd = @ibymd "
        End If
        BuildQuery = BuildQuery & " ORDER BY it_ibymd DESC "
        DQ = ParamSelect(BuildQuery, "@chart", Chart, "@ibymd", Ibymd)
        If DQ.rows.count() = 0 Then
            DQ = Nothing
            ItWjQuery = Nothing
            Exit Function
        Else
            DqR = DQ.Rows(0)
            gcjR.Chart = Chart
            gcjR.Ymd = Ymd
            gcjR.IbYmd = Trim((DqR("it_ibymd") & ""))
            gcjR.mBsCode = Trim((DqR("it_bscode") & ""))
            gcjR.SuName = Trim((DqR("wj_suname") & ""))
            gcjR.mSex = Trim((DqR("wj_sex") & ""))
            If IsDBNull(DqR.Item("wj_birthday")) = False Then
                gcjR.mBirthday = DqR.Item("wj_birthday")
                ' The age is the leading number of AgeCalculate's text, computed at Ymd rather
                ' than today, so a record for a past date gets the age of that date.
                gcjR.mNai = Val(Split(AgeCalculate(Ymd, DqR.Item("wj_birthday")), " ")(0))
            End If
            gcjR.Gubun = DqR.Item("it_gubun") & ""
            gcjR.Tel = DqR.Item("wj_tel") & ""
            gcjR.Boho1 = Trim((DqR("it_guardianname") & ""))
            gcjR.BohoTel1 = Trim((DqR("it_guardiantel") & ""))
            gcjR.Boho2 = Trim((DqR("it_guardianname2") & ""))
            gcjR.BohoTel2 = Trim((DqR("it_guardiantel2") & ""))
            DQ = Nothing
            ItWjQuery = gcjR
        End If
    End Function
    Public Function FormatNumber(ByVal d As Double) As String
        ' The pattern has no zero digit, so 0 formats as an empty string; 1234567 gives
        ' "1,234,567".
        FormatNumber = Format(d, "#,###")
    End Function
    ''' <summary>
    ''' Returns the it_bscode of the admission that starts exactly on Ymd, or an empty string when
    ''' there is none.
    ''' </summary>
    Public Function BsSearch(ByVal Chart As String, ByVal Ymd As String) As String
        Dim BQ As String
        BQ = " SELECT it_bscode FROM it "
        BQ = BQ & " WHERE it_chart = @chart  "
        BQ = BQ & " AND it_ibymd  = @ymd "
        Dim DT = ParamSelect(BQ, "@chart", Chart, "@ymd", Ymd)
        If DT.rows.count > 0 Then
            BsSearch = Trim(DT.rows(0).Item("it_bscode") & "")
        Else
            BsSearch = ""
        End If
        DT = Nothing
    End Function


    ''' <summary>
    ''' Returns the bsh code in force on Ymd: the newest bsh row dated on or before Ymd. For
    ''' example, rows dated d1 &lt; d2 &lt;= Ymd &lt; d3 give d2's code; with no row that early, the
    ''' result is an empty string.
    ''' </summary>
    Public Function BsSearch1(ByVal Chart As String, ByVal Ymd As String) As String
        Dim BQ As String
        BQ = " SELECT bsh_bscode FROM bsh "
        BQ = BQ & " WHERE bsh_chart = @chart  "
        BQ = BQ & " AND bsh_ymd  <= @ymd "
        BQ = BQ & " ORDER BY bsh_ymd DESC "
        Dim DT = ParamSelect(BQ, "@chart", Chart, "@ymd", Ymd)
        If DT.rows.count > 0 Then
            BsSearch1 = Trim(DT.rows(0).Item("bsh_bscode") & "")
        Else
            BsSearch1 = ""
        End If
        DT = Nothing
    End Function
    ''' <summary>
    ''' Makes one row a group header. The cell at Col gets a check box captioned GroupName with
    ''' minus and plus pictures for its states. With AllCheck, a second check box tagged "ALLCHECK"
    ''' carries the caption in the next column. The cell is unlocked so it reacts on a locked sheet,
    ''' and the row is set in bold.
    ''' </summary>
    Friend Sub ChkSetting(SpreadSheet As FarPoint.Win.Spread.SheetView, GroupName As String, Row As Integer, Col As Integer, Optional AllCheck As Boolean = False)
        Dim Dcell As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim DcellAll As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dcell.Picture(0) = My.Resources.out_minuscol
        Dcell.Picture(2) = My.Resources.out_minuscol
        Dcell.Picture(1) = My.Resources.out_pluscol
        Dcell.Picture(3) = My.Resources.out_pluscol
        With SpreadSheet
            If AllCheck = True Then
                DcellAll.Caption = GroupName
                .AddSpanCell(Row, Col + 1, 1, .ColumnCount)
                .Cells(Row, Col + 1).CellType = DcellAll
                .Cells(Row, Col + 1).Tag = "ALLCHECK"
                .Cells(Row, Col, Row, Col + 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
            Else
                Dcell.Caption = GroupName
                .AddSpanCell(Row, Col, 1, .ColumnCount)
            End If
            .Cells(Row, Col).CellType = Dcell
            .Cells(Row, Col).Locked = False
            .Rows(Row).Font = New System.Drawing.Font("돋움", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        End With
    End Sub
    ''' <summary>
    ''' Advances a progress bar to cCnt out of rCnt. Tag counts the calls, and every 300th call
    ''' pumps DoEvents and resets Tag, keeping the window responsive without paying that cost on
    ''' each row. Value truncates while the text rounds: cCnt 2 of 3 gives Value 66 and text "67%".
    ''' Reaching 100 replaces the text with HundMsg.
    ''' </summary>
    Friend Sub gBarSeek(ByVal ProgressbarObj As DevComponents.DotNetBar.Controls.ProgressBarX, ByVal cCnt As Integer, ByVal rCnt As Integer, Optional ByVal tMsg As String = "", Optional ByVal HundMsg As String = "검색완료")
        ProgressbarObj.Tag += 1
        If (ProgressbarObj.Tag Mod 300) = 0 Then
            ProgressbarObj.Tag = 0
            System.Windows.Forms.Application.DoEvents()
        End If
        ProgressbarObj.Value = Int(cCnt / rCnt * 100)
        ProgressbarObj.Text = tMsg & CInt(cCnt / rCnt * 100) & "%"
        If ProgressbarObj.Value = 100 Then
            ProgressbarObj.Text = HundMsg
        End If
    End Sub

    ''' <summary>
    ''' Writes the item's fields into the active row of the first sheet, in each column whose index
    ''' is not -1. It returns whether Ymd falls between sYmd and eYmd, where a blank eYmd is
    ''' open-ended and a blank Ymd always passes. The row is written even when the result is False,
    ''' and only the start and end dates are checked, not Jungji.
    ''' </summary>
    Friend Function SprinData(ByVal gsmR As gsmRecord, ByVal Spread As FarPoint.Win.Spread.FpSpread, ByVal Ymd As String, Optional Col_code As Integer = -1, Optional Col_Myung As Integer = -1, Optional Col_Su As Integer = -1, Optional Col_danga As Integer = -1, Optional Col_Kumak As Integer = -1, Optional Col_Gubun As Integer = -1) As Boolean
        Dim gSheetView As FarPoint.Win.Spread.SheetView = Spread.Sheets(0)
        Try
            If Ymd <> "" Then
                If gsmR.sYmd > Ymd Or ((gsmR.eYmd) <> "" And (Trim(gsmR.eYmd) < Ymd)) Then
                    SprinData = False
                Else
                    SprinData = True
                End If
            Else
                SprinData = True
            End If

            If Col_code <> -1 Then
                ' Removing the cell type turns a combo that Sprinput may have put in the code cell
                ' back into a plain cell before the code is written.
                gSheetView.Cells(gSheetView.ActiveRowIndex, Col_code).CellType = Nothing
                gSheetView.Cells(gSheetView.ActiveRowIndex, Col_code).Value = gsmR.Code
            End If
            If Col_Myung <> -1 Then
                gSheetView.Cells(gSheetView.ActiveRowIndex, Col_Myung).Value = gsmR.Myung
            End If
            If Col_Su <> -1 Then
                If gsmR.Su = 0 Then
                    gSheetView.Cells(gSheetView.ActiveRowIndex, Col_Su).Value = "1"
                Else
                    gSheetView.Cells(gSheetView.ActiveRowIndex, Col_Su).Value = gsmR.Su
                End If
                ' The quantity is read back from the cell so that Kumak uses the value shown. For
                ' example, Su 0 with Danga 1500 shows quantity "1" and amount "1,500". gsmR is a
                ' copy, so the caller's record is unchanged.
                gsmR.Su = gSheetView.Cells(gSheetView.ActiveRowIndex, Col_Su).Value
            End If
            If Col_danga <> -1 Then
                gSheetView.Cells(gSheetView.ActiveRowIndex, Col_danga).Value = Format(gsmR.Danga, "#,##0")
            End If
            If Col_Kumak <> -1 Then
                gSheetView.Cells(gSheetView.ActiveRowIndex, Col_Kumak).Value = Format(gsmR.Su * gsmR.Danga, "#,##0")
            End If
            If Col_Gubun <> -1 Then
                gSheetView.Cells(gSheetView.ActiveRowIndex, Col_Gubun).Value = gsmR.Gubun
            End If
        Catch e As Exception
            ErrLog2("스프레드에 간식코드 입력 관련 - " & e.Message, True)
            SprinData = False
            Exit Function
        End Try
        gSheetView = Nothing
    End Function

    ''' <summary>
    ''' Looks up gsm by exact code and optional kind, or by name when the code starts with "."
    ''' (".abc" searches names containing "abc"). Returns 0 for no match; 1 when exactly one row is
    ''' valid on Ymd, with that row copied into gsmR; 2 when none is valid or several are valid but
    ''' ActiveRow or ActiveCol is -1; otherwise 3. It also returns 3 after a logged error.
    ''' </summary>
    Friend Function Sprinput(ByRef gsmR As gsmRecord, ByVal Spread As FarPoint.Win.Spread.FpSpread, ByVal Ymd As String, Optional ActiveRow As Integer = -1, Optional ActiveCol As Integer = -1) As Integer
        Dim ds As DataSet = New DataSet
        Dim da As MySqlDataAdapter = New MySqlDataAdapter
        Dim BuildQuery As String
        Dim Gumsik As Boolean
        Dim BuildGsmStructure As Func(Of gsmRecord, DataRow, gsmRecord) =
            Function(gsmRR, dRow)
                gsmRR.Code = dRow("gsm_code") & ""
                gsmRR.sYmd = dRow("gsm_symd") & ""
                gsmRR.eYmd = dRow("gsm_eymd") & ""
                gsmRR.Jungji = dRow("gsm_jungji") & ""
                gsmRR.Myung = dRow("gsm_myung") & ""
                gsmRR.Danga = dRow("gsm_danga")
                gsmRR.Gubun = dRow("gsm_gubun") & ""
                gsmRR.Su = dRow("gsm_su")
                Return gsmRR
            End Function

        If Microsoft.VisualBasic.Left(gsmR.Code, 1) = "." Then
            Gumsik = True
            ' The leading "." is stripped from gsmR.Code itself, and gsmR is passed ByRef, so the
            ' caller sees the code without it even when nothing matches.
            gsmR.Code = Mid(gsmR.Code, 2)
        End If

        Try
            BuildQuery = " SELECT gsm_code, gsm_myung, gsm_su, gsm_danga, gsm_gubun, gsm_symd, gsm_eymd, gsm_jungji FROM gsm "
            BuildQuery = BuildQuery & " WHERE 1=1 "
            If Gumsik = True Then
                BuildQuery = BuildQuery & " AND gsm_myung LIKE CONCAT('%', @code, '%') "
                BuildQuery = BuildQuery & "ORDER BY gsm_code, gsm_gubun "
            Else
                BuildQuery = BuildQuery & " AND gsm_code = @code "
                If gsmR.Gubun <> "" Then
                    BuildQuery = BuildQuery & " AND gsm_gubun = @gubun "
                End If
            End If

            Dim Command As New MySqlCommand
            Command.Connection = myCon
            Command.CommandText = BuildQuery
            Command.Parameters.AddWithValue("@code", gsmR.Code & "")
            If Gumsik = False AndAlso gsmR.Gubun <> "" Then
                Command.Parameters.AddWithValue("@gubun", gsmR.Gubun)
            End If

            da.SelectCommand = Command
            da.Fill(ds)


            Dim gSheetView As FarPoint.Win.Spread.SheetView = Spread.Sheets(0)
            If ds.Tables(0).Rows.Count = 0 Then
                ds.Clear()
                Sprinput = 0
                Exit Function
            End If
            Dim dv As DataView = ds.Tables(0).DefaultView
            If Trim(Ymd) <> "" Then

                ' A row counts as valid when it started on or before Ymd, has no end date or ends
                ' on or after Ymd, and has no stop date or stops after Ymd. A stop date equal to
                ' Ymd therefore excludes the row. This is the same test as GsmSql's index 0.
                dv.RowFilter = " ((( gsm_symd <= '" & Ymd & "' AND gsm_eymd = '' )" &
                               " OR " &
                               " ( gsm_symd <= '" & Ymd & "' AND gsm_eymd <> '' AND gsm_eymd >= '" & Ymd & "'))" &
                               "  AND (gsm_jungji ='' OR gsm_jungji > '" & Ymd & "')) "
            End If

            If dv.Count = 0 Then
                ds.Clear()
                Sprinput = 2
                Exit Function
            ElseIf dv.Count = 1 Then
                Dim dR As DataRow
                dR = dv.Item(0).Row

                gsmR = BuildGsmStructure(gsmR, dR)

                ds.Clear()
                Sprinput = 1
                Exit Function
            ElseIf ActiveRow = -1 Or ActiveCol = -1 Then
                ds.Clear()
                Sprinput = 2
                Exit Function
            End If
            Dim gRowCombo As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType
            Dim vList As List(Of String) = New List(Of String)
            ' Each row is copied into gsmR in turn, so after the loop gsmR holds the last listed
            ' row rather than the one the user will pick.
            For Each dr As DataRowView In dv
                gsmR = BuildGsmStructure(gsmR, dr.Row)
                vList.Add(gsmR.Code & "_" & gsmR.Myung & "_" & gsmR.Gubun)
            Next
            ' Items read "code_name_kind", so whoever handles the pick must split on "_" to
            ' recover the code and kind.
            gRowCombo.Items = vList.ToArray
            gSheetView.Cells(gSheetView.ActiveRowIndex, gSheetView.ActiveColumnIndex).CellType = gRowCombo
            ' The combo goes on the sheet's current active cell, and Alt+Down is sent to open its
            ' list at once; the ActiveRow and ActiveCol values only decide whether this step is
            ' reached.
            SendKeys.Send("%{Down}")
            gSheetView = Nothing
        Catch ex As Exception
            ErrLog2("간식코드 keydown이벤트 관련 - " & ex.Message, True)
        End Try

        ds.Clear()
        Sprinput = 3
    End Function

    ''' <summary>
    ''' Copies a gsm row into a gsmRecord, including gsm_chamgo, so the row must carry every column
    ''' that GsmSql selects.
    ''' </summary>
    Friend Function GsmStructure(ByVal dR As DataRow) As gsmRecord
        GsmStructure.Code = dR("gsm_code") & ""
        GsmStructure.Myung = dR("gsm_myung") & ""
        GsmStructure.Su = dR("gsm_su")
        GsmStructure.Danga = dR("gsm_danga")
        GsmStructure.Gubun = dR("gsm_gubun") & ""
        GsmStructure.sYmd = dR("gsm_symd") & ""
        GsmStructure.eYmd = dR("gsm_eymd") & ""
        GsmStructure.Jungji = dR("gsm_jungji") & ""
        GsmStructure.Chamgo = dR("gsm_chamgo") & ""
    End Function
    ''' <summary>
    ''' Returns whether a wj row exists for the chart and, when it does, sets Suname to its trimmed
    ''' name; Suname is left as it was when the chart is unknown.
    ''' </summary>
    Friend Function WjSeek(ByVal Chart As String, Optional ByRef Suname As String = "") As Boolean
        Dim BuildQuery As String
        Dim DQ As DataTable
        BuildQuery = " SELECT wj_suname FROM wj "
        BuildQuery = BuildQuery & " WHERE wj_chart = @chart "
        DQ = ParamSelect(BuildQuery, "@chart", Chart)
        If DQ.rows.count = 0 Then
            WjSeek = False
        Else
            Suname = Trim(DQ.rows(0).Item("wj_suname") & "")
            WjSeek = True
        End If
        DQ = Nothing
    End Function
    ''' <summary>
    ''' Builds the gsm query text. gIndex 0 keeps rows valid on gsmR.Ymd, 1 keeps rows not yet
    ''' started, already ended or already stopped, and 2 keeps all. A blank Ymd means today. Code,
    ''' kind and name are optional filters, and sYmd applies only together with Code. Values are
    ''' escaped with MySqlHelper.EscapeString because they are concatenated into the text.
    ''' </summary>
    Friend Function GsmSql(ByVal gIndex As Integer, Optional ByVal gsmR As gsmRecord = Nothing) As String
        Dim BQ As String
        If Trim(gsmR.Ymd) = "" Then
            gsmR.Ymd = Format(Date.Now, "yyyyMMdd")
        End If
        gsmR.Ymd = MySqlHelper.EscapeString(gsmR.Ymd)
        BQ = " SELECT gsm_code, gsm_myung, gsm_danga, gsm_chamgo, gsm_gubun, gsm_su, gsm_symd, gsm_eymd, gsm_jungji FROM gsm "
        BQ = BQ & " WHERE  1=1 "
        Select Case gIndex
            Case 0
                BQ = BQ & " AND ((( gsm_symd <= '" & gsmR.Ymd & "' AND gsm_eymd = '' )" &
                          " OR " &
                          " ( gsm_symd <= '" & gsmR.Ymd & "' AND gsm_eymd <> '' AND gsm_eymd >= '" & gsmR.Ymd & "')) "
                BQ = BQ & " AND (gsm_jungji ='' OR gsm_jungji > '" & gsmR.Ymd & "')) "
            Case 1
                ' Index 1 is the exact opposite of index 0: a start after Ymd, an end before it,
                ' or a stop date on or before it.
                BQ = BQ & " AND ( gsm_symd > '" & gsmR.Ymd & "'" &
                          " OR " &
                          " ( gsm_symd <= '" & gsmR.Ymd & "' AND gsm_eymd <> '' AND gsm_eymd < '" & gsmR.Ymd & "') "
                BQ = BQ & " OR (gsm_jungji <> '' AND gsm_jungji <= '" & gsmR.Ymd & "')) "
            Case 2
                '사용과 사용중지 구분없이
        End Select
        If Trim(gsmR.Code) <> "" Then
            BQ = BQ & " AND gsm_code = '" & MySqlHelper.EscapeString(gsmR.Code) & "' "
            If Trim(gsmR.sYmd) <> "" Then
                BQ = BQ & " AND gsm_symd = '" & MySqlHelper.EscapeString(gsmR.sYmd) & "' "
            End If
        End If
        If Trim(gsmR.Gubun) <> "" Then
            BQ = BQ & " AND gsm_gubun = '" & MySqlHelper.EscapeString(gsmR.Gubun) & "' "
        End If
        If Trim(gsmR.Myung) <> "" Then
            BQ = BQ & " AND gsm_myung LIKE '%" & MySqlHelper.EscapeString(gsmR.Myung) & "%' "
        End If
        If gIndex = 1 Or gIndex = 2 Then
            ' For indexes 1 and 2, grouping folds the several date ranges of one code and kind
            ' into a single row, so each code appears once in the list.
            BQ = BQ & " GROUP BY gsm_code, gsm_gubun  "
        End If
        BQ = BQ & " ORDER BY gsm_gubun, gsm_code, gsm_symd DESC "
        GsmSql = BQ
    End Function

    ''' <summary>
    ''' Maps each bsbase station code with index 0 to its name, with both trimmed. Dictionary.Add
    ''' throws on a repeated code, so the codes must be unique after trimming.
    ''' </summary>
    Friend Function SetWardStation_Dictionary() As Dictionary(Of String, String)
        '지역코드에따른 병동코드를 얻기위한 딕셔너리
        SetWardStation_Dictionary = New Dictionary(Of String, String)
        Dim BQ As String
        Dim DQ As DataTable
        BQ = " SELECT bsb_station, bsb_stationname FROM bsbase "
        BQ = BQ & " WHERE bsb_index = 0 "
        DQ = My_SELECT(myCon, BQ, WSREC.DBDir)
        If DQ.Rows.Count > 0 Then
            Dim dr As DataRow
            For Each dr In DQ.Rows
                SetWardStation_Dictionary.Add(Trim(dr(0)), Trim(dr(1)))
            Next dr
        End If
        DQ = Nothing
    End Function

    ''' <summary>
    ''' Treats the first three characters of BsCode as the station and the next four as the room.
    ''' For example, "ABC1234" with "ABC" mapped to "W" gives "W 1234호". An unknown station gives an
    ''' empty string.
    ''' </summary>
    Friend Function WardStationSeek(ByVal BsCode As String, ByVal DicWard As Dictionary(Of String, String)) As String
        '병동코드로 병동명 구하기
        If DicWard.Keys.Contains(Mid(BsCode, 1, 3)) Then
            WardStationSeek = DicWard.Item(Mid(BsCode, 1, 3)) & " " & Mid(BsCode, 4, 4) & "호"
        Else
            WardStationSeek = ""
        End If
    End Function

    ''' <summary>
    ''' The kind is compared with the number 2, and VB converts the text "2", so only that kind
    ''' takes its note from Chamgo. The row is then inserted, or updated with Gcjm_Update_Query's
    ''' defaults, which mark it live and rewrite the note. gcjR is a copy, so the caller's record
    ''' keeps its own note.
    ''' </summary>
    Friend Sub GcjmSave(ByVal gcjR As gcjRecord, Optional ByVal Chamgo As String = "")
        '센터일보 gcjm 저장
        If gcjR.Gubun = 2 Then
            gcjR.mChamgo = (GetStr(Chamgo, 0))
        End If
        ' Existence is tested on date, kind and number, so a number already used by another chart
        ' sends this record to the update, whose match includes the chart.
        If GcjmExist(gcjR.Ymd, gcjR.Gubun, gcjR.Chart, gcjR.Num) = False Then
            Gcjm_Insert_Query(gcjR)
        Else
            Gcjm_Update_Query(gcjR)
        End If
    End Sub

    ''' <summary>
    ''' Returns the name of the user who last updated the record, or of the user who inserted it
    ''' when there was no update, or an empty string when neither is set.
    ''' </summary>
    Friend Function GetCheoriUser(ByVal gcjR As gcjRecord) As String
        Dim CheoriUser As String = ""
        Dim CheoriUserName As String = ""
        If gcjR.UpUser <> "" Then
            CheoriUser = gcjR.UpUser
        ElseIf gcjR.InUser <> "" Then
            CheoriUser = gcjR.InUser
        End If
        If CheoriUser <> "" Then
            CheoriUserName = userNameSeek(CheoriUser)
        End If
        GetCheoriUser = CheoriUserName
    End Function
End Module
