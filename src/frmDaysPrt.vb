' Builds a grid in the FarPoint spread with one row per chart and one column per day of the chosen
' range, filled from gcj amounts, then prints it or exports it to Excel. cmdOK_Click drives the
' search. It creates the day columns from DayList and six summary columns, reads grouped gcj rows
' and, when chkMisu is set, extra charts with earlier rows. It sorts everything by chart and
' writes rows, per-chart totals and a grand-total row. Balances come from ForeJangoGaesan. Print
' and export read inOutGubun, which only a search sets, so titles stay empty until one search has
' run.
Imports pelnodexModCommon.modCommon
Imports mimeVia.modFENBETRA
Imports pelnodexModComSpread.modComSpread

Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

Imports MySql.Data.MySqlClient
Public Class frmDaysPrt

    ''' <summary>
    ''' Holds "all", "in" or "out" from the last search; Print and the Excel branch of
    ''' cmdPrint_Click choose their titles from it.
    ''' </summary>
    Dim inOutGubun As String
    ''' <summary>
    ''' Stays False through construction and Load, so sbtnGubun changes made during setup do not
    ''' retitle the form.
    ''' </summary>
    Dim FormloadChk As Boolean

    Private Sub frm일자별입출금출력_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

        SpreadSetCursor(Me)

        dtiYmd.Value = Date.Now
        dtiSymd.Value = Date.Now
        dtiEymd.Value = Date.Now

    End Sub
    Private Sub frm일자별입출금출력_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        spr.Tag = "-f"

        ' cmdOK_Click reads this combo's value; an empty value means no ward filter is applied.
        ComboSet_Ward(cmbStation, True)
        cmbStation.SelectedIndex = 0

        ' cmdOK_Click uses the first two characters of this combo's text, and "00" means every
        ' kind.
        KtQuery("1", "", cmbGubun)

        ' Set last, so only later sbtnGubun changes reach sGubun.
        FormloadChk = True

    End Sub
    ''' <summary>
    ''' Returns every yyyyMMdd string from Symd to Eymd inclusive. The loop compares strings, which
    ''' matches date order because the format has fixed width. For example, a range from the 30th of
    ''' a 31-day month to the 2nd of the next month gives four entries, because DateAdd rolls the
    ''' month over.
    ''' </summary>
    Public Function DayList(Symd As String, Eymd As String) As String()

        Dim Year As Integer, Month As Integer
        Dim DayCnt As Integer
        Dim StrDate As List(Of String) = New List(Of String)

        Year = Strings.Left(Symd, 4)
        Month = Mid(Symd, 5, 2)
        DayCnt = Date.DaysInMonth(Year, Month)

        Do While Symd <= Eymd
            StrDate.Add(Symd)
            ' Val plus the "0000-00-00" mask turns yyyyMMdd into a dashed date text that DateAdd
            ' can parse. One day is added and the result is formatted back to yyyyMMdd.
            Symd = Format(DateAdd("d", 1, Format(Val(Symd), "0000-00-00")), "yyyyMMdd")
        Loop
        Return StrDate.ToArray
    End Function

    ''' <summary>
    ''' Button events go to the parameterless overload, which does the work.
    ''' </summary>
    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        cmdOK_Click()
    End Sub

    ''' <summary>
    ''' Returns the distinct trimmed charts whose it row starts on or before Ymd and whose ich
    ''' period covers Ymd with ch_jabo below '1'. An empty ch_endymd counts as an open period.
    ''' cmdOK_Click uses the list to limit gcj rows to these charts.
    ''' </summary>
    Private Function getIbwonChartList(Ymd As String) As List(Of String)
        Dim result As List(Of String) = New List(Of String)

        Dim Sql As String = String.Format("SELECT it_chart FROM it
                INNER JOIN ich
                ON it_auto = ch_itauto
                WHERE it_ibymd <= '{0}'
                AND ch_startymd <= '{1}'
                AND (ch_endymd = '' OR ch_endymd >= '{2}')
                AND ch_jabo < '1' 
                GROUP BY it_chart ", Ymd, Ymd, Ymd)

        Dim dRd As MySql.Data.MySqlClient.MySqlDataReader
        Dim Chart As String

        ' The reader is closed before returning, so the shared myCon has no open reader when the
        ' next query runs.
        dRd = MyReader(myCon, Sql, WSREC.DBDir)
        If dRd.HasRows Then
            Do While dRd.Read
                Chart = Strings.Trim(dRd("it_chart") & "")
                If result.Contains(Chart) = False Then
                    result.Add(Chart)
                End If
            Loop
        End If
        dRd.Close()
        dRd.Dispose()

        Return result

    End Function

    ''' <summary>
    ''' Reads the filters, builds the columns, runs the queries and fills the rows in chart order.
    ''' Each chart row ends with its totals, and a grand-total row goes last. The method exits
    ''' before disabling the buttons if the start date is after the end date.
    ''' </summary>
    Private Sub cmdOK_Click()

        Dim gcjData As New gcjRecord, KumakData As New KumakRecord
        Dim YmdY() As String
        Dim K As Integer, Ji As Integer, Ga As Double
        Dim Symd As String, Eymd As String, PrevChart As String = ""
        Dim Row As Integer, gcjRd As MySqlDataReader, SQL As String
        Dim Idx1 As Integer
        Dim B_Total As Double
        Dim Idxx As Integer, TotalIdx As Integer, Filled As Boolean

        Dim strWard = CStr(pelnodexModCommon.csCombo.SelectedValue(cmbStation, 0))
        Dim gcjList As List(Of gcjRecord), itCount As Integer
        Dim Bcount As Integer, InGubun As String, Gubun As String
        Dim IbwonChartList As List(Of String)

        Dim KumakWardList As List(Of String) = Nothing

        If strWard <> "" Then
            ' The ward codes returned here are later compared with the first three characters of
            ' each chart's bs code.
            KumakWardList = pelnodexModCommon.clsIt.getWards(strWard)
        End If

        spr.Sheets(0).RowCount = 0

        Bcount = 0

        InGubun = Trim(Strings.Left(cmbGubun.Text, 2))

        Symd = Format(dtiSymd.Value, "yyyyMMdd")
        Eymd = Format(dtiEymd.Value, "yyyyMMdd")

        ' A string comparison is enough because both values are yyyyMMdd.
        If Symd > Eymd Then
            Msg("시작일자가 종료일자보다 큽니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If chkAll.Checked = True Then
            inOutGubun = "all"
        ElseIf optIn.Checked = True Then
            inOutGubun = "in"
        Else
            inOutGubun = "out"
        End If

        ButtonEnabled(False)

        bar.Value = 0

        Dim Sheets = spr.Sheets(0)

        ' Columns 0 to 3 are fixed (bs code, chart, name, previous balance); day and summary
        ' columns are rebuilt after them on each search.
        Sheets.Columns.Count = 4

        YmdY = DayList(Symd, Eymd)

        ' The loop runs one step past the last day. Steps 0 to n-1 add one day column each at 4+K.
        ' The final step adds six summary columns. For example, three days give day columns 4 to 6
        ' and summary columns 7 to 12, so ColumnCount is 13. The row code later addresses the
        ' summary columns as ColumnCount-6 to ColumnCount-1.
        For K = 0 To UBound(YmdY) + 1

            Sheets.Columns.Add(4 + K, 1)
            Sheets.Columns(4 + K).Width = 78

            If K = UBound(YmdY) + 1 Then
                Sheets.Columns.Add(4 + K, 5)
                Sheets.Columns(4 + K, 9 + K).Width = 78
                Sheets.Columns(Sheets.ColumnCount - 3).BackColor = ColorTranslator.FromOle(RGB(248, 240, 218))
                Sheets.Columns(Sheets.ColumnCount - 2).BackColor = ColorTranslator.FromOle(RGB(226, 253, 254))

                Sheets.Columns(Sheets.ColumnCount - 1).BackColor = ColorTranslator.FromOle(RGB(245, 253, 208))
                Sheets.Columns(Sheets.ColumnCount - 1).Border = New ComplexBorder(New ComplexBorderSide(ComplexBorderSideStyle.MediumLine, Color.Blue), Nothing, Nothing, Nothing)

                Sheets.ColumnHeader.Cells(0, 4 + K).Value = "간식비"
                Sheets.ColumnHeader.Cells(0, 5 + K).Value = "병원비"
                Sheets.ColumnHeader.Cells(0, 6 + K).Value = "기타"
                Sheets.ColumnHeader.Cells(0, 7 + K).Value = "지출계"
                Sheets.ColumnHeader.Cells(0, 8 + K).Value = "수입계"
                Sheets.ColumnHeader.Cells(0, 9 + K).Value = "잔액"

            Else
                Sheets.ColumnHeader.Cells(0, 4 + K).Value = YmdY(K)
            End If

            gBarSeek(bar, K + 1, UBound(YmdY) + 1, "일자목록 생성 중...", "검색완료")
        Next

        Dim KumakWhere As String = ""
        Dim RdDataType = False

        ' "In" keeps gcj_gubun 1 rows with a nonzero gcj_dup, optionally of one gcj_ingubun. "Out"
        ' keeps gubun 2, and a chosen kind is filtered later through HAVING, because codegubun is
        ' a computed alias.
        If chkAll.Checked = False Then

            If optIn.Checked = True Then

                KumakWhere = " AND gcj_gubun = '1'  "
                KumakWhere = KumakWhere & " AND gcj_dup <> 0  "

                If InGubun <> "00" Then
                    KumakWhere = KumakWhere & " AND  gcj_ingubun =  '" & MySqlHelper.EscapeString(InGubun & "") & "' "
                End If

            ElseIf optOut.Checked = True Then
                KumakWhere = KumakWhere & "  AND gcj_gubun = '2' "
                If InGubun <> "00" Then
                    RdDataType = True
                End If
            End If

        End If

        ' Used only when chkMisu is on and chkTewonMisu is off; an empty chart list adds no
        ' restriction.
        If chkTewonMisu.Checked = False AndAlso chkMisu.Checked = True Then
            IbwonChartList = getIbwonChartList(Symd)
            If IbwonChartList.Count > 0 Then
                KumakWhere = KumakWhere & String.Format(" AND gcj_chart IN ('{0}') ", Join(IbwonChartList.Select(Function(c) MySqlHelper.EscapeString(c & "")).ToArray, "','"))
            End If

        End If

        ' Sums gcj_kumak per chart, day, gubun and code kind within the inclusive range. When
        ' gcj_codegubun is empty, the kind is taken from the gsm row valid on that day. IFNULL
        ' keeps kumak numeric for the reader below.
        SQL = String.Format("SELECT gcj_chart, gcj_suname, gcj_ymd, gcj_ibymd, gcj_gubun,
                    CASE WHEN gcj_codegubun = '' 
                    THEN (SELECT gsm_gubun FROM gsm 
                          WHERE gsm_code = gcj_code 
                          AND gsm_symd <= gcj_ymd 
                          AND gsm_eymd >= gcj_ymd 
                          AND (gsm_jungji = '' OR gsm_jungji > gcj_ymd) 
                          ORDER BY gcj_ymd DESC LIMIT 1) 
                    ELSE gcj_codegubun END codegubun, 
                    IFNULL(SUM(gcj_kumak), 0) AS kumak
                    FROM gcj 
                    WHERE gcj_chart <> '' 
                    AND gcj_dc <> '1'                     
                    AND gcj_ymd <= '{0}' 
                    AND gcj_ymd >= '{1}'", Eymd, Symd)

        SQL = SQL & KumakWhere

        ' When on, the bs code column is shown and both balance columns are hidden; when off, the
        ' reverse applies.
        If sbtnGubun.Value = True Then
            Sheets.Columns(0).Visible = True

            Sheets.Columns(3).Visible = False
            '전잔고 제외
            Sheets.Columns(Sheets.ColumnCount - 1).Visible = False

        Else
            Sheets.Columns(0).Visible = False
            Sheets.Columns(Sheets.ColumnCount - 1).Visible = True
            Sheets.Columns(3).Visible = True
        End If

        SQL = SQL & " GROUP BY gcj_chart, gcj_ymd, gcj_gubun, gcj_codegubun "

        If RdDataType = True Then
            SQL = SQL & " HAVING codegubun =  '" & MySqlHelper.EscapeString(InGubun & "") & "'  "
        End If

        gcjRd = MyReader(myCon, SQL, WSREC.DBDir)

        gcjList = New List(Of gcjRecord)

        If gcjRd.HasRows Then
            Do While gcjRd.Read
                gcjData = New gcjRecord
                gcjData.Chart = gcjRd!gcj_chart & ""
                gcjData.SuName = gcjRd!gcj_suname & ""
                gcjData.Ymd = gcjRd!gcj_ymd & ""
                gcjData.IbYmd = gcjRd!gcj_ibymd & ""
                gcjData.Gubun = gcjRd!gcj_gubun & ""
                gcjData.CodeGubun = gcjRd!codegubun & ""
                gcjData.Kumak = gcjRd!kumak

                gcjList.Add(gcjData)
            Loop
        End If

        gcjRd.Close()
        gcjRd.Dispose()

        ' Adds one entry per chart that has gcj rows before Symd under the same filters. These
        ' entries carry no day or amount, but they let a chart with only earlier activity still
        ' get a row with its balances.
        If chkMisu.Checked = True Then

            SQL = String.Format("SELECT gcj_chart, gcj_suname FROM gcj
                        WHERE gcj_chart <> '' 
                        AND gcj_dc <> '1'                     
                        AND gcj_ymd < '{0}' ", Symd)
            SQL = SQL & KumakWhere

            SQL = SQL & " GROUP BY gcj_chart "

            gcjRd = MyReader(myCon, SQL, WSREC.DBDir)

            If gcjRd.HasRows Then
                Do While gcjRd.Read
                    gcjData = New gcjRecord
                    gcjData.Chart = gcjRd!gcj_chart & ""
                    gcjData.SuName = gcjRd!gcj_suname & ""

                    gcjList.Add(gcjData)
                Loop
            End If

            gcjRd.Close()
            gcjRd.Dispose()

        End If

        ' Sorting by chart keeps each chart's entries together. The row logic depends on this: it
        ' opens a row when the chart changes and closes it when the next entry's chart differs.
        Dim newList As List(Of gcjRecord) = gcjList.OrderBy(Function(s) s.Chart).ThenBy(Function(s) s.Ymd).ThenBy(Function(s) s.CodeGubun).ToList

        ' Idx1 is the sheet row of the current chart; it starts at -1 so the first chart lands on
        ' row 0.
        Idx1 = -1

        ' Per-chart caches, so the bs code and the balance are looked up only once for each chart.
        Dim BsCodeList As New Dictionary(Of String, String)
        Dim BalList As New Dictionary(Of String, Double)

        If newList.Count > 0 Then

            itCount = newList.Count

            ' Sized to the entry count as an upper bound; the unused rows are trimmed when the
            ' totals row is placed.
            spr.Sheets(0).RowCount = itCount

            For Ji = 0 To itCount - 1

                gcjData = newList(Ji)

                ' On a cache hit TryGetValue writes the cached code straight into mBsCode.
                ' Otherwise the code is looked up as of Symd, converted when it is not blank, and
                ' cached.
                If Not BsCodeList.TryGetValue(gcjData.Chart, gcjData.mBsCode) Then
                    gcjData.mBsCode = pelnodexModCommon.clsIt.GetBsCode(gcjData.Chart, Symd, "")

                    If Trim(gcjData.mBsCode) <> "" Then
                        gcjData.mBsCode = pelnodexModCommon.clsIt.GetBsCodeStr(gcjData.mBsCode)
                    End If

                    BsCodeList.Add(gcjData.Chart, gcjData.mBsCode)
                End If

                If KumakWardList IsNot Nothing Then

                    ' An empty ward list filters nothing.
                    If KumakWardList.Count > 0 AndAlso Not KumakWardList.Contains(Strings.Left(gcjData.mBsCode, 3)) Then
                        GoTo Cont1
                    End If

                End If


                ' With chkTewonMisu, entries are skipped for charts whose latest it row has a
                ' gubun other than "2".
                If chkTewonMisu.Checked Then
                    If IbwonCheck(gcjData.Chart, gcjData.IbYmd) = True Then
                        GoTo Cont1
                    End If
                End If

                ' With chkMisu, only charts whose balance at Eymd is negative are kept; a cache
                ' hit loads the value straight into KumakData.Balance.
                If chkMisu.Checked = True Then

                    If Not BalList.TryGetValue(gcjData.Chart, KumakData.Balance) Then
                        BalList.Add(gcjData.Chart, Convert.ToDouble(ForeJangoGaesan(gcjData.Chart, Eymd, True)))
                        KumakData.Balance = BalList.Item(gcjData.Chart)
                    End If
                    If KumakData.Balance >= 0 Then GoTo Cont1
                End If

                '입출금구분이 숫자라서 ------------------------------------------------

                Gubun = gcjData.Gubun
                Ga = gcjData.Kumak

                ' A new chart opens the next sheet row and shows its balance before Symd
                ' (ForeJangoGaesan with False).
                If PrevChart = "" Or PrevChart <> gcjData.Chart Then

                    Idx1 = Idx1 + 1

                    KumakData.Prev = Convert.ToDouble(ForeJangoGaesan(gcjData.Chart, Symd, False))
                    Sheets.Cells(Idx1, 0).Value = gcjData.mBsCode
                    Sheets.Cells(Idx1, 1).Value = gcjData.Chart
                    Sheets.Cells(Idx1, 2).Value = gcjData.SuName
                    Sheets.Cells(Idx1, 3).Value = modFENBETRA.FormatNumber(KumakData.Prev)

                    PrevChart = gcjData.Chart

                End If

                ' When sbtnGubun is on, the range test is skipped, but an entry still needs a
                ' matching day column to be written.
                If sbtnGubun.Value = True OrElse Not (gcjData.Ymd < Symd Or gcjData.Ymd > Eymd) Then

                    ' Row here holds a column index: 4 plus the position of the matching day.
                    For K = 0 To UBound(YmdY)
                        If YmdY(K) = gcjData.Ymd Then
                            Row = 4 + K
                            Exit For
                        End If
                    Next

                    If Row = 0 Then GoTo Cont1

                    ' Income (gubun 1) adds to Suib. Spending (gubun 2) is negated and added to
                    ' Pay and to one group: "01", "02" or any other kind. For example, 5000 spent
                    ' with kind "01" shows -5000 and lowers both Pay and GroupAmount1 by 5000.
                    Select Case Gubun
                        Case "1"
                            KumakData.Suib = KumakData.Suib + Ga
                        Case "2"
                            Ga = -Ga
                            KumakData.Pay = KumakData.Pay + Ga
                            Select Case gcjData.CodeGubun
                                Case "01"
                                    KumakData.GroupAmount1 = KumakData.GroupAmount1 + Ga
                                Case "02"
                                    KumakData.GroupAmount2 = KumakData.GroupAmount2 + Ga
                                Case Else
                                    KumakData.GroupAmount3 = KumakData.GroupAmount3 + Ga
                            End Select
                    End Select

                    ' Adds to what the cell already holds, and a blank cell counts as 0. So
                    ' spending of 3000 of kind "01" and 2000 of kind "02" on the same day shows
                    ' -5000.
                    Sheets.Cells(Idx1, Row).Value = modFENBETRA.FormatNumber(Ga + CDbl(If(IsNumeric(Sheets.Cells(Idx1, Row).Value), Sheets.Cells(Idx1, Row).Value, 0)))
                    Sheets.Cells(Idx1, Row).HorizontalAlignment = CellHorizontalAlignment.Right


                End If

                ' The chart's summary columns are written at the last entry or when the next entry
                ' belongs to another chart. The closing balance is taken at Eymd with True.
                If Ji = itCount - 1 Then

                    KumakData.Balance = Convert.ToDouble(ForeJangoGaesan(gcjData.Chart, Eymd, True))
                    Sheets.Cells(Idx1, Sheets.ColumnCount - 6).Value = modFENBETRA.FormatNumber(KumakData.GroupAmount1)
                    Sheets.Cells(Idx1, Sheets.ColumnCount - 5).Value = modFENBETRA.FormatNumber(KumakData.GroupAmount2)
                    Sheets.Cells(Idx1, Sheets.ColumnCount - 4).Value = modFENBETRA.FormatNumber(KumakData.GroupAmount3)
                    Sheets.Cells(Idx1, Sheets.ColumnCount - 3).Value = modFENBETRA.FormatNumber(KumakData.Pay)
                    Sheets.Cells(Idx1, Sheets.ColumnCount - 2).Value = modFENBETRA.FormatNumber(KumakData.Suib)
                    Sheets.Cells(Idx1, Sheets.ColumnCount - 1).Value = modFENBETRA.FormatNumber(KumakData.Balance)

                    Sheets.Cells(Idx1, Sheets.ColumnCount - 6, Idx1, Sheets.ColumnCount - 1).HorizontalAlignment = CellHorizontalAlignment.Right

                ElseIf gcjData.Chart <> newList(Ji + 1).Chart Then
                    KumakData.Balance = Convert.ToDouble(ForeJangoGaesan(gcjData.Chart, Eymd, True))
                    Sheets.Cells(Idx1, Sheets.ColumnCount - 6).Value = modFENBETRA.FormatNumber(KumakData.GroupAmount1)
                    Sheets.Cells(Idx1, Sheets.ColumnCount - 5).Value = modFENBETRA.FormatNumber(KumakData.GroupAmount2)
                    Sheets.Cells(Idx1, Sheets.ColumnCount - 4).Value = modFENBETRA.FormatNumber(KumakData.GroupAmount3)
                    Sheets.Cells(Idx1, Sheets.ColumnCount - 3).Value = modFENBETRA.FormatNumber(KumakData.Pay)
                    Sheets.Cells(Idx1, Sheets.ColumnCount - 2).Value = modFENBETRA.FormatNumber(KumakData.Suib)
                    Sheets.Cells(Idx1, Sheets.ColumnCount - 1).Value = modFENBETRA.FormatNumber(KumakData.Balance)

                    Sheets.Cells(Idx1, Sheets.ColumnCount - 6, Idx1, Sheets.ColumnCount - 1).HorizontalAlignment = CellHorizontalAlignment.Right

                    ' Totals are reset only when another chart follows; after the last entry
                    ' nothing reads them again.
                    KumakData = New KumakRecord

                End If

Cont1:
                Bcount = Bcount + 1
                gBarSeek(bar, Bcount, itCount, "", "검색완료")

            Next

        End If

        ' -1 means no data cell was written, so the grid is cleared.
        Row = Sheets.GetLastNonEmptyRow(NonEmptyItemFlag.Data)

        If Row = -1 Then
            Msg("검색된 자료가 없습니다.", MessageBoxButtons.OK, 1, "")
            Sheets.RowCount = 0
        Else

            ' The totals row goes directly below the last filled row, and RowCount drops the
            ' unused rows.
            Row = Sheets.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

            Sheets.RowCount = Row + 1
            Sheets.Cells(Row, 1).Value = " ☞ 총   계 ======>"
            Sheets.AddSpanCell(Row, 1, 1, 2)
            Sheets.Cells(Row, 0, Row, Sheets.ColumnCount - 1).BackColor = ColorTranslator.FromOle(RGB(214, 216, 254))

            ' Sums every column from the previous-balance column to the end. With chk0, any column
            ' after 3 that has no numeric cell is removed and K steps back, so the column shifted
            ' into place is checked next. ColumnCount is read again on every pass.
            K = 3
            TotalIdx = Sheets.ColumnCount

            Do Until K = Sheets.ColumnCount
                Idxx += 1
                B_Total = 0 : Filled = False
                For Ji = 0 To Row - 1
                    ' In this single-line If, both statements after Then run only for numeric
                    ' cells, so Filled marks whether the column has any value.
                    If IsNumeric(Sheets.Cells(Ji, K).Value) Then B_Total = B_Total + CDbl(Sheets.Cells(Ji, K).Value) : Filled = True
                    If Ji = Row - 1 Then
                        Sheets.Cells(Row, K).Value = modFENBETRA.FormatNumber(B_Total)
                        Sheets.Cells(Row, K).HorizontalAlignment = CellHorizontalAlignment.Right
                        If chk0.Checked = True Then
                            If Not Filled And K > 3 Then
                                Sheets.RemoveColumns(K, 1)
                                K = K - 1
                            End If
                            gBarSeek(bar, Idxx + 3, TotalIdx, "금액이 없는 일자 제외...", "검색완료")
                        End If
                    End If
                Next Ji
                K = K + 1
            Loop

            Sheets = Nothing
        End If

        ButtonEnabled(True)

    End Sub

    ''' <summary>
    ''' Disabled during a search, so no print or export runs on a half-built grid.
    ''' </summary>
    Private Sub ButtonEnabled(Enabled As Boolean)
        cmdOK.Enabled = Enabled
        cmdPrint.Enabled = Enabled
        cmdPreview.Enabled = Enabled
        cmdExel.Enabled = Enabled
        cmdPrtSet.Enabled = Enabled

    End Sub

    ''' <summary>
    ''' Title and file name depend on inOutGubun; before any search the title is empty.
    ''' </summary>
    Private Sub Print(Optional Preview As Boolean = False, Optional ShowPrtDialog As Boolean = False)
        Dim Title As String = ""
        Dim SubTitle As String

        Select Case inOutGubun
            Case "all"
                Title = "< 일 자 별 합 계 출 력 >"
            Case "in"
                Title = "< 일 자 별 입 금 합 계 출 력 >"
            Case "out"
                Title = "< 일 자 별 출 금 합 계 출 력 >"
        End Select

        SubTitle = "기간 : " & Format(dtiSymd.Value, "yyyy년 MM월 dd일") & " ~ " & Format(dtiEymd.Value, "yyyy년 MM월 dd일")

        PrtSet(spr, Title, SubTitle, "", "30,30,50,50,0.85,L", dtiYmd.Text, ShowPrtDialog, Preview, False)

    End Sub

    ''' <summary>
    ''' One handler serves four buttons. It first checks the "p" permission, then dispatches on the
    ''' sender's name.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As System.Object, e As System.EventArgs) Handles cmdPreview.Click,
            cmdExel.Click, cmdPrtSet.Click, cmdPrint.Click

        If AuthChk(CurrentUser, "간식비관리", "p", True) Then
            Select Case sender.Name
                Case cmdPrint.Name : Print()
                Case cmdPreview.Name : Print(True)
                Case cmdPrtSet.Name : Print(, True)
                Case cmdExel.Name
                    Dim ftitle As String = ""
                    Select Case inOutGubun
                        Case "all"
                            ftitle = "일자별합계"
                        Case "in"
                            ftitle = "일자별입금합계"
                        Case "out"
                            ftitle = "일자별출금합계"
                    End Select

                    SaveExcel(ftitle & "(" & Format(dtiSymd.Value, "yyyyMMdd") & "~" & Format(dtiEymd.Value, "yyyyMMdd") & ")", spr, True)
            End Select
        End If

    End Sub

    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checking chkAll disables the in/out choice and resets the kind to "00", so a search covers
    ''' every kind.
    ''' </summary>
    Private Sub chkInOut_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkAll.CheckedChanged
        If sender.Checked = True Then
            gbInOut.Enabled = False
            cmbGubun.Text = "00  전 체"
        Else
            gbInOut.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the chart's it row with the latest it_ibymd has a gubun other than "2". It
    ''' returns False when that gubun is "2" or when no row exists.
    ''' </summary>
    Private Function IbwonCheck(Chart As String, Ibymd As String) As Boolean
        Dim dt As DataTable = Nothing
        Dim SqlQuery As String
        Dim result As Boolean

        SqlQuery = " SELECT it_gubun FROM it "
        SqlQuery = SqlQuery & " WHERE it_chart = '" & MySqlHelper.EscapeString(Chart & "") & "' "
        SqlQuery = SqlQuery & " ORDER BY it_ibymd DESC LIMIT 1 "

        dt = My_SELECT(myCon, SqlQuery, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing
            result = False
        Else
            If Trim(Trim(dt.Rows(0)("it_gubun") & "")) = "2" Then
                result = False
            Else
                result = True
            End If
            dt = Nothing
        End If
        Return result

    End Function

    ''' <summary>
    ''' Ignored until Load sets FormloadChk.
    ''' </summary>
    Private Sub sbtnGubun_ValueChanged(sender As Object, e As EventArgs) Handles sbtnGubun.ValueChanged
        If FormloadChk Then
            sGubun(sbtnGubun.Value)
        End If
    End Sub


    Sub sGubun(IbCheck As Boolean)

        If IbCheck Then
            Me.Text = "일자별입출금출력"
        Else
            Me.Text = "일자별합계출력"
        End If

    End Sub

    ''' <summary>
    ''' When sbtnGubun is off, the range is held to seven days: moving the start sets the end six
    ''' days later.
    ''' </summary>
    Private Sub dtiSymd_ValueChanged(sender As Object, e As EventArgs) Handles dtiSymd.ValueChanged
        If sbtnGubun.Value = False Then
            dtiEymd.Value = DateAdd("d", 6, dtiSymd.Value)
        End If

    End Sub

    ''' <summary>
    ''' An end more than six days after the start pulls the start to six days before it. For
    ''' example, an end on day 10 with a start on day 1 moves the start to day 4. The start handler
    ''' then sets the end back to day 10.
    ''' </summary>
    Private Sub dtiEymd_ValueChanged(sender As Object, e As EventArgs) Handles dtiEymd.ValueChanged
        If sbtnGubun.Value = False AndAlso dtiEymd.Value > DateAdd("d", 6, dtiSymd.Value) Then
            dtiSymd.Value = DateAdd("d", -6, dtiEymd.Value)
        End If
    End Sub

End Class
