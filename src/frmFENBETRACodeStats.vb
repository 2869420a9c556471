' Builds a statistics report of gcj rows for a date range, limited either to a list of codes in
' sprCode or to all codes when chkAll is ticked, and optionally to a ward chosen in cmbBD. The
' code list is filled either with every gsm code of the category picked in cmbHangCode or one code
' at a time through the search dialog. DataDisplay turns the list into grouped SQL, maps the
' result to gcjRecord objects, filters them by ward, regroups them for some modes and writes date
' headers, patient headers, details and subtotals into sprList through SpreadInput. FormLoadChk
' stops the selection handlers from querying while combos are being filled. Print and Excel export
' then read the filled sprList.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModCommon
Imports pelnodexModComSpread


Public Class frmFENBETRACodeStats
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' False until Load finishes. ComboSet also drops it while KtQuery fills cmbHangCode, so
    ''' cmbHangCode_SelectedIndexChanged and opt_CheckedChanged ignore events raised by filling the
    ''' controls.
    ''' </summary>
    Dim FormLoadChk As Boolean = False

    Private Sub frm간식비코드별통계_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' The date pickers default to today and both combos are filled before FormLoadChk is raised,
    ''' so no handler queries while the form is still being built.
    ''' </summary>
    Private Sub frm간식비코드별통계_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me)

        dtiSymd.Value = Date.Now
        dtiEymd.Value = Date.Now
        dtiPrint.Value = Date.Now
        Call ComboSet(cmbHangCode)
        Call ComboSet(cmbBD)
        FormLoadChk = True
    End Sub
    ''' <summary>
    ''' Option Strict Off lets CmbObj be late bound, so Items and name are resolved at run time. The
    ''' control is matched by its Name to choose how it is filled.
    ''' </summary>
    Private Sub ComboSet(ByVal CmbObj As Object)
        CmbObj.Items.Clear()
        Select Case CmbObj.name
            Case cmbHangCode.Name
                FormLoadChk = False
                Call KtQuery("", "", cmbHangCode)
                FormLoadChk = True
                ' FormLoadChk is already true again here, so clearing the selection raises
                ' SelectedIndexChanged. That handler then leaves at its empty-text check without
                ' touching sprCode.
                cmbHangCode.Text = ""
                cmbHangCode.SelectedIndex = -1
            Case cmbBD.Name
                Call ByungDongSeek(cmbBD)
        End Select
    End Sub
    ''' <summary>
    ''' Switching an option raises CheckedChanged twice, once for the button being cleared and once
    ''' for the button being set. Only the newly checked one goes past the second guard. Either way
    ''' the code list is emptied, so codes from the other picking method never mix in.
    ''' </summary>
    Private Sub opt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optHang.CheckedChanged, optCode.CheckedChanged
        If Not FormLoadChk Then Exit Sub
        If sender.Checked = False Then Exit Sub

        sprCode.Sheets(0).RowCount = 0
        Select Case True
            Case optHang.Checked
                Call ComboSet(cmbHangCode)
                cmbHangCode.Visible = True
                cmdSearchCode.Visible = False
            Case optCode.Checked
                cmbHangCode.Visible = False
                cmdSearchCode.Visible = True
        End Select
    End Sub
    ''' <summary>
    ''' With chkAll ticked, DataDisplay skips reading sprCode and adds no code condition to the SQL,
    ''' so the code group box is disabled to show it is ignored.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        If chkAll.Checked = True Then
            gbCode.Enabled = False
            dtiSymd.Focus()
        Else
            gbCode.Enabled = True
            optHang.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Replaces the contents of sprCode with every gsm code whose gsm_gubun equals the first two
    ''' characters of the combo text. Column 0 holds the code, column 1 its name and column 2 the
    ''' gubun. DataDisplay later reads columns 0 and 2 as pairs.
    ''' </summary>
    Private Sub cmbHangCode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHangCode.SelectedIndexChanged
        Dim tGubun As String
        Dim tCode As String
        Dim tCodeName As String
        Dim SQL As String
        Dim dt As DataTable
        Dim Row As Integer
        Dim r As DataRow
        Dim Find_OK As Boolean

        If FormLoadChk = False Then Exit Sub
        If optHang.Checked = False Then Exit Sub

        Try
            If Trim(cmbHangCode.Text) = "" Then Exit Sub

            tGubun = Microsoft.VisualBasic.Left(cmbHangCode.Text, 2)

            SQL = " SELECT gsm_code, gsm_myung FROM gsm "
            SQL = SQL & " WHERE gsm_gubun = '" & SqlText(tGubun) & "' "
            SQL &= " ORDER BY gsm_code ASC "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)

            With sprCode.Sheets(0)

                ' The sheet is cleared before the query results are added. The duplicate check
                ' below therefore only compares codes from this one result set.
                .RowCount = 0

                If dt.Rows.Count = 0 Then
                    dt = Nothing
                    Exit Sub
                End If

                For Each r In dt.Rows
                    tCode = r("gsm_code") & ""
                    tCodeName = r("gsm_myung") & ""
                    Find_OK = False
                    For Row = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                        If Trim(.Cells(Row, 0).Value) = Trim(tCode) And Trim(.Cells(Row, 2).Value) = Trim(tGubun) Then
                            Find_OK = True
                            Exit For
                        End If
                    Next
                    If Find_OK = False Then
                        If Row >= .RowCount Then .RowCount += 100
                        Row = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                        .Cells(Row, 0).Value = Trim(tCode)
                        .Cells(Row, 1).Value = Trim(tCodeName)
                        .Cells(Row, 2).Value = Trim(tGubun)
                    End If
                Next
                ' Trims the 100-row padding back to the index left in Row plus one.
                .RowCount = Row + 1
            End With

            dt = Nothing

        Catch ex As Exception
            dt = Nothing
            ErrLog2("간식코드통계 콤보박스 관련 - " & ex.Message, True)
        End Try
    End Sub
    ''' <summary>
    ''' Doubles backslashes and single quotes so a value can sit inside a single-quoted SQL literal,
    ''' for example ab'c becomes ab''c. Backslashes are doubled for SQL dialects that treat them as
    ''' escape characters.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return Replace(Replace(Value, "\", "\\"), "'", "''")
    End Function
    ''' <summary>
    ''' Pressing Delete removes the active code row, which takes that code out of the next
    ''' DataDisplay filter.
    ''' </summary>
    Private Sub sprCode_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprCode.KeyDown
        If e.KeyCode = Keys.Delete Then
            With sprCode.Sheets(0)
                If .RowCount = 0 Then Exit Sub
                .RemoveRows(.ActiveRowIndex, 1)
            End With
        End If
    End Sub
    Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click
        Call DataDisplay()
    End Sub
    ''' <summary>
    ''' Runs the whole report. It validates the dates, collects code and gubun pairs, builds SQL for
    ''' one of four display modes and loads and filters the records. It then writes every row to
    ''' sprList with running subtotals and a grand total, keeping buttons disabled while it works.
    ''' </summary>
    Private Sub DataDisplay()
        Dim DailySubtotal As New KumakRecord
        Dim CurrentRecord As New gcjRecord
        Dim PatientSubtotal As New KumakRecord
        Dim TotRecord As New KumakRecord
        Dim DisplayMode As Integer
        Dim PrevChart As String = ""
        Dim PrevYmd As String = ""
        Dim RowIndex As Integer
        Dim SUrow As Integer
        Dim Sucode As Integer
        Dim SuCODEs() As String
        Dim SuCODEGubun() As String
        Dim Sdate As String
        Dim Edate As String
        Dim Sql_Tail As String
        Dim SQL As String
        Dim DT As DataTable
        Dim BdFilter As String
        Dim gcjList As List(Of gcjRecord)
        Dim BarCnt As Integer
        Dim iCnt As Integer
        Dim ArrayCnt As Integer
        Dim NewList As List(Of gcjRecord)
        ' This closure is called after each detail row. Just before each call, CurrentRecord's
        ' Chart and Ymd hold the next record's values, or PrevChart and PrevYmd are blanked on the
        ' last record. Each test is therefore true when the group is about to end. The patient
        ' line is written before the day line, and each accumulator is reset once written.
        ' chkExceptP and chkExceptIl suppress these lines.
        Dim WriteSubtotals = Sub()
                                 With sprList.Sheets(0)
                                     ' And binds tighter than Or, so this reads as (mode 1 and
                                     ' chart+date change) or (mode 3 and chart change). The
                                     ' AndAlso applies to that whole group.
                                     If Not chkExceptP.Checked AndAlso (DisplayMode = 1 And (PrevChart & PrevYmd) <> (CurrentRecord.Chart & CurrentRecord.Ymd) Or _
                                         DisplayMode = 3 And PrevChart <> CurrentRecord.Chart) Then
                                         Call SpreadInput(RowIndex, "", "", " ☞ 환자별계 =========================================>", "", "", PatientSubtotal.Su, PatientSubtotal.Pay)
                                         .AddSpanCell(RowIndex, 2, 1, 3)
                                         .Cells(RowIndex, 2, RowIndex, .ColumnCount - 1).BackColor = ColorTranslator.FromOle(&HD0FDF5)
                                         PatientSubtotal = New KumakRecord
                                     End If
                                     If Not chkExceptIl.Checked AndAlso ((DisplayMode = 1 Or DisplayMode = 2) And PrevYmd <> CurrentRecord.Ymd) Then
                                         Call SpreadInput(RowIndex, "☞ 일  계 =================================================>", "", "", "", "", DailySubtotal.Su, DailySubtotal.Pay)
                                         .Cells(RowIndex, 0, RowIndex, .ColumnCount - 1).BackColor = Color.Khaki
                                         .AddSpanCell(RowIndex, 0, 1, 5)
                                         DailySubtotal = New KumakRecord
                                     End If
                                 End With
                             End Sub

        ' Fixed-width yyyyMMdd strings sort the same way as the dates, so the string comparison
        ' below detects a reversed range.
        Sdate = Format(dtiSymd.Value, "yyyyMMdd")
        Edate = Format(dtiEymd.Value, "yyyyMMdd")
        If Trim(Sdate) > Trim(Edate) Then
            Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            dtiEymd.Focus()
            Exit Sub
        End If

        ' Slot 0 of both arrays is never used. Codes start at index 1, so Sucode ends equal to the
        ' number of non-blank code rows, and the SQL loop runs 1 To Sucode.
        ReDim Preserve SuCODEs(0)
        ReDim Preserve SuCODEGubun(0)
        With sprCode.Sheets(0)
            If chkAll.Checked = False Then
                Sucode = 0
                If .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) > -1 Then
                    For SUrow = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                        If Trim(.Cells(SUrow, 0).Value) = "" Then Continue For
                        Sucode = Sucode + 1
                        ReDim Preserve SuCODEs(Sucode)
                        ReDim Preserve SuCODEGubun(Sucode)
                        SuCODEs(Sucode) = Trim(.Cells(SUrow, 0).Value)
                        SuCODEGubun(Sucode) = Trim(.Cells(SUrow, 2).Value)
                    Next
                End If
                ' The code stops here before ButtonEnabled(False), so the buttons stay usable when
                ' nothing is selected.
                If Sucode = 0 Then
                    Msg("대상코드가 없습니다.!!", MessageBoxButtons.OK, 1, "")
                    cmbHangCode.Focus()
                    Exit Sub
                End If
            End If
        End With

        '---------------------------------------------------------------------
        Call ButtonEnabled(False)

        ' Shared FROM/WHERE part used by all four modes. Both date bounds are inclusive string
        ' comparisons on gcj_ymd.
        Sql_Tail = " FROM gcj "
        Sql_Tail = Sql_Tail & " WHERE gcj_dc <> '1' "
        Sql_Tail = Sql_Tail & " AND gcj_gubun = '2' "
        Sql_Tail = Sql_Tail & " AND gcj_ymd >= '" & Sdate & "' "
        Sql_Tail = Sql_Tail & " AND gcj_ymd <= '" & Edate & "' "
        ' Each code row becomes one (gcj_code AND gcj_codegubun) pair, joined by OR, and the last
        ' pair has no trailing OR. With two codes the result is AND ( (pair 1) OR (pair 2) ).
        If chkAll.Checked = False Then
            Sql_Tail = Sql_Tail & " AND ( "
            For SUrow = 1 To Sucode
                If SUrow < Sucode Then
                    Sql_Tail = Sql_Tail & " (gcj_code = '" & SqlText(SuCODEs(SUrow)) & "' "
                    Sql_Tail = Sql_Tail & " AND gcj_codegubun = '" & SqlText(SuCODEGubun(SUrow)) & "') OR "
                Else
                    Sql_Tail = Sql_Tail & " (gcj_code = '" & SqlText(SuCODEs(SUrow)) & "' "
                    Sql_Tail = Sql_Tail & " AND gcj_codegubun = '" & SqlText(SuCODEGubun(SUrow)) & "') "
                End If
            Next
            Sql_Tail = Sql_Tail & " ) "
        End If
        '-------------------------------------------------------------------
        SQL = " SELECT gcj_ymd, gcj_chart, gcj_suname, gcj_code, gcj_myung, gcj_codegubun, gcj_danga, IFNULL(SUM(gcj_su), 0) AS Sum_gcj_su, IFNULL(SUM(gcj_kumak), 0) AS Sum_gcj_kumak "
        ' Modes: 1 = by date and patient, 2 = by date, 3 = by patient, 4 = totals by code. Modes 2
        ' and 4 still group by gcj_chart, so each row keeps a chart for BsSearch1 and the ward
        ' filter. GetNewGcjList then merges the charts away. The ORDER BY of each mode matches the
        ' headers and subtotals written for that mode.
        If chkIlja.Checked = True And chkList.Checked = True Then
            DisplayMode = 1
            SQL = SQL & Sql_Tail & " GROUP BY gcj_ymd, gcj_chart, gcj_code, gcj_danga ORDER BY gcj_ymd, gcj_chart, gcj_codegubun "
        ElseIf chkIlja.Checked = True Then
            DisplayMode = 2
            SQL = SQL & Sql_Tail & " GROUP BY gcj_ymd, gcj_chart, gcj_code, gcj_danga ORDER BY gcj_ymd, gcj_code, gcj_codegubun "
        ElseIf chkList.Checked = True Then
            DisplayMode = 3
            SQL = SQL & Sql_Tail & " GROUP BY gcj_chart, gcj_code, gcj_danga ORDER BY gcj_chart, gcj_codegubun "
        Else
            DisplayMode = 4
            SQL = SQL & Sql_Tail & " GROUP BY gcj_chart, gcj_code, gcj_danga ORDER BY gcj_code, gcj_codegubun "
        End If

        Try
            sprList.Sheets(0).RowCount = 0
            ' The first three characters of the ward combo are the filter. When Val of them is not
            ' above zero, no ward filter is applied.
            BdFilter = Microsoft.VisualBasic.Left(cmbBD.Text, 3)
            '-------------------------------------------------------
            DT = My_SELECT(myCon, SQL, WSREC.DBDir)

            ' Exit Try continues at the lines after the Try block, so ButtonEnabled(True) still
            ' runs.
            If DT.Rows.Count = 0 Then
                DT = Nothing

                Msg("자료가 없습니다.!!", MessageBoxButtons.OK, 1, "")

                Exit Try
            End If

            gcjList = GetGcjList(DT)

            If Val(BdFilter) > 0 Then
                ' Keeps only records whose ward code, looked up per chart and date in GetGcjModel,
                ' starts with the same three characters.
                gcjList = gcjList.FindAll(Function(gcj) Microsoft.VisualBasic.Left(gcj.mBsCode, 3) = BdFilter)
            End If

            NewList = GetNewGcjList(gcjList, DisplayMode)

            BarCnt = NewList.Count
            bar.Value = 0

            With sprList.Sheets(0)

                For ArrayCnt = 0 To NewList.Count - 1

                    CurrentRecord = NewList(ArrayCnt)

                    DoEvents(100)
                    ' PrevYmd starts empty, so the first record always gets a date header in modes
                    ' 1 and 2. The format splits eight digits into year, month and day groups with
                    ' the literal labels between them.
                    If (DisplayMode = 1 Or DisplayMode = 2) And PrevYmd <> CurrentRecord.Ymd Then
                        Call SpreadInput(RowIndex, Format(Val(CurrentRecord.Ymd), "0000년 00월 00일"))
                        .AddSpanCell(RowIndex, 0, 1, 7)
                        .Cells(RowIndex, 0, RowIndex, 6).BackColor = Color.Pink
                    End If
                    If DisplayMode = 1 And (PrevChart & PrevYmd) <> (CurrentRecord.Chart & CurrentRecord.Ymd) Or _
                        DisplayMode = 3 And PrevChart <> CurrentRecord.Chart Then
                        Call SpreadInput(RowIndex, "", CurrentRecord.Chart & " (" & CurrentRecord.SuName & ")")
                        .AddSpanCell(RowIndex, 1, 1, 6)
                        If DisplayMode = 1 Then
                            .Cells(RowIndex, 1, RowIndex, .ColumnCount - 1).BackColor = ColorTranslator.FromOle(&HD6D8FE)
                        ElseIf DisplayMode = 3 Then
                            .Cells(RowIndex, 0, RowIndex, .ColumnCount - 1).BackColor = ColorTranslator.FromOle(&HD6D8FE)
                        End If
                    End If
                    ' Each detail adds to the day, patient and grand totals. WriteSubtotals writes
                    ' and resets the first two, and the grand total is written once after the
                    ' loop.
                    DailySubtotal.Su += CurrentRecord.Su
                    DailySubtotal.Pay += CurrentRecord.Kumak
                    PatientSubtotal.Su += CurrentRecord.Su
                    PatientSubtotal.Pay += CurrentRecord.Kumak
                    TotRecord.Su += CurrentRecord.Su
                    TotRecord.Pay += CurrentRecord.Kumak
                    Call SpreadInput(RowIndex, "", "", CurrentRecord.Code, CurrentRecord.Myung, CurrentRecord.Danga, CurrentRecord.Su, CurrentRecord.Kumak)

                    ' Look-ahead step: on the last record PrevChart and PrevYmd are blanked, so
                    ' they differ from any non-empty chart or date and every open subtotal is
                    ' flushed. On earlier records, CurrentRecord's Chart and Ymd are set to the
                    ' next record's values before WriteSubtotals compares them with the Prev
                    ' values. CurrentRecord is assigned again from NewList at the top of the next
                    ' pass.
                    If ArrayCnt = NewList.Count - 1 Then
                        PrevChart = "" : PrevYmd = ""
                        WriteSubtotals()
                    Else
                        PrevChart = CurrentRecord.Chart : PrevYmd = CurrentRecord.Ymd
                        CurrentRecord.Chart = NewList(ArrayCnt + 1).Chart
                        CurrentRecord.Ymd = NewList(ArrayCnt + 1).Ymd
                        WriteSubtotals()
                    End If
                    iCnt = iCnt + 1
                    gBarSeek(bar, iCnt, BarCnt, "", "검색완료")
                Next

                ' This catches the case where filtering left NewList empty, because the loop then
                ' wrote nothing.
                If .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) = -1 Then
                    Msg("자료가 없습니다.!!", MessageBoxButtons.OK, 1, "")
                    Exit Try
                End If

                ' The grand total spans columns 0 to 4. RowCount is then cut to the last written
                ' row, dropping the 1000-row padding added by SpreadInput.
                Call SpreadInput(RowIndex, "◎ 총  계 =================================================>", "", "", "", "", TotRecord.Su, TotRecord.Pay)
                .AddSpanCell(RowIndex, 0, 1, 5)
                .Cells(RowIndex, 0, RowIndex, 6).BackColor = Color.Aquamarine
                .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
            End With
        Catch ex As Exception
            ErrLog2("간식코드통계 스프레드 정보 표기 관련 - " & ex.Message, True)
        End Try

        DT = Nothing

        Call ButtonEnabled(True)

    End Sub
    ''' <summary>
    ''' Appending "" turns DBNull text fields into empty strings. mBsCode needs one BsSearch1 call
    ''' per record, using that record's chart and date.
    ''' </summary>
    Private Function GetGcjModel(ByVal dr As DataRow) As gcjRecord
        Dim gcj As New gcjRecord

        gcj.Chart = dr("gcj_chart") & ""
        gcj.SuName = dr("gcj_suname") & ""
        gcj.Ymd = dr("gcj_ymd") & ""
        gcj.Code = dr("gcj_code") & ""
        gcj.Myung = dr("gcj_myung") & ""
        gcj.Danga = dr("gcj_danga")
        gcj.Su = CType(dr("Sum_gcj_su"), Integer)
        gcj.Kumak = dr("Sum_gcj_kumak")
        gcj.mBsCode = BsSearch1(gcj.Chart, gcj.Ymd)

        Return gcj
    End Function
    Private Function GetGcjList(ByVal dT As DataTable) As List(Of gcjRecord)
        Dim gcjList As New List(Of gcjRecord)

        For Each dr As DataRow In dT.Rows
            gcjList.Add(GetGcjModel(dr))
        Next

        Return gcjList
    End Function
    ''' <summary>
    ''' Modes 2 and 4 merge records that differ only in chart, giving one record per date, code and
    ''' price or per code and price. The first record of each group carries the sums, so its Chart
    ''' and SuName stay those of that first record. For example, Su 2 and 3 with Kumak 2000 and 3000
    ''' become Su 5 and Kumak 5000. Groups come out in order of first appearance, so the SQL
    ''' ordering is kept. Modes 1 and 3 return the list unchanged.
    ''' </summary>
    Private Function GetNewGcjList(ByVal gcjList As List(Of gcjRecord), ByVal DisplayMode As Integer) As List(Of gcjRecord)
        If DisplayMode = 2 Then
            Dim grps = From gcj In gcjList
                       Group By gcj.Ymd, gcj.Code, gcj.Danga
                       Into Group
            Dim NewList As New List(Of gcjRecord)

            For Each grp In grps
                Dim groupGcj = grp.Group(0)
                groupGcj.Su = grp.Group.Sum(Function(x) x.Su)
                groupGcj.Kumak = grp.Group.Sum(Function(x) x.Kumak)
                NewList.Add(groupGcj)
            Next

            Return NewList
        ElseIf DisplayMode = 4 Then
            Dim grps = From gcj In gcjList
                       Group By gcj.Code, gcj.Danga
                           Into Group
            Dim NewList As New List(Of gcjRecord)

            For Each grp In grps
                Dim groupGcj = grp.Group(0)
                groupGcj.Su = grp.Group.Sum(Function(x) x.Su)
                groupGcj.Kumak = grp.Group.Sum(Function(x) x.Kumak)
                NewList.Add(groupGcj)
            Next

            Return NewList
        Else
            Return gcjList
        End If
    End Function
    ''' <summary>
    ''' Always writes to the row after the last non-empty one and returns that index through the
    ''' ByRef Row. Callers use the returned index for spans and colours. The sheet grows 1000 rows
    ''' at a time. Columns 4 to 6 are written only when numeric, with thousands separators, so 12345
    ''' is shown as 12,345. Empty arguments leave those cells blank.
    ''' </summary>
    Private Sub SpreadInput(ByRef Row As Integer, _
                            Optional ByVal Col0 As String = "", Optional ByVal Col1 As String = "", _
                            Optional ByVal Col2 As String = "", Optional ByVal Col3 As String = "", _
                            Optional ByVal Col4 As String = "", Optional ByVal Col5 As String = "", Optional ByVal Col6 As String = "")
        With sprList.Sheets(0)
            Row = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
            If .RowCount <= Row Then .RowCount += 1000
            .Cells(Row, 0).Value = Col0
            .Cells(Row, 1).Value = Col1
            .Cells(Row, 2).Value = Col2
            .Cells(Row, 3).Value = Col3
            If IsNumeric(Col4) = True Then .Cells(Row, 4).Value = Format(CType(Col4, Double), "#,##0")
            If IsNumeric(Col5) = True Then .Cells(Row, 5).Value = Format(CType(Col5, Double), "#,##0")
            If IsNumeric(Col6) = True Then .Cells(Row, 6).Value = Format(CType(Col6, Double), "#,##0")
        End With
    End Sub
    ''' <summary>
    ''' Disables running, printing, export and the left option panel together while DataDisplay
    ''' works, and enables them again afterwards.
    ''' </summary>
    Private Sub ButtonEnabled(ByVal tEnabled As Boolean)
        cmdStart.Enabled = tEnabled
        cmdPrint.Enabled = tEnabled
        cmdPreview.Enabled = tEnabled
        cmdPrtSet.Enabled = tEnabled
        cmdExel.Enabled = tEnabled
        pnlLeft.Enabled = tEnabled
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Sets fixed widths for the seven report columns. The title is chosen from the same chkIlja
    ''' and chkList combination that sets DisplayMode in DataDisplay, and the subtitle shows the
    ''' chosen period before PrtSet prints sprList.
    ''' </summary>
    Private Sub Print(Optional ByVal Preview As Boolean = False, Optional ByVal ShowPrtDialog As Boolean = False)
        Dim Title As String
        Dim stitle As String
        Dim ColWidth() As Integer
        Dim i As Integer

        PrtWidth(sprList) = True

        ColWidth = New Integer() {20, 20, 100, 240, 100, 50, 150}

        For i = 0 To UBound(ColWidth)
            sprList.Sheets(0).SetColumnWidth(i, ColWidth(i))
        Next i

        If chkIlja.Checked = True And chkList.Checked = True Then
            Title = "간식 코드별 통계(일자별환자리스트)"
        ElseIf chkIlja.Checked = True Then
            Title = "간식 코드별 통계(일자별)"
        ElseIf chkList.Checked = True Then
            Title = "간식 코드별 통계(환자리스트)"
        Else
            Title = "간식 코드별 통계"
        End If

        stitle = "기간 : " & dtiSymd.Text & " ~ " & dtiEymd.Text

        PrtSet(sprList, Title, stitle, "", "40,40,50,50,1.0,P", dtiPrint.Text, ShowPrtDialog, Preview, False)
    End Sub
    ''' <summary>
    ''' One handler serves print, preview, print setup and Excel export. The permission check runs
    ''' first, and the button is identified by its Name.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click, cmdExel.Click, cmdPrtSet.Click, cmdPreview.Click
        If AuthChk(CurrentUser, "간식비관리", "p", True) = False Then Exit Sub
        Select Case sender.Name
            Case cmdPrint.Name : Call Print(False, False)
            Case cmdPreview.Name : Call Print(True, False)
            Case cmdPrtSet.Name : Call Print(False, True)
            Case cmdExel.Name : SaveExcel("간식코드별통계", sprList, True)
        End Select
    End Sub
    ''' <summary>
    ''' The search dialog returns RECODE as comma-separated code, name and gubun. An empty first
    ''' part is treated as no choice, and the dialog is disposed on both paths. The picked code is
    ''' appended after the last filled row of sprCode, in the same column layout that DataDisplay
    ''' reads.
    ''' </summary>
    Private Sub cmdSearchCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearchCode.Click
        Dim Row As Integer
        Dim gsmR As New gsmRecord
        Dim frmx As frmFENBETRACodeSearch

        frmx = New frmFENBETRACodeSearch
        frmx.Location = New Point(MousePosition.X, MousePosition.Y)
        frmx.ShowDialog()
        gsmR.Code = Split(frmx.RECODE, ",")(0)
        If Trim(gsmR.Code) = "" Then
            frmx.Dispose()
            frmx = Nothing
            Exit Sub
        End If
        gsmR.Myung = Split(frmx.RECODE, ",")(1)
        gsmR.Gubun = Split(frmx.RECODE, ",")(2)

        With sprCode.Sheets(0)
            Row = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
            .RowCount = Row + 1
            .Cells(Row, 0).Value = gsmR.Code
            .Cells(Row, 1).Value = gsmR.Myung
            .Cells(Row, 2).Value = gsmR.Gubun
        End With

        frmx.Dispose()
        frmx = Nothing
    End Sub
    ''' <summary>
    ''' Only a click on a column header is passed to SpreadSort, so clicks on data cells do nothing
    ''' here.
    ''' </summary>
    Private Sub sprList_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        If e.ColumnHeader Then
            SpreadSort(sender, e)
        End If
    End Sub
End Class
