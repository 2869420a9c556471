' Drives the search tabs, the past-history list, the spreadsheet click and key handlers and the
' carried-over balance of the main form. Tab, sheet-tab and search-box events each build a
' gsmRecord holding the selected date from dtiYmd and pass it to the shared query routines, so
' every lookup follows the date picker. DDQuery reads the gcj table for the chart in txtChart and
' lays the rows out as dated deposit and payment groups with subtotals. FormLoadChk stays False
' until the form's Shown event, which keeps tab changes raised during loading from running
' queries. CSumCheck recomputes txtCsum whenever one of the balance text boxes changes.
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win.Spread
Imports DevComponents.DotNetBar
Imports cspDrawPrint
Imports MySql.Data.MySqlClient

Partial Public Class frmFENBETRAMain
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Runs the query that belongs to the newly selected search tab, using the date currently
    ''' picked in dtiYmd.
    ''' </summary>
    Private Sub stab_SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles stabSearch.SelectedTabChanged
        Dim gr As gsmRecord = Nothing
        ' Ignored until the Shown handler sets FormLoadChk, so selecting a tab while the form is
        ' still being built does not hit the database.
        If FormLoadChk = False Then Return

        '날짜를 적용한다
        gr.Ymd = Format(dtiYmd.Value, "yyyyMMdd")

        Select Case stabSearch.SelectedTabIndex
            Case 0 '과거력
                DDQuery()
            Case 1 '코드별 조회
                ' The code tab shows two sheets, and the active sheet index is passed on so that
                ' sprGsmQuery fills the matching layout; any other sheet index runs no query.
                If sprGsm.ActiveSheetIndex = 0 Then
                    sprGsmQuery(0, gr)
                ElseIf sprGsm.ActiveSheetIndex = 1 Then
                    sprGsmQuery(1, gr)
                End If
            Case 2 '간식비 통계조회
                Dim KtCode As String = ""
                Dim KtMyung As String = ""
                ' Empty code and name are passed, and the combo is then reset to its first entry
                ' before the statistics query runs.
                KtQuery(KtCode, KtMyung, lbxGsm)
                cmbGsm.SelectedIndex = 0
                sprGsmQuery2(gr)
        End Select
    End Sub

    ''' <summary>
    ''' Switching sheet tabs on sprGsm re-runs the query for the clicked sheet, so each sheet is
    ''' filled for the current date when it is shown.
    ''' </summary>
    Private Sub sprGsm_SheetTabClick(sender As Object, e As SheetTabClickEventArgs) Handles sprGsm.SheetTabClick
        Dim gr As gsmRecord = Nothing
        gr.Ymd = Format(dtiYmd.Value, "yyyyMMdd")


        Select Case e.SheetTabIndex
            Case 0
                sprGsmQuery(0, gr)
            Case 1
                sprGsmQuery(1, gr)
        End Select
    End Sub
    ''' <summary>
    ''' With Ymd empty, this rebuilds the history sheet from scratch; with a date, it appends the
    ''' dates older than Ymd below the rows already shown. Each batch covers at most 30 distinct
    ''' visit dates.
    ''' </summary>
    Private Sub DDQuery(Optional ByVal Ymd As String = "")
        Dim dgubun As gcjRecord = Nothing
        Dim Dt As DataTable
        Dim Sql As String
        Dim GroupLine As String = ""
        Dim Line As String = ""
        Dim SumAmt As Double = 0
        Dim i As Integer
        ' Closure over i and SumAmt: it writes the running subtotal into column 5 of a thin black
        ' separator row and resets the total. For a deposit group with amounts of 10,000 and 5,000
        ' it writes "15,000".
        Dim LinePrint = Sub()
                            Dim Row As Integer
                            With DropDownSpread.ActiveSheet
                                If i >= .RowCount Then .RowCount += 100
                                Row = i
                                i += 1
                                .Cells(Row, 5).Value = Format(SumAmt, "#,##0")
                                .Cells(Row, 5).HorizontalAlignment = CellHorizontalAlignment.Right
                                .SetRowHeight(Row, 1.5)
                                .Cells(Row, 0, Row, 5).BackColor = Color.Black
                            End With
                            SumAmt = 0
                        End Sub

        ' Without a chart number there is nothing to look up, and the sheet is left as it was.
        If Trim(txtChart.Text) = "" Then Exit Sub
        Dim IbYmd As String = Replace(txtIbYmd.Text, "-", "")

        Try
            ' The derived table b picks the 30 newest distinct dates for the chart, skipping rows
            ' whose gcj_dc is '1'. The outer join then returns every row on those dates.
            Sql = " SELECT gcj_ymd, gcj_gubun , gcj_dup, gcj_ingubun, gcj_bohoja, gcj_kwange, gcj_kumak, " _
                & " gcj_codegubun ,gcj_code, gcj_myung, gcj_su, gcj_danga, gcj_sunapgubun, gcj_inuser, gcj_upuser FROM gcj " _
                & " , ( SELECT gcj_ymd ymd FROM gcj" _
                & " WHERE gcj_chart = '" & MySqlHelper.EscapeString(txtChart.Text) & "' AND gcj_dc <> '1' " & IIf(Ymd = "", "", " AND gcj_ymd < '" & MySqlHelper.EscapeString(Ymd & "") & "' ") _
                & " GROUP BY gcj_ymd ORDER BY gcj_ymd DESC LIMIT 30) b"
            Sql += " WHERE gcj_chart = '" & MySqlHelper.EscapeString(txtChart.Text) & "' "
            Sql += " AND gcj_ymd = b.ymd "
            Sql += " AND gcj_dc <> '1' "
            ' Sorting by date descending and then gubun ascending puts each date's deposits ('1')
            ' before its payments ('2'), which the group-change test below relies on.
            Sql += " ORDER BY gcj_ymd DESC, gcj_gubun ASC "


            Dt = My_SELECT(myCon, Sql, WSREC.DBDir)

            With DropDownSpread.ActiveSheet
                ' In append mode, writing continues from the existing row count, so earlier groups
                ' stay in place.
                If Ymd = "" Then .RowCount = 0 Else i = .RowCount
                ' An empty result leaves the sheet untouched. In full-reload mode that means it
                ' stays at zero rows.
                If Dt.Rows.Count = 0 Then Dt = Nothing : Exit Sub

                For Each DR As DataRow In Dt.Rows
                    If IsDBNull(DR("gcj_ymd")) = False Then dgubun.Ymd = DR("gcj_ymd")
                    If IsDBNull(DR("gcj_gubun")) = False Then dgubun.Gubun = DR("gcj_gubun")

                    ' The group label joins the kind with the date reformatted by Format, so a
                    ' change in either date or kind starts a new group.
                    If dgubun.Gubun = "1" Then
                        Line = " 입금 - " & Format(Val(dgubun.Ymd), "0000년 00월 00일")
                    ElseIf dgubun.Gubun = "2" Then
                        Line = " 지급 - " & Format(Val(dgubun.Ymd), "0000년 00월 00일")
                    End If


                    ' On a new group, the previous group's subtotal is flushed first, then a title
                    ' row and a column-header row are written.
                    If Line <> GroupLine Then '첫줄
                        ' A group whose amounts add up to zero gets no subtotal row.
                        If SumAmt <> 0 Then LinePrint()

                        GroupLine = Line

                        ' Rows are added 100 at a time whenever the write index reaches the end,
                        ' and the sheet is trimmed at the end of the loop.
                        If i >= .RowCount Then .RowCount += 100
                        ChkSetting(DropDownSpread.Sheets(0), Line, i, 0, False)
                        If dgubun.Gubun = "1" Then .Rows(i).ForeColor = Color.Blue Else If dgubun.Gubun = "2" Then .Rows(i).ForeColor = Color.Red

                        ' Every row of a group, including its title and header rows, carries the
                        ' group label in the Tag of column 0, which identifies the group each row
                        ' belongs to.
                        .Cells(i, 0).Tag = Line
                        i += 1

                        If i >= .RowCount Then .RowCount += 100

                        Select Case dgubun.Gubun
                            Case "1"
                                .Cells(i, 1).Value = "일련번호"
                                .Cells(i, 2).Value = "입금구분"
                                .Cells(i, 3).Value = "영수인"
                                .Cells(i, 4).Value = "관계"
                                .Cells(i, 5).Value = "입금금액"
                                .Cells(i, 1, i, 5).BackColor = Color.LightBlue
                            Case "2"
                                .Cells(i, 1).Value = "코드"
                                .Cells(i, 2).Value = "명칭"
                                .Cells(i, 3).Value = "갯수"
                                .Cells(i, 4).Value = "단가"
                                .Cells(i, 5).Value = "금액"
                                .Cells(i, 1, i, 5).BackColor = Color.Moccasin
                        End Select

                        .Cells(i, 1, i, 5).HorizontalAlignment = CellHorizontalAlignment.Center
                        .Cells(i, 0).Tag = Line

                        i += 1

                    End If

                    If i >= .RowCount Then .RowCount += 100

                    Select Case dgubun.Gubun
                        Case "1"
                            ' Deposit rows are read through ibDataSeek. Payment rows are read
                            ' directly from the DataRow below.
                            ibDataSeek(DR, dgubun)
                            .Cells(i, 1).Value = Format(dgubun.Dup, "00000")
                            .Cells(i, 2).Value = dgubun.InGubun
                            .Cells(i, 3).Value = dgubun.bohoja
                            .Cells(i, 4).Value = dgubun.Kwange
                            .Cells(i, 5).Value = Format(dgubun.Kumak, "#,##0")
                            .Cells(i, 1, i, 4).HorizontalAlignment = CellHorizontalAlignment.Left
                            .Cells(i, 5).HorizontalAlignment = CellHorizontalAlignment.Right
                        Case "2"
                            dgubun.CodeGubun = DR("gcj_codegubun") & ""
                            dgubun.Code = DR("gcj_code") & ""
                            dgubun.Myung = DR("gcj_myung") & ""
                            dgubun.Su = DR("gcj_su")
                            dgubun.Danga = DR("gcj_danga")
                            dgubun.Kumak = DR("gcj_kumak") & ""
                            ' The code kind and the gubun are kept in Tags on columns 1 and 2
                            ' rather than being displayed.
                            .Cells(i, 1).Tag = dgubun.CodeGubun
                            .Cells(i, 1).Value = dgubun.Code
                            .Cells(i, 2).Value = dgubun.Myung
                            .Cells(i, 3).Value = dgubun.Su
                            .Cells(i, 4).Value = Format(dgubun.Danga, "#,##0")
                            .Cells(i, 5).Value = Format(dgubun.Kumak, "#,##0")
                            .Cells(i, 1, i, 2).HorizontalAlignment = CellHorizontalAlignment.Left
                            .Cells(i, 3, i, 5).HorizontalAlignment = CellHorizontalAlignment.Right
                            .Cells(i, 2).Tag = dgubun.Gubun
                    End Select
                    ' Column 5 holds the formatted text, such as "1,500". It is converted back to
                    ' a number here, so SumAmt grows by 1500.
                    If IsNumeric(.Cells(i, 5).Value) Then SumAmt += .Cells(i, 5).Value
                    .Cells(i, 0).Tag = Line
                    i += 1
                Next

                ' Flushes the subtotal of the last group, which no later group change would
                ' trigger.
                If SumAmt <> 0 Then LinePrint()

                ' Rows are ordered by newest date first, so this keeps the date of the last row
                ' read, which is the oldest date shown.
                DropDownSpread.Tag = dgubun.Ymd
                ' Removes the unused rows left over from the 100-row growth steps.
                .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            End With
        Catch ex As Exception
            ErrLog2("과거력 관련 - " & ex.Message, True)
        End Try

        Dt = Nothing
    End Sub


    ''' <summary>
    ''' Cancelling the event keeps the cell from entering edit mode. The code and gubun of the
    ''' active row are passed to SprInSeek instead.
    ''' </summary>
    Private Sub sprGsm_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprGsm.CellDoubleClick
        Dim gr As gsmRecord = Nothing
        e.Cancel = True
        With sprGsm.ActiveSheet
            If e.ColumnHeader = True Then Exit Sub
            Select Case sprGsm.ActiveSheetIndex
                Case 0
                    ' On sheet 0 the code is in column 0 and the gubun in column 3. On sheet 1 the
                    ' code is in column 1 and the gubun is held in the Tag of column 0.
                    gr.Code = Trim(.Cells(.ActiveRowIndex, 0).Value)
                    gr.Gubun = Trim(.Cells(.ActiveRowIndex, 3).Value)
                Case 1
                    gr.Code = Trim(.Cells(.ActiveRowIndex, 1).Value)
                    gr.Gubun = Trim(.Cells(.ActiveRowIndex, 0).Tag)
            End Select
            SprInSeek(gr)
        End With
    End Sub

    ''' <summary>
    ''' Returns True when no other row of EntrySheet has the same trimmed code in column 0 and gubun
    ''' in column 6. On a match, the user is asked, and only Cancel returns False.
    ''' </summary>
    Private Function SprCodeCheck(ByVal Code As String, ByVal Gubun As String) As Boolean
        Dim i As Integer
        SprCodeCheck = True
        With EntrySheet.Sheets(0)

            For i = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                ' The active row is excluded so that a row is not compared with itself. Only the
                ' first duplicate found triggers the prompt.
                If Trim(Code) = Trim(.Cells(i, 0).Value) And Trim(Gubun) = Trim(.Cells(i, 6).Value) And .ActiveRowIndex <> i Then
                    If Msg("`" & Code & "`는 이미 추가되었습니다. 그래도 추가하시겠습니까?", MessageBoxButtons.OKCancel, 1, "") = Windows.Forms.DialogResult.Cancel Then
                        Return False
                    Else
                        Return True
                    End If
                End If
            Next
        End With
    End Function
    ''' <summary>
    ''' Only column-header clicks are handled. A right-click opens a search box over the column, and
    ''' any other click sorts, but only on the sheet named "코드별".
    ''' </summary>
    Private Sub sprGsm_CellClick(sender As Object, e As CellClickEventArgs) Handles sprGsm.CellClick
        If e.ColumnHeader = False Then Exit Sub


        If e.Button = Windows.Forms.MouseButtons.Right Then
            Select Case sprGsm.ActiveSheetIndex
                Case 0
                    ' Sheet 0 has code and name in columns 0 and 1, and sheet 1 has them in
                    ' columns 1 and 2. The box for the other field is hidden so that only one
                    ' search box is visible at a time.
                    Select Case e.Column
                        Case 0
                            txtGsmMyung.Visible = False
                            txtGsmCode.Text = ""
                            txtGsmCode.Visible = True
                            txtGsmCode.Focus()
                        Case 1
                            txtGsmCode.Visible = False
                            txtGsmMyung.Text = ""
                            txtGsmMyung.Visible = True
                            txtGsmMyung.Focus()
                    End Select
                Case 1
                    Select Case e.Column
                        Case 1
                            txtGsmMyung.Visible = False
                            txtGsmCode.Text = ""
                            txtGsmCode.Visible = True
                            txtGsmCode.Focus()
                        Case 2
                            txtGsmCode.Visible = False
                            txtGsmMyung.Text = ""
                            txtGsmMyung.Visible = True
                            txtGsmMyung.Focus()
                    End Select
            End Select
        Else
            If sprGsm.ActiveSheet.SheetName = "코드별" Then
                SpreadSort(DirectCast(sender, FpSpread), e)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Enter in either search box queries the active sheet by code or by name, then hides the box
    ''' that raised the event.
    ''' </summary>
    Private Sub txtgsm_KeyDown(sender As Object, e As KeyEventArgs) Handles txtGsmMyung.KeyDown, txtGsmCode.KeyDown
        Dim gr As gsmRecord = Nothing
        If e.KeyCode = Keys.Enter Then
            Select Case sender.Name
                Case txtGsmCode.Name
                    ' Numeric input is zero-padded to eight digits, so "123" becomes "00000123".
                    ' Any other text is used trimmed.
                    If IsNumeric(txtGsmCode.Text) = True Then
                        gr.Code = Format(Val(txtGsmCode.Text), "00000000")
                    Else
                        gr.Code = Trim(txtGsmCode.Text)
                    End If
                Case txtGsmMyung.Name
                    gr.Myung = Trim(txtGsmMyung.Text)
            End Select
            gr.Ymd = Format(dtiYmd.Value, "yyyyMMdd")

            If sprGsm.ActiveSheetIndex = 0 Then
                sprGsmQuery(0, gr)
            ElseIf sprGsm.ActiveSheetIndex = 1 Then
                sprGsmQuery(1, gr)
            End If

            sender.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Marks loading as finished, which lets the tab handler start running queries.
    ''' </summary>
    Private Sub frm간식비등록_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.FormLoadChk = True
    End Sub

    ''' <summary>
    ''' The calendar sheet uses three rows per week with the day number in the first row of each
    ''' block, so a click on any row of a block is mapped back to that block's first row. For
    ''' example, row 4 maps to row 3.
    ''' </summary>
    Private Sub sprCal_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprCal.CellDoubleClick
        Dim DayRow As Integer
        Dim Dat As Integer

        e.Cancel = True
        Select Case e.Row
            Case 0, 1, 2
                DayRow = 0
            Case 3, 4, 5
                DayRow = 3
            Case 6, 7, 8
                DayRow = 6
            Case 9, 10, 11
                DayRow = 9
            Case 12, 13, 14
                DayRow = 12
            Case 15, 16, 17
                DayRow = 15
        End Select

        With sprCal.ActiveSheet
            ' Blank cells outside the month are not numeric and leave the date unchanged.
            If IsNumeric(.Cells(DayRow, .ActiveColumnIndex).Value) = True Then
                Dat = .Cells(DayRow, .ActiveColumnIndex).Value
                ' Keeps the year and month of the current value and replaces only the day, so day
                ' 7 yields a value ending in "-7".
                dtiYmd.Value = Format(dtiYmd.Value, "yyyy-MM") & "-" & Dat
            End If

        End With
    End Sub

    ''' <summary>
    ''' Clears the form when the chart number in txtChart matches no record. An empty chart number
    ''' is left alone.
    ''' </summary>
    Private Sub ChartInfoCheck()
        If txtChart.Text <> "" Then
            Dim Sql As String = ItQuery("차트=", txtChart.Text, "", False)
            If My_SELECT(myCon, Sql, WSREC.DBDir).Rows.Count = 0 Then
                Clear()
            End If
        End If
    End Sub
    Private Sub Clear()
        txtChart.Text = ""
        txtSbs.Text = ""
        txtFjango.Text = ""
        txtAllSum.Text = ""
        txtIbYmd.Text = ""
        txtBs.Text = ""
        txtSexAge.Text = ""
        txtBirthday.Text = ""
        txtChamgo.Text = ""
        txtSuName.Text = ""
        txtTel.Text = ""
        txtDsum.Text = ""
        txtCsum.Text = ""
        BohojaControl1.Clear()
        ' Setting the row count to 0 and then back to 9999 wipes all cell contents while keeping
        ' the entry sheets at their working size. The history, notes and group sheets are left
        ' with no rows.
        EntrySheet.ActiveSheet.RowCount = 0
        EntrySheet.ActiveSheet.RowCount = 9999
        DropDownSpread.ActiveSheet.RowCount = 0
        IbKumSheet.ActiveSheet.RowCount = 0
        IbKumSheet.ActiveSheet.RowCount = 9999

        sprChamgo.ActiveSheet.RowCount = 0
        sprGroup.ActiveSheet.RowCount = 0
        ' Redraws the calendar for the date still selected in dtiYmd.
        SpreadCalendar(dtiYmd.Value)
    End Sub


    ''' <summary>
    ''' The group-processing context menu is attached only for a right-click on a data cell on a
    ''' sheet other than index 2. Every other click removes it.
    ''' </summary>
    Private Sub sprData_CellClick(sender As Object, e As CellClickEventArgs) Handles sprData.CellClick
        If e.Button = System.Windows.Forms.MouseButtons.Right And e.ColumnHeader = False AndAlso sprData.ActiveSheetIndex <> 2 Then
            ctmb.SetContextMenuEx(sprData, btn집단처리)
        Else
            ctmb.SetContextMenuEx(sprData, Nothing)
        End If
        Dim j As Integer
        ' On sheet 0, a header click on column 0 toggles the checkbox of every data row. The
        ' current state is stored as "1" in the header cell's Tag, so the first click checks all
        ' rows and the next click unchecks them.
        If sprData.ActiveSheetIndex = 0 And e.ColumnHeader = True Then
            If e.Column = 0 Then
                Dim blnCheck As Boolean
                With sprData.Sheets(0)
                    If .ColumnHeader.Cells(0, 0).Tag = "1" Then
                        blnCheck = False
                        .ColumnHeader.Cells(0, 0).Tag = ""
                    Else
                        blnCheck = True
                        .ColumnHeader.Cells(0, 0).Tag = "1"
                    End If

                    For j = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                        .Cells(j, 0).Value = blnCheck
                    Next
                End With


            Else
                ' Any other header column on sheet 0 sorts. This also happens on a right-click,
                ' which then continues into the search-box code below.
                SpreadSort(sender, e)
            End If
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right And e.ColumnHeader = True Then

            ' All five search boxes are hidden first, so at most one is visible after a header
            ' right-click.
            txtSbs.Visible = False
            txtScode.Visible = False
            txtSsuname.Visible = False
            txtSbirth.Visible = False
            txtSibYmd.Visible = False

            If sprData.ActiveSheetIndex = 0 Then
                Select Case e.Column
                    Case 1
                        txtSbs.Text = ""
                        txtSbs.Visible = True
                        txtSbs.Focus()
                    Case 2
                        txtScode.Text = ""
                        txtScode.Visible = True
                        txtScode.Focus()
                    Case 3
                        txtSsuname.Text = ""
                        txtSsuname.Visible = True
                        txtSsuname.Focus()
                    Case 6
                        txtSbirth.Text = ""
                        txtSbirth.Visible = True
                        txtSbirth.Focus()
                    Case 7
                        txtSibYmd.Text = ""
                        txtSibYmd.Visible = True
                        txtSibYmd.Focus()
                    Case Else
                        Exit Sub
                End Select
            ElseIf sprData.ActiveSheetIndex = 1 Then
                Select Case e.Column
                    Case 0
                        txtSbs.Text = ""
                        txtSbs.Visible = True
                        txtSbs.Focus()
                    ' These columns of sheet 1 have no search box, so a right-click on them leaves
                    ' every box hidden.
                    Case 1, 2, 5, 6
                    Case 3
                        txtSsuname.Text = ""
                        txtSsuname.Visible = True
                        txtSsuname.Focus()
                    Case 4
                        txtScode.Text = ""
                        txtScode.Visible = True
                        txtScode.Focus()
                    Case 7
                        txtSbirth.Text = ""
                        txtSbirth.Visible = True
                        txtSbirth.Focus()
                    Case 8
                        txtSibYmd.Text = ""
                        txtSibYmd.Visible = True
                        txtSibYmd.Focus()
                    Case Else
                        Exit Sub
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Carried-over balance = previous balance (txtFjango) + deposits for the chart on the selected
    ''' date - txtDsum. For example, 50,000 + 20,000 - 30,000 gives "40,000".
    ''' </summary>
    Sub CSumCheck()
        Dim Dt As DataTable
        Dim Sql As String
        Dim FDang As Double
        Dim Amt As Double
        Dim DSum As Double
        Dim Chart As String = txtChart.Text
        Dim strGsmDate As String = Format(dtiYmd.Value, "yyyyMMdd")

        Dim IbYmd As String = Replace(txtIbYmd.Text, "-", "")

        ' Only deposit rows (gubun '1') whose gcj_dc is not '1' are summed. IFNULL makes a date
        ' with no deposits count as 0 instead of NULL.
        Sql = " SELECT IFNULL(SUM(gcj_kumak), 0) FROM gcj "
        Sql += " WHERE gcj_chart = '" & MySqlHelper.EscapeString(Chart) & "' "
        Sql += " AND gcj_ymd = '" & strGsmDate & "' "
        Sql += " AND gcj_gubun = '1' "
        Sql += " AND gcj_dc <> '1' "
        Dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        If Dt.Rows.Count > 0 Then
            Amt = Dt.Rows(0).Item(0)
        End If
        Dt = Nothing

        ' Text that is not numeric, including an empty box, counts as 0, so a partly typed value
        ' does not throw.
        If IsNumeric(txtFjango.Text) = True Then
            FDang = txtFjango.Text
        Else
            FDang = 0
        End If

        If IsNumeric(txtDsum.Text) = True Then
            DSum = txtDsum.Text
        Else
            DSum = 0
        End If


        ' The "#,###" pattern leaves a zero balance as blank text, and a negative balance shows
        ' with a leading minus.
        txtCsum.Text = Format(FDang + Amt - DSum, "#,###")
    End Sub

    ''' <summary>
    ''' Any change to these three boxes recomputes the balance. txtAllSum is not used in the
    ''' formula, so a change to it only triggers a new calculation, which also re-runs the deposit
    ''' query.
    ''' </summary>
    Private Sub txtFjango_TextChanged(sender As Object, e As EventArgs) Handles txtFjango.TextChanged, txtDsum.TextChanged, txtAllSum.TextChanged
        CSumCheck()
    End Sub


End Class
