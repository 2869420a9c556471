' Maintains rows of the gsm table, each keyed by code, category (gubun) and start date and holding
' name, quantity, unit price, end date, stop date and memo. The sprGsm grid lists codes grouped
' under collapsible category header rows. Double-clicking a code loads its dated history into
' sprSub, and double-clicking a history row fills the edit controls. Save validates the input,
' shortens the new row's end date and the previous period's end date so date ranges do not
' overlap, then writes with REPLACE INTO and a separate stop-date UPDATE. FormLoadChk keeps
' sheet-change queries from running before Load has finished its setup.
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports FarPoint.Win
Imports System
Imports System.Data
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread

Public Class frmFENBETRACodeEnrollment
    ''' <summary>
    ''' Stays False until the end of Load so that setting ActiveSheetIndex there does not fire a
    ''' second query through spr_ActiveSheetChanged.
    ''' </summary>
    Dim FormLoadChk As Boolean = False

    ''' <summary>
    ''' Nothing is turned into an empty string before escaping, so unset record fields can be passed
    ''' straight in; used for the text values spliced into the SQL statements below.
    ''' </summary>
    Private Function SqlEsc(value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function
    ''' <summary>
    ''' Returns today as an eight-digit yyyyMMdd string, the same fixed-width form in which the gsm
    ''' date columns are stored and compared.
    ''' </summary>
    Private Function Ymd() As String
        Ymd = Format(Date.Now, "yyyyMMdd")
    End Function
    ''' <summary>
    ''' The category code is the first two characters of the combo text, matching the "code, two
    ''' spaces, name" text SetGsmDataInfo writes. Blank text or a code KtQuery rejects yields "",
    ''' which Save treats as a missing category. It is re-read on each call, so it reflects the
    ''' combo at that moment.
    ''' </summary>
    Private Function GsmGubun() As String
        If Trim(cmbGubun.Text) = "" Then
            GsmGubun = ""
        Else
            GsmGubun = Microsoft.VisualBasic.Left(cmbGubun.Text, 2)
            If KtQuery(GsmGubun, "", Nothing) = False Then GsmGubun = ""
        End If
    End Function
    Private Sub frm간식코드등록_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub
    Private Sub frm간식코드등록_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter acts like Tab, moving focus to the next control.
            System.Windows.Forms.SendKeys.Send("{tab}")
        End If
    End Sub
    Private Sub frm간식코드등록_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Order matters: the header search boxes are positioned, default dates are set, the
        ' category combo and the suggested code are filled, and sheet 0 is loaded, all before
        ' FormLoadChk turns True.
        modComSpread.SpreadSetCursor(Me)

        ControlsLocation()
        ' txtsCode and txtsMyung sit over header columns 1 and 2, so they are repositioned
        ' whenever the grid resizes, scrolls horizontally or a column width changes.
        AddHandler sprGsm.Resize,
            Sub()
                ControlsLocation()
            End Sub
        AddHandler sprGsm.LeftChange,
            Sub()
                ControlsLocation()
            End Sub
        AddHandler sprGsm.ColumnWidthChanged,
            Sub()
                ControlsLocation()
            End Sub
        dtiSymd.Value = Date.Now
        ' 9999-12-31 is the open-ended end date; Clear and the end-date button reset to the same
        ' value.
        dtiEymd.Value = "9999-12-31"
        KtQuery("", "", Me.cmbGubun)
        MaxNumQuery()

        sprGsm.ActiveSheetIndex = 0
        sprGsmQuery(0)

        FormLoadChk = True
    End Sub
    ''' <summary>
    ''' Refills sheet gindex. A header row is inserted each time a row's category differs from the
    ''' previous row's, so there is one header per category only when rows arrive sorted by
    ''' category. Every row's column 0 Tag holds its category, which spr_ButtonClicked uses to fold
    ''' the group.
    ''' </summary>
    Private Sub sprGsmQuery(gindex As Integer, Optional gsmR As gsmRecord = Nothing)
        Dim Dt As DataTable
        Dim r As DataRow

        Dim Rowcnt As Integer
        Dim OldGubun As String = ""
        Dim Sname As String = ""

        Dim sSql As String

        sprGsm.Sheets(gindex).RowCount = 0
        Try
            sSql = GsmSql(gindex, gsmR)
            Dt = My_SELECT(myCon, sSql, WSREC.DBDir)
            If Dt.Rows.Count > 0 Then
                For Each r In Dt.Rows
                    ' gsmR is reused as scratch for each result row; the filter it carried in is
                    ' read only by GsmSql before the loop.
                    gsmR.Gubun = Trim(r("gsm_gubun") & "")
                    gsmR.Code = Trim(r("gsm_code") & "")
                    gsmR.Myung = Trim(r("gsm_myung") & "")
                    gsmR.sYmd = Trim(r("gsm_symd") & "")
                    gsmR.eYmd = Trim(r("gsm_eymd") & "")
                    With sprGsm.Sheets(gindex)
                        ' On sheet 1 a row is skipped when sheet 0's query finds the same code and
                        ' category, so sheet 1 shows only codes sheet 0 does not return.
                        If gindex = 1 Then
                            gsmR.sYmd = ""
                            sSql = GsmSql(0, New gsmRecord With {.Code = gsmR.Code, .Gubun = gsmR.Gubun})
                            If My_SELECT(myCon, sSql, WSREC.DBDir).Rows.Count > 0 Then
                                Continue For
                            End If
                        End If
                        If Trim(OldGubun) <> gsmR.Gubun Then
                            OldGubun = gsmR.Gubun
                            .RowCount = Rowcnt + 1
                            KtQuery(gsmR.Gubun, Sname, Nothing)
                            ' A non-blank name is appended in brackets, e.g. category 01 with name
                            ' X is labelled "01 [X]".
                            If Trim(Sname) <> "" Then Sname = " [" + Sname + "]"

                            ChkSetting(sprGsm.Sheets(gindex), gsmR.Gubun + Sname, Rowcnt, 0, False)
                            .Cells(Rowcnt, 0).Tag = gsmR.Gubun
                            Rowcnt = Rowcnt + 1
                        End If

                        ' The row count grows one row at a time because the number of header rows
                        ' is not known in advance.
                        .RowCount = Rowcnt + 1
                        .Cells(Rowcnt, 0).Tag = gsmR.Gubun
                        .Cells(Rowcnt, 1).Value = gsmR.Code
                        .Cells(Rowcnt, 2).Value = gsmR.Myung

                        Rowcnt = Rowcnt + 1
                    End With
                Next
            End If
        Catch ex As Exception
            ErrLog2("sprGsm에 목록 보여주기 관련 - " + ex.Message, True)
        End Try
        Dt = Nothing
    End Sub
    ''' <summary>
    ''' Clear() runs first. It empties the history grid and also blanks txtCode, which is why
    ''' txtCode_KeyDown writes the code back afterwards.
    ''' </summary>
    Private Sub sprSubQuery(Optional gsmR As gsmRecord = Nothing)
        Dim Dt As DataTable
        Dim r As DataRow
        Dim sSql As String
        Dim RowCnt As Integer
        Try
            Clear()
            sSql = GsmSql(3, gsmR)
            Dt = My_SELECT(myCon, sSql, WSREC.DBDir)
            If Dt.Rows.Count > 0 Then
                With sprSub.Sheets(0)
                    .RowCount = Dt.Rows.Count

                    For Each r In Dt.Rows
                        .Cells(RowCnt, 0).Value = Trim(r("gsm_code") & "")
                        .Cells(RowCnt, 1).Value = Trim(r("gsm_myung") & "")
                        .Cells(RowCnt, 2).Value = Trim(r("gsm_su") & "")
                        ' With "#,###", 12500 shows as 12,500 and zero shows as blank.
                        .Cells(RowCnt, 3).Value = Format(r("gsm_danga"), "#,###")
                        If Trim(r("gsm_symd") & "") <> "" Then
                            ' Stored eight-digit dates are shown with dashes, e.g. 12345678
                            ' becomes 1234-56-78. A blank value leaves the cell empty.
                            .Cells(RowCnt, 4).Value = Format(Val(Trim(r("gsm_symd") & "")), "0000-00-00")
                        End If
                        If Trim(r("gsm_eymd") & "") <> "" Then
                            .Cells(RowCnt, 5).Value = Format(Val(Trim(r("gsm_eymd") & "")), "0000-00-00")
                        End If
                        .Cells(RowCnt, 6).Value = Trim(r("gsm_chamgo") & "")
                        ' Column 7 keeps the category so sprSub_CellDoubleClick can rebuild the
                        ' full key.
                        .Cells(RowCnt, 7).Value = Trim(r("gsm_gubun") & "")
                        RowCnt = RowCnt + 1
                    Next
                End With
            End If
        Catch ex As Exception
            ErrLog2("sprSub 정보 보여주기 관련 - " + ex.Message, True)
        End Try

        Dt = Nothing
    End Sub
    Private Sub sprSub_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprSub.CellDoubleClick
        Dim gsmR As New gsmRecord
        With sprSub.Sheets(0)
            ' Together, code, start date (dashes removed back to yyyyMMdd) and category identify
            ' the row to load.
            gsmR.Code = Trim(.Cells(.ActiveRowIndex, 0).Value)
            gsmR.sYmd = Replace(.Cells(.ActiveRowIndex, 4).Value, "-", "")
            gsmR.Gubun = Trim(.Cells(.ActiveRowIndex, 7).Value) '코드구분
        End With
        SetGsmDataInfo(gsmR)
    End Sub
    ''' <summary>
    ''' GsmSql(2) fetches the row for the key and GsmStructure maps the first result into the
    ''' record. A date is assigned to its control only if IsDate accepts it: a blank stop date gives
    ''' Val("") = 0, formatted as 0000-00-00, which is not a date, so dtiJungji keeps its current
    ''' value.
    ''' </summary>
    Private Sub SetGsmDataInfo(gsmR As gsmRecord)
        Dim Dt As DataTable
        Dim sSql As String
        Dim Sname As String = ""

        Try
            sSql = GsmSql(2, gsmR)

            Dt = My_SELECT(myCon, sSql, WSREC.DBDir)

            If Dt.Rows.Count > 0 Then
                gsmR = GsmStructure(Dt.Rows(0))
                txtCode.Text = gsmR.Code
                KtQuery(gsmR.Gubun, Sname, Nothing)
                ' Two spaces separate code and name so GsmGubun can recover the code with Left(…,
                ' 2).
                cmbGubun.Text = gsmR.Gubun + "  " + Sname
                txtMyung.Text = gsmR.Myung
                txtSu.Text = gsmR.Su
                txtDanga.Text = gsmR.Danga
                gsmR.Jungji = Format(Val(gsmR.Jungji), "0000-00-00")
                If IsDate(gsmR.Jungji) Then
                    dtiJungji.Value = gsmR.Jungji
                End If
                gsmR.sYmd = Format(Val(gsmR.sYmd), "0000-00-00")
                If IsDate(gsmR.sYmd) Then
                    dtiSymd.Value = gsmR.sYmd
                End If
                gsmR.eYmd = Format(Val(gsmR.eYmd), "0000-00-00")
                If IsDate(gsmR.eYmd) Then
                    dtiEymd.Value = gsmR.eYmd
                End If
                txtMemo.Text = gsmR.Chamgo
            End If
        Catch ex As Exception
            ErrLog2("컨트롤에 정보 뿌려주기 관련 - " + ex.Message, True)
        End Try
    End Sub
    Private Sub spr_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprGsm.ActiveSheetChanged
        ' Switching sheets re-queries the newly active sheet without a filter.
        If FormLoadChk = True Then sprGsmQuery(sprGsm.ActiveSheetIndex)
    End Sub
    ''' <summary>
    ''' Suggests the next code. gsm_code * 1 makes MySQL compare codes numerically, so codes that do
    ''' not evaluate above zero are excluded. The maximum plus one is padded to eight digits: a
    ''' maximum of 00000041 gives "00000041" + 1 = 42, shown as 00000042. IFNULL turns an empty
    ''' match into 0, giving 00000001.
    ''' </summary>
    Private Sub MaxNumQuery()
        Dim Dt As DataTable
        Dim sCode As String
        Dim ssql As String = " SELECT IFNULL(MAX(gsm_code), 0) FROM gsm "
        ssql = ssql + " WHERE (gsm_code * 1) > 0 "

        Dt = My_SELECT(myCon, ssql, WSREC.DBDir)
        If Dt.Rows.Count = 0 Then
            txtCode.Text = "00000001"
        Else
            sCode = Dt.Rows(0)(0)
            If IsNumeric(sCode) = False Then
                sCode = "0"
            End If
            txtCode.Text = Format(Val(sCode + 1), "00000000")
        End If
        Dt = Nothing
    End Sub
    Private Sub dtiYmd_ButtonCustomClick(sender As Object, e As EventArgs) Handles dtiSymd.ButtonCustomClick
        ' The custom button resets the start date to today.
        dtiSymd.Value = Date.Now
    End Sub
    Private Sub cmbGubun_Leave(sender As Object, e As EventArgs) Handles cmbGubun.Leave
        GubunAuto(cmbGubun, "")

    End Sub
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Save()
    End Sub
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        ' Delete runs only when AuthChk grants the "d" right.
        If AuthChk(CurrentUser, "간식비관리", "d", True) Then
            Delete()
        Else
            Exit Sub
        End If
    End Sub
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub
    ''' <summary>
    ''' The flow is: normalize the code, validate, compare dates, check authorization, warn on code
    ''' reuse, adjust neighbouring periods, write, then reset and refresh. Each validation failure
    ''' shows a message, focuses the offending control and returns without writing.
    ''' </summary>
    Private Sub Save()
        Dim gsmR As gsmRecord
        Dim sSql As String, Result As DialogResult, sName As String
        Dim sCode As String, EndYmd As String, StartYmd As String, JungjiYmd As String

        gsmR = New gsmRecord
        gsmR.Code = txtCode.Text

        ' Numeric codes are zero-padded so "41" and "00000041" are the same key; non-numeric codes
        ' are kept as typed.
        If IsNumeric(gsmR.Code) Then
            gsmR.Code = Format(Val(gsmR.Code), "00000000")
        End If

        gsmR.Myung = txtMyung.Text


        If Trim(gsmR.Code) = "" Then
            Msg("코드를 확인하세요.!!!", MessageBoxButtons.OK, 1, "")

            txtCode.Focus()
            Exit Sub
        End If
        If Trim(GsmGubun()) = "" Then
            Msg("구분을 확인하세요.!!!", MessageBoxButtons.OK, 1, "")

            cmbGubun.Focus()
            Exit Sub
        End If
        If Trim(gsmR.Myung) = "" Then
            Msg("명칭을 확인하세요.!!!", MessageBoxButtons.OK, 1, "")

            txtMyung.Focus()
            Exit Sub
        End If
        If Trim(txtSu.Text) = "" Then
            gsmR.Su = 0
        Else
            gsmR.Su = CInt(Val(txtSu.Text))
        End If
        If Trim(txtDanga.Text) = "" Then
            gsmR.Danga = 0
        Else
            gsmR.Danga = txtDanga.Text
        End If

        ' Dashes are stripped so dates become fixed-width yyyyMMdd strings, and plain string
        ' comparison then orders them chronologically. Empty control text skips the checks below.
        gsmR.sYmd = Replace(dtiSymd.Text, "-", "")
        gsmR.eYmd = Replace(dtiEymd.Text, "-", "")
        gsmR.Jungji = Replace(dtiJungji.Text, "-", "")

        EndYmd = gsmR.eYmd
        StartYmd = gsmR.sYmd
        If EndYmd <> "" Then
            ' The end date may equal the start date, but not precede it.
            If StartYmd > EndYmd Then
                Msg("죵료일자가 시작일자보다 크거나 같아야 합니다.", MessageBoxButtons.OK, 1, "")

                dtiEymd.Focus()
                Exit Sub
            End If
        End If

        JungjiYmd = gsmR.Jungji
        If JungjiYmd <> "" Then
            ' The stop date must be strictly after the start date; equal is rejected.
            If StartYmd >= JungjiYmd Then
                Msg("중지일자가 시작일자보다 커야 합니다.", MessageBoxButtons.OK, 1, "")

                dtiJungji.Focus()
                Exit Sub
            End If
        End If

        gsmR.Chamgo = Trim(txtMemo.Text)


        Dim colArr() As String = {"gsm_code", "gsm_gubun", "gsm_symd"}
        Dim valArr() As String = {gsmR.Code, GsmGubun(), gsmR.sYmd}
        ' The write proceeds only when AuthInsertUpdate, given the key columns and values, returns
        ' True.
        If AuthInsertUpdate(CurrentUser, "간식비관리", "gsm", colArr, valArr) = True Then

            '코드가 다른 구분에 이미 등록돼 있는지 확인
            sSql = " SELECT gsm_code FROM gsm "
            sSql = sSql + " WHERE gsm_code = '" + SqlEsc(gsmR.Code) + "' "
            sSql = sSql + " AND gsm_gubun <> '" + SqlEsc(GsmGubun()) + "' "
            ' Sharing a code with another category is allowed after confirmation; answering No
            ' abandons the save.
            If My_SELECT(myCon, sSql, WSREC.DBDir).Rows.Count > 0 Then
                Result = Msg("해당 코드는 다른 항목코드에 이미 등록되어 있습니다. 계속 진행하시겠습니까?",
                             MessageBoxButtons.YesNo, 1, "")
                If Result = DialogResult.No Then
                    Exit Sub
                End If
            End If

            ' Must run before the REPLACE: gsmNextExist shortens gsmR.eYmd (ByRef) against a later
            ' period, and PrevYmdUpdate shortens the earlier period's end date.
            gsmNextExist(gsmR)

            PrevYmdUpdate(gsmR)

            Try
                ' In MySQL, REPLACE deletes any existing row that collides on a unique key and
                ' inserts a new one, so re-saving a key overwrites it. Columns not listed, such as
                ' gsm_jungji, revert to their defaults, which is why the stop date is written by
                ' the UPDATE that follows.
                sSql = " REPLACE INTO gsm ("
                sSql += " gsm_code, gsm_symd, gsm_eymd, gsm_myung, gsm_su, "
                sSql += " gsm_danga, gsm_indanga, gsm_chamgo, gsm_username, gsm_gubun )"
                sSql += " VALUES ( "
                sSql += " '" + SqlEsc(gsmR.Code) + "', '" + SqlEsc(gsmR.sYmd) + "', '" + SqlEsc(gsmR.eYmd) + "', '" + SqlEsc(gsmR.Myung) + "', '" + CStr(gsmR.Su) + "', "
                sSql += " '" + CStr(gsmR.Danga) + "', '" + CStr(gsmR.InDanga) + "', '" + SqlEsc(gsmR.Chamgo) + "', '" + SqlEsc(CurrentUser.ID) + "', '" + SqlEsc(GsmGubun()) + "' ) "

                My_EXECUTE(myCon, sSql, WSREC.DBDir)

                ' This sets the stop date on every start date of this code and category, not only
                ' the row just saved.
                sSql = " UPDATE gsm SET "
                sSql = sSql + " gsm_jungji = '" + SqlEsc(gsmR.Jungji) + "' "
                sSql = sSql + " WHERE gsm_code = '" + SqlEsc(gsmR.Code) + "' "
                sSql = sSql + " AND gsm_gubun = '" + SqlEsc(GsmGubun()) + "' "
                My_EXECUTE(myCon, sSql, WSREC.DBDir)

            Catch ex As Exception
                ErrLog2("저장관련 - " + ex.Message, True)
            End Try

            ' Clear(True) suggests the next free code instead of blanking it, and the active sheet
            ' is then refreshed to show the change.
            Clear(True)

            sprGsmQuery(sprGsm.ActiveSheetIndex)
        End If


    End Sub
    ''' <summary>
    ''' Takes the nearest earlier period (the first row under DESC ordering) and computes the day
    ''' before the new start date. If that period ends later, including the open 9999-12-31, its end
    ''' is moved to that day so the two periods do not overlap. Only that one earlier row is
    ''' touched.
    ''' </summary>
    Private Sub PrevYmdUpdate(gsmR As gsmRecord)
        Dim Dt As DataTable
        Dim sSql As String, PrevYmd As String
        Dim r As gsmRecord
        r = New gsmRecord

        Try
            sSql = " SELECT gsm_symd, gsm_eymd FROM gsm "
            sSql = sSql + " WHERE gsm_code = '" + SqlEsc(gsmR.Code) + "' "
            sSql = sSql + " AND gsm_gubun = '" + SqlEsc(GsmGubun()) + "' "
            sSql = sSql + " AND gsm_symd < '" + SqlEsc(gsmR.sYmd) + "' "
            sSql = sSql + " ORDER BY gsm_symd DESC "

            Dt = My_SELECT(myCon, sSql, WSREC.DBDir)
            If Dt.Rows.Count > 0 Then
                ' Converts yyyyMMdd to a dashed date, subtracts one day and converts back. For
                ' example, a start on the first of a month gives the last day of the previous
                ' month.
                PrevYmd = Format(DateAdd("d", -1, Format(Val(gsmR.sYmd), "0000-00-00")), "yyyyMMdd")
                r.eYmd = Trim(Dt.Rows(0)("gsm_eymd") & "")

                If Trim(r.eYmd) > Trim(PrevYmd) Then
                    sSql = " UPDATE gsm SET "
                    sSql = sSql + " gsm_eymd = '" + PrevYmd + "' "
                    sSql = sSql + " WHERE gsm_code = '" + SqlEsc(gsmR.Code) + "' "
                    sSql = sSql + " AND gsm_gubun = '" + SqlEsc(GsmGubun()) + "' "
                    sSql = sSql + " AND gsm_symd = '" + SqlEsc(Trim(Dt.Rows(0)("gsm_symd") & "")) + "' "
                    My_EXECUTE(myCon, sSql, WSREC.DBDir)
                End If
            End If
        Catch ex As Exception
            ErrLog2("간식코드등록 저장 관련" + ex.Message, True)
        End Try
    End Sub
    ''' <summary>
    ''' Finds the nearest later start date for the same code and category. If the new row's end date
    ''' runs past the day before it, for example an open-ended 99991231, gsmR.eYmd is cut back to
    ''' that day. ByRef lets Save insert the shortened value. No later row means no change.
    ''' </summary>
    Private Sub gsmNextExist(ByRef gsmR As gsmRecord)
        Dim Dt As DataTable
        Dim sSql As String, NextYmd As String, PrevYmd As String

        Try
            sSql = " SELECT gsm_symd FROM gsm "
            sSql = sSql + " WHERE gsm_code = '" + SqlEsc(gsmR.Code) + "' "
            sSql = sSql + " AND gsm_gubun ='" + SqlEsc(GsmGubun()) + "' "
            sSql = sSql + " AND gsm_symd > '" + SqlEsc(gsmR.sYmd) + "' "
            sSql = sSql + " ORDER BY gsm_symd ASC "

            Dt = My_SELECT(myCon, sSql, WSREC.DBDir)
            If Dt.Rows.Count = 0 Then Exit Sub

            NextYmd = Trim(Dt.Rows(0)("gsm_symd") & "")

            PrevYmd = Format(DateAdd("d", -1, Format(Val(NextYmd), "0000-00-00")), "yyyyMMdd")

            If Trim(gsmR.eYmd) > Trim(PrevYmd) Then
                gsmR.eYmd = PrevYmd
            End If
        Catch ex As Exception
            ErrLog2("간식비코드등록 저장 관련 - " + ex.Message, True)
        End Try

        Dt = Nothing
    End Sub
    ''' <summary>
    ''' Deletes the row keyed by the code, the current category and the start date showing in
    ''' dtiSymd. The grid is refreshed afterwards whether or not a row matched.
    ''' </summary>
    Private Sub Delete()
        Dim sSql As String, Result As DialogResult
        Dim sCode As String, sYmd As String

        Result = Msg("삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "")
        If Result = Windows.Forms.DialogResult.No Then Exit Sub

        sCode = txtCode.Text
        If IsNumeric(sCode) Then
            sCode = Format(Val(sCode), "00000000")
        End If

        ' The start date is taken from the control's Value rather than its Text, formatted to the
        ' same eight-digit form as stored keys.
        sYmd = Format(dtiSymd.Value, "yyyyMMdd")


        Try
            sSql = " DELETE FROM gsm "
            sSql = sSql + " WHERE gsm_code = '" + SqlEsc(sCode) + "' "
            sSql = sSql + " AND gsm_gubun = '" + SqlEsc(GsmGubun()) + "' "
            sSql = sSql + " AND gsm_symd = '" + sYmd + "' "
            My_EXECUTE(myCon, sSql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2("삭제 - " + ex.Message, True)
        End Try

        Clear(True)

        sprGsmQuery(sprGsm.ActiveSheetIndex)

    End Sub
    Private Sub frm간식코드등록_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtCode.Focus()
    End Sub
    Private Sub lblKt50_Click(sender As Object, e As EventArgs) Handles lblKt50.Click
        ' KichoLib is typed Object, so the call to Kt below is resolved at run time through late
        ' binding.
        Dim KichoLib As Object = DllReflection("pelnodexKicho.dll", "clsKicho")
        Dim uidr As New pelnodexVarSetup.clsVarSetup.userRecord
        uidr.ID = CurrentUser.ID
        ' Reading rights for "기타코드등록" are checked for the current user's ID first; without them
        ' nothing is opened.
        If authReadFromID(uidr, "기타코드등록", True) = False Then Exit Sub

        KichoLib.Kt(WSREC, myCon, "50", "Y", uidr)
        '코드 가져오는 함수 호출
        KtQuery("", "", Me.cmbGubun)

        KichoLib = Nothing


    End Sub
    ''' <summary>
    ''' The code comes from column 1 and the category from column 0's Tag, which every row carries.
    ''' On a category header row, column 1 is empty, so Code is blank.
    ''' </summary>
    Private Sub spr_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprGsm.CellDoubleClick
        Dim gsmR As New gsmRecord()
        Dim sheet As SheetView = sprGsm.ActiveSheet
        If sheet.RowCount = 0 Then Exit Sub   '행이없으면 종료
        Clear()
        With gsmR
            .Code = Trim(sheet.Cells(sheet.ActiveRowIndex, 1).Value)
            .Gubun = Trim(sheet.Cells(sheet.ActiveRowIndex, 0).Tag)
        End With
        sprSubQuery(gsmR)

    End Sub
    Private Sub txtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown
        Dim gsmR As New gsmRecord

        ' Enter looks up the history of the typed code under the current combo category, then
        ' writes the padded code back because sprSubQuery's Clear() blanked txtCode.
        If e.KeyCode = Keys.Enter Then
            gsmR.Code = Trim(txtCode.Text)
            If gsmR.Code <> "" Then
                If IsNumeric(gsmR.Code) Then
                    gsmR.Code = Format(Val(gsmR.Code), "00000000")
                End If
                gsmR.Gubun = GsmGubun()
                sprSubQuery(gsmR)
                txtCode.Text = gsmR.Code
            End If
        End If
    End Sub
    Private Sub txtCode_Leave(sender As Object, e As EventArgs) Handles txtCode.Leave
        Dim sCode As String

        sCode = Trim(txtCode.Text)
        ' Zero-pads numeric codes when focus leaves, e.g. 7 becomes 00000007.
        If IsNumeric(sCode) Then
            txtCode.Text = Format(Val(sCode), "00000000")
        End If
    End Sub
    Private Sub dtiJungji_ButtonCustomClick(sender As Object, e As EventArgs) Handles dtiJungji.ButtonCustomClick
        ' Date.MinValue is the "no stop date" value; Clear uses it too.
        dtiJungji.Value = Date.MinValue
    End Sub
    ''' <summary>
    ''' Clicking the checkbox in a header row's column 0 hides or shows the rows below it that share
    ''' its category Tag. The walk stops at the first row with a different Tag, normally the next
    ''' header, or when reading a cell throws.
    ''' </summary>
    Private Sub spr_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprGsm.ButtonClicked
        Dim sheet As SheetView = sprGsm.ActiveSheet
        If e.Column = 0 Then
            If sheet.Cells(e.Row, e.Column).Value = True Then
                For i As Integer = e.Row + 1 To sheet.RowCount
                    Try
                        If Trim(sheet.Cells(e.Row, e.Column).Tag) = Trim(sheet.Cells(i, e.Column).Tag) Then
                            sheet.Rows(i).Visible = False
                        Else
                            Exit For
                        End If
                    Catch
                        Exit For
                    End Try
                Next

            Else
                For i As Integer = e.Row + 1 To sheet.RowCount
                    Try
                        If Trim(sheet.Cells(e.Row, e.Column).Tag) = Trim(sheet.Cells(i, e.Column).Tag) Then
                            sheet.Rows(i).Visible = True
                        Else
                            Exit For
                        End If
                    Catch
                        Exit For
                    End Try
                Next
            End If
        End If
        sheet = Nothing
    End Sub
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Clear(True)
    End Sub
    ''' <summary>
    ''' With TxtCodeMaxNum set, the next free code is suggested; otherwise the code box is blanked.
    ''' Dates return to their defaults: start today, end 9999-12-31, stop date MinValue.
    ''' </summary>
    Private Sub Clear(Optional TxtCodeMaxNum As Boolean = False)
        If TxtCodeMaxNum = True Then
            MaxNumQuery()
        Else
            txtCode.Text = ""
        End If

        txtMyung.Text = ""
        txtSu.Text = ""
        txtDanga.Text = ""
        txtMemo.Text = ""

        dtiSymd.Value = Date.Now
        dtiEymd.Value = "9999-12-31"
        dtiJungji.Value = Date.MinValue
        txtCode.Focus()

        sprSub.Sheets(0).RowCount = 0
    End Sub

    Private Sub txtSu_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtSu.KeyPress
        pelnodexModCommon.modCommon.CheckNum(e)
    End Sub

    Private Sub dtiEymd_ButtonCustomClick(sender As Object, e As EventArgs) Handles dtiEymd.ButtonCustomClick
        dtiEymd.Value = "9999-12-31"
    End Sub

    ''' <summary>
    ''' The Enter handler is shared by both header search boxes. Depending on which box raised it,
    ''' the filter carries a padded code or a name. Only sheets 0 to 2 are re-queried, and the box
    ''' hides after the search.
    ''' </summary>
    Private Sub txtsCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsCode.KeyDown, txtsMyung.KeyDown
        Dim gsmR As New gsmRecord
        If e.KeyCode = Keys.Enter Then
            Select Case sender.Name
                Case txtsCode.Name
                    gsmR.Code = Trim(txtsCode.Text)
                    If IsNumeric(gsmR.Code) Then
                        gsmR.Code = Format(Val(gsmR.Code), "00000000")
                    End If
                Case txtsMyung.Name
                    gsmR.Myung = Trim(txtsMyung.Text)
            End Select

            Select Case sprGsm.ActiveSheetIndex
                Case 0
                    sprGsmQuery(0, gsmR)
                Case 1
                    sprGsmQuery(1, gsmR)
                Case 2
                    sprGsmQuery(2, gsmR)
            End Select
            sender.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Aligns txtsCode and txtsMyung with header columns 1 and 2 of sprGsm.
    ''' </summary>
    Private Sub ControlsLocation()
        modComSpread.SprHeader_Ctrl(sprGsm, 1, txtsCode, 0, -1)
        modComSpread.SprHeader_Ctrl(sprGsm, 2, txtsMyung, 0, -1)
    End Sub
    Private Sub sprGsm_CellClick(sender As Object, e As CellClickEventArgs) Handles sprGsm.CellClick
        ' A right-click on header column 1 or 2 shows a cleared, focused search box for that
        ' column and hides the other box, so only one filter is open at a time.
        If e.Button = Windows.Forms.MouseButtons.Right And e.ColumnHeader Then
            Select Case e.Column
                Case 1
                    txtsCode.Text = ""
                    txtsCode.Visible = True
                    txtsCode.Focus()
                    txtsMyung.Visible = False
                Case 2
                    txtsMyung.Text = ""
                    txtsMyung.Visible = True
                    txtsMyung.Focus()
                    txtsCode.Visible = False
            End Select
        End If

    End Sub
End Class
