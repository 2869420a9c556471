' Lists non-cancelled gcj records in a date range on a FarPoint spread sheet, grouped by chart and
' date, with day, patient and grand totals, and lets the user print, preview or export that sheet.
' The OK button runs DDQuery, which reads every matching row once and writes detail lines, header
' lines and subtotal lines downward through a shared row cursor. Gubun "2" amounts enter the
' totals negated, so each total is net of "1" minus "2" amounts. The print buttons check the
' user's permission, then resize the columns and print, or export the sheet to Excel.
Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Imports pelnodexModCommon
Imports pelnodexModComSpread

Public Class frmTheDayPrt

#Region "모듈 수준의 변수 선언 영역"

#End Region

    ''' <summary>
    ''' Sets all three date pickers to today, so the first query covers a single day.
    ''' </summary>
    Private Sub frm간식당일내역출력_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SpreadSetCursor(Me)

        dtiYmd.Value = Date.Now
        dtiSymd.Value = Date.Now
        dtiEymd.Value = Date.Now
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Relies on the rows arriving sorted by chart, date and gubun. Headers are written when the
    ''' key changes from the previous row, and subtotals are written by peeking at the next row.
    ''' DayKumak resets per date, BunKumak resets per chart, and TongKumak never resets.
    ''' </summary>
    Private Sub DDQuery()
        Dim DB_CurrRecord As gcjRecord
        Dim Rs_S As DataTable, sSql As String, chSymd As String, chEymd As String
        Dim YmdOld As String = ""
        Dim GubunOld As String = ""
        Dim ChartOld As String = ""
        Dim ReadCount As Integer
        Dim RowsCount As Integer
        Dim TongKumak As Double
        Dim DayKumak As Double
        Dim BunKumak As Double
        ' Index of the next sheet row to write. It starts at 0 on each call and is advanced both
        ' by the loop and by Prt_Line_Gagye.
        Dim chLine As Integer

        ' Writes one subtotal line at chLine: the label at Colindex, the amount in column 7, and
        ' the colour applied from Colindex to the last column. A "F"/"f" flag sets the fore colour
        ' and anything else sets the back colour. When a checkbox hides that kind of total, the
        ' line is skipped and chLine does not move.
        Dim Prt_Line_Gagye As Action(Of String, Integer, String, Double, String, System.Drawing.Color, FarPoint.Win.Spread.CellHorizontalAlignment) = Sub(Gubun, Colindex, Str, Kumak, Forecolor_or_Backcolor, MyColor, Horizontal_Alignment)
                                                                                                                                                          If chkNotDay.Checked = True And Gubun = "일계" Then Exit Sub
                                                                                                                                                          If chkNotPatient.Checked = True And Gubun = "환자계" Then Exit Sub

                                                                                                                                                          With sprDD.Sheets(0)
                                                                                                                                                              ' Grows the sheet in blocks of 1000 rows so writes
                                                                                                                                                              ' at chLine stay in range; the surplus is trimmed
                                                                                                                                                              ' after the loop.
                                                                                                                                                              If .RowCount <= chLine Then .RowCount += 1000
                                                                                                                                                              .Cells(chLine, Colindex).Value = Str
                                                                                                                                                              .Cells(chLine, Colindex).HorizontalAlignment = Horizontal_Alignment
                                                                                                                                                              .Cells(chLine, 7).Value = Format(Kumak, "#,##0")
                                                                                                                                                              ' Spans the label up to column 6. Colindex 6 spans 1
                                                                                                                                                              ' column, Colindex 1 spans 6 columns, and Colindex 0
                                                                                                                                                              ' spans 7 columns.
                                                                                                                                                              .AddSpanCell(chLine, Colindex, 1, 7 - Colindex)

                                                                                                                                                              If UCase(Forecolor_or_Backcolor) = "F" Then
                                                                                                                                                                  .Cells(chLine, Colindex, chLine, .ColumnCount - 1).ForeColor = MyColor
                                                                                                                                                              Else
                                                                                                                                                                  .Cells(chLine, Colindex, chLine, .ColumnCount - 1).BackColor = MyColor
                                                                                                                                                              End If

                                                                                                                                                              chLine += 1
                                                                                                                                                          End With
                                                                                                                                                      End Sub

        ' yyyyMMdd strings compare in date order, so the string range test in the SQL selects
        ' whole days.
        chSymd = Format(dtiSymd.Value, "yyyyMMdd")
        chEymd = Format(dtiEymd.Value, "yyyyMMdd")
        sprDD.Sheets(0).RowCount = 0
        Try

            sSql = " SELECT gcj_chart, gcj_gubun, gcj_ymd, gcj_suname, gcj_code, gcj_myung, gcj_danga, gcj_su, gcj_kumak FROM gcj "
            sSql = sSql & " WHERE gcj_dc <> '1' "

            If chSymd <> "" And chEymd <> "" Then
                sSql = sSql & " AND gcj_ymd >= '" & chSymd & "' AND gcj_ymd <= '" & chEymd & "' "
            End If

            ' This ordering is required, because the grouping below compares each row with the
            ' previous row and with the next row.
            sSql = sSql & " ORDER BY gcj_chart ASC, gcj_ymd ASC, gcj_gubun ASC "

            Rs_S = My_SELECT(myCon, sSql, WSREC.DBDir)
            If Rs_S.Rows.Count > 0 Then
                RowsCount = Rs_S.Rows.Count
                With sprDD.Sheets(0)
                    For Each Rs_S_Row As DataRow In Rs_S.Rows

                        ' Lets the form repaint and respond while a long result set is written.
                        Application.DoEvents()

                        ' Concatenating with "" turns a DBNull into an empty string; Danga and Su
                        ' are read without this step.
                        DB_CurrRecord.Chart = Rs_S_Row.Item("gcj_chart") & ""
                        DB_CurrRecord.Gubun = Rs_S_Row.Item("gcj_gubun") & ""

                        DB_CurrRecord.Ymd = Rs_S_Row.Item("gcj_ymd") & ""
                        DB_CurrRecord.SuName = Rs_S_Row.Item("gcj_suname") & ""
                        DB_CurrRecord.Code = Rs_S_Row.Item("gcj_code") & ""
                        DB_CurrRecord.Myung = Rs_S_Row.Item("gcj_myung") & ""
                        DB_CurrRecord.Danga = Rs_S_Row.Item("gcj_danga")
                        DB_CurrRecord.Su = Rs_S_Row.Item("gcj_su")
                        DB_CurrRecord.Kumak = Rs_S_Row.Item("gcj_kumak") & ""

                        If .RowCount <= chLine Then .RowCount += 1000
                        ' A new chart writes a title line spanning all 8 columns, then the date on
                        ' the next line. A new date within the same chart writes only the date. In
                        ' both cases the date shares its line with the first detail row.
                        If ChartOld <> DB_CurrRecord.Chart Or YmdOld <> DB_CurrRecord.Ymd Then
                            If ChartOld <> DB_CurrRecord.Chart Then
                                If .RowCount <= chLine Then .RowCount += 1000
                                .Cells(chLine, 0).Value = DB_CurrRecord.Chart & "(" & DB_CurrRecord.SuName & ")"
                                .AddSpanCell(chLine, 0, 1, 8)
                                .Cells(chLine, 0).BackColor = ColorTranslator.FromOle(RGB(248, 240, 218))
                                .Cells(chLine, 0).Font = New Font("돋움", 10, FontStyle.Bold)
                                chLine += 1
                                If .RowCount <= chLine Then .RowCount += 1000
                            End If
                            ' Val turns the 8-digit yyyyMMdd text into a number, and the mask
                            ' inserts dashes to show yyyy-MM-dd.
                            .Cells(chLine, 1).Value = Format(Val(DB_CurrRecord.Ymd), "####-##-##")
                            .Cells(chLine, 1).Font = New Font("돋움", 10, FontStyle.Bold)
                        End If
                        ' Comparing the concatenated keys labels only the first row of each chart,
                        ' date and gubun run.
                        If ChartOld & YmdOld & GubunOld <> DB_CurrRecord.Chart & DB_CurrRecord.Ymd & DB_CurrRecord.Gubun Then
                            If DB_CurrRecord.Gubun = "1" Then
                                .Cells(chLine, 2).Value = "※ 입금 ※"
                            ElseIf DB_CurrRecord.Gubun = "2" Then
                                .Cells(chLine, 2).Value = "※ 지급 ※"
                            End If
                        End If
                        ' The amount is displayed before any sign change, so detail lines show the
                        ' stored value and only the totals use the negated one.
                        .Cells(chLine, 7).Value = Format(DB_CurrRecord.Kumak, "#,##0")

                        ' Only gubun "2" rows fill the code, name, quantity and unit price
                        ' columns; gubun "1" rows show just the label and amount.
                        If DB_CurrRecord.Gubun <> "1" Then
                            If DB_CurrRecord.Gubun = "2" Then
                                .Cells(chLine, 3).Value = DB_CurrRecord.Code
                                .Cells(chLine, 4).Value = DB_CurrRecord.Myung
                                .Cells(chLine, 5).Value = DB_CurrRecord.Su
                                .Cells(chLine, 6).Value = Format(DB_CurrRecord.Danga, "#,##0")
                                ''지급이면 - 금액
                                DB_CurrRecord.Kumak = -DB_CurrRecord.Kumak
                            End If
                        End If

                        ' Saves the current key for the next row's header test and for the peek
                        ' below.
                        ChartOld = DB_CurrRecord.Chart
                        YmdOld = DB_CurrRecord.Ymd
                        GubunOld = DB_CurrRecord.Gubun

                        chLine += 1
                        ReadCount += 1
                        ' For example, a day with a 10,000 "1" row and a 3,000 "2" row ends with
                        ' DayKumak at 7,000.
                        DayKumak += DB_CurrRecord.Kumak
                        BunKumak += DB_CurrRecord.Kumak
                        TongKumak += DB_CurrRecord.Kumak
                        ' ReadCount was just incremented, so it equals RowsCount on the last row
                        ' and is otherwise the index of the next row. That next row is peeked to
                        ' decide whether the current day or patient group ends here.
                        If ReadCount = RowsCount Then
                            ' The last row closes both the day and the patient group; the grand
                            ' total follows after the loop.
                            Prt_Line_Gagye("일계", 6, "☞일계==>", DayKumak, "f", Color.Green, FarPoint.Win.Spread.CellHorizontalAlignment.Right)
                            Prt_Line_Gagye("환자계", 1, "☞환자계==========================================================>", BunKumak, "b", ColorTranslator.FromOle(RGB(254, 216, 214)), FarPoint.Win.Spread.CellHorizontalAlignment.Left)
                            DayKumak = 0
                            BunKumak = 0

                        ElseIf ChartOld <> CStr(Rs_S.Rows(ReadCount).Item("gcj_chart") & "") Or YmdOld <> CStr(Rs_S.Rows(ReadCount).Item("gcj_ymd") & "") Then
                            ' The next row has a different chart or date, so the day total is
                            ' written. The patient total is written only if the chart also
                            ' changes.
                            Prt_Line_Gagye("일계", 6, "☞일계==>", DayKumak, "f", Color.Green, FarPoint.Win.Spread.CellHorizontalAlignment.Right)
                            DayKumak = 0
                            If ChartOld <> CStr(Rs_S.Rows(ReadCount).Item("gcj_chart") & "") Then
                                Prt_Line_Gagye("환자계", 1, "☞환자계==========================================================>", BunKumak, "b", ColorTranslator.FromOle(RGB(254, 216, 214)), FarPoint.Win.Spread.CellHorizontalAlignment.Left)
                                BunKumak = 0
                            End If
                        End If
                    Next
                    ' No checkbox filters "총계", so the grand total line is written whenever any
                    ' rows were read.
                    Prt_Line_Gagye("총계", 0, "◎총계=============================================================>", TongKumak, "b", ColorTranslator.FromOle(RGB(222, 250, 184)), FarPoint.Win.Spread.CellHorizontalAlignment.Left)

                    'Row Count..
                    .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                End With
            End If
        Catch ex As Exception
            ' Logs the error and leaves whatever lines were already written on the sheet.
            ErrLog2("당일내역출력 스프레드 관련 - " & ex.Message, True)
        End Try
        Rs_S = Nothing
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        DDQuery()
    End Sub

    ''' <summary>
    ''' Resizes the columns for paper, builds the title and a subtitle from the start and end dates,
    ''' and hands the sheet to PrtSet. Preview and ShowPrtDialog pass straight through.
    ''' </summary>
    Private Sub Print(Optional Preview As Boolean = False, Optional ShowPrtDialog As Boolean = False)
        Dim chGamsic As String
        Dim chSubTitle As String = ""
        Dim chPrtWidth() As Integer

        PrtWidth(sprDD) = True

        ' Eight widths, applied to columns 0 to 7 in order.
        chPrtWidth = {20, 100, 70, 70, 200, 35, 80, 120}
        For ii = 0 To UBound(chPrtWidth)
            sprDD.Sheets(0).SetColumnWidth(ii, chPrtWidth(ii))
        Next

        chGamsic = "< 간 식 비 코 드 출 력 >"
        chSubTitle = Format(dtiSymd.Value, "yyyy년 MM월 dd일") & " ~ " & Format(dtiEymd.Value, "yyyy년 MM월 dd일")

        PrtSet(sprDD, chGamsic, chSubTitle, "", "40,40,50,50,1.0,P", dtiYmd.Text, ShowPrtDialog, Preview, False)
    End Sub

    ''' <summary>
    ''' One handler serves four buttons. Nothing runs unless AuthChk passes, and the button is
    ''' picked by comparing sender.Name late-bound. The Excel export does not call Print, so it
    ''' keeps the current column widths.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrtSet.Click, cmdPrint.Click, cmdPreview.Click, cmdExel.Click
        If AuthChk(CurrentUser, "간식비관리", "p", True) = False Then Exit Sub
        Select Case sender.Name
            Case cmdPrint.Name
                Call Print()
            Case cmdPreview.Name
                Call Print(Preview:=True)
            Case cmdPrtSet.Name
                Call Print(ShowPrtDialog:=True)
            Case cmdExel.Name
                SaveExcel("당일내역출력", Me.sprDD, True)
        End Select
    End Sub


End Class
