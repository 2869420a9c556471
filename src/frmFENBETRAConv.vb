' Runs one of two jobs on the gcj table once the form is shown, chosen by ConvIndex, which the
' caller sets beforehand. Index 0 copies every gcj row into a backup table stamped with the day's
' date. Index 1 works through unconverted rows for gubun "1" and then "2". Each row gets a code
' group from ConvGsmGubun when it has none, and a number from the running counter checked by
' Gcj_NumQuery; Conv_Gcjm then builds gcjm entries from the renumbered rows. All steps share myCon
' and report progress through bar and pnlInfo, and the form disposes itself after a job returns
' normally.
Imports pelnodexModCommon

Public Class frmFENBETRAConv
    '////////////////////////////////////
    '// 간식비 데이터 변환..
    '////////////////////////////////////
    Public ConvIndex As Integer = -1

    ''' <summary>
    ''' The same string value is used both to add this message to LogoutTimerMessageList and to
    ''' remove it.
    ''' </summary>
    Dim ConvMsg As String = "간식비 데이터 변환중입니다.."

    Private Sub frm간식비변환_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Shown fires after the form is painted, so the progress controls are visible while the
        ' job runs on the UI thread.
        Select Case ConvIndex
            Case 0
                GcjBackup()
            Case 1
                ' The Contains check keeps the message from being listed twice, and the Finally
                ' removes it even when Conv throws.
                If modCommon.LogoutTimerMessageList.Contains(ConvMsg) = False Then
                    modCommon.LogoutTimerMessageList.Add(ConvMsg)
                End If

                Try
                    Conv()
                Finally
                    If LogoutTimerMessageList.Contains(ConvMsg) = True Then
                        LogoutTimerMessageList.Remove(ConvMsg)
                    End If
                End Try
        End Select

        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Doubles backslashes, then single quotes, so the result can sit inside a single-quoted
    ''' literal: O'Ne\il becomes O''Ne\\il.
    ''' </summary>
    Private Function EscapeSql(ByVal value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    Private Sub GcjBackup()
        Dim SQL As String
        Dim dt As DataTable
        Dim gcjR As gcjRecord = Nothing
        Dim TCnt As Integer
        Dim DoneCnt As Integer
        ' A second backup on the same day drops and rebuilds that day's table.
        Dim BackupDT As String = Format(Date.Now, "yyyyMMdd")

        pnlInfo.Text = "백업데이터 생성 중..."
        bar.Value = 0 : bar.Text = "0%"
        Me.Refresh()

        Try

            ' SHOW CREATE TABLE returns the table name in column 0 and the full DDL text in column
            ' 1.
            SQL = " SHOW CREATE TABLE gcj "
            dt = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

            If dt.Rows.Count = 0 Then
                dt = Nothing : Exit Sub
            End If

            If IsDBNull(dt.Rows(0)(1)) = False Then


                SQL = " DROP TABLE IF EXISTS `gcj_backup" & BackupDT & "` "
                My_EXECUTE(myCon, SQL, "test")

                SQL = dt.Rows(0)(1)

                ' A count of 1 renames only the first occurrence, the table header, so columns,
                ' keys and table options are copied unchanged.
                SQL = Replace(SQL, "CREATE TABLE `gcj` ", "CREATE TABLE IF NOT EXISTS `gcj_backup" & BackupDT & "` ", 1)
                My_EXECUTE(myCon, SQL, "test")
            End If
            dt = Nothing

            ' The column order here fixes the dr indexes 0 to 19 read below.
            SQL = " SELECT gcj_chart  , gcj_ibymd, gcj_gubun, gcj_ymd   , gcj_dup   , gcj_code      , gcj_myung, " &
                  "       gcj_su     , gcj_danga, gcj_kumak, gcj_kwange, gcj_bohoja, gcj_suname    , gcj_username, " &
                  "       gcj_ingubun, gcj_num  , gcj_etc1 , gcj_etc2  , gcj_etc3  , gcj_sunapgubun FROM gcj "
            dt = modCommon.My_SELECT(myCon, SQL, WSREC.DBDir)

            If dt.Rows.Count > 0 Then
                TCnt = dt.Rows.Count
                For Each dr As DataRow In dt.Rows

                    ' Appending "" turns DBNull into an empty string; the CInt and CDbl
                    ' conversions have no such guard, and a null there jumps to the Catch and ends
                    ' the backup part way.
                    gcjR.Chart = dr(0) & ""
                    gcjR.IbYmd = dr(1) & ""
                    gcjR.Gubun = dr(2) & ""
                    gcjR.Ymd = dr(3) & ""
                    gcjR.Dup = CInt(dr(4))
                    gcjR.Code = dr(5) & ""
                    gcjR.Myung = dr(6) & ""
                    gcjR.Su = CInt(dr(7))
                    gcjR.Danga = CDbl(dr(8))
                    gcjR.Kumak = CDbl(dr(9))
                    gcjR.Kwange = dr(10) & ""
                    gcjR.bohoja = dr(11) & ""
                    gcjR.SuName = dr(12) & ""
                    gcjR.UserName = dr(13) & ""
                    gcjR.InGubun = dr(14) & ""
                    gcjR.Num = dr(15) & ""
                    gcjR.Etc1 = dr(16) & ""
                    gcjR.Etc2 = dr(17) & ""
                    gcjR.Etc3 = dr(18) & ""
                    gcjR.SunapGubun = dr(19) & ""

                    SQL = " INSERT INTO gcj_backup" & BackupDT & "( "
                    SQL &= " gcj_chart , gcj_ibymd , gcj_gubun , gcj_ymd     , gcj_dup, "
                    SQL &= " gcj_code  , gcj_myung , gcj_su    , gcj_danga   , gcj_kumak, "
                    SQL &= " gcj_kwange, gcj_bohoja, gcj_suname, gcj_username, gcj_ingubun, "
                    SQL &= " gcj_num   , gcj_etc1  , gcj_etc2  , gcj_etc3    , gcj_sunapgubun ) "
                    SQL &= " VALUES ( "
                    ' Dup, Su, Danga and Kumak are written without quotes as numeric literals;
                    ' every text field goes through EscapeSql.
                    SQL &= " '" & EscapeSql(gcjR.Chart) & "', '" & EscapeSql(gcjR.IbYmd) & "', '" & EscapeSql(gcjR.Gubun) & "', '" & EscapeSql(gcjR.Ymd) & "', " & gcjR.Dup & ", "
                    SQL &= " '" & EscapeSql(gcjR.Code) & "', '" & EscapeSql(gcjR.Myung) & "', " & gcjR.Su & ", " & gcjR.Danga & ", " & gcjR.Kumak & ", "
                    SQL &= " '" & EscapeSql(gcjR.Kwange) & "', '" & EscapeSql(gcjR.bohoja) & "', '" & EscapeSql(gcjR.SuName) & "', '" & EscapeSql(gcjR.UserName) & "', '" & EscapeSql(gcjR.InGubun) & "', "
                    SQL &= " '" & EscapeSql(gcjR.Num) & "', '" & EscapeSql(gcjR.Etc1) & "', '" & EscapeSql(gcjR.Etc2) & "', '" & EscapeSql(gcjR.Etc3) & "', '" & EscapeSql(gcjR.SunapGubun) & "' )"
                    My_EXECUTE(myCon, SQL, "test")

                    DoneCnt = DoneCnt + 1
                    ' With three rows, the first row gives 1 / 3 * 100 = 33.3, shown as 33%. TCnt
                    ' cannot be zero here because the empty case was skipped.
                    bar.Value = CInt(DoneCnt / TCnt * 100) : bar.Text = CStr(CInt(DoneCnt / TCnt * 100)) & "%"
                Next
            End If
            dt = Nothing
        Catch ex As Exception
            dt = Nothing
            ' Rows already copied stay in the backup table; only the remaining rows are lost.
            ErrLog2("변환 전 백업 - " & ex.Message, True)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Conv_Gcjm reads the gcj_num values written by the two Conv_gcj passes, so it must run last.
    ''' </summary>
    Sub Conv()

        Conv_gcj("1")
        Conv_gcj("2")
        Conv_Gcjm()

    End Sub

    Private Sub Conv_Gcjm()
        Dim dt As DataTable = Nothing
        Dim SQL As String
        Dim gcjmR As gcjRecord = Nothing

        Dim TCnt As Integer
        Dim DoneCnt As Integer

        bar.Value = 0 : bar.Text = "0%"
        pnlInfo.Text = "명단 구성 중..."
        Me.Refresh()

        Try

            ' Yields one row per chart, ibymd, gubun and ymd combination; gcj_num comes from one
            ' row of each group.
            SQL = " SELECT gcj_chart, gcj_ibymd, gcj_ymd, gcj_gubun, gcj_num FROM gcj "
            SQL &= " GROUP BY gcj_chart, gcj_ibymd, gcj_gubun, gcj_ymd "
            SQL &= " ORDER BY gcj_ymd, gcj_chart, gcj_gubun "
            dt = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

            If dt.Rows.Count > 0 Then
                TCnt = dt.Rows.Count
                For Each dr As DataRow In dt.Rows
                    Application.DoEvents()
                    gcjmR.Chart = Trim(dr(0) & "")
                    gcjmR.IbYmd = Trim(dr(1) & "")
                    gcjmR.Ymd = Trim(dr(2) & "")

                    ' ItWjQuery returns a whole new record that replaces gcjmR, so Gubun, Num, Dc
                    ' and DateNow must be set after this call or they would be lost.
                    gcjmR = modFENBETRA.ItWjQuery(gcjmR.Chart, gcjmR.IbYmd, gcjmR.Ymd)

                    gcjmR.Gubun = Trim(dr(3) & "")
                    gcjmR.Num = Trim(dr(4) & "")
                    gcjmR.Dc = 0
                    gcjmR.DateNow = Format(Date.Now, "yyyyMMddHHmmss")

                    ' Skips the insert when gcjm already has this gubun, ymd and num, so repeating
                    ' the conversion adds no duplicates.
                    SQL = " SELECT gcjm_gubun FROM gcjm "
                    SQL &= " WHERE gcjm_gubun = '" & EscapeSql(gcjmR.Gubun) & "' "
                    SQL &= " AND gcjm_ymd = '" & EscapeSql(gcjmR.Ymd) & "' "
                    SQL &= " AND gcjm_num = '" & EscapeSql(gcjmR.Num) & "' "
                    If modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir).Rows.Count = 0 Then
                        modFENBETRA.Gcjm_Insert_Query(gcjmR, True)
                    End If

                    DoneCnt = DoneCnt + 1
                    bar.Value = CInt(DoneCnt / TCnt * 100) : bar.Text = CStr(CInt(DoneCnt / TCnt * 100)) & "%"
                Next
            End If
        Catch ex As Exception
            ' An error ends the grouping; gcjm rows inserted before it remain.
            ErrLog2("Gcjm변환 관련 - " & ex.Message, True)
            Exit Sub
        End Try
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Adjusts the ByRef Num. If no row of the same ymd and gubun uses Num, it is kept. If this
    ''' chart holds it, the chart's stored value is kept. Otherwise Num becomes one more than the
    ''' highest number used by other charts that day. For example, chart A proposes 3, chart B
    ''' already holds 3, and the others' highest is 5, so Num becomes 6.
    ''' </summary>
    Private Sub Gcj_NumQuery(ByVal gcjR As modFENBETRA.gcjRecord, ByRef Num As String)

        Dim QueryText As String
        Dim dt As DataTable
        Dim ChkRows() As DataRow

        Dim ReNum = Sub(Ymd As String, Gubun As String, Chart As String, ByRef Number As String)
                        ' Multiplying by 1 compares numbers rather than text, so 10 ranks above 9;
                        ' ifnull gives 0 when nothing matches, which makes the new number 1.
                        QueryText = " SELECT ifnull(MAX(gcj_num * 1), 0) FROM gcj "
                        QueryText &= " WHERE (gcj_num * 1) > 0 "
                        QueryText &= " AND gcj_ymd = '" & EscapeSql(Ymd) & "' "
                        QueryText &= " AND gcj_gubun = '" & EscapeSql(Gubun) & "' "
                        QueryText &= " AND gcj_chart <> '" & EscapeSql(Chart) & "' "

                        Dim maxDt As DataTable = modCommon.My_SELECT(modCommon.myCon, QueryText, modCommon.WSREC.DBDir)

                        If maxDt.Rows.Count > 0 Then
                            Number = Val(maxDt.Rows(0)(0)) + 1
                        End If
                        maxDt = Nothing
                    End Sub

        QueryText = " SELECT gcj_chart, gcj_num FROM gcj "
        QueryText &= " WHERE (gcj_num * 1) > 0 "
        QueryText &= " AND gcj_ymd = '" & EscapeSql(gcjR.Ymd) & "' "
        QueryText &= " AND gcj_gubun = '" & EscapeSql(gcjR.Gubun) & "' "
        QueryText &= " AND gcj_num = '" & EscapeSql(Num) & "' "
        QueryText &= " ORDER BY gcj_num DESC "

        dt = modCommon.My_SELECT(modCommon.myCon, QueryText, modCommon.WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing : Exit Sub
        End If

        ' DataTable.Select uses its own filter syntax, so only quotes are doubled here rather than
        ' calling EscapeSql.
        ChkRows = dt.Select(" gcj_chart = '" & Replace(gcjR.Chart, "'", "''") & "' ")
        If ChkRows.Length = 0 Then
            ReNum(gcjR.Ymd, gcjR.Gubun, gcjR.Chart, Num)
        Else
            Num = ChkRows(0)("gcj_num") & ""
            If IsNumeric(Num) = False Then
                ReNum(gcjR.Ymd, gcjR.Gubun, gcjR.Chart, Num)
            End If
        End If
        dt = Nothing

    End Sub
    Private Sub Conv_gcj(ByVal Gubun As String)
        Dim dt As DataTable = Nothing
        Dim SQL As String
        Dim gcjR As gcjRecord = Nothing

        Dim TCnt As Integer
        Dim DoneCnt As Integer
        Dim Chart As String = ""
        Dim Ymd As String = ""
        ' Num carries across rows. Rows for the same date and chart keep it, a new chart on the
        ' same date adds one, and a new date resets it. Rows (d1,A), (d1,A), (d1,B), (d2,C) give
        ' 1, 1, 2, 1 before Gcj_NumQuery adjusts them.
        Dim Num As String = "1"
        ' Every row updated in this pass gets the same stamp.
        Dim InDate As String = Format(Date.Now, "yyyyMMddHHmmss")
        Dim Dup As Integer

        bar.Value = 0 : bar.Text = "0%"

        If Gubun = "1" Then
            pnlInfo.Text = "입금데이터 변환 중..."
        ElseIf Gubun = "2" Then
            pnlInfo.Text = "지급데이터 변환 중..."
        End If

        Me.Refresh()

        SQL = " SELECT gcj_chart, gcj_ibymd, gcj_gubun, gcj_ymd, gcj_num, gcj_dup, gcj_code, gcj_myung, gcj_codegubun, gcj_indate, gcj_etc3 FROM gcj "
        SQL &= " WHERE gcj_gubun = '" & EscapeSql(Gubun) & "' "
        ' Converted rows get a non-empty gcj_indate below, so a later run picks up only rows not
        ' yet converted.
        SQL &= " AND gcj_indate = '' "
        ' LPAD pads numbers to five characters, so "2" sorts before "10" within a chart.
        SQL &= " ORDER BY gcj_ymd, gcj_chart, LPAD(gcj_num,5 , '00000'), gcj_dup "
        dt = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing : Exit Sub
        End If


        TCnt = dt.Rows.Count

        For Each dr As DataRow In dt.Rows

            gcjR.Chart = dr(0) & ""
            gcjR.IbYmd = dr(1) & ""
            gcjR.Gubun = dr(2) & ""
            gcjR.Ymd = dr(3) & ""
            gcjR.Num = dr(4) & ""
            gcjR.Dup = CInt(dr(5))
            gcjR.Code = dr(6) & ""
            gcjR.Myung = dr(7) & ""
            gcjR.CodeGubun = dr(8) & ""
            gcjR.InDate = dr(9) & ""
            gcjR.Etc3 = dr(10) & ""

            ' A stored CodeGubun is kept. Otherwise Etc3 is used, and only when that is also blank
            ' is the gsm table consulted.
            If Trim(gcjR.CodeGubun) = "" Then
                If Trim(gcjR.Etc3) = "" Then
                    gcjR.CodeGubun = ConvGsmGubun(gcjR.Code, gcjR.Myung)
                Else
                    gcjR.CodeGubun = gcjR.Etc3
                End If
            End If

            ' Num may already have been changed by Gcj_NumQuery on an earlier row, and that
            ' adjusted value is the base for this increment.
            If Ymd = gcjR.Ymd And Chart <> gcjR.Chart Then
                Num = CDbl(Num) + 1
            ElseIf Ymd <> gcjR.Ymd Then
                Num = CStr(1)
            End If

            Gcj_NumQuery(gcjR, Num)

            If gcjR.InDate = "" Then
                Try
                    SQL = " UPDATE gcj SET "
                    If Gubun = "1" Then
                        ' For gubun 1, a five-character old number moves into gcj_dup as a number,
                        ' so "00012" is stored as 12.
                        If Len(gcjR.Num) = 5 Then
                            SQL &= " gcj_dup = '" & Val(gcjR.Num) & "', "
                        End If
                    ElseIf Gubun = "2" Then
                        SQL &= " gcj_codegubun = '" & EscapeSql(gcjR.CodeGubun) & "', "
                    End If

                    SQL &= " gcj_num = '" & EscapeSql(Num) & "', "
                    SQL &= " gcj_indate = '" & InDate & "' "
                    SQL &= " WHERE 1=1 "
                    SQL &= " AND gcj_chart = '" & EscapeSql(gcjR.Chart) & "' "
                    SQL &= " AND gcj_ibymd = '" & EscapeSql(gcjR.IbYmd) & "' "
                    SQL &= " AND gcj_gubun = '" & EscapeSql(gcjR.Gubun) & "' "
                    SQL &= " AND gcj_ymd = '" & EscapeSql(gcjR.Ymd) & "' "
                    ' The WHERE uses the num and dup read from the row, so it finds the row by its
                    ' values before this update.
                    SQL &= " AND gcj_num = '" & EscapeSql(gcjR.Num) & "' "
                    SQL &= " AND gcj_dup = '" & gcjR.Dup & "' "
                    modCommon.My_EXECUTE(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
                Catch ex As Exception
                    ' For gubun 1 the failed update is retried with a gcj_dup value that DupQuery
                    ' supplies through Dup; for gubun 2 the error is only logged.
                    If CDbl(Gubun) = 1 Then
                        modFENBETRA.DupQuery(Dup, gcjR.Ymd, gcjR.Chart, Gubun)
                        ' Cuts the text up to and including the space before "gcj_num", dropping
                        ' any gcj_dup clause, and puts a SET of the new dup in its place. The
                        ' gcj_num, gcj_indate and WHERE parts are kept. An error in this retry is
                        ' not caught here and leaves Conv_gcj.
                        SQL = Replace(SQL, Strings.Left(SQL, InStr(SQL, " gcj_num", CompareMethod.Text)), "UPDATE gcj SET gcj_dup = '" & Dup & "', ", 1)
                        modCommon.My_EXECUTE(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
                    Else
                        ErrLog2("지급데이터 변환 - " & ex.Message, True)
                    End If
                    Exit Try
                End Try
            End If

            Chart = gcjR.Chart : Ymd = gcjR.Ymd

            DoneCnt = DoneCnt + 1
            ' The date is shown with dashes, so 12345678 appears as "1234-56-78 / " followed by
            ' the chart.
            bar.Value = CInt(DoneCnt / TCnt * 100) : bar.Text = CStr(CInt(DoneCnt / TCnt * 100)) & "% (" & Format(Val(gcjR.Ymd), "0000-00-00 / ") & gcjR.Chart & ")"
            ' Lets the form repaint the progress bar between rows.
            Application.DoEvents()
        Next

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Returns "03" when gsm has no row for the code, and that row's gsm_gubun when there is
    ''' exactly one. With several rows, it uses the row whose gsm_myung equals the trimmed Myung if
    ''' exactly one matches; otherwise it falls back to the first row's gubun.
    ''' </summary>
    Private Function ConvGsmGubun(ByVal Code As String, ByVal Myung As String) As String
        Dim SQL As String
        Dim dt As DataTable

        SQL = " SELECT * FROM gsm "
        SQL &= " WHERE gsm_code = '" & EscapeSql(Code) & "' "
        dt = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing
            ConvGsmGubun = "03"
        Else

            Dim Gubun As String = Trim(dt.Rows(0)("gsm_gubun") & "")
            Dim chkRows() As DataRow

            If dt.Rows.Count = 1 Then
                ConvGsmGubun = Gubun : dt = Nothing : Exit Function
            End If

            chkRows = dt.Select(" gsm_myung = '" & Replace(Trim(Myung), "'", "''") & "' ")
            If chkRows.Length = 1 Then
                Gubun = chkRows(0)("gsm_gubun") & ""
                ConvGsmGubun = Gubun : dt = Nothing : Exit Function
            End If

            ConvGsmGubun = Gubun
            dt = Nothing
        End If
    End Function

End Class
