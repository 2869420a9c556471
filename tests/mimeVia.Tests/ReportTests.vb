Imports System.Reflection
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports mimeVia

''' <summary>
''' The reports J23-J28, each opened from the main form's left bar, on data/reports.sql: 00000001
''' (ward 101) and 00000002 (ward 201) over 20261210-20261214 with earlier balances 4,000 and 5,000,
''' and the discharged 00000003 (ward 101) owing 2,000 from before.
''' </summary>
Public Class ReportTests
    Inherits TestDb

    Private ReadOnly Main As frmFENBETRAMain

    Public Sub New()
        Exec(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "reports.sql")))
        Main = New frmFENBETRAMain
        Main.Show()
        Pump()
    End Sub

    ''' <summary>The texts of one row; a negative Row counts from the end (-1 the last).</summary>
    Private Shared Function Cells(Sheet As SheetView, Row As Integer) As String()
        If Row < 0 Then Row = Sheet.RowCount + Row
        Return Enumerable.Range(0, Sheet.ColumnCount).Select(Function(c) Sheet.Cells(Row, c).Text & "").ToArray()
    End Function

    ''' <summary>The texts of the row whose column Col reads Key, under the headers given.</summary>
    Private Shared Function Pick(Sheet As SheetView, Col As Integer, Key As String, ParamArray Headers() As String) As String()
        Dim Row = Enumerable.Range(0, Sheet.RowCount).Single(Function(r) Sheet.Cells(r, Col).Text = Key)
        Return Headers.Select(Function(h) Sheet.Cells(Row, HeaderCol(Sheet, h)).Text & "").ToArray()
    End Function

    Private Shared Function HeaderCol(Sheet As SheetView, Header As String) As Integer
        Return Enumerable.Range(0, Sheet.ColumnCount).Single(Function(c) Sheet.ColumnHeader.Cells(0, c).Text = Header)
    End Function

    <Fact>
    Public Sub J23_TheDay_DayPatientAndGrandTotals()
        Dim f = Open(Of frmTheDayPrt)(Main.cmdDayPrint)
        f.dtiSymd.Value = #12/10/2026# : f.dtiEymd.Value = #12/14/2026#
        f.cmdOK.PerformClick()
        Dim s = f.sprDD.Sheets(0)
        Dim Totals = Enumerable.Range(0, s.RowCount).Where(Function(r) s.Cells(r, 7).Text <> "" AndAlso (s.Cells(r, 6).Text & s.Cells(r, 1).Text & s.Cells(r, 0).Text).Contains("계")).
                                                    Select(Function(r) s.Cells(r, 7).Text).ToArray()
        ' Day totals, then the patient total, of each chart; the cancelled 27,000 is left out.
        Assert.Equal({"47,800", "-3,000", "18,000", "2,000", "64,800", "-9,000", "0", "2,800", "-2,000", "-8,200", "56,600"}, Totals)
    End Sub

    <Fact>
    Public Sub J24_DayInOut_AllKindsSplitByCategoryAndKeepsNettedDays()
        Dim f = Open(Of frmDaysPrt)(Main.cmdDayInOut)
        f.dtiSymd.Value = #12/10/2026# : f.dtiEymd.Value = #12/14/2026#
        f.chk0.Checked = True
        f.cmdOK.PerformClick()
        Dim s = f.spr.Sheets(0)
        ' The 12th of 00000002: a 4,000 deposit and a 1,200 line without a kind, which is other.
        Assert.Equal({"2,800", "-5,000", "", "-10,200", "-15,200", "7,000"},
                     Pick(s, 1, "00000002", "20261212", "간식비", "병원비", "기타", "지출계", "수입계"))
        ' The 13th nets to nothing (+2,000 and -2,000) but has amounts; the 14th has none.
        Assert.Equal({"38,800", "-3,000", "20,800", "", "-8,000", "-1,200", "-13,200", "-22,400", "79,000"},
                     {"20261210", "20261211", "20261212", "20261213", "간식비", "병원비", "기타", "지출계", "수입계"}.Select(Function(h) Cells(s, -1)(HeaderCol(s, h))).ToArray())
        Assert.Equal("2,000", Pick(s, 1, "00000001", "20261213")(0))
        Assert.DoesNotContain("20261214", Enumerable.Range(0, s.ColumnCount).Select(Function(c) s.ColumnHeader.Cells(0, c).Text))
        ' The preview draws its landscape pages as the print does, on the preview's own controller.
        Dim Pages As Printing.PreviewPageInfo() = Nothing
        InDialog(Function(x) TypeOf x Is PrintPreviewDialog,
                 Sub(x)
                     Dim d = DirectCast(x, PrintPreviewDialog)
                     Dim Controller As New Printing.PreviewPrintController
                     d.Document.PrintController = Controller
                     d.Document.Print()
                     Pages = Controller.GetPreviewPageInfo()
                     d.Close()
                 End Sub)
        f.cmdPreview.PerformClick()
        Assert.NotEmpty(Pages)
        Assert.All(Pages, Sub(p) Assert.True(p.Image.Width > p.Image.Height))
    End Sub

    <Fact>
    Public Sub J24_DaySum_UnpaidWithPreviousBalanceAndBalance()
        Dim f = Open(Of frmDaysPrt)(Main.cmdDaySum)
        f.dtiSymd.Value = #12/10/2026#
        Assert.Equal(#12/16/2026#, f.dtiEymd.Value)
        f.chkMisu.Checked = True
        f.cmdOK.PerformClick()
        Dim s = f.spr.Sheets(0)
        ' Only those owing at the end date, the discharged one with no line in the week too.
        Assert.Equal({"00000002", "00000003"}, Enumerable.Range(0, s.RowCount - 1).Select(Function(r) s.Cells(r, 1).Text).ToArray())
        Assert.Equal({"5,000", "-3,200"}, Pick(s, 1, "00000002", "전잔고", "잔액"))
        Assert.Equal({"-2,000", "-2,000"}, Pick(s, 1, "00000003", "전잔고", "잔액"))
        Assert.Equal({"3,000", "-5,200"}, {"전잔고", "잔액"}.Select(Function(h) Cells(s, -1)(HeaderCol(s, h))).ToArray())
    End Sub

    <Fact>
    Public Sub J25_Month_PerChartBalancesAndCategories()
        Dim f = Open(Of frmMonthIbChulPrt)(Main.cmdMonth)
        f.dtiSymd.Value = #12/10/2026# : f.dtiEymd.Value = #12/14/2026#
        f.cmdOK.PerformClick()
        Dim s = f.sprList.Sheets(0)
        ' Previous, deposits, snack (01), other, hospital (02), spent, balance.
        Assert.Equal({"00000002", "이영희", "5,000", "7,000", "5,000", "10,200", "", "15,200", "-3,200"}, Cells(s, 1))
        Assert.Equal({"00000003", "박민수", "-2,000", "", "", "", "", "", "-2,000"}, Cells(s, 2))
        Assert.Equal({"", "☞계===>", "7,000", "79,000", "8,000", "13,200", "1,200", "22,400", "63,600"}, Cells(s, -1))
    End Sub

    <Fact>
    Public Sub J26_Patient_ListTotalsAndBalance()
        ' The patient is opened in the main form as a double-click on its row does.
        Main.sprData.ActiveSheet.SetActiveCell(Enumerable.Range(0, Main.sprData.ActiveSheet.RowCount).Single(Function(r) Main.sprData.ActiveSheet.Cells(r, 2).Text = "00000001"), 2)
        GetType(frmFENBETRAMain).GetMethod("sprData_CellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {Nothing, Nothing})
        Pump()
        Dim f = Open(Of frmPatientPrt)(Main.cmdPatient)
        Assert.Equal(#1/1/2026#, f.dtiIbymd.Value)
        f.dtiSymd.Value = #12/10/2026# : f.dtiEymd.Value = #12/14/2026#
        f.cmdOK.PerformClick()
        Dim s = f.sprDD.Sheets(0)
        Assert.Equal({"3,000", "1,200", "3,000", "7,200", "72,000"}, Cells(s, -2).Skip(5).ToArray())
        Assert.Equal("68,800", Cells(s, -1)(9))
        ' The chart typed without its leading zeros lists and balances the same patient.
        Dim Listed = s.RowCount
        f.txtChart.Text = "1"
        f.cmdOK.PerformClick()
        Assert.Equal(Listed, s.RowCount)
        Assert.Equal("68,800", Cells(s, -1)(9))
        ' A deposit of 16,777,217 on the 11th is counted to the unit in the balance.
        Exec("INSERT INTO gcj (gcj_chart, gcj_ibymd, gcj_gubun, gcj_ymd, gcj_num, gcj_dup, gcj_kumak, gcj_ingubun, gcj_sunapgubun, gcj_indate) VALUES " &
             "('00000001', '20260101', '1', '20261211', '1', 9, 16777217, '01', '1', '20261211090000')")
        f.cmdOK.PerformClick()
        Assert.Equal("16,846,017", Cells(s, -1)(9))
    End Sub

    <Fact>
    Public Sub J27_PatientInOut_OneChartByEnterAndPaymentKind()
        Dim f = Open(Of frmPatientIbChulPrt)(Main.cmdPatient2)
        ' Balances run to the end of the 13th, its last day with lines.
        f.dtiSymd.Value = #12/10/2026# : f.dtiEymd.Value = #12/13/2026#
        f.cmdOK.PerformClick()
        Assert.Equal({"☞총소계=>", "9,000", "", "", "79,000", "", "", "22", "", "22,400", "65,600"}, Cells(f.sprList.Sheets(0), -1).Skip(3).ToArray())
        ' One chart typed and confirmed with Enter, deposits paid in cash (not by bank).
        f.chkAll.Checked = False
        f.txtChart.Text = "1"
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.txtChart, {New KeyEventArgs(Keys.Enter)})
        Assert.Equal("00000001", f.txtChart.Text)
        f.chkSunapAll.Checked = False : f.optCash.Checked = True : f.chkTong.Checked = False
        f.cmdOK.PerformClick()
        Dim s = f.sprList.Sheets(0)
        Assert.Equal({"50,000", "2,000"}, Enumerable.Range(0, s.RowCount - 3).Where(Function(r) s.Cells(r, 5).Text = "현금").Select(Function(r) s.Cells(r, 7).Text).ToArray())
        Assert.Equal({"☞환자계=>", "4,000", "", "", "52,000", "", "", "", "", "", "68,800"}, Cells(s, -2).Skip(3).ToArray())
    End Sub

    <Fact>
    Public Sub J28_CurrentBalances_OnDateAndWard()
        Dim f = Open(Of frm현재잔고조회)(Main.btn현재잔고조회)
        f.dtiYmd.Value = #12/12/2026#
        f.cmbStation.SelectedIndex = 1
        f.btnSearch.PerformClick()
        Dim s = f.sprList.Sheets(0)
        ' Ward 101 on the 12th, the 12th's lines included: 4,000 + 50,000 - 2,200 - 3,000 + 20,000 - 2,000.
        Assert.Equal({"101/0101/01|00000001|66,800", "101/0101/02|00000003|-2,000"},
                     Enumerable.Range(0, s.RowCount).Select(Function(r) Cells(s, r)(0) & "|" & Cells(s, r)(1) & "|" & Cells(s, r)(6)).ToArray())
    End Sub
End Class
