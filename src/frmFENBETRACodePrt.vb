' Lists rows of the gsm table in the spr grid, filtered by all rows, by a category chosen in
' cmbHang, or by a code range typed in txtCode0 and txtCode1. The grid can then be printed,
' previewed or exported to Excel. chkAll and the two option buttons set the filter. cmdOk_Click
' builds the SQL from that filter and fills the sheet. Print reads the same controls to write the
' subtitle, so the grid and subtitle match only while the filter is left unchanged after a search.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread


Public Class frmFENBETRACodePrt

    ''' <summary>
    ''' Enter is turned into a Tab keystroke, so pressing Enter moves focus to the next control.
    ''' </summary>
    Private Sub frm간식코드출력_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{tab}")
        End If
    End Sub

    Dim FormLoadChk As Boolean

    Private Sub frm간식코드출력_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SpreadSetCursor(Me)
        dtiYmd.Value = Date.Now
        chkAll.Checked = True

        FormLoadChk = True

    End Sub

    ''' <summary>
    ''' Checking All disables the filter group and blanks its inputs, so unchecking it later starts
    ''' from empty fields.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        If chkAll.Checked Then
            gb.Enabled = False
            cmbHang.Text = ""
            txtCode0.Text = ""
            txtCode1.Text = ""
        Else
            gb.Enabled = True
        End If
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both option buttons raise this event, including the one being unchecked. The early exit lets
    ''' only the newly checked button switch between the combo and the two code boxes.
    ''' </summary>
    Private Sub optHang_CheckedChanged(sender As Object, e As EventArgs) Handles optHang.CheckedChanged, optCode.CheckedChanged
        If sender.Checked = False Then Exit Sub
        If optCode.Checked Then
            If optCode.Checked Then
                cmbHang.Visible = False
                txtCode0.Visible = True
                txtCode1.Visible = True
                txtCode0.Text = ""
                txtCode1.Text = ""
            End If
        ElseIf optHang.Checked Then
            cmbHang.Visible = True
            txtCode0.Visible = False
            txtCode1.Visible = False
            Call KtQuery("1", "", cmbHang)
        End If
    End Sub

    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Dim gsmR As New gsmRecord
        Dim Dt As DataTable
        Dim Sql As String
        Dim gubun As String = ""
        Dim code0 As String = ""
        Dim code1 As String = ""
        Dim sGubun As String
        Dim rNo As Integer

        If Not AuthChk(CurrentUser, "간식비관리", "iu", True) = True Then Exit Sub

        ' With All checked, gubun, code0 and code1 stay empty, so the code-range branch below adds
        ' only an empty lower bound.
        If Not chkAll.Checked Then
            gubun = ""
            code0 = ""
            code1 = ""
            If optHang.Checked = True Then
                gubun = Microsoft.VisualBasic.Left(cmbHang.Text, 2)
            ElseIf optCode.Checked = True Then
                gubun = ""
                code0 = txtCode0.Text
                code1 = txtCode1.Text
            End If
        End If

        Try
            '  TABLE : gsm - 간식비테이블
            'CREATE TABLE `gsm` (
            '`gsm_code` varchar(8) NOT NULL,-- 코드
            '`gsm_myung` varchar(50) DEFAULT NULL,-- 분류명
            '`gsm_su`  int(11) DEFAULT NULL,-- 수량
            '`gsm_danga` double DEFAULT NULL,-- 단가
            '`gsm_gubun` varchar(20) DEFAULT NULL, -- 구분
            '`gsm_symd` varchar(8) DEFAULT NULL, -- 시작일자
            '`gsm_eymd` varchar(8) DEFAULT NULL,-- 종료일자
            '`gsm_chamgo` varchar(80) DEFAULT NULL,-- 참고
            'PRIMARY KEY (`gsm_code`)
            'CREATE INDEX `idx1` ON gsm(gsm_gubun)

            Sql = " SELECT gsm_code, gsm_myung, gsm_su, gsm_danga, gsm_gubun, gsm_symd, gsm_eymd, gsm_chamgo FROM gsm "
            ' The category filter is used only when a category is chosen and its two-character
            ' prefix is not "00". Choosing "00" falls through to the code-range branch, and code0
            ' and code1 are still empty at that point.
            If optHang.Checked = True And Not chkAll.Checked And Microsoft.VisualBasic.Left(cmbHang.Text, 2) <> "00" Then
                ' Each value is escaped with MySqlHelper before it is concatenated, because the
                ' SQL is built as a plain string rather than with parameters.
                Sql = Sql & " WHERE gsm_gubun = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(gubun) & "' "
            Else
                Sql = Sql & " WHERE gsm_code >= '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(code0) & "' "
                If Not code1 = "" Then
                    Sql = Sql & " AND gsm_code <= '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(code1) & "'   "
                End If
            End If
            Sql = Sql & " ORDER BY gsm_code ASC "
            Dt = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, Sql, WSREC.DBDir)

            '--> 출력 시작
            With spr.Sheets(0)
                ' Clearing the rows first drops the previous search's results before the sheet is
                ' resized to the new row count.
                .RowCount = 0
                If Dt.Rows.Count > 0 Then
                    .RowCount = Dt.Rows.Count
                    ' rNo starts at 0 and advances once per data row, so table row n lands in
                    ' sheet row n; gsmR is reused for every row.
                    For Each dR As DataRow In Dt.Rows
                        gsmR.Code = dR("gsm_code") & ""
                        gsmR.Myung = dR("gsm_myung") & ""
                        gsmR.Su = dR("gsm_su")
                        gsmR.Danga = dR("gsm_danga")
                        gsmR.Gubun = dR("gsm_gubun") & ""
                        gsmR.sYmd = dR("gsm_symd") & ""
                        gsmR.eYmd = dR("gsm_eymd") & ""
                        gsmR.Chamgo = dR("gsm_chamgo") & ""

                        ' sGubun is reset before each KtQuery call, so every row starts from an
                        ' empty category text.
                        sGubun = ""
                        .Cells(rNo, 0).Value = gsmR.Code
                        .Cells(rNo, 1).Value = gsmR.Myung
                        KtQuery(gsmR.Gubun, sGubun, Nothing)
                        .Cells(rNo, 2).Value = sGubun
                        .Cells(rNo, 3).Value = gsmR.Su

                        ' N0 adds group separators and no decimals, for example 12500 becomes
                        ' "12,500" under a comma-grouping culture.
                        .Cells(rNo, 4).Value = String.Format("{0:N0}", gsmR.Danga)

                        ' Only eight-character values are reformatted, for example "12345678" is
                        ' shown as "1234-56-78". Other lengths leave the cell empty.
                        If Len(gsmR.sYmd) = 8 Then .Cells(rNo, 5).Value = Format(Val(gsmR.sYmd), "0000-00-00")
                        If Len(gsmR.eYmd) = 8 Then .Cells(rNo, 6).Value = Format(Val(gsmR.eYmd), "0000-00-00")
                        .Cells(rNo, 7).Value = gsmR.Chamgo
                        rNo += 1
                    Next
                End If
            End With

        Catch ex As Exception
            ' An error is only logged, so rows written before the failure stay in the grid.
            ErrLog2("간식코드검색 관련 - " & ex.Message, True)
        End Try

        Dt = Nothing

    End Sub

    Private Sub txtCode_Leave(sender As Object, e As EventArgs) Handles txtCode0.Leave, txtCode1.Leave
        If IsNumeric(sender.Text) Then
            ' Numeric input is zero-padded to eight digits, for example "42" becomes "00000042".
            ' This keeps the text-based code comparison in cmdOk_Click ordering codes numerically.
            sender.Text = Format(Val(sender.Text), "00000000")
        End If
    End Sub

    Private Sub Print(Optional Preview As Boolean = False, Optional ShowPrtDialog As Boolean = False)

        Dim strSubTitle As String = ""
        Dim strTitle As String

        Dim ColWidthPrt() As Integer

        PrtWidth(spr) = True

        ' There is one width per grid column, so all eight columns from cmdOk_Click are covered.
        ColWidthPrt = {75, 180, 80, 35, 70, 90, 90, 220}

        For i = 0 To UBound(ColWidthPrt)
            spr.Sheets(0).SetColumnWidth(i, ColWidthPrt(i))
        Next

        strTitle = "< 간 식 비 코 드 출 력 >"

        ' The subtitle repeats the current filter; with All checked it stays empty.
        If Not chkAll.Checked Then
            If optHang.Checked Then
                strSubTitle = "항목 : " & cmbHang.Text
            ElseIf optCode.Checked Then
                strSubTitle = "코드 : " & txtCode0.Text & "~" & txtCode1.Text
            End If
        End If

        Call PrtSet(spr, strTitle, strSubTitle, "", "30,30,50,50,0.9,P", dtiYmd.Text, ShowPrtDialog, Preview, False)

    End Sub

    ''' <summary>
    ''' Four buttons share this handler and need the "p" permission, while the search needs "iu".
    ''' The button is chosen by comparing control names.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click, cmdPreview.Click, cmdPrtSet.Click, cmdExel.Click

        If Not AuthChk(CurrentUser, "간식비관리", "p", True) = True Then Exit Sub

        Select Case sender.Name
            Case cmdPrint.Name
                Print()
            Case cmdPreview.Name
                Print(True)
            Case cmdPrtSet.Name
                Print(, True)
            Case cmdExel.Name
                SaveExcel("간식비코드출력", spr, True)
            Case Else
        End Select

    End Sub

End Class
