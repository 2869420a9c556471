' Builds a per-chart report of opening balance, deposits, spending by category and closing balance
' for a chosen date range in a FarPoint Spread grid, then prints, previews or exports it. The OK
' button runs cmdStart_Click, which lists charts from gcj and it. For each chart it gets the
' opening and closing balances from ForeJangoGaesan and the period sums from InOutKumak, then
' writes each non-zero row followed by a blue total row. The print, preview, printer-setup and
' Excel buttons share one handler that checks a permission and then calls Print or SaveExcel on
' the same grid.
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Public Class frmMonthIbChulPrt


    Private Sub frm월별입출금출력_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub frm월별입출금출력_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SpreadSetCursor(Me)
        ' All three pickers start at today, so the default range covers a single day.
        dtiYmd.Value = Date.Now
        dtiSymd.Value = Date.Now
        dtiEymd.Value = Date.Now

    End Sub

    Private Sub cmdStart_Click()

        Dim selRecordSet As DataTable

        Dim SQL, Symd, Eymd As String
        Dim recCnt, rowCnt, seekCnt As Integer
        Dim gcjRec As gcjRecord
        gcjRec = New gcjRecord
        Dim KumakR As KumakRecord
        KumakR = New KumakRecord
        Dim KumakSuR As KumakRecord
        KumakSuR = New KumakRecord

        ' Writes one grid row. numberF shows zero as blank and other amounts with thousands
        ' separators, so 1234567 becomes "1,234,567". Columns 4, 5 and 6 take GroupAmount1,
        ' GroupAmount3 and GroupAmount2 in that order, which puts code "01" spending first, then
        ' other codes, then code "02".
        Dim LoadData As Action(Of String, String, KumakRecord, Integer) = Sub(Chart As String, Suname As String, KumR As KumakRecord, RowNo As Integer)
                                                                              Dim numberF As Func(Of Double, String) = Function(d As Double) If(d = 0, "", Format(d, "#,##0"))
                                                                              With sprList.Sheets(0)

                                                                                  .Cells(RowNo, 0).Value = Trim(Chart)                                   '차트번호
                                                                                  .Cells(RowNo, 1).Value = Trim(Suname)                                    '수진자명
                                                                                  .Cells(RowNo, 2).Value = numberF(KumR.Prev)        '이전잔액
                                                                                  .Cells(RowNo, 3).Value = numberF(KumR.Suib)        '입금금액
                                                                                  .Cells(RowNo, 4).Value = numberF(KumR.GroupAmount1)         '간식금액
                                                                                  .Cells(RowNo, 5).Value = numberF(KumR.GroupAmount3)         '기타금액
                                                                                  .Cells(RowNo, 6).Value = numberF(KumR.GroupAmount2)         '병원비
                                                                                  .Cells(RowNo, 7).Value = numberF(KumR.Pay)         '금액계
                                                                                  .Cells(RowNo, 8).Value = numberF(KumR.Balance)     '잔액
                                                                              End With
                                                                          End Sub

        Try

            ' The grid is cleared before validation, so a rejected range leaves it empty.
            sprList.Sheets(0).RowCount = 0

            Symd = Format(dtiSymd.Value, "yyyyMMdd")
            Eymd = Format(dtiEymd.Value, "yyyyMMdd")
            ' Both values are fixed-width year-month-day digits, so comparing them as strings
            ' gives date order.
            If Trim(Symd) > Trim(Eymd) Then
                Msg("시작일자가 종료일자보다 큽니다..!", MessageBoxButtons.OK, 1)
                dtiEymd.Focus()                                     '종료일자 포커스 셋트
                Exit Sub
            End If

            'gcj에 데이터가 있는 경우만( 시작일 이전에 거래가 있거나 또는 전 금액의 합이 0이 아닌경우)
            SQL = " SELECT gcj_chart, gcj_suname FROM gcj, it "
            ' Rows with gcj_dc '1' are excluded and rows are joined to it on chart and gcj_ibymd,
            ' limited to gcj_ibymd on or before the end date; GROUP BY yields one row per chart,
            ' in chart order.
            SQL += " WHERE gcj_dc <> '1' "
            SQL += " AND gcj_chart = it_chart "
            SQL += " AND gcj_ibymd = it_ibymd "
            SQL = SQL & " AND gcj_ibymd <= '" & Eymd & "' "
            SQL += " GROUP BY gcj_chart "
            SQL += " ORDER BY gcj_chart ASC, gcj_ibymd DESC "

            selRecordSet = My_SELECT(myCon, SQL, WSREC.DBDir)

            ' With no charts the sub returns before the buttons are disabled, so nothing needs
            ' re-enabling.
            If selRecordSet.Rows.Count = 0 Then
                selRecordSet = Nothing
                Exit Sub
            Else
                recCnt = selRecordSet.Rows.Count
                ' One extra row is reserved for the total; skipped charts never advance rowCnt, so
                ' the total row's index is at most recCnt.
                sprList.Sheets(0).RowCount = recCnt + 1
            End If

            ' The buttons stay off during the loop because DoEvents lets clicks through, and a
            ' second run or print would otherwise start against a half-filled grid.
            Call ButtonEnabled(False)

            For Each row As DataRow In selRecordSet.Rows
                Application.DoEvents()

                gcjRec.Chart = row("gcj_chart") & ""
                gcjRec.SuName = row("gcj_suname") & ""
                ' A fresh record per chart is needed because InOutKumak adds with +=, so a reused
                ' record would carry one chart's sums into the next; gcjRec can be reused because
                ' both of its fields are overwritten.
                KumakR = New KumakRecord
                ' Prev is taken at the start date, and Balance at the end date with the extra True
                ' flag; both come from ForeJangoGaesan.
                KumakR.Prev = ForeJangoGaesan(gcjRec.Chart, Symd)              '이전금액
                KumakR.Balance = ForeJangoGaesan(gcjRec.Chart, Eymd, True)        '잔액
                Call InOutKumak(gcjRec.Chart, Symd, Eymd, KumakR)

                ' A chart whose seven amounts are all zero gets no row and does not advance
                ' rowCnt, but it still counts toward the progress bar.
                If KumakR.Prev = 0 And KumakR.Balance = 0 And KumakR.GroupAmount1 = 0 And _
                   KumakR.GroupAmount2 = 0 And KumakR.GroupAmount3 = 0 And KumakR.Pay = 0 And _
                   KumakR.Suib = 0 Then
                    '이전잔액, 간식자금, 입금, 기타금액, 지출금액 모두 0원이면 skip
                Else
                    ' These running sums feed the total row written after the loop.
                    KumakSuR.Prev += KumakR.Prev
                    KumakSuR.Balance += KumakR.Balance
                    KumakSuR.GroupAmount1 += KumakR.GroupAmount1
                    KumakSuR.GroupAmount2 += KumakR.GroupAmount2
                    KumakSuR.GroupAmount3 += KumakR.GroupAmount3
                    KumakSuR.Pay += KumakR.Pay
                    KumakSuR.Suib += KumakR.Suib
                    '----------------------------------------------------------
                    LoadData(gcjRec.Chart, gcjRec.SuName, KumakR, rowCnt)

                    rowCnt += 1
                End If

                '------------------------------------------------------------------
                seekCnt += 1
                ' Moves the progress bar to seekCnt of recCnt.
                gBarSeek(bar, seekCnt, recCnt, "", "검색완료")

            Next
            selRecordSet = Nothing

            ' The total row goes at rowCnt, directly after the last data row, with a blank chart
            ' column; RowCount is then cut to the last row holding data plus one. With three
            ' charts and one skipped, rows 0 and 1 hold data, the total sits at row 2, and
            ' RowCount drops from 4 to 3.
            With sprList.Sheets(0)
                LoadData("", "☞계===>", KumakSuR, rowCnt)
                .Cells(rowCnt, 0, rowCnt, 8).ForeColor = Color.Blue
                'Lastrow + 1 : 없을 경우 0 set
                .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
            End With

        Catch ex As Exception
            ' The error is logged and execution falls through, so the buttons are re-enabled even
            ' after a failure.
            selRecordSet = Nothing
            ErrLog2("환자별입출금출력 spread Display 관련 - " & ex.Message)
        End Try

        Call ButtonEnabled(True)

    End Sub

    Private Sub ButtonEnabled(Enabled As Boolean)

        cmdOK.Enabled = Enabled
        cmdPrint.Enabled = Enabled
        cmdPreview.Enabled = Enabled
        cmdExel.Enabled = Enabled
        cmdPrtSet.Enabled = Enabled

    End Sub

    ''' <summary>
    ''' Adds the chart's non-cancelled gcj amounts dated from Symd to Eymd into KumakR. The record
    ''' is passed ByRef, so the caller sees the sums. If there are no rows, KumakR is left
    ''' unchanged.
    ''' </summary>
    Private Sub InOutKumak(Chart As String, Symd As String, Eymd As String, ByRef KumakR As KumakRecord)
        '기간동안 입출금내역을 구한다.

        Dim SQL As String
        Dim selRecSet As DataTable

        Dim gcjRec As gcjRecord
        gcjRec = New gcjRecord

        SQL = " SELECT gcj_gubun, gcj_codegubun, IFNULL(SUM(gcj_kumak), 0) AS kumak FROM gcj "
        SQL += " WHERE gcj_dc <> '1' "
        SQL += " AND gcj_chart = '" & Chart & "' "
        SQL += " AND gcj_ymd >=  '" & Symd & "' "
        SQL += " AND gcj_ymd <=  '" & Eymd & "' "
        ' The grouping includes gcj_etc3, so the same gubun and code pair can come back in several
        ' rows; the += below merges them.
        SQL += " GROUP BY gcj_gubun, gcj_codegubun, gcj_etc3 "
        selRecSet = My_SELECT(myCon, SQL, WSREC.DBDir)
        If selRecSet.Rows.Count = 0 Then
            selRecSet = Nothing
            Exit Sub
        End If

        For Each row As DataRow In selRecSet.Rows
            Application.DoEvents()

            '-----------------------------------------------
            gcjRec.Gubun = row("gcj_gubun") & ""
            gcjRec.CodeGubun = row("gcj_codegubun") & ""
            gcjRec.Kumak = row("Kumak")

            ' A gubun of "1" is a deposit. A gubun of "2" is split by code and also added to Pay;
            ' any other gubun is ignored. Rows (2,"01",5000) and (2,"07",3000) give GroupAmount1
            ' 5000, GroupAmount3 3000 and Pay 8000.
            Select Case gcjRec.Gubun
                Case "1"
                    KumakR.Suib += gcjRec.Kumak
                Case "2"

                    Select Case gcjRec.CodeGubun
                        Case "01"
                            KumakR.GroupAmount1 += gcjRec.Kumak
                        Case "02"
                            KumakR.GroupAmount2 += gcjRec.Kumak
                        Case Else
                            KumakR.GroupAmount3 += gcjRec.Kumak
                    End Select
                    KumakR.Pay += gcjRec.Kumak

            End Select
        Next
        selRecSet = Nothing

    End Sub

    Private Sub Print(Optional Preview As Boolean = False, Optional ShowPrtDialog As Boolean = False)

        Dim WidthArr() As Integer
        Dim SubTitle1, SubTitle2, SubTitle3 As String

        SubTitle1 = ""                                      '부제1
        PrtWidth(sprList) = True

        ' Nine widths, one per grid column 0 through 8; they are set on the grid itself and remain
        ' after printing.
        WidthArr = {75, 100, 130, 120, 120, 120, 120, 130, 140}
        For i As Integer = 0 To UBound(WidthArr)                '출력폭 조정
            sprList.Sheets(0).SetColumnWidth(i, WidthArr(i))
        Next

        SubTitle2 = "< 월 별 입 출 금 내 역 >"              '부제2
        SubTitle3 = Format(dtiSymd.Value, "yyyy년 MM월 dd일") & " ~ " & _
                    Format(dtiEymd.Value, "yyyy년 MM월 dd일")                       '부제3

        ' dtiYmd.Text is passed along with the two subtitles, while Preview and ShowPrtDialog
        ' select preview or printer-dialog mode.
        PrtSet(sprList, SubTitle2, SubTitle3, "", "40,40,50,50,0.9,L", dtiYmd.Text, ShowPrtDialog, Preview, False)

    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        cmdStart_Click()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click, cmdPreview.Click, cmdPrtSet.Click, cmdExel.Click
        ' All four output buttons require the "p" right on "간식비관리"; without it the handler does
        ' nothing further.
        If AuthChk(CurrentUser, "간식비관리", "p") = False Then Exit Sub
        ' The shared handler picks the action by comparing the sender's control name.
        Select Case sender.Name
            Case cmdPrint.Name
                Print()
            Case cmdPreview.Name
                Print(True)
            Case cmdPrtSet.Name
                Print(False, True)
            Case cmdExel.Name
                SaveExcel("월별입출금내역", sprList, True)
        End Select
    End Sub

End Class
