' Handles the form's lifecycle and its month calendar. Construction loads settings, and loading
' checks the permission, wires the spread layout handlers and sets the date picker to today. Each
' date change redraws the calendar and requeries the data spreads. CurSum reads the per-day sums
' for the chart number in txtChart from gcj, and SpreadCalendar places them under each day,
' marking holidays read from gh.
Imports FarPoint.Win.Spread.CellType
Imports VB = Microsoft.VisualBasic
Imports pelnodexModCommon
Imports pelnodexModComSpread
Partial Public Class frmFENBETRAMain
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub frm간식비등록_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The logout row is written only when a positive login record id exists.
        If CurrentUser.plogAuto > 0 Then
            LoginLogInsert_Out(CurrentUser.plogAuto)
        End If

        Me.Dispose()
    End Sub

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        SpreadSetCursor(Me)

        SettingLoad()
    End Sub

    Private Sub frm간식비등록_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Without the "s" right on 간식비관리, the form is disposed before any handler is wired or any
        ' query runs.
        If AuthChk(CurrentUser, "간식비관리", "s", True) = False Then Me.Dispose() : Exit Sub

        ControlsLocation()
        ' Overlay controls are repositioned whenever the grid's size, horizontal scroll, column
        ' widths or visible sheet change.
        AddHandler sprData.Resize, Sub(a, b) ControlsLocation()
        AddHandler sprData.LeftChange, Sub(a, b) ControlsLocation()
        AddHandler sprData.ColumnWidthChanged, Sub(a, b) ControlsLocation()
        AddHandler sprData.ActiveSheetChanged, Sub(a, b) ControlsLocation()

        ControlsLocationGsm()
        AddHandler sprGsm.Resize, Sub(a, b) ControlsLocationGsm()
        AddHandler sprGsm.LeftChange, Sub(a, b) ControlsLocationGsm()
        AddHandler sprGsm.ColumnWidthChanged, Sub(a, b) ControlsLocationGsm()
        AddHandler sprGsm.ActiveSheetChanged, Sub(a, b) ControlsLocationGsm()

        sprData.Sheets(1).Columns(9).Visible = False
        EntrySheet.Sheets(0).Columns(5, 6).Visible = False

        sprData.ActiveSheetIndex = 0
        ' A changed value raises dtiYmd_ValueChanged, which draws the calendar and loads data, so
        ' this stays after the handlers and hidden columns are set.
        dtiYmd.Value = Date.Now
    End Sub
    Private Sub SpreadCalendar(_Date As Date)

        Try
            With sprCal.ActiveSheet
                Dim i As Integer, j As Integer
                ' False also clears formatting such as old colours; the later clear passes True
                ' and clears only data.
                .ClearRange(0, 0, .RowCount, .ColumnCount, False)

                Dim strSql As String, dt As DataTable
                Dim HolDate_Array(31) As Boolean

                '해당월에 등록된 공휴일 구하여 색상으로표시
                strSql = " SELECT MID(gh_ymd, 7, 2) AS dd FROM gh "
                strSql = strSql & " WHERE gh_ymd LIKE '" & Format(_Date, "yyyyMM") & "%' "
                strSql = strSql & " AND gh_saup = '00' "

                dt = My_SELECT(myCon, strSql, WSREC.DBDir)

                If dt.Rows.Count > 0 Then
                    For Each row As DataRow In dt.Rows
                        ' The day comes from characters 7 and 8 of the yyyyMMdd key, so "05" marks
                        ' element 5; element 0 is never set.
                        HolDate_Array(Val(row(0))) = True
                    Next
                End If
                dt = Nothing

                Dim txtChartTemp As String = ""
                If Trim(txtChart.Text) <> "" Then
                    txtChartTemp = Trim(txtChart.Text)
                End If

                Dim sumList As List(Of Tuple(Of String, String, Double)) = CurSum(txtChartTemp, Format(_Date, "yyyyMM"))
                Try

                    ' Weekday returns 1 for Sunday, so dayCol runs from 0 (Sunday) to 6
                    ' (Saturday); a month starting on Wednesday gives 4 - 1 = 3.
                    Dim dayCol = Weekday(Format(_Date, "yyyy") & "-" & Format(_Date, "MM") & "-01") - 1
                    sprCal.ActiveSheet.ClearRange(0, 0, .RowCount, .ColumnCount, True)

                    For i = 1 To Date.DaysInMonth(Format(_Date, "yyyy"), Format(_Date, "MM"))

                        ' Each week takes three rows: the day, the gubun "1" sum and the gubun "2"
                        ' sum. In the Wednesday example, day 5 reaches dayCol 7 and moves to row
                        ' 3, column 0.
                        If dayCol = 7 Then
                            j = j + 3
                            dayCol = 0
                        End If

                        .Cells(j, dayCol).Value = i


                        ' Every sum row is checked for every day by matching characters 7 and 8 of
                        ' its date.
                        For index = 0 To sumList.Count - 1
                            If Val(Mid(sumList(index).Item1, 7, 2)) = i Then
                                If sumList(index).Item2 = "1" Then
                                    .Cells(j + 1, dayCol).Value = Format(sumList(index).Item3, "#,###")
                                End If
                                If sumList(index).Item2 = "2" Then
                                    .Cells(j + 2, dayCol).Value = Format(sumList(index).Item3, "#,###")
                                End If
                            End If
                        Next

                        '토요일
                        If dayCol = 6 Then
                            .Cells(j, dayCol).ForeColor = Color.Blue
                        End If

                        '일요일 또는 해당월에 등록된 공휴일
                        If HolDate_Array(i) = True OrElse dayCol = 0 Then
                            .Cells(j, dayCol).ForeColor = Color.Red
                        End If

                        '선택한날
                        If Format(_Date, "dd") = Format(i, "00") Then
                            .SetActiveCell(j, dayCol)
                            .Cells(j, dayCol, j + 2, dayCol).BackColor = Color.FromArgb(255, 192, 255)
                        End If

                        dayCol = dayCol + 1
                    Next
                Catch
                    ' Layout failures are shown as a bad year or month, while earlier errors reach
                    ' the outer handler and are logged.
                    Msg("년도, 월을 올바르게 입력해 주세요.", MessageBoxButtons.OK, 1, "")
                End Try
            End With
        Catch ex As Exception
            ErrLog2(ex.Message, True)
        End Try
    End Sub
    Private Function CurSum(Chart As String, gcjYm As String) As List(Of Tuple(Of String, String, Double))
        Dim dv As New DataView
        Dim tupleList As New List(Of Tuple(Of String, String, Double))
        ' With no chart number, the calendar shows no sums.
        If Trim(Chart) = "" Then Return tupleList

        Dim strSql As String

        strSql = " SELECT gcj_ymd, gcj_gubun, IFNULL(SUM(gcj_kumak), 0) kumak FROM gcj "
        strSql = strSql & " WHERE gcj_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Chart) & "' "
        strSql = strSql & " AND gcj_ymd LIKE '" & gcjYm & "%' "
        strSql = strSql & " AND gcj_dc <> '1' "
        ' Gives one total per date and gubun, leaving out rows whose gcj_dc is '1'.
        strSql = strSql & " GROUP BY gcj_gubun, gcj_ymd "

        Dim dt As DataTable
        dt = My_SELECT(myCon, strSql, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            For Each row As DataRow In dt.Rows
                Dim money As Double = row("kumak")
                ' Appending "" turns a null into text before trimming.
                Dim gubun As String = Trim(row("gcj_gubun") & "")
                tupleList.Add(Tuple.Create(Trim(row("gcj_ymd") & ""), gubun, money))
            Next
        End If

        dt = Nothing

        Return tupleList
    End Function

    Private Sub dtiYmd_ButtonCustomClick(sender As Object, e As EventArgs) Handles dtiYmd.ButtonCustomClick
        dtiYmd.Value = Date.Now
    End Sub

    Private Sub dtiYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtiYmd.ValueChanged
        Dim bak_Chart As String = txtChart.Text
        ' Both values are read before the refresh and then passed to SprData_DblClick.
        Dim bak_IbYmd As String = Replace(txtIbYmd.Text, "-", "")

        ' The string converts back to a Date, dropping the time of day.
        SpreadCalendar(Format(dtiYmd.Value, "yyyy-MM-dd"))
        SprDataQuery("", "", sprData.ActiveSheetIndex, "")
        SprData_DblClick(bak_Chart, bak_IbYmd)
        ChartInfoCheck()
    End Sub
End Class
