Imports System.Reflection
Imports FarPoint.Win.Spread
Imports mimeVia

''' <summary>
''' The code screens J18-J22, each opened from the main form's left bar, on the test ward's codes
''' plus code 00000007 and the snack lines below (20261210-20261220, wards 101 and 201).
''' </summary>
Public Class CodeTests
    Inherits TestDb

    ''' <summary>
    ''' Main form shown for each test; every code screen under test is opened through one of its
    ''' left-bar buttons.
    ''' </summary>
    Private ReadOnly Main As frmFENBETRAMain

    Public Sub New()
        ' Gives category 01 a second code, 00000007. J18 expects the enrolment form to propose
        ' 00000008 with this row present, and J20 and J21 expect 00000007 among category 01's
        ' codes.
        Exec("INSERT INTO gsm (gsm_code, gsm_gubun, gsm_symd, gsm_eymd, gsm_myung, gsm_su, gsm_danga) VALUES ('00000007', '01', '20260101', '', '바나나', 1, 1500)")
        ' Seeds nine snack lines (gubun '2') for charts 00000001 and 00000002 over three days. One
        ' line has a blank code and one has gcj_dc '1'. Code 00000001 appears at prices 500 and
        ' 600. J20 and J22 rely on these cases. J20 expects the dc '1' line (5 × 500) to be left
        ' out of every total, and the last day to fall outside the ranges the tests pick.
        Exec("INSERT INTO gcj (gcj_chart, gcj_ibymd, gcj_gubun, gcj_ymd, gcj_num, gcj_dup, gcj_code, gcj_myung, gcj_codegubun, gcj_su, gcj_danga, gcj_kumak, gcj_suname, gcj_dc) VALUES " &
             "('00000001', '20260101', '2', '20261210', '1', 1, '00000001', '초코파이', '01', 2, 500, 1000, '김철수', '0')," &
             "('00000001', '20260101', '2', '20261210', '1', 2, '00000002', '우유', '02', 1, 1200, 1200, '김철수', '0')," &
             "('00000002', '20260201', '2', '20261210', '2', 1, '00000001', '초코파이', '01', 3, 500, 1500, '이영희', '0')," &
             "('00000001', '20260101', '2', '20261211', '1', 1, '00000001', '초코파이', '01', 1, 500, 500, '김철수', '0')," &
             "('00000001', '20260101', '2', '20261211', '1', 2, '', '직접입력', '', 1, 700, 700, '김철수', '0')," &
             "('00000002', '20260201', '2', '20261211', '2', 1, '00000003', '물티슈', '03', 1, 3000, 3000, '이영희', '0')," &
             "('00000002', '20260201', '2', '20261211', '2', 2, '00000001', '초코파이', '01', 5, 500, 2500, '이영희', '1')," &
             "('00000002', '20260201', '2', '20261211', '2', 3, '00000001', '초코파이', '01', 1, 600, 600, '이영희', '0')," &
             "('00000001', '20260101', '2', '20261220', '1', 1, '00000001', '초코파이', '01', 1, 500, 500, '김철수', '0')")
        Main = New frmFENBETRAMain
        Main.Show()
        Pump()
    End Sub

    ''' <summary>Sends the grid what a mouse click (and double-click) or an Enter key on a cell sends.</summary>
    Private Shared Sub Raise(Spr As FpSpread, Name As String, e As EventArgs)
        ' The spread's On* input methods are protected, so they are reached by reflection with
        ' NonPublic; the grid then handles the call as if the input were real.
        GetType(FpSpread).GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Spr, {e})
    End Sub
    Private Shared Sub DoubleClick(Spr As FpSpread, Row As Integer, Col As Integer)
        ' Cell rectangle in viewport 0,0; the point 3 pixels inside its top-left corner lands on
        ' the cell itself, not its border, and the click count of 2 marks a double click.
        Dim r = Spr.GetCellRectangle(0, 0, Row, Col)
        Dim e As New MouseEventArgs(MouseButtons.Left, 2, r.X + 3, r.Y + 3, 0)
        ' A real double click arrives after a mouse-down on the same point, so the down is sent
        ' first and then the double-click.
        Raise(Spr, "OnMouseDown", e)
        Raise(Spr, "OnMouseDoubleClick", e)
        Pump()
    End Sub
    Private Shared Sub EnterCell(Spr As FpSpread, Row As Integer, Col As Integer, Text As String)
        ' The cell is made active before Enter is sent, so the key is handled for this cell; the
        ' value is written straight into the cell without opening an editor.
        Spr.ActiveSheet.SetActiveCell(Row, Col)
        Spr.ActiveSheet.Cells(Row, Col).Value = Text
        Raise(Spr, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Pump()
    End Sub

    Private Shared Function Texts(Sheet As SheetView, Col As Integer) As String()
        ' One column's text for every row; & "" turns a Nothing cell text into "", so the result
        ' always has RowCount entries.
        Return Enumerable.Range(0, Sheet.RowCount).Select(Function(r) Sheet.Cells(r, Col).Text & "").ToArray()
    End Function
    ''' <summary>
    ''' The statistics rows, each cell cut to its first word ("|00000001|||||" for a patient header,
    ''' "||code|name|price|count|amount" for a line, "일||||count|amount" for a day total). Lines that
    ''' the SQL leaves in no set order (one code and category at two prices) are sorted within their run.
    ''' </summary>
    Private Shared Function StatRows(Sheet As SheetView) As String()
        ' Each of the seven cells is trimmed, stripped of leading ☞, ◎ and spaces, and cut at the
        ' first space; for example "☞ 2026년 12월 10일" becomes "2026년", which is why each day header
        ' compares as "2026년||||||".
        Return Canon(Enumerable.Range(0, Sheet.RowCount).Select(
            Function(r) String.Join("|", Enumerable.Range(0, 7).Select(Function(c) Trim(Sheet.Cells(r, c).Text & "").TrimStart("☞"c, "◎"c, " "c).Split(" "c)(0)))))
    End Function
    ''' <summary>
    ''' Consecutive rows with seven fields and a non-empty fifth (price) field form a run that is
    ''' sorted ordinally. Any other row flushes the run before it is added. The appended "" flushes
    ''' the last run and is itself dropped. For example, {"||00000001|초코파이|600|1|600",
    ''' "||00000001|초코파이|500|6|3,000", "총|||||7|3,600"} comes out with the 500 line first, because
    ''' '5' &lt; '6'. The 총 row, with an empty price field, ends the run.
    ''' </summary>
    Private Shared Function Canon(Rows As IEnumerable(Of String)) As String()
        Dim Result As New List(Of String), Run As New List(Of String)
        For Each Row In Rows.Concat({""})
            If Row.Split("|"c).Length = 7 AndAlso Row.Split("|"c)(4) <> "" Then Run.Add(Row) : Continue For
            Result.AddRange(Run.OrderBy(Function(x) x, StringComparer.Ordinal)) : Run.Clear()
            If Row <> "" Then Result.Add(Row)
        Next
        Return Result.ToArray()
    End Function
    Private Shared Function Ymd(d As Date) As String
        ' Same yyyyMMdd text the gsm date columns hold, so expected values compare as strings.
        Return Format(d, "yyyyMMdd")
    End Function

    ''' <summary>
    ''' Sets every entry field. The end date is fixed at 9999-12-31, which is stored as "99991231".
    ''' A Jungji that is left out is Date's default value, 0001-01-01.
    ''' </summary>
    Private Shared Sub Fill(f As frmFENBETRACodeEnrollment, Code As String, Name As String, Danga As String, Symd As Date, Optional Jungji As Date = Nothing)
        f.txtCode.Text = Code : f.txtMyung.Text = Name : f.txtSu.Text = "1" : f.txtDanga.Text = Danga
        f.dtiSymd.Value = Symd : f.dtiEymd.Value = #12/31/9999# : f.dtiJungji.Value = Jungji
    End Sub

    <Fact>
    Public Sub J18_EnrolTwoPeriodsWithStopDate()
        Dim f = Open(Of frmFENBETRACodeEnrollment)(Main.cmdCodeEnrollment)
        Assert.Equal("00000008", f.txtCode.Text)
        ' Typed without leaving the box (as Alt+S saves): the code is still stored padded.
        Fill(f, "9", "사과", "900", Date.Today.AddDays(-30), Date.Today.AddDays(365))
        f.cmdSave.PerformClick()
        ' The second period starts 30 days ahead, so the first one, saved with an open end, is
        ' expected to be cut to the day before: start −30, end +29.
        Fill(f, "00000009", "사과즙", "1800", Date.Today.AddDays(30), Date.Today.AddDays(365))
        f.cmdSave.PerformClick()
        Dim Saved = Rows("SELECT gsm_symd, gsm_eymd, gsm_jungji, gsm_myung, gsm_gubun FROM gsm WHERE gsm_code = '00000009' ORDER BY gsm_symd")
        Assert.Equal({Ymd(Date.Today.AddDays(-30)), Ymd(Date.Today.AddDays(29)), Ymd(Date.Today.AddDays(365)), "사과", "01"}, Saved.Rows(0).ItemArray.Select(Function(o) o & ""))
        Assert.Equal({Ymd(Date.Today.AddDays(30)), "99991231", Ymd(Date.Today.AddDays(365)), "사과즙", "01"}, Saved.Rows(1).ItemArray.Select(Function(o) o & ""))
        ' In use today, so listed on 사용 and not on 사용불가 (its later period has another name).
        Dim Used = f.sprGsm.Sheets(0)
        Dim Row = Array.IndexOf(Texts(Used, 1), "00000009")
        Assert.Equal("사과", Used.Cells(Row, 2).Text)
        f.sprGsm.ActiveSheetIndex = 1
        Assert.DoesNotContain("00000009", Texts(f.sprGsm.Sheets(1), 1))
        f.sprGsm.ActiveSheetIndex = 0
        ' A double click on the code's row is expected to list all its periods in sprSub, the
        ' later start first.
        DoubleClick(f.sprGsm, Row, 1)
        Assert.Equal({"사과즙", "사과"}, Texts(f.sprSub.Sheets(0), 1))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub J18_SaveClipsNeighboursReplacesOnePeriodAndDeletesOne()
        ' Code 00000005 gets two open-ended periods, one from 2026-01-01 at 1000 and one from
        ' 2027-01-01 at 1200.
        Exec("INSERT INTO gsm (gsm_code, gsm_gubun, gsm_symd, gsm_eymd, gsm_myung, gsm_su, gsm_danga) VALUES " &
             "('00000005', '01', '20260101', '99991231', '떡', 1, 1000), ('00000005', '01', '20270101', '99991231', '떡', 1, 1200)")
        Dim f = Open(Of frmFENBETRACodeEnrollment)(Main.cmdCodeEnrollment)
        Dim Periods = Function() String.Join(" ", Rows("SELECT CONCAT(gsm_symd, '-', gsm_eymd, ':', gsm_danga, ':', gsm_jungji) FROM gsm WHERE gsm_code = '00000005' ORDER BY gsm_symd").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        ' A new period inside the first one is expected to end the first at 20260531 and to end
        ' itself at 20261231, the day before the later period starts. The later period stays
        ' untouched, and the stop date 20271231 is written on all three rows.
        Fill(f, "00000005", "떡", "1100", #6/1/2026#, #12/31/2027#)
        f.cmdSave.PerformClick()
        Assert.Equal("20260101-20260531:1000:20271231 20260601-20261231:1100:20271231 20270101-99991231:1200:20271231", Periods())
        ' Saving the same start again replaces that period only.
        Fill(f, "5", "떡", "1150", #6/1/2026#, #12/31/2027#)
        f.dtiEymd.Value = #12/31/2026#
        f.cmdSave.PerformClick()
        Assert.Equal("20260101-20260531:1000:20271231 20260601-20261231:1150:20271231 20270101-99991231:1200:20271231", Periods())
        ' Reply given to the delete confirmation prompt.
        Answer = DialogResult.Yes
        ' Only the start date matters for the delete: the period starting 2027-01-01 goes, and the
        ' one before it keeps its end of 20261231 rather than being stretched.
        Fill(f, "00000005", "떡", "", #1/1/2027#)
        f.cmdDelete.PerformClick()
        Assert.Equal("20260101-20260531:1000:20271231 20260601-20261231:1150:20271231", Periods())
    End Sub

    ''' <summary>Picks a code in the search dialog (on the given sheet) as soon as it opens.</summary>
    Private Shared Sub PickInSearch(Code As String, SheetIndex As Integer)
        ' The dialog is opened with a blocking click, so the pick has to come from a WinForms
        ' timer whose Tick runs inside the dialog's own message loop, polling every 100 ms.
        Dim Watch As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler Watch.Tick, Sub()
                                   Dim d = Application.OpenForms.OfType(Of frmFENBETRACodeSearch).FirstOrDefault()
                                   If d Is Nothing OrElse Not d.Visible Then Return
                                   ' Disposing the timer stops further ticks, so the pick happens
                                   ' exactly once.
                                   Watch.Dispose()
                                   d.sprGsm.ActiveSheetIndex = SheetIndex
                                   ' The sheet index also serves as the column index: the code is
                                   ' looked up in column 0 on sheet 0 and in column 1 on sheet 1.
                                   DoubleClick(d.sprGsm, Array.IndexOf(Texts(d.sprGsm.Sheets(SheetIndex), SheetIndex), Code), SheetIndex)
                               End Sub
    End Sub

    <Fact>
    Public Sub J19_SearchDialogReturnsPickedCodes()
        Dim f = Open(Of frmFENBETRACodeStats)(Main.cmdCodeTong)
        f.chkAll.Checked = False
        f.optCode.Checked = True
        ' The pick is armed before the click, because the click does not return until the search
        ' dialog has closed.
        PickInSearch("00000002", 0)
        f.cmdSearchCode.PerformClick()
        PickInSearch("00000007", 1)
        ' A second pick is expected to be appended below the first, not to replace it.
        f.cmdSearchCode.PerformClick()
        Dim s = f.sprCode.Sheets(0)
        Assert.Equal({"00000002", "00000007"}, Texts(s, 0))
        Assert.Equal({"우유", "바나나"}, Texts(s, 1))
        Assert.Equal({"02", "01"}, Texts(s, 2))
    End Sub

    <Fact>
    Public Sub J20_CategoryStatsCountOnlyItsCodes()
        Dim f = Open(Of frmFENBETRACodeStats)(Main.cmdCodeTong)
        f.dtiSymd.Value = #12/10/2026# : f.dtiEymd.Value = #12/11/2026#
        f.chkAll.Checked = False
        ' Index 0 of cmbHangCode is expected to load category 01's codes, 00000001 and 00000007,
        ' into sprCode.
        f.cmbHangCode.SelectedIndex = 0
        Assert.Equal({"00000001", "00000007"}, Texts(f.sprCode.Sheets(0), 0))
        f.cmdStart.PerformClick()
        ' The blank-coded line, the cancelled line and other categories stay out.
        Assert.Equal(Canon({"||00000001|초코파이|500|6|3,000", "||00000001|초코파이|600|1|600", "총|||||7|3,600"}), StatRows(f.sprList.Sheets(0)))
    End Sub

    <Fact>
    Public Sub J20_FourModesGroupAndWardFilters()
        Dim f = Open(Of frmFENBETRACodeStats)(Main.cmdCodeTong)
        f.dtiSymd.Value = #12/10/2026# : f.dtiEymd.Value = #12/11/2026#
        ' Sets the two grouping boxes and the ward index, then runs the statistics. The ward index
        ' is expected to mean 0 = every ward, 1 = ward 101, 2 = ward 201.
        Dim Run = Function(Ilja As Boolean, List As Boolean, Ward As Integer) As String()
                      f.chkIlja.Checked = Ilja : f.chkList.Checked = List : f.cmbBD.SelectedIndex = Ward
                      f.cmdStart.PerformClick()
                      Return StatRows(f.sprList.Sheets(0))
                  End Function
        ' 1: day, patient, lines, subtotals per patient and day.
        Assert.Equal(Canon({"2026년||||||", "|00000001|||||", "||00000001|초코파이|500|2|1,000", "||00000002|우유|1,200|1|1,200", "||환자별계|||3|2,200",
                            "|00000002|||||", "||00000001|초코파이|500|3|1,500", "||환자별계|||3|1,500", "일|||||6|3,700",
                            "2026년||||||", "|00000001|||||", "|||직접입력|700|1|700", "||00000001|초코파이|500|1|500", "||환자별계|||2|1,200",
                            "|00000002|||||", "||00000001|초코파이|600|1|600", "||00000003|물티슈|3,000|1|3,000", "||환자별계|||2|3,600", "일|||||4|4,800",
                            "총|||||10|8,500"}), Run(True, True, 0))
        ' 2: day only, patients merged by code and price.
        Assert.Equal(Canon({"2026년||||||", "||00000001|초코파이|500|5|2,500", "||00000002|우유|1,200|1|1,200", "일|||||6|3,700",
                            "2026년||||||", "|||직접입력|700|1|700", "||00000001|초코파이|500|1|500", "||00000001|초코파이|600|1|600", "||00000003|물티슈|3,000|1|3,000", "일|||||4|4,800",
                            "총|||||10|8,500"}), Run(True, False, 0))
        ' 3: patient only, over both days.
        Assert.Equal(Canon({"|00000001|||||", "|||직접입력|700|1|700", "||00000001|초코파이|500|3|1,500", "||00000002|우유|1,200|1|1,200", "||환자별계|||5|3,400",
                            "|00000002|||||", "||00000001|초코파이|500|3|1,500", "||00000001|초코파이|600|1|600", "||00000003|물티슈|3,000|1|3,000", "||환자별계|||5|5,100",
                            "총|||||10|8,500"}), Run(False, True, 0))
        ' 4: by code and price only; with ward 201 only 이영희's lines count, with 101 only 김철수's.
        Assert.Equal(Canon({"|||직접입력|700|1|700", "||00000001|초코파이|500|6|3,000", "||00000001|초코파이|600|1|600", "||00000002|우유|1,200|1|1,200", "||00000003|물티슈|3,000|1|3,000",
                            "총|||||10|8,500"}), Run(False, False, 0))
        ' Ward 201 leaves chart 00000002 only: 3 + 1 + 1 = 5 items and 1,500 + 600 + 3,000 =
        ' 5,100.
        Assert.Equal(Canon({"||00000001|초코파이|500|3|1,500", "||00000001|초코파이|600|1|600", "||00000003|물티슈|3,000|1|3,000", "총|||||5|5,100"}), Run(False, False, 2))
        ' Ward 101 leaves chart 00000001 only: 3 items and 2,200 on the first day plus 2 items and
        ' 1,200 on the second, giving 5 items and 3,400.
        Assert.Equal(Canon({"2026년||||||", "|00000001|||||", "||00000001|초코파이|500|2|1,000", "||00000002|우유|1,200|1|1,200", "||환자별계|||3|2,200", "일|||||3|2,200",
                            "2026년||||||", "|00000001|||||", "|||직접입력|700|1|700", "||00000001|초코파이|500|1|500", "||환자별계|||2|1,200", "일|||||2|1,200",
                            "총|||||5|3,400"}), Run(True, True, 1))
    End Sub

    <Fact>
    Public Sub J21_CodeListByCategoryRangeAndAll()
        Dim f = Open(Of frmFENBETRACodePrt)(Main.cmdCodePrint)
        f.chkAll.Checked = False
        f.optCode.Checked = True
        f.optHang.Checked = True
        ' Index 1 of cmbHang is expected to be the category named 간식, shown in column 2 for both
        ' of its codes.
        f.cmbHang.SelectedIndex = 1
        f.cmdOK.PerformClick()
        Assert.Equal({"00000001", "00000007"}, Texts(f.spr.Sheets(0), 0))
        Assert.Equal({"간식", "간식"}, Texts(f.spr.Sheets(0), 2))
        f.optCode.Checked = True
        ' With the range mode on, only codes from txtCode0 through txtCode1 are expected, with
        ' prices formatted with thousands separators in column 4.
        f.txtCode0.Text = "00000002" : f.txtCode1.Text = "00000003"
        f.cmdOK.PerformClick()
        Assert.Equal({"00000002", "00000003"}, Texts(f.spr.Sheets(0), 0))
        Assert.Equal({"1,200", "3,000"}, Texts(f.spr.Sheets(0), 4))
        ' chkAll is expected to override the range and list every gsm code.
        f.chkAll.Checked = True
        f.cmdOK.PerformClick()
        Assert.Equal({"00000001", "00000002", "00000003", "00000007"}, Texts(f.spr.Sheets(0), 0))
    End Sub

    ''' <summary>
    ''' Each gcj row as one space-separated string, ordered by day, chart and serial so the expected
    ''' arrays line up; a blank code shows as two spaces in a row.
    ''' </summary>
    Private Const Lines As String = "SELECT CONCAT(gcj_chart, ' ', gcj_ymd, ' ', gcj_dup, ' ', gcj_code, ' ', gcj_su, ' ', gcj_danga, ' ', gcj_kumak) FROM gcj ORDER BY gcj_ymd, gcj_chart, gcj_dup"

    <Fact>
    Public Sub J22_ConvertKeepsEachLinesCount()
        Dim f = Open(Of frmFENBETRACodeConv)(Main.cmdCodeConv)
        f.dtiSymd.Value = #12/10/2026# : f.dtiEymd.Value = #12/11/2026#
        ' Typing code 1 in column 0 is expected to pad it and fill the name, price and category
        ' columns from gsm.
        EnterCell(f.sprConv, 0, 0, "1")
        Assert.Equal({"00000001", "초코파이", "500", "01"}, {0, 2, 3, 5}.Select(Function(c) f.sprConv.Sheets(0).Cells(0, c).Text & ""))
        EnterCell(f.sprConv, 0, 6, "7")
        f.cmdOK.PerformClick()
        ' Only the uncancelled 500-price lines of 00000001 inside the range become 00000007. Each
        ' keeps its count and takes price 1500, so a count of 2 gives 3000 and a count of 3 gives
        ' 4500. The 600 line, the cancelled line and the line outside the range keep code
        ' 00000001.
        Assert.Equal({"00000001 20261210 1 00000007 2 1500 3000", "00000001 20261210 2 00000002 1 1200 1200", "00000002 20261210 1 00000007 3 1500 4500",
                      "00000001 20261211 1 00000007 1 1500 1500", "00000001 20261211 2  1 700 700", "00000002 20261211 1 00000003 1 3000 3000",
                      "00000002 20261211 2 00000001 5 500 2500", "00000002 20261211 3 00000001 1 600 600", "00000001 20261220 1 00000001 1 500 500"},
                     Rows(Lines).Rows.Cast(Of DataRow).Select(Function(r) r(0) & ""))
        Dim List = f.sprConvList.Sheets(0)
        ' sprConvList is expected to show each converted line twice with the same count, old
        ' amount then new (2 × 500 = 1,000 and 2 × 1,500 = 3,000).
        Assert.Equal({"2", "2", "3", "3", "1", "1"}, Texts(List, 6))
        Assert.Equal({"1,000", "3,000", "1,500", "4,500", "500", "1,500"}, Texts(List, 8))
    End Sub

    <Fact>
    Public Sub J22_OneChartAndCountConvertOnlyMatchingLines()
        Dim f = Open(Of frmFENBETRACodeConv)(Main.cmdCodeConv)
        f.dtiSymd.Value = #12/10/2026# : f.dtiEymd.Value = #12/31/2026#
        f.chkAll.Checked = False
        f.txtChart.Text = "2"
        ' Enter on the chart box is sent through the protected OnKeyDown found by reflection;
        ' chart "2" is expected to look up the patient's name.
        f.txtChart.GetType().GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.txtChart, {New KeyEventArgs(Keys.Enter)})
        Assert.Equal("이영희", f.txtSuname.Text)
        EnterCell(f.sprConv, 0, 0, "1")
        ' Count 3 in column 4 restricts the conversion to lines with that count. Column 10 gives
        ' the new count, so chart 00000002's 3-count line becomes 4 × 1500 = 6000 and every other
        ' line stays as it was.
        f.sprConv.Sheets(0).Cells(0, 4).Value = "3"
        EnterCell(f.sprConv, 0, 6, "7")
        f.sprConv.Sheets(0).Cells(0, 10).Value = "4"
        f.cmdOK.PerformClick()
        Assert.Equal({"00000001 20261210 1 00000001 2 500 1000", "00000001 20261210 2 00000002 1 1200 1200", "00000002 20261210 1 00000007 4 1500 6000",
                      "00000001 20261211 1 00000001 1 500 500", "00000001 20261211 2  1 700 700", "00000002 20261211 1 00000003 1 3000 3000",
                      "00000002 20261211 2 00000001 5 500 2500", "00000002 20261211 3 00000001 1 600 600", "00000001 20261220 1 00000001 1 500 500"},
                     Rows(Lines).Rows.Cast(Of DataRow).Select(Function(r) r(0) & ""))
    End Sub
End Class
