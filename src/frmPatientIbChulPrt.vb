' Lists each patient chart's deposits and payments over a date range in a spread sheet, with day
' subtotals, a total per patient and a grand total, and can print, preview or export the result to
' Excel. cmdStart_Click first asks for the distinct charts that match the filters, then calls
' ChartDataSeek once per chart to write its rows. ChartDataSeek calls SogaeInsert for every
' summary row. Both queries share the same filter text from GcjSelectionQuery and SunapGubun. A
' KumakRecord and a row-header counter are passed by reference through these calls, so they carry
' the grand total and the patient numbering from one chart to the next.
Imports FarPoint.Win.Spread
Imports FarPoint.Win
Imports FarPoint.Win.Spread.CellType
Imports DevComponents.DotNetBar
Imports pelnodexModCommon
Imports pelnodexModComSpread

Public Class frmPatientIbChulPrt
    ''' <summary>
    ''' Disposes the form as soon as it closes, so each opening starts from a fresh instance.
    ''' </summary>
    Private Sub frm환자별입출금내역_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' All three date pickers start at today, and cmbBD is filled here because ChartDataSeek reads
    ''' the first three characters of its text as a ward filter.
    ''' </summary>
    Private Sub frm환자별입출금내역_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call modComSpread.SpreadSetCursor(Me)
        dtiYmd.Value = Date.Now
        dtiSymd.Value = Date.Now
        dtiEymd.Value = Date.Now

        ByungDongSeek(cmbBD)
    End Sub

    ''' <summary>
    ''' Builds the contents of the SQL IN list for gcj_sunapgubun. When chkSunapAll is checked it
    ''' returns an empty string, but GcjSelectionQuery only calls it when that box is unchecked.
    ''' Cash together with chkTong gives the quoted pair, so the filter reads in ('1','2'). A single
    ''' option gives one unquoted digit, for example optCard gives in (3). Cash is tested first, so
    ''' it wins over the later options.
    ''' </summary>
    Private Function SunapGubun() As String
        Dim GcjSunapGubun As String = ""

        If chkSunapAll.Checked = False Then
            If optCash.Checked And chkTong.Checked Then
                GcjSunapGubun = "'1','2'"
            Else
                If optCash.Checked Then
                    GcjSunapGubun = "1"
                ElseIf chkTong.Checked Then
                    GcjSunapGubun = "2"
                ElseIf optCard.Checked Then
                    GcjSunapGubun = "3"
                ElseIf optSunap1.Checked Then
                    GcjSunapGubun = "4"
                End If
            End If
        End If

        Return GcjSunapGubun
    End Function

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Call cmdStart_Click()
    End Sub

    Private Sub cmdStart_Click()
        Dim GCJ As DataTable, SQL As String
        Dim Chart As String = ""
        Dim KumakR As KumakRecord : KumakR = Nothing
        Dim nTotalRow As Integer = 0

        sprList.Sheets(0).RowCount = 0
        Dim SYmd As String = Format(dtiSymd.Value, "yyyyMMdd")
        Dim EYmd As String = Format(dtiEymd.Value, "yyyyMMdd")

        ' A numeric chart is padded to eight digits, so "123" becomes "00000123" and matches the
        ' stored form. A blank chart stops the search while the single-chart mode is selected.
        If chkAll.Checked = False Then
            Chart = txtChart.Text
            If IsNumeric(Chart) Then
                Chart = Format(Val(Chart), "00000000")
            End If
            If Trim(Chart) = "" Then
                Call Msg("조회할 차트번호를 입력하세요.!", MessageBoxButtons.OK, 1, "")
                txtChart.Focus() : Exit Sub
            End If
        End If

        ' Both dates are yyyyMMdd strings, so comparing them as text gives the same order as
        ' comparing the dates.
        If Trim(SYmd) > Trim(EYmd) Then
            Call Msg("시작일자가 종료일자보다 큽니다..!", MessageBoxButtons.OK, 1, "")
            dtiEymd.Focus() : Exit Sub
        End If

        barMain.Value = 0
        ' This first query only collects the distinct charts, using the same date and selection
        ' filters as the per-chart query. Every listed chart therefore has at least one row,
        ' although the ward filter in ChartDataSeek can still skip it.
        SQL = " SELECT DISTINCT gcj_chart " & _
              " FROM gcj "
        SQL = SQL & " WHERE gcj_dc <> '1' "
        SQL = SQL & " AND gcj_ymd >= '" & SYmd & "' "
        SQL = SQL & " AND gcj_ymd <= '" & EYmd & "' "
        If Trim(Chart) <> "" Then
            SQL = SQL & " AND gcj_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Chart) & "' "
        End If
        SQL = SQL & GcjSelectionQuery()
        SQL = SQL & " ORDER BY gcj_chart ASC "
        GCJ = modCommon.My_SELECT(myCon, SQL, WSREC.DBDir)
        If GCJ.Rows.Count = 0 Then
            Call Msg("자료가 없습니다.", MessageBoxButtons.OK, 1, "")
            GCJ = Nothing
            Exit Sub
        End If

        ' The buttons stay disabled while the sheet is being filled, so printing, exporting or a
        ' second search cannot run on a half-built sheet.
        Call ButtonEnabled(False)
        Dim nRowCnt As Integer = GCJ.Rows.Count
        Dim nIndex As Integer = 0

        For Each DR As DataRow In GCJ.Rows
            Chart = Trim(DR("gcj_chart") & "")
            nIndex = nIndex + 1

            ' KumakR collects the grand totals across charts, and nTotalRow counts only the
            ' patients that ChartDataSeek actually wrote.
            Call ChartDataSeek(Chart, SYmd, EYmd, KumakR, nTotalRow)
            ' Shows overall progress as a percentage, for example the third of four charts gives
            ' 75.
            barMain.Value = nIndex / nRowCnt * 100
        Next
        GCJ = Nothing

        With sprList.Sheets(0)
            Dim nTotalR As Integer

            ' The grand total is added only if at least one data row was written. Its row header
            ' is one past the patient count, so five patients give 6. RowCount is then cut back to
            ' drop the spare rows left over from growing the sheet in blocks of 1000.
            If .GetLastNonEmptyRow(NonEmptyItemFlag.Data) > -1 Then
                Call SogaeInsert("☞총소계=>", KumakR, 2, nTotalR)
                .RowHeader.Cells(nTotalR, 0).Value = nTotalRow + 1
                .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            End If
        End With

        Call ButtonEnabled(True)
    End Sub

    Private Sub ButtonEnabled(Enabled As Boolean)
        cmdOK.Enabled = Enabled : cmdPrint.Enabled = Enabled : cmdPreview.Enabled = Enabled : cmdExel.Enabled = Enabled : cmdPrtSet.Enabled = Enabled
    End Sub

    ''' <summary>
    ''' If rgIbChul holds "입금" only gcj_gubun 1 is kept, if it holds "출금" only gcj_gubun 2 is kept,
    ''' and any other value adds no filter on gcj_gubun. The payment-method filter is appended only
    ''' while chkSunapAll is unchecked.
    ''' </summary>
    Private Function GcjSelectionQuery() As String
        Dim SQL As String = ""

        Select Case rgIbChul.EditValue
            Case "입금"
                SQL = SQL & " AND gcj_gubun = '1' "

            Case "출금"
                SQL = SQL & " AND gcj_gubun = '2' "
        End Select

        If chkSunapAll.Checked = False Then
            SQL = SQL & " and gcj_sunapgubun in (" & SunapGubun() & ")"
        End If

        Return SQL
    End Function

    Private Sub ChartDataSeek(Chart As String, Symd As String, Eymd As String, ByRef tKumakR As KumakRecord, Optional ByRef RowHeaderIndex As Integer = 0)
        Dim nRow As Integer
        Dim GCJ As DataTable = Nothing, SQL As String

        Dim KumakR As KumakRecord : KumakR = Nothing
        Dim TotalR As KumakRecord : TotalR = Nothing
        Dim i As Long
        Dim TotalRow As Long, nYmdRow As Integer
        Dim gcjR As gcjRecord : gcjR = Nothing
        Dim Idx As Integer = 0
        Dim tChart As String = ""       'Group By 변경시 구간처리를 위하여...
        Dim tYmd As String = ""

        ' A ward prefix greater than zero limits the output to charts whose bscode, taken from the
        ' first returned row, starts with the same three characters.
        Dim tBD As String = Microsoft.VisualBasic.Left(cmbBD.Text, 3)
        Dim CurrBD As String

        Try
            ' Each row also gets a bscode, computed with MySQL session variables through the
            ' usf_bsh functions for that chart and date. The chart and dates are placed into the
            ' text with String.Format.
            SQL = String.Format(" " & vbCrLf & _
                    "SELECT gcj_ymd, gcj_gubun, gcj_code, gcj_myung, gcj_su, gcj_danga, gcj_kumak, gcj_ibymd, gcj_suname, gcj_sunapgubun, gcj_bohoja," & vbCrLf & _
                    "       @bsh_data := usf_bsh_latestdata(gcj_chart, gcj_ymd, ''), " & vbCrLf & _
                    "       @bscode := usf_bsh_conv('bscode', @bsh_data) bscode" & vbCrLf & _
                    "FROM gcj " & vbCrLf & _
                    "WHERE gcj_dc <> '1' " & vbCrLf & _
                    "AND gcj_chart = '{0}' " & vbCrLf & _
                    "AND gcj_ymd >= '{1}' " & vbCrLf & _
                    "AND gcj_ymd <= '{2}' ", Chart, Symd, Eymd)
            SQL = SQL & GcjSelectionQuery()
            ' Rows come ordered by date and then by gcj_gubun. A day ends where the next row's
            ' date differs, and within a day deposits come before payments.
            SQL = SQL & " ORDER BY gcj_ymd ASC, gcj_gubun ASC, gcj_dup ASC "

            GCJ = My_SELECT(myCon, SQL, WSREC.DBDir)
            ' With no rows nothing is written and RowHeaderIndex stays unchanged, so the chart
            ' gets no number.
            If GCJ.Rows.Count = 0 Then GoTo ExitSub
            CurrBD = Trim(GCJ.Rows(0)("bscode") & "")

            If Val(tBD) > 0 And Trim(tBD) <> Microsoft.VisualBasic.Left(CurrBD, 3) Then GoTo ExitSub

            ' Only the patient total gets a Prev and a Balance value, both from ForeJangoGaesan at
            ' the start and end dates. Day rows leave Prev at zero and use Suib minus Pay as their
            ' Balance.
            With TotalR
                .Prev = CDbl(ForeJangoGaesan(Chart, Symd, False))
                .Balance = CDbl(ForeJangoGaesan(Chart, Eymd, True))
            End With
            barSub.Value = 0 : TotalRow = GCJ.Rows.Count
            With sprList.Sheets(0)
                For j As Integer = 0 To GCJ.Rows.Count - 1
                    Dim DR As DataRow = GCJ.Rows(j)
                    ' Lets the window repaint and the progress bars move during long loops.
                    Call DoEvents(200)
                    gcjR.Ymd = (DR("gcj_ymd") & "")
                    gcjR.Gubun = (DR("gcj_gubun") & "")
                    gcjR.Code = (DR("gcj_code") & "")
                    gcjR.Myung = (DR("gcj_myung") & "")
                    gcjR.Su = (DR("gcj_su"))
                    gcjR.Danga = (DR("gcj_danga"))
                    gcjR.Kumak = (DR("gcj_kumak"))
                    gcjR.IbYmd = (DR("gcj_ibymd") & "")
                    gcjR.SuName = (DR("gcj_suname") & "")
                    gcjR.SunapGubun = (DR("gcj_sunapgubun") & "")
                    gcjR.bohoja = (DR("gcj_bohoja") & "")

                    ' Each row is appended after the last row that holds data, and the sheet grows
                    ' 1000 rows at a time whenever it runs out.
                    nRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                    If .RowCount <= nRow Then .RowCount += 1000

                    .Cells(nRow, 0).Value = Chart : .Cells(nRow, 1).Value = gcjR.SuName
                    ' The bscode is shown split into 3, 4 and 2 characters with slashes, for
                    ' example "ABCDEFGHI" becomes "ABC/DEFG/HI".
                    If Trim(CurrBD) <> "" Then .Cells(nRow, 2).Value = Microsoft.VisualBasic.Left(CurrBD, 3) & "/" & Mid(CurrBD, 4, 4) & "/" & Mid(CurrBD, 8, 2)
                    ' tChart starts empty, so Idx takes the patient's first row. nYmdRow marks the
                    ' first row of each new date and is later used for the date span.
                    If tChart <> Chart Then Idx = nRow
                    If tYmd <> gcjR.Ymd Then nYmdRow = nRow
                    ' An eight-digit yyyyMMdd value is shown with dashes after its fourth and
                    ' sixth digits. Any other value leaves the date cell empty.
                    If IsNumeric(gcjR.Ymd) And Len(gcjR.Ymd) = 8 Then .Cells(nRow, 3).Value = Format(Val(gcjR.Ymd), "####-##-##")

                    ' A deposit (gubun 1) shows its method label in columns 5 to 7 and adds to
                    ' Suib. A payment (gubun 2) fills columns 8 to 12 and adds to Pay and Su. Rows
                    ' with any other gubun are shown but not counted.
                    If gcjR.Gubun = "1" Then
                        Select Case gcjR.SunapGubun
                            Case "1" : gcjR.SunapGubun = "현금"
                            Case "2" : gcjR.SunapGubun = "통장"
                            Case "3" : gcjR.SunapGubun = "카드"
                            Case "4" : gcjR.SunapGubun = "대체"
                        End Select

                        .Cells(nRow, 5).Value = gcjR.SunapGubun : .Cells(nRow, 6).Value = gcjR.bohoja : .Cells(nRow, 7).Value = modFENBETRA.FormatNumber(gcjR.Kumak)
                        KumakR.Suib += gcjR.Kumak : TotalR.Suib += gcjR.Kumak
                    ElseIf gcjR.Gubun = "2" Then
                        .Cells(nRow, 8).Value = gcjR.Code : .Cells(nRow, 9).Value = gcjR.Myung
                        .Cells(nRow, 10).Value = gcjR.Su : .Cells(nRow, 11).Value = modFENBETRA.FormatNumber(gcjR.Danga) : .Cells(nRow, 12).Value = modFENBETRA.FormatNumber(gcjR.Kumak)
                        KumakR.Pay += gcjR.Kumak : KumakR.Su += gcjR.Su
                        TotalR.Pay += gcjR.Kumak : TotalR.Su += gcjR.Su
                    End If
                    KumakR.Balance = KumakR.Suib - KumakR.Pay

                    ' On the last row the date cell is merged over the day's rows, for example
                    ' rows 10 to 12 give a span of 3. The day subtotal and then the patient total
                    ' follow, and the patient total is added into the caller's grand total,
                    ' including Prev and Balance.
                    If j = GCJ.Rows.Count - 1 Then
                        Dim nSogaeRow As Integer

                        nSogaeRow = nRow
                        .AddSpanCell(nYmdRow, 3, nSogaeRow - nYmdRow + 1, 1)

                        Call SogaeInsert("☞일계===>", KumakR, 0, nRow)
                        Call SogaeInsert("☞환자계=>", TotalR, 1, nRow)
                        tKumakR.Pay += TotalR.Pay : tKumakR.Balance += TotalR.Balance : tKumakR.Su += TotalR.Su
                        tKumakR.Suib = tKumakR.Suib + TotalR.Suib : tKumakR.Prev += TotalR.Prev
                    Else
                        ' Looks at the next row. When its date differs, the current day is closed
                        ' with a span and a subtotal, and KumakR is reset so the next day starts
                        ' from zero.
                        DR = GCJ.Rows(j + 1)
                        If gcjR.Ymd <> Trim(DR("gcj_ymd") & "") Then
                            Dim nSogaeRow As Integer

                            nSogaeRow = nRow
                            .AddSpanCell(nYmdRow, 3, nSogaeRow - nYmdRow + 1, 1)

                            Call SogaeInsert("☞일계===>", KumakR, 0, nRow)
                            KumakR = Nothing
                        End If
                    End If

                    i += 1
                    barSub.Value = i / TotalRow * 100
                    tChart = Chart : tYmd = gcjR.Ymd
                Next

                ' After the loop nRow holds the patient-total row, because SogaeInsert updates it
                ' by reference. The chart, name and ward columns are merged from Idx down to that
                ' row, for example rows 10 to 15 give a span of 6.
                Dim nEndRow As Integer
                nEndRow = nRow
                .AddSpanCell(Idx, 0, nEndRow - Idx + 1, 1) : .AddSpanCell(Idx, 1, nEndRow - Idx + 1, 1)
                .AddSpanCell(Idx, 2, nEndRow - Idx + 1, 1)

                ' The patient number goes up only for charts that were written, and the row header
                ' is merged over the same rows.
                RowHeaderIndex += 1
                .RowHeader.Cells(Idx, 0).Value = RowHeaderIndex
                .AddRowHeaderSpanCell(Idx, 0, nEndRow - Idx + 1, 1)
            End With
        Catch ex As Exception
            ' Errors are logged and the rows written so far stay on the sheet.
            Call ErrLog2("환자별입출금내역 스프레드 display 관련 - " & ex.Message, True)
        End Try

ExitSub:
        GCJ = Nothing
    End Sub

    ''' <summary>
    ''' Appends a summary row after the last data row and returns its index through Row. Index 0 is
    ''' a day subtotal in green text, 1 is a patient total on a pink background, and 2 is the grand
    ''' total shaded across all columns. Prev, Suib, Su, Pay and Balance go to columns 4, 7, 10, 12
    ''' and 13.
    ''' </summary>
    Private Sub SogaeInsert(tMsg As String, KumakR As KumakRecord, Optional Index As Integer = 0, Optional ByRef Row As Integer = 0)
        With sprList.Sheets(0)
            Row = (.GetLastNonEmptyRow(NonEmptyItemFlag.Data)) + 1
            If .RowCount <= Row Then .RowCount += 1000

            Select Case Index
                Case 0
                    .Cells(Row, 3, Row, 13).ForeColor = Color.Green
                    ' When day subtotals are hidden, the sheet is cut back to end just before this
                    ' row and nothing is written. The next append finds RowCount at or below its
                    ' row and grows the sheet again.
                    If chkNotDay.Checked = True Then .RowCount = Row : Exit Sub
                Case 1
                    .Cells(Row, 3, Row, 13).BackColor = ColorTranslator.FromOle(RGB(254, 216, 214))
                Case 2
                    .Cells(Row, 0, Row, 13).BackColor = ColorTranslator.FromOle(&HB8FADE)
            End Select

            .Cells(Row, 3).Value = tMsg
            .Cells(Row, 4).Value = modFENBETRA.FormatNumber(KumakR.Prev)
            .Cells(Row, 7).Value = modFENBETRA.FormatNumber(KumakR.Suib) : .Cells(Row, 10).Value = modFENBETRA.FormatNumber(KumakR.Su) : .Cells(Row, 12).Value = modFENBETRA.FormatNumber(KumakR.Pay)
            .Cells(Row, 13).Value = modFENBETRA.FormatNumber(KumakR.Balance)
        End With
    End Sub

    Private Sub Print(Optional Preview As Boolean = False, Optional ShowPrtDialog As Boolean = False)
        Dim tPrtWidth() As Integer, tTitle As String, tSubTitle As String = ""

        modComSpread.PrtWidth(sprList) = True

        ' Sets fixed print widths for the fourteen columns, 0 to 13, that the fill code uses.
        tPrtWidth = New Integer() {65, 75, 85, 85, 100, 60, 85, 85, 65, 85, 35, 85, 85, 100}
        For i As Integer = 0 To UBound(tPrtWidth)
            sprList.Sheets(0).SetColumnWidth(i, tPrtWidth(i))
        Next

        tTitle = "< 환 자 별 입 출 금 내 역 >"
        tSubTitle = "♧기간: " & Format(dtiSymd.Value, "yyyy년 MM월 dd일") & " ~ " & Format(dtiEymd.Value, "yyyy년 MM월 dd일")

        '1,2,3,4 -> 상하좌우('상/하/좌/우'='10/10/50/50')
        '5       -> Log를 찍을것인가?(숫자)
        '6       -> (L)왼쪽/(C)가운데/(R)오른쪽
        Call PrtSet(sprList, tTitle, tSubTitle, "", "10,10,50,50,1.0,L", dtiYmd.Text, ShowPrtDialog, Preview, False)
    End Sub

    ''' <summary>
    ''' One handler serves four buttons and checks the user's "p" permission once before choosing
    ''' the action by the sender's name.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click, cmdPreview.Click, cmdPrtSet.Click, cmdExel.Click
        If AuthChk(CurrentUser, "간식비관리", "p", True) Then
            Select Case sender.Name
                Case cmdPrint.Name
                    Call Print()
                Case cmdPreview.Name
                    Call Print(True)
                Case cmdPrtSet.Name
                    Call Print(False, True)
                Case cmdExel.Name
                    ' The Excel file is written from a cloned sheet inside a temporary spread,
                    ' with its merged cells cleared, so the on-screen sheet keeps its spans. Both
                    ' objects are disposed after saving.
                    Using sprTemp As FpSpread = New FpSpread()
                        Using spr_Sheet1 As SheetView = sprList.Sheets(0).Clone
                            sprTemp.Sheets.Add(spr_Sheet1)
                            spr_Sheet1.ClearSpanCells()

                            Call modComSpread.SaveExcel("환자별내역(" & Format(dtiSymd.Value, "yyyyMMdd") & "~" & Format(dtiEymd.Value, "yyyyMMdd") & ")", sprTemp, True)
                        End Using
                    End Using
            End Select
        End If
    End Sub

    Private Sub cmdSeek_Click(sender As Object, e As EventArgs) Handles cmdSeek.Click
        Dim SeekLib As Object, Result As String = ""

        ' Loads the search class from the DLL at run time and calls it late-bound. In the result,
        ' characters 1 to 8 become the chart and everything from character 11 becomes the name.
        SeekLib = DllReflection("pelnodexSeek.dll", "clsSeek")
        SeekLib.InjukSearch(WSREC, myCon, "", Result)
        If Trim(Result) = "" Then Exit Sub
        txtChart.Text = Microsoft.VisualBasic.Left(Result, 8) : lblSuname.Text = Mid(Result, 11)
    End Sub

    ''' <summary>
    ''' When all charts are chosen the chart group is disabled, and cmdStart_Click then ignores
    ''' txtChart.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        If chkAll.Checked = True Then
            gbChart.Enabled = False
        Else
            gbChart.Enabled = True
        End If
    End Sub

    Private Sub chkSunapAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkSunapAll.CheckedChanged
        If chkSunapAll.Checked Then
            gbSunap.Enabled = False
        Else
            gbSunap.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter pads a numeric chart to eight digits and looks up the name. An unknown chart clears
    ''' both fields, and focus moves to the search button so the next Enter runs it.
    ''' </summary>
    Private Sub txtChart_KeyDown(sender As Object, e As KeyEventArgs) Handles txtChart.KeyDown
        Dim Chart As String, Suname As String = ""

        Select Case e.KeyCode
            Case Keys.Enter
                Chart = Trim(txtChart.Text)
                If Trim(Chart) = "" Then Exit Sub

                If IsNumeric(Chart) Then Chart = Format(Val(Chart), "00000000")
                If WjSeek(Chart, Suname) Then
                    txtChart.Text = Trim(Chart) : lblSuname.Text = Suname
                Else
                    txtChart.Text = "" : lblSuname.Text = ""
                End If
                cmdOK.Focus()
        End Select
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Choosing cash also ticks chkTong, which makes SunapGubun return the cash and bankbook pair.
    ''' Choosing card or optSunap1 unticks it. Events from options being unchecked are ignored.
    ''' </summary>
    Private Sub optCash_CheckedChanged(sender As Object, e As EventArgs) Handles optCash.CheckedChanged, optCard.CheckedChanged, optSunap1.CheckedChanged

        If sender.Checked <> False Then
            Select Case sender.Name
                Case optCash.Name
                    If optCash.Checked Then chkTong.Checked = True

                Case optCard.Name, optSunap1.Name
                    If sender.Checked = True Then chkTong.Checked = False
            End Select
        End If
    End Sub
End Class
