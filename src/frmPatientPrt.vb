' Lists one patient's gcj deposit and expense rows for a chart and date range in sprDD, then
' prints it or exports it to Excel. There are two views: one row per entry with a subtotal row
' after each day, or one summed row per day. cmdOK_Click disables the buttons, fills the sheet
' with DDQuery or SumQuery, then recomputes the range totals with separate YmdSum queries and
' appends a grand-total row and a balance row. The caller sets Chart, Suname, IbYmd and BsCode
' before the form loads. Load copies the first three into controls, and only Print reads BsCode.
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win.Spread

Public Class frmPatientPrt

    ''' <summary>
    ''' Caller-supplied values. They must be assigned before the form is shown, because Load reads
    ''' them once.
    ''' </summary>
    Friend Chart As String      '//환자 차트번호
    Friend Suname As String     '//환자 수진자명
    Friend IbYmd As String      '//입원일자
    ''' <summary>
    ''' Print expects three slash-separated parts here. With any other shape the room text is left
    ''' blank.
    ''' </summary>
    Friend BsCode As String     '//침상 Code

    ''' <summary>
    ''' Disposing on close means the form instance cannot be shown again after it closes.
    ''' </summary>
    Private Sub frm환자별내역출력_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub frm환자별내역출력_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me)

        ' All three pickers start at today, so the default query range covers a single day.
        dtiYmd.Value = DateTime.Now
        dtiSymd.Value = DateTime.Now
        dtiEymd.Value = DateTime.Now

        txtChart.Text = Chart
        txtSuname.Text = Suname

        dtiIbymd.Value = IbYmd
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' The grand totals are filled only by the YmdSum calls below. The per-day totals kept
        ' inside DDQuery and SumQuery are local to those methods and are not used here.
        Dim KumR As KumakRecord = Nothing

        Dim strChart As String

        Dim iRow As Integer
        Dim Zango As Double

        Call ButtonEnabled(False)

        ' A numeric chart is zero-padded to eight digits, so "123" becomes "00000123". The padded
        ' value is written back to the textbox so that DDQuery, SumQuery and YmdSum all query the
        ' same key.
        If IsNumeric(txtChart.Text) Then txtChart.Text = Format(Val(txtChart.Text), "00000000")
        strChart = txtChart.Text

        ' optList selects the per-entry listing with daily subtotals. Otherwise one aggregated row
        ' per date is shown.
        If optList.Checked Then
            Call DDQuery()
        Else
            Call SumQuery()
        End If
        Call ButtonEnabled(True)

        '// 입금액계 산출
        YmdSum("", KumR.Suib)
        '// 지출액계 산출
        YmdSum("00", KumR.Pay)
        '// 간식비계
        YmdSum("01", KumR.GroupAmount1)
        YmdSum("02", KumR.GroupAmount2)
        ' "03" is not matched literally by YmdSum. Any code other than "", "00", "01" and "02"
        ' sums every expense whose codegubun is neither 01 nor 02. GroupAmount1 + 2 + 3 therefore
        ' covers the same rows as Pay.
        YmdSum("03", KumR.GroupAmount3)

        '// 현잔고 계산
        Zango = Convert.ToDouble(ForeJangoGaesan(strChart, Format(dtiSymd.Value, "yyyyMMdd"), False)) + (KumR.Suib - KumR.Pay)

        ' Zango is the value ForeJangoGaesan returns for the chart and start date, plus range
        ' deposits minus range expenses. For example, 50,000 + (30,000 − 12,000) = 68,000.
        With sprDD.Sheets(0)
            '//일계 초기화
            iRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            If .RowCount <= iRow Then
                .RowCount += 1000
            End If

            ' The total row goes right after the last filled row. Columns 5–7 hold the three
            ' expense groups, column 8 all expenses and column 9 deposits, the same layout as the
            ' data rows.
            .Cells(iRow, 2).Value = "☞총계===============================>"
            .Cells(iRow, 5).Value = modFENBETRA.FormatNumber(KumR.GroupAmount1)
            .Cells(iRow, 6).Value = modFENBETRA.FormatNumber(KumR.GroupAmount2)
            .Cells(iRow, 7).Value = modFENBETRA.FormatNumber(KumR.GroupAmount3)
            .Cells(iRow, 8).Value = modFENBETRA.FormatNumber(KumR.Pay)
            .Cells(iRow, 9).Value = modFENBETRA.FormatNumber(KumR.Suib)

            .Cells(iRow, 0, iRow, 9).ForeColor = Color.Blue
            '//현잔고
            iRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            If .RowCount <= iRow Then
                .RowCount += 1000
            End If

            .Cells(iRow, 2).Value = "☞현잔고=============================>"
            ' Columns 3–8 are merged so the reference-date label can sit right-aligned beside the
            ' balance in column 9.
            .AddSpanCell(iRow, 3, 1, 6)
            .Cells(iRow, 3).Value = Format(dtiEymd.Value, "<yyyy년 MM월 dd일 기준 >")
            .Cells(iRow, 3).HorizontalAlignment = CellHorizontalAlignment.Right

            .Cells(iRow, 9).Value = modFENBETRA.FormatNumber(Zango)
            .Cells(iRow, 0, iRow, 9).ForeColor = Color.Green

            ' This shrinks the sheet to the filled rows, so print and Excel export do not carry
            ' the empty padding rows.
            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

        End With

        sprDD.Focus()
    End Sub

    ''' <summary>
    ''' Runs one SUM over the chart and date range and writes the result into the caller's field
    ''' through ByRef. IFNULL makes an empty match yield 0. If no row comes back, Kumak keeps
    ''' whatever value it already had.
    ''' </summary>
    Private Sub YmdSum(ByVal CodeGubun As String, ByRef Kumak As Double)

        Dim strSymd As String
        Dim strEymd As String
        Dim StrChart As String
        Dim SQL As String
        Dim dt As DataTable

        strSymd = Format(dtiSymd.Value, "yyyyMMdd")
        strEymd = Format(dtiEymd.Value, "yyyyMMdd")

        StrChart = txtChart.Text

        If IsNumeric(StrChart) Then
            StrChart = Format(Val(StrChart), "00000000")
        End If

        ' Rows with gcj_dc = '1' are excluded here, as in both listing queries, so the totals
        ' agree with the listed rows.
        SQL = " SELECT IFNULL(SUM(gcj_kumak), 0) FROM gcj "
        SQL = SQL & " WHERE gcj_dc <> '1' "

        ' Only the chart text is escaped. The dates come from the pickers as yyyyMMdd digits.
        SQL = SQL & " AND gcj_chart= '" & SqlText(StrChart) & "' "
        SQL = SQL & " AND gcj_ymd >= '" & strSymd & "' "
        SQL = SQL & " AND gcj_ymd <= '" & strEymd & "' "

        ' "" selects deposits (gubun 1). Any other code selects expenses (gubun 2): "00" takes all
        ' of them, "01" or "02" that codegubun only, and anything else the remaining codegubuns.
        If CodeGubun = "" Then
            SQL = SQL & " AND gcj_gubun = '1' "
        Else
            SQL = SQL & " AND gcj_gubun = '2' "
            If CodeGubun <> "00" Then
                If CodeGubun = "01" Or CodeGubun = "02" Then
                    SQL = SQL & " AND gcj_codegubun = '" & CodeGubun & "' "
                Else
                    SQL = SQL & " AND gcj_codegubun <> '01' AND gcj_codegubun <> '02' "
                End If
            End If
        End If

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            Kumak = dt.Rows(0).Item(0)
        End If

        dt = Nothing

    End Sub

    ''' <summary>
    ''' Backslashes and single quotes are doubled for a string literal, so a'b\c becomes a''b\\c.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return Replace(Replace(Value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' The loops call Application.DoEvents, which would let a second click re-enter a running
    ''' query. These five buttons are therefore disabled for the duration. cmdExit stays enabled.
    ''' </summary>
    Private Sub ButtonEnabled(ByVal Enabled As Boolean)
        cmdOK.Enabled = Enabled
        cmdPrint.Enabled = Enabled
        cmdPreview.Enabled = Enabled
        cmdExel.Enabled = Enabled
        cmdPrtSet.Enabled = Enabled
    End Sub

    ''' <summary>
    ''' Clears the sheet and appends one row per entry, ordered by date and then gubun, so a day's
    ''' deposits come before its expenses. A subtotal row is added through PDayShow whenever the
    ''' date is about to change.
    ''' </summary>
    Private Sub DDQuery()
        Dim gcjr As gcjRecord = Nothing
        Dim KumR As KumakRecord = Nothing
        Dim SQL As String
        Dim iRow As Integer

        Dim strSymd As String
        Dim strEymd As String
        Dim strChart As String
        Dim StrIbYmd As String
        Dim iCol As Integer
        Dim i As Integer

        Dim strYmd As String = ""

        Dim dt As DataTable = Nothing

        strSymd = Format(dtiSymd.Value, "yyyyMMdd")
        strEymd = Format(dtiEymd.Value, "yyyyMMdd")

        sprDD.Sheets(0).RowCount = 0
        strChart = txtChart.Text
        StrIbYmd = Format(dtiIbymd.Value, "yyyyMMdd")

        Try
            SQL = " SELECT gcj_gubun, gcj_ymd, gcj_code, gcj_myung, gcj_codegubun, gcj_danga, gcj_su, gcj_kumak, gcj_bohoja, gcj_kwange FROM gcj "
            SQL = SQL & " WHERE gcj_dc <> '1' "
            SQL = SQL & " AND gcj_chart = '" & SqlText(strChart) & "'   "

            If strSymd <> "" And strEymd <> "" Then
                SQL = SQL & " AND gcj_ymd >= '" & strSymd & "' AND gcj_ymd <= '" & strEymd & "'  "
            End If

            SQL = SQL & " ORDER BY gcj_ymd ASC, gcj_gubun ASC "

            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dt.Rows.Count > 0 Then

                With sprDD.Sheets(0)

                    For i = 0 To dt.Rows.Count - 1
                        Dim DR As DataRow = dt.Rows(i)
                        ' Keeps the window responsive while rows are added. This is why
                        ' ButtonEnabled runs first.
                        Application.DoEvents()

                        ' Appending "" turns DBNull into an empty string. Danga and Su are
                        ' assigned without it.
                        gcjr.Gubun = DR("gcj_gubun") & ""
                        gcjr.Ymd = DR("gcj_ymd") & ""
                        gcjr.Code = DR("gcj_code") & ""
                        gcjr.Myung = DR("gcj_myung") & ""
                        gcjr.CodeGubun = DR("gcj_codegubun") & ""
                        gcjr.Danga = DR("gcj_danga")
                        gcjr.Su = DR("gcj_su")
                        gcjr.Kumak = DR("gcj_kumak") & ""
                        gcjr.bohoja = DR("gcj_bohoja") & ""
                        gcjr.Kwange = DR("gcj_kwange") & ""

                        iRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                        If .RowCount <= iRow Then
                            .RowCount += 1000
                        End If

                        ' strYmd holds the previous row's date, so the date is shown only on the
                        ' first row of each day.
                        If strYmd <> gcjr.Ymd Then
                            ' Turns the yyyyMMdd digits into yyyy-MM-dd through a numeric mask.
                            .Cells(iRow, 0).Value = Format(Val(gcjr.Ymd), "####-##-##")
                        End If

                        ' Only gubun 1 (deposit) and gubun 2 (expense) fill columns or change
                        ' totals. A row with any other gubun gets at most a date cell.
                        Select Case gcjr.Gubun
                            Case "1"    'P입금
                                .Cells(iRow, 1).Value = "입금"
                                ' The depositor and relationship are shown only when bohoja is
                                ' non-blank. Kwange codes 01–07 become labels, and any other code
                                ' is shown as stored.
                                If Trim(gcjr.bohoja) <> "" Then
                                    Select Case gcjr.Kwange
                                        Case "01"
                                            gcjr.Kwange = "본   인"
                                        Case "02"
                                            gcjr.Kwange = "배우자"
                                        Case "03"
                                            gcjr.Kwange = "    자"
                                        Case "04"
                                            gcjr.Kwange = "부    모"
                                        Case "05"
                                            gcjr.Kwange = "기    타"
                                        Case "06"
                                            gcjr.Kwange = "시설환자"
                                        Case "07"
                                            gcjr.Kwange = "병원관계자"
                                    End Select
                                    .Cells(iRow, 2).Value = "*입금자: " & Trim(gcjr.bohoja) & "   *관계: " & gcjr.Kwange
                                End If
                                .Cells(iRow, 9).Value = Format(gcjr.Kumak, "#,##0")
                                KumR.Suib += gcjr.Kumak
                            Case "2"    'P지출
                                .Cells(iRow, 1).Value = gcjr.Code
                                .Cells(iRow, 2).Value = gcjr.Myung
                                ' A zero quantity leaves the cell empty instead of showing 0.
                                If gcjr.Su <> 0 Then
                                    .Cells(iRow, 3).Value = gcjr.Su
                                End If
                                .Cells(iRow, 4).Value = Format(gcjr.Danga, "#,##0")
                                ' The codegubun decides the group column (01 → 5, 02 → 6, anything
                                ' else → 7). The same amount also goes into column 8 and Pay, so
                                ' Pay always equals the three groups added together.
                                Select Case gcjr.CodeGubun
                                    Case "01"
                                        iCol = 5
                                        KumR.GroupAmount1 += gcjr.Kumak
                                    Case "02"
                                        iCol = 6
                                        KumR.GroupAmount2 += gcjr.Kumak
                                    Case Else
                                        iCol = 7
                                        KumR.GroupAmount3 += gcjr.Kumak
                                End Select
                                .Cells(iRow, iCol).Value = Format(gcjr.Kumak, "#,##0")
                                .Cells(iRow, 8).Value = Format(gcjr.Kumak, "#,##0")
                                '//지출계(간식비1 + 간식비2 + 간식비3)
                                KumR.Pay += gcjr.Kumak
                        End Select

                        ' A subtotal follows the last row, or any row whose successor has a
                        ' different date. For dates D1, D1, D2, subtotals come after the second
                        ' and third rows.
                        If i = dt.Rows.Count - 1 Then
                            Call PDayShow(KumR)
                        Else
                            ' DR is reused to look ahead at the next row's date. The current row's
                            ' values are already copied into gcjr.
                            DR = dt.Rows(i + 1)
                            If gcjr.Ymd <> DR("gcj_ymd") Then
                                Call PDayShow(KumR)
                                ' The day's totals are cleared so the next date's subtotal starts
                                ' from zero.
                                KumR = Nothing  '//변수 초기화
                            End If
                        End If

                        strYmd = gcjr.Ymd

                    Next

                End With

            End If
        Catch ex As Exception
            ' The error is logged and any rows already written remain on the sheet.
            ErrLog2("환자별내역출력 리스트 보기 관련 - " & ex.Message, True)
        End Try

        dt = Nothing

    End Sub

    ''' <summary>
    ''' The database groups the amounts by date, gubun and codegubun. Each new date opens one sheet
    ''' row and resets KumR. Every group for that date rewrites the row's five amount cells, so the
    ''' last write holds the day total. A day with a 10,000 deposit and a 3,000 group-01 expense
    ''' shows 3,000 in columns 5 and 8 and 10,000 in column 9.
    ''' </summary>
    Private Sub SumQuery()
        Dim dt As DataTable = Nothing
        Dim gcjr As gcjRecord = Nothing
        Dim SQL As String, SearchSymd As String, SearchEymd As String
        Dim iRow As Integer
        Dim strYmd As String = ""
        Dim KumR As KumakRecord = Nothing

        SearchSymd = Format(dtiSymd.Value, "yyyyMMdd")
        SearchEymd = Format(dtiEymd.Value, "yyyyMMdd")

        sprDD.Sheets(0).RowCount = 0
        gcjr.Chart = txtChart.Text
        Try
            iRow = 0

            SQL = " SELECT gcj_ymd, gcj_gubun, gcj_codegubun, IFNULL(SUM(gcj_kumak), 0) AS kumak FROM gcj "

            SQL = SQL & " WHERE gcj_chart = '" & SqlText(gcjr.Chart) & "'   "
            SQL = SQL & " AND gcj_ymd >= '" & SearchSymd & "' "
            SQL = SQL & " AND gcj_ymd <= '" & SearchEymd & "' "
            SQL = SQL & " AND gcj_dc <> '1' "

            SQL = SQL & " GROUP BY gcj_ymd, gcj_gubun, gcj_codegubun "
            SQL = SQL & " ORDER BY gcj_ymd ASC, gcj_gubun ASC, gcj_codegubun "

            dt = My_SELECT(myCon, SQL, WSREC.DBDir)

            With sprDD.Sheets(0)
                If dt.Rows.Count > 0 Then
                    For Each DR As DataRow In dt.Rows
                        Application.DoEvents()

                        gcjr.Ymd = Trim(DR("gcj_ymd") & "")
                        gcjr.Gubun = Trim(DR("gcj_gubun") & "")
                        gcjr.CodeGubun = Trim(DR("gcj_codegubun") & "")
                        gcjr.Kumak = DR("kumak")

                        ' Rows arrive ordered by date, so a change in date always means a new
                        ' sheet row.
                        If Trim(strYmd) <> Trim(gcjr.Ymd) Then
                            iRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                            If .RowCount <= iRow Then .RowCount += 1000
                            ' The mask "0000-00-00" turns yyyyMMdd into yyyy-MM-dd, padding with
                            ' zeros.
                            .Cells(iRow, 0).Value = Format(Val(gcjr.Ymd), "0000-00-00")
                            strYmd = Trim(gcjr.Ymd)
                            KumR = Nothing
                        End If

                        If Trim(gcjr.Gubun) = "1" Then
                            KumR.Suib += gcjr.Kumak
                        ElseIf Trim(gcjr.Gubun) = "2" Then
                            Select Case gcjr.CodeGubun
                                Case "01"
                                    KumR.GroupAmount1 += gcjr.Kumak
                                Case "02"
                                    KumR.GroupAmount2 += gcjr.Kumak
                                Case Else
                                    KumR.GroupAmount3 += gcjr.Kumak
                            End Select
                            KumR.Pay += gcjr.Kumak
                        End If

                        ' These cells are overwritten for each group row of the same date, showing
                        ' the running totals of that day.
                        .Cells(iRow, 5).Value = Format(KumR.GroupAmount1, "#,##0")
                        .Cells(iRow, 6).Value = Format(KumR.GroupAmount2, "#,##0")
                        .Cells(iRow, 7).Value = Format(KumR.GroupAmount3, "#,##0")
                        .Cells(iRow, 8).Value = Format(KumR.Pay, "#,##0")
                        .Cells(iRow, 9).Value = Format(KumR.Suib, "#,##0")
                    Next
                End If
            End With

        Catch ex As Exception
            ErrLog2("환자별내역출력 집계 보기 관련 - " & ex.Message, True)
        End Try

        dt = Nothing
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fixes the ten column widths, builds the period/chart/name/room header and passes everything
    ''' to modComSpread.PrtSet. Preview and ShowPrtDialog are passed through unchanged.
    ''' </summary>
    Private Sub Print(Optional ByVal Preview As Boolean = False, Optional ByVal ShowPrtDialog As Boolean = False)
        Dim PrtTitle As String
        Dim PrtLHeader As String
        Dim sLeft, sRight As String
        Dim PrtNewLine As String

        PrtLHeader = ""
        PrtNewLine = "/l/fz""10"" /n"

        modComSpread.PrtWidth(sprDD) = True
        ' One width per sheet column, 0 through 9.
        Dim WidthArr() As Integer = {85, 85, 310, 35, 90, 100, 100, 100, 150, 150}
        For i = 0 To UBound(WidthArr)
            sprDD.Sheets(0).SetColumnWidth(i, WidthArr(i))
        Next
        PrtTitle = "< 환 자 별 내 역 출 력 >"
        sLeft = "♧기간 : " & Format(dtiSymd.Value, "yyyy년 MM월 dd일") & " ~ " & Format(dtiEymd.Value, "yyyy년 MM월 dd일")
        '* bscode 가 '1실/4층/101호' 와 같이 들어온다.
        If UBound(Split(BsCode, "/")) = 2 Then
            ' This applies only when BsCode splits into exactly three parts. For example, "A/B/C"
            ' gives "♧병실 : A동 B실 C호".
            sRight = "♧병실 : " & Split(BsCode, "/")(0) & "동 " & Split(BsCode, "/")(1) & "실 " & Split(BsCode, "/")(2) & "호"
        Else
            sRight = ""
        End If
        PrtLHeader = sLeft & PrtNewLine & Space(2) & "/l/fn""돋움""/fz""10""/fb1/fu0/fs2/f2 ♧차트 : " & Trim(txtChart.Text) & Space(11) & "♧수진자명 : " & Trim(txtSuname.Text) & Space(11) & sRight
        ' The print date comes from dtiYmd, which Load sets to today.
        modComSpread.PrtSet(sprDD, PrtTitle, PrtLHeader, "", "40,40,50,50,0.9,L", dtiYmd.Text, ShowPrtDialog, Preview, False)
    End Sub

    ''' <summary>
    ''' One handler serves four buttons and picks the action by comparing the sender's Name. Nothing
    ''' runs unless AuthChk returns True for "간식비관리" with "p".
    ''' </summary>
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrtSet.Click, cmdPreview.Click, cmdExel.Click, cmdPrint.Click
        Dim ButtonName As Object

        If Not AuthChk(CurrentUser, "간식비관리", "p", True) Then Exit Sub

        ButtonName = sender.Name

        If ButtonName = cmdPrint.Name Then
            Call Print(False)
        ElseIf ButtonName = cmdPreview.Name Then
            Call Print(True)
        ElseIf ButtonName = cmdPrtSet.Name Then
            Call Print(False, True)
        ElseIf ButtonName = cmdExel.Name Then
            ' The export title includes the chart number currently in the textbox.
            Call SaveExcel("환자별내역(" & txtChart.Text & ")", sprDD, True)
        End If
    End Sub

    ''' <summary>
    ''' Appends one tinted subtotal row after the last filled row, using the same column layout as
    ''' the detail rows. It only reads KumR and does not reset it. The caller clears it.
    ''' </summary>
    Private Sub PDayShow(ByRef KumR As KumakRecord)
        Dim ss As SheetView
        Dim iRow As Integer

        ss = sprDD.Sheets(0)

        iRow = ss.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        If ss.RowCount <= iRow Then
            ss.RowCount += 1000
        End If
        ss.Cells(iRow, 2).Value = "☞일계===============================>"
        ss.Cells(iRow, 5).Value = modFENBETRA.FormatNumber(KumR.GroupAmount1)
        ss.Cells(iRow, 6).Value = modFENBETRA.FormatNumber(KumR.GroupAmount2)
        ss.Cells(iRow, 7).Value = modFENBETRA.FormatNumber(KumR.GroupAmount3)
        ss.Cells(iRow, 8).Value = modFENBETRA.FormatNumber(KumR.Pay)
        ss.Cells(iRow, 9).Value = modFENBETRA.FormatNumber(KumR.Suib)
        ss.Cells(iRow, 0, iRow, 9).BackColor = ColorTranslator.FromOle(RGB(214, 216, 254))

        ss = Nothing
    End Sub

End Class
