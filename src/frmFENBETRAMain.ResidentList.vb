' Fills the sprData grid for the date picked in dtiYmd and passes the chosen row to the entry
' sheet. The grid's three sheets hold the residents present on that date, the same residents
' grouped under ward and station rows, and that date's gcjm payment entries. SprDataQuery is the
' entry point: it calls PayChk once to find charts with payments, builds SQL through ItQuery,
' turns each row into an itRecord with itStructure, and writes cells into the sheet picked by
' ActiveSheet. sprData_CellDoubleClick reads back the column positions written there, so the two
' must change together.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports mimeVia.modFENBETRA
Imports pelnodexModCommon.modCommon

Partial Public Class frmFENBETRAMain
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value can sit inside a quoted SQL literal, e.g.
    ''' O'Neil becomes O''Neil; Nothing is returned unchanged.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        If Value Is Nothing Then Return Value
        Return Replace(Replace(Value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Builds and returns the resident query text rather than running it; Gubun chooses both the
    ''' extra filter and the sort, and an unknown Gubun adds no filter.
    ''' </summary>
    Public Function ItQuery(ByVal Gubun As String, Optional ByVal Code As String = "",
                       Optional ByVal Ymd As String = "", Optional ByVal TreeviewQuery As Boolean = False) As Object

        ' A blank date falls back to the date picker, so callers that omit Ymd query the day on
        ' screen.
        If Trim(Ymd) = "" Then Ymd = Format(dtiYmd.Value, "yyyyMMdd")
        Code = SqlText(Code)
        Ymd = SqlText(Ymd)
        Dim SQL As String

        SQL = " SELECT DISTINCT it_chart, it_bscode, it_suname, it_ibymd, it_teymd, it_sex, it_birthday FROM it, ich "
        SQL += " WHERE it_chart = ch_chart "
        SQL += " AND it_ibymd = ch_ibymd "
        ' Residents whose it_gubun is not '2' are shown on every day from admission on, while
        ' it_gubun '2' rows are shown only while Ymd lies between it_ibymd and it_teymd, both ends
        ' included.
        SQL += " AND (( it_gubun <> '2' AND it_ibymd <= '" & Ymd & "' )  "
        SQL += " OR ( it_gubun = '2' AND it_ibymd <= '" & Ymd & "' AND it_teymd >= '" & Ymd & "' )) " '퇴원환자는 일자별로 다르게 표기 퇴원 후에는 표시하지 않음
        ' This is a string comparison, so it keeps ch_jabo values that sort before '2', such as
        ' '0' and '1'.
        SQL += " AND ch_jabo < '2' "

        Select Case Gubun
            Case "차트"
                SQL += " AND it_chart >= '" & Code & "' "
            Case "차트="
                SQL += " AND it_chart = '" & Code & "' "
            Case "병실"
                ' The room filter matches the code anywhere in it_bscode, while the name filter
                ' below matches only a prefix.
                SQL += " AND it_bscode LIKE '%" & Code & "%' "
            Case "수진자명"
                SQL += " AND it_suname LIKE '" & Code & "%' "
            Case "입원일자"
                SQL += " AND it_ibymd >= '" & Code & "' "
            Case "생년월일"
                SQL += " AND it_birthday >= '" & Code & "' "
        End Select

        ' Tree mode sorts by the first seven characters of it_bscode, which keeps each ward and
        ' station together for the grouping loop in SprDataQuery.
        If TreeviewQuery Then '트리뷰일 때
            SQL += " ORDER BY LEFT(it_bscode, 7) ASC, it_chart ASC "
            ItQuery = SQL
        Else '메인화면
            Select Case Gubun
                Case "차트"
                    SQL += " ORDER BY it_chart ASC "
                Case "병실"
                    SQL += " ORDER BY it_bscode ASC "
                Case "입원일자"
                    SQL += " ORDER BY it_ibymd ASC "
                Case "생년월일"
                    SQL += " ORDER BY it_birthday ASC"
                ' "차트=" and "수진자명" have no sort of their own here and fall to room order.
                Case Else
                    SQL += " ORDER BY it_bscode ASC "
            End Select
            ItQuery = SQL
        End If

    End Function

    ''' <summary>
    ''' itR is ByRef and gets a fresh itRecord on every call, so a caller reusing one variable never
    ''' carries fields over from the previous row; a DBNull column leaves that field at its default.
    ''' </summary>
    Public Sub itStructure(ByVal dR As DataRow, ByRef itR As Object, Optional ByVal CurYmd As String = "")

        'it table Record를 상수화 선언

        itR = New itRecord

        ' CurYmd is the reference date for the age; when omitted it is the date picker's value.
        If CurYmd = "" Then CurYmd = Format(dtiYmd.Value, "yyyyMMdd")

        If IsDBNull(dR("it_suname")) = False Then itR.SuName = Trim(dR("it_suname"))
        If IsDBNull(dR("it_chart")) = False Then itR.Chart = Trim(dR("it_chart"))
        If IsDBNull(dR("it_ibymd")) = False Then itR.ibYmd = Trim(dR("it_ibymd"))
        If IsDBNull(dR("it_teymd")) = False Then itR.teYmd = Trim(dR("it_teymd"))
        If IsDBNull(dR("it_bscode")) = False Then itR.BsCode = Trim(dR("it_bscode"))
        If IsDBNull(dR("it_sex")) = False Then itR.Sex = Trim(dR("it_sex"))
        ' AgeCalculate's result is split on spaces and only the first token goes through Val, so
        ' Nai holds just the leading number.
        If IsDBNull(dR("it_birthday")) = False Then
            '생년월일이 있을 경우에만 계산
            itR.Nai = Val(Split(AgeCalculate(CurYmd, dR("it_birthday")), " ")(0))
            itR.Birthday = Trim(dR("It_birthday"))
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the sheet at ActiveSheet for the picker date and returns True on success; when
    ''' FocusChart matches a row's chart, that row becomes active and is scrolled into view.
    ''' </summary>
    Public Function SprDataQuery(ByVal Gubun As String, Optional ByVal Code As String = "", Optional ByVal ActiveSheet As Integer = 0, Optional ByVal FocusChart As String = "") As Object

        Dim itR As New itRecord

        Dim tmpTable As System.Data.DataTable
        Dim SQL As String, itYmd As String
        Dim curWard As String = ""

        itYmd = Format(dtiYmd.Value, "yyyyMMdd")

        SprDataQuery = True

        ' Fetched once, before the sheet loop, so each row's payment check is an in-memory
        ' DataTable.Select and not a new query.
        Dim PayChkDT = PayChk(itYmd) '수납이 들어와 있다면

        ' R is the next sheet row to write; it starts at 0 and only one Case runs per call.
        Dim R As Integer

        Try

            With sprData.Sheets(ActiveSheet)

                Select Case ActiveSheet
                    Case 0
                        SQL = ItQuery(Gubun, Code)
                        tmpTable = My_SELECT(pelnodexModCommon.modCommon.myCon, SQL, WSREC.DBDir)

                        ' The sheet is emptied before the row check, so a query with no results
                        ' leaves a blank sheet.
                        .RowCount = 0
                        If tmpTable.Rows.Count = 0 Then
                            tmpTable = Nothing
                            ' False is returned when the query finds no rows or an error is caught.
                            SprDataQuery = False
                            Exit Function
                        End If

                        ' Sheet 0 gets one grid row per result row, so its rows can be sized up
                        ' front; sheet 1 grows row by row because header rows are inserted.
                        .RowCount = tmpTable.Rows.Count

                        For Each dR As DataRow In tmpTable.Rows
                            itStructure(dR, itR, itYmd)

                            ' A nine-character room code is shown as 3/4/2 characters, e.g.
                            ' 101020301 becomes 101/0203/01; other lengths leave the cell empty.
                            If Len(itR.BsCode) = 9 Then .Cells(R, 1).Value = Strings.Left(itR.BsCode, 3) & "/" & Mid(itR.BsCode, 4, 4) & "/" & Strings.Right(itR.BsCode, 2)
                            .Cells(R, 2).Value = itR.Chart
                            .Cells(R, 3).Value = itR.SuName
                            .Cells(R, 4).Value = itR.Sex
                            .Cells(R, 5).Value = itR.Nai

                            If Len(itR.Birthday) = 8 Then .Cells(R, 6).Value = Strings.Left(itR.Birthday, 4) & "-" & Mid(itR.Birthday, 5, 2) & "-" & Mid(itR.Birthday, 7, 2)
                            If Len(itR.ibYmd) = 8 Then .Cells(R, 7).Value = Strings.Left(itR.ibYmd, 4) & "-" & Mid(itR.ibYmd, 5, 2) & "-" & Mid(itR.ibYmd, 7, 2)
                            ' The discharge color is applied after the admission color, so a
                            ' resident admitted and discharged on the same date shows the
                            ' discharge color.
                            If itR.ibYmd = itYmd Then '입원자
                                .Rows(R).BackColor = ColorTranslator.FromOle(&H99D687)
                            End If
                            If itR.teYmd = itYmd Then '퇴원자
                                .Rows(R).BackColor = ColorTranslator.FromOle(RGB(223, 202, 145))
                            End If

                            ' Blue text marks a resident who has a payment entry on this date.
                            If PayChkDT.Select("gcjm_chart = '" & itR.Chart & "' AND gcjm_ymd = '" & itYmd & "' ").Count > 0 Then
                                .Rows(R).ForeColor = Color.Blue
                            End If

                            If FocusChart <> "" Then
                                If FocusChart = itR.Chart Then
                                    .SetActiveCell(R, 0)
                                    ' Scrolling to three rows above the match leaves some context
                                    ' visible over the focused row.
                                    sprData.SetViewportTopRow(0, R - 3)
                                End If
                            End If

                            R = R + 1
                        Next
                    ' Ward view: each new ward adds a header row in column 0, each new station
                    ' within it adds a header row in column 1, and every resident row carries its
                    ' ward and station in the Tag of columns 0 and 1.
                    Case 1 '병동그룹
                        Dim aWard As String, aStation As String = "", bStation As String = ""
                        Dim WD As Dictionary(Of String, String)
                        Dim tmpWD As String

                        WD = SetWardStation_Dictionary()
                        SQL = ItQuery(Gubun, Code, , True)
                        tmpTable = My_SELECT(pelnodexModCommon.modCommon.myCon, SQL, WSREC.DBDir)

                        .RowCount = 0
                        If tmpTable.Rows.Count = 0 Then
                            tmpTable = Nothing
                            SprDataQuery = False
                            Exit Function
                        End If

                        SprDataQuery = True

                        For Each dR As DataRow In tmpTable.Rows
                            itStructure(dR, itR, itYmd)

                            ' The unregistered header is added only while the sheet is still
                            ' empty; an empty room code sorts first under ItQuery's tree ordering,
                            ' so these residents sit at the top under one header.
                            If Trim(itR.BsCode) = "" Then
                                If .RowCount = 0 Then
                                    .RowCount += 1
                                    ChkSetting(sprData.Sheets(1), "미등록병동", R, 0, True)
                                    .Cells(R, 0).Tag = "미등록"
                                    R = R + 1
                                End If
                                aWard = "미등록"
                            Else
                                ' The trailing space guarantees a second Split element, e.g. a
                                ' result of "A" becomes "A " and gives ward A with an empty
                                ' station, so index 1 never goes out of range.
                                tmpWD = WardStationSeek(itR.BsCode, WD) & " "
                                aWard = Split(tmpWD, " ")(0)
                                aStation = Split(tmpWD, " ")(1)

                                ' Changing ward clears bStation so that the first station of every
                                ' ward gets its own header row, even if its name repeats a station
                                ' from the previous ward.
                                If curWard <> aWard Then
                                    .RowCount = R + 1
                                    curWard = aWard
                                    bStation = ""
                                    ChkSetting(sprData.Sheets(1), aWard, R, 0, True)
                                    .Cells(R, 0).Tag = aWard
                                    R = R + 1
                                End If
                                If curWard = aWard AndAlso bStation <> aStation Then
                                    bStation = aStation
                                    .RowCount = R + 1
                                    ChkSetting(sprData.Sheets(1), aStation, R, 1, True)
                                    .Cells(R, 0).Tag = aWard
                                    .Cells(R, 1).Tag = aStation
                                    R = R + 1
                                End If
                            End If

                            ' Column 2 of each resident row holds a checkbox; header rows leave it
                            ' empty.
                            Dim aCol As Integer = 2 '체크 박스 열
                            .RowCount = R + 1

                            Dim aCell As New FarPoint.Win.Spread.CellType.CheckBoxCellType
                            .Cells(R, aCol).CellType = aCell

                            .Cells(R, 3).Value = itR.SuName
                            .Cells(R, 4).Value = itR.Chart
                            .Cells(R, 5).Value = itR.Sex
                            .Cells(R, 6).Value = itR.Nai
                            ' Val strips the text to a number that the picture format splits, e.g.
                            ' 19800512 becomes 1980-05-12.
                            .Cells(R, 7).Value = Format(Val(itR.Birthday), "####-##-##")
                            .Cells(R, 8).Value = Strings.Left(itR.ibYmd, 4) & "-" & Mid(itR.ibYmd, 5, 2) & "-" & Mid(itR.ibYmd, 7, 2)
                            .Cells(R, 0).Tag = aWard
                            .Cells(R, 1).Tag = aStation

                            If PayChkDT.Select("gcjm_chart = '" & itR.Chart & "' AND gcjm_ymd = '" & itYmd & "' ").Count > 0 Then
                                .Rows(R).ForeColor = Color.Blue
                            End If
                            If itR.ibYmd = itYmd Then '입원자
                                .Rows(R).BackColor = ColorTranslator.FromOle(&H99D687)
                            End If
                            If itR.teYmd = itYmd Then '퇴원자
                                .Rows(R).BackColor = ColorTranslator.FromOle(RGB(223, 202, 145))
                            End If
                            If FocusChart <> "" Then
                                If FocusChart = itR.Chart Then
                                    .SetActiveCell(R, 0)
                                    sprData.SetViewportTopRow(0, R - 3)
                                End If
                            End If

                            R = R + 1 '매 행마다 행추가
                        Next '다음 it 레코드 계속
                    ' Payment view: one row per gcjm entry on the date, with chart details written
                    ' only on each chart's first row and columns 0 to 6 merged beneath it.
                    Case 2

                        Dim gcjmR As gcjmRecord
                        gcjmR = New gcjmRecord

                        Dim curChart As String = ""
                        Dim StartRow As Integer
                        Dim backColor As Color = ColorTranslator.FromOle(RGB(226, 253, 254))

                        ' The lambda merges columns 0 to 6 from SpanRow over SpanCount rows; it
                        ' captures the With block, so it acts on the sheet at ActiveSheet.
                        Dim addCellSpan = Sub(SpanRow As Integer, SpanCount As Integer)
                                              For SpanCol As Integer = 0 To 6
                                                  .AddSpanCell(SpanRow, SpanCol, SpanCount, 1)
                                              Next
                                          End Sub

                        .RowCount = 0

                        SQL = " SELECT * FROM gcjm "
                        SQL += " WHERE gcjm_ymd = '" & itYmd & "' "
                        SQL += " AND gcjm_dc <> '1' " '월말 마감 시
                        ' Sorting by chart keeps each chart's entries together for the merging
                        ' below, and gcjm_gubun DESC puts type 2 before type 1 within a chart.
                        SQL += " ORDER BY gcjm_chart, gcjm_gubun DESC, gcjm_indate ASC "

                        tmpTable = My_SELECT(pelnodexModCommon.modCommon.myCon, SQL, WSREC.DBDir)

                        If tmpTable.Rows.Count > 0 Then
                            .RowCount = tmpTable.Rows.Count

                            For i = 0 To tmpTable.Rows.Count - 1

                                '계산서 기초 row정리
                                Dim HRow As DataRow = tmpTable.Rows(i)

                                gcjmR.BsCode = HRow("gcjm_bscode") & ""
                                gcjmR.Chart = HRow("gcjm_chart") & ""
                                gcjmR.SuName = HRow("gcjm_suname")
                                gcjmR.Sex = HRow("gcjm_sex")
                                gcjmR.Nai = HRow("gcjm_nai")
                                gcjmR.Birthday = HRow("gcjm_birthday")
                                gcjmR.IbYmd = HRow("gcjm_ibymd")
                                gcjmR.Gubun = HRow("gcjm_gubun")
                                gcjmR.Chamgo = HRow("gcjm_chamgo")


                                ' Each new chart flips between two background colors; because the
                                ' starting value is the second color, the first chart gets the
                                ' first color.
                                If curChart <> gcjmR.Chart Then '첫번째 행 생성
                                    StartRow = R
                                    If backColor = ColorTranslator.FromOle(RGB(248, 240, 218)) Then
                                        backColor = ColorTranslator.FromOle(RGB(226, 253, 254))
                                    Else
                                        backColor = ColorTranslator.FromOle(RGB(248, 240, 218))
                                    End If

                                    .Cells(R, 0).Value = gcjmR.Chart
                                    .Cells(R, 1).Value = gcjmR.SuName

                                    ' Same 3/4/2 split as sheet 0; Mid from position 8 gives the
                                    ' last two characters of a nine-character code.
                                    If Len(gcjmR.BsCode) = 9 Then .Cells(R, 2).Value = Strings.Left(gcjmR.BsCode, 3) & "/" & Mid(gcjmR.BsCode, 4, 4) & "/" & Mid(gcjmR.BsCode, 8, 3)
                                    .Cells(R, 3).Value = gcjmR.Sex
                                    .Cells(R, 4).Value = gcjmR.Nai

                                    If Len(gcjmR.Birthday) = 8 Then .Cells(R, 5).Value = Strings.Left(gcjmR.Birthday, 4) & "-" & Mid(gcjmR.Birthday, 5, 2) & "-" & Mid(gcjmR.Birthday, 7, 2)
                                    If Len(gcjmR.IbYmd) = 8 Then .Cells(R, 6).Value = Strings.Left(gcjmR.IbYmd, 4) & "-" & Mid(gcjmR.IbYmd, 5, 2) & "-" & Mid(gcjmR.IbYmd, 7, 2)
                                End If
                                ' Type 1 is labeled in blue and type 2 in red, and type 2 gets a
                                ' suffix when gcjm_chamgo is not blank; the per-chart background
                                ' set after this Select is applied last and is the one the row
                                ' keeps.
                                Select Case gcjmR.Gubun
                                    Case "1" '입금
                                        gcjmR.Gubun = "입금"
                                        .Cells(R, 7).ForeColor = Color.Blue
                                        .Rows(R).BackColor = ColorTranslator.FromOle(RGB(226, 253, 254))
                                    Case "2" '지급
                                        If Trim(gcjmR.Chamgo) = "" Then
                                            gcjmR.Gubun = "지급"
                                        Else
                                            gcjmR.Gubun = "지급[참고]"
                                        End If
                                        .Cells(R, 7).ForeColor = Color.Red
                                        .Rows(R).BackColor = ColorTranslator.FromOle(RGB(248, 240, 218))
                                End Select

                                .Cells(R, 7).Value = gcjmR.Gubun

                                '전체 행에 배경색 변경
                                .Rows(R).BackColor = backColor


                                ' The previous chart is kept so that the next row can tell whether
                                ' it starts a new group.
                                curChart = gcjmR.Chart

                                If FocusChart <> "" Then
                                    If FocusChart = gcjmR.Chart Then
                                        .SetActiveCell(R, 0)
                                        sprData.SetViewportTopRow(0, R - 3)
                                    End If
                                End If

                                R = R + 1

                                ' Columns 0 to 6 are merged down from the chart's first row: over
                                ' all its rows when the chart ends the table, otherwise down to
                                ' the next row when that row has the same chart.
                                If i = tmpTable.Rows.Count - 1 Then
                                    addCellSpan(StartRow, R - StartRow)
                                Else
                                    HRow = tmpTable.Rows(i + 1)
                                    If Trim(gcjmR.Chart) = Trim(HRow("gcjm_chart") & "") Then
                                        ' Example: a chart in rows 0 to 2 is merged over 2 rows at
                                        ' i=0, then 3 rows at i=1, and at i=2 the next chart
                                        ' differs so the 3-row span stands; a chart with a single
                                        ' row is merged only when it ends the table.
                                        addCellSpan(StartRow, R - StartRow + 1)
                                    End If
                                End If

                            Next i

                        End If

                End Select

            End With
            tmpTable = Nothing
        Catch err As Exception
            tmpTable = Nothing
            ' The failure is logged with the message text and the call returns False, leaving
            ' whatever rows were already written.
            ErrLog2("SprData화면 구성 관련 - " & err.Message, True)
            SprDataQuery = False
        End Try
    End Function

    '수납이 있는지 검사
    Private Function PayChk(ByVal Ymd As String) As Data.DataTable
        Dim SQL As String

        ' Grouping yields one row per chart with a non-'1' entry on the date; ORDER BY NULL asks
        ' for no sorting since the result is only used for lookups.
        SQL = " SELECT gcjm_chart, gcjm_ymd FROM gcjm WHERE gcjm_ymd = '" & SqlText(Ymd) & "' AND gcjm_dc <> '1' GROUP BY gcjm_chart, gcjm_ymd ORDER BY NULL"

        PayChk = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, SQL, WSREC.DBDir)
    End Function

    Private Sub sprData_KeyPress(sender As Object, e As KeyPressEventArgs) Handles sprData.KeyPress
        ' Enter behaves as a double-click on the active row; the handler gets Nothing for both
        ' arguments.
        If e.KeyChar = Chr(Keys.Return) Then
            sprData_CellDoubleClick(Nothing, Nothing)
            ' Marking the key handled stops the grid from also acting on Enter.
            e.Handled = True
        End If
    End Sub

    Private Sub sprData_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprData.CellDoubleClick

        Dim ItR As New itRecord

        ' Cancelling stops the grid's own double-click handling; e is Nothing when the call comes
        ' from the Enter key.
        If e IsNot Nothing Then e.Cancel = True

        With sprData.ActiveSheet

            If .RowCount = 0 Then Exit Sub

            ' Chart and admission date are read from the columns each sheet layout in SprDataQuery
            ' writes them to, and the dashes added for display are removed to get back yyyyMMdd.
            Select Case sprData.ActiveSheetIndex
                Case 0
                    ItR.Chart = .Cells(.ActiveRowIndex, 2).Value
                    ItR.ibYmd = Replace(.Cells(.ActiveRowIndex, 7).Value, "-", "")
                Case 1
                    ItR.Chart = .Cells(.ActiveRowIndex, 4).Value
                    ItR.ibYmd = Replace(.Cells(.ActiveRowIndex, 8).Value, "-", "")
                Case 2
                    ItR.Chart = .Cells(.ActiveRowIndex, 0).Value
                    ItR.ibYmd = Replace(.Cells(.ActiveRowIndex, 6).Value, "-", "")
            End Select

        End With

        ' The chart and admission date are handed on, then the calendar is redrawn for the picker
        ' date.
        SprData_DblClick(ItR.Chart, ItR.ibYmd)

        SpreadCalendar(dtiYmd.Value)

        EntrySheet.Focus()

        ' The cursor lands in column 0 of the row after the entry sheet's last row with data, so
        ' typing starts a new entry.
        EntrySheet.ActiveSheet.SetActiveCell(EntrySheet.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1, 0)

    End Sub

End Class
