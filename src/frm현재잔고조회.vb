' Windows form that lists inpatients present on a chosen date together with a balance computed for
' each one, optionally limited to the ward group picked in a combo box. The constructor sets the
' date to today, empties the grid and fills the combo. The search button runs ListLoad, which
' builds one SQL query, fills the grid row by row and shows a progress bar meanwhile. The export
' and print buttons work on whatever the grid currently holds.
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread

Imports pelnodexModCommon
Imports pelnodexModCommon.clsIt
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.csCombo
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModComSpread.clsSpreadPrint

Public Class frm현재잔고조회

    Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        SpreadSetCursor(Me)

        ' The grid stays empty until the first search.
        dtiYmd.Value = DateTime.Now
        sprList.Sheets(0).RowCount = 0

        ComboSet_Ward(cmbStation, True)
        cmbStation.SelectedIndex = 0
    End Sub

    Private Sub ListLoad()
        ' False disables searching and shows a reset progress bar while rows are filled, and True
        ' reverses this.
        Dim barMove = Sub(bEnable As Boolean)
                          btnSearch.Enabled = bEnable
                          bar.Visible = Not bEnable
                          bar.Value = 0
                      End Sub

        sprList.Sheets(0).RowCount = 0

        Dim sYmd As String = dtiYmd.Value.ToString("yyyyMMdd")

        Dim strSQL As String
        Dim sStation As String = csCombo.SelectedValue(cmbStation, 0)

        ' An empty list adds no ward filter, so every matching patient is listed.
        Dim strWards As List(Of String) = getWards(sStation)

        ' The one date fills all four placeholders. The subquery takes the latest bsh_bscode dated
        ' on or before that day for the same chart and admission date, and yields null when none
        ' exists.
        strSQL = String.Format("SELECT it_chart, it_suname, it_sex, it_birthday, it_ibymd
                      ,(SELECT bsh_bscode FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{0}' ORDER BY bsh_ymd DESC LIMIT 1) bscode
                FROM it
                INNER JOIN ich
                ON it_auto = ch_itauto
                WHERE it_ibymd <= '{1}'
                AND ch_startymd <= '{2}'
                AND (ch_endymd = '' OR ch_endymd >= '{3}')
                AND ch_jabo < '1' ", sYmd, sYmd, sYmd, sYmd)

        If strWards.Count > 0 Then
            ' Matches on the first three characters of the derived bscode, e.g. wards A01 and B02
            ' give IN ('A01','B02'). Rows with a null bscode drop out.
            strSQL &= String.Format(" HAVING LEFT(bscode, 3) IN ('{0}') ", Strings.Join(strWards.ToArray, "','"))
        End If

        strSQL &=
            " ORDER BY bscode, it_chart "


        Dim myTable As DataTable
        myTable = My_SELECT(modCommon.myCon, strSQL, WSREC.DBDir)

        If myTable.Rows.Count > 0 Then

            barMove(False)

            Dim barPercent As Integer = 0

            With sprList.Sheets(0)
                Dim i As Integer = 0

                ' Sizing the sheet first lets cells be written by row index.
                .RowCount = myTable.Rows.Count
                For Each dr As DataRow In myTable.Rows
                    ' DoEvents lets the user close the form mid-loop, so the loop stops once the
                    ' form is disposed.
                    Application.DoEvents()
                    If Me.IsDisposed Then
                        myTable.Dispose()
                        Exit Sub
                    End If

                    Dim sChart As String = Trim(dr("it_chart") & "")
                    Dim sSuname As String = Trim(dr("it_suname") & "")
                    Dim sSex As String = Trim(dr("it_sex") & "")
                    Dim sBirth As String = Trim(dr("it_birthday") & "")
                    ' Val reads the leading digits of the first three characters, and gives 0 if
                    ' they do not start with a number.
                    Dim nAge As Integer = Val(Strings.Left(AgeCalculate(sYmd, sBirth), 3))
                    Dim sIbymd As String = Trim(dr("it_ibymd") & "")
                    Dim bscode As String = Trim(dr("bscode") & "")

                    i = i + 1

                    Dim nJango As Double
                    ' One call per row, so load time grows with the row count.
                    nJango = ForeJangoGaesan(sChart, sYmd, True)

                    ' Columns are found by key, so renaming a key in the designer breaks these
                    ' lines.
                    .Cells(i - 1, .Columns("병동").Index).Value = clsIt.GetBsCodeStr(bscode)
                    .Cells(i - 1, .Columns("차트번호").Index).Value = sChart
                    .Cells(i - 1, .Columns("수진자명").Index).Value = sSuname
                    .Cells(i - 1, .Columns("성").Index).Value = sSex
                    .Cells(i - 1, .Columns("나이").Index).Value = nAge
                    .Cells(i - 1, .Columns("입원일자").Index).Value = sFormat(sIbymd, "0000-00-00")
                    ' Zero formats as an empty cell, and 1234567 shows as 1,234,567.
                    .Cells(i - 1, .Columns("현재잔고").Index).Value = Format(nJango, "#,###")

                    ' For example, row 3 of 8 gives Int(37.5) = 37. The bar is only written when
                    ' the percentage rises.
                    Dim p As Integer = Int((i / .RowCount) * 100)
                    If barPercent < p Then
                        bar.Value = p
                        barPercent = p
                    End If
                Next dr
            End With

            ' This is only reached when rows existed, because otherwise the bar was never shown.
            barMove(True)

        End If


        myTable.Dispose()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ListLoad()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnExel_Click(sender As Object, e As EventArgs) Handles btnExel.Click
        SaveExcel("현재잔고조회", sprList, True)
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim sTitleFont As String = pelnodexModComSpread.clsSpreadPrint.TitleFont
        Dim sHeaderFont As String = pelnodexModComSpread.clsSpreadPrint.HeaderFont

        Dim sTitle As String = String.Format("/c{0}현재잔고조회 /n /n", sTitleFont)
        ' Uses FarPoint header codes: /c centres, /r right-aligns, /p inserts the page number and
        ' /n breaks the line.
        Dim sHead As String = String.Format("/c{0}기준일자 : {1}/r{2}#page:/p", sHeaderFont, dtiYmd.Value.ToString("yyyy-MM-dd"), sHeaderFont)

        SpreadPrint(Me.sprList, 0, sTitle, sHead, False, PrintHeader.Show, PrintHeader.Show)
    End Sub

End Class
