' Saves, deletes and navigates the ledger rows shown in the form's entry sheet, and opens the
' related report and setup forms. Save and cmdSave_Click turn the current patient, or every chart
' listed on the group tab, into a gcjRecord. GcjSave then writes each coded entry-sheet row as
' kind "2" and finishes with a master write through GcjmSave. Every save, delete and deposit path
' first asks Is완료환자 whether the patient's status blocks the change. The only state these paths
' share is the form's controls (chart, date, entry sheet, note and guardian control). btn화면저장 and
' SettingLoad keep window layout in My.Settings.
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports pelnodexModCommon.modCommon

Partial Public Class frmFENBETRAMain
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Writes every entry-sheet row that has a code, then the master record. Returns True only when
    ''' the master write ran, which needs a non-blank note or at least one written row; an empty
    ''' sheet with a blank note writes nothing and returns False.
    ''' </summary>
    Private Function GcjSave(GcjR As modFENBETRA.gcjRecord) As Boolean
        Dim HasItem = False
        GcjSave = False
        modFENBETRA.DupQuery(GcjR.Dup, GcjR.Ymd, GcjR.Chart, "2")
        ' Every row written here is kind "2"; Delete removes both kind "2" and kind "1".
        GcjR.Gubun = "2"

        ' Looks up the category of a code that is in force on Ymd: start on or before Ymd, end on
        ' or after it, and either no stop date or one later than Ymd. The values are compared as
        ' yyyyMMdd text, which sorts in the same order as the dates. A stop date equal to Ymd
        ' already excludes the code. Returns "" when no row matches.
        Dim getCodeGubun = Function(Code As String, Ymd As String) As String
                               Dim rtn = ""
                               Dim SQL As String = " SELECT gsm_gubun FROM gsm "
                               SQL = SQL & " WHERE gsm_code = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Code) & "' "
                               SQL = SQL & " AND gsm_symd <= '" & Ymd & "' "
                               SQL = SQL & " AND gsm_eymd >= '" & Ymd & "' "
                               SQL = SQL & " AND (gsm_jungji = '' OR gsm_jungji > '" & Ymd & "') "
                               Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)
                               If dt.Rows.Count > 0 Then
                                   ' Only the first matching row is used; appending "" turns a DB
                                   ' null into an empty string before the trim.
                                   rtn = Trim(dt.Rows(0)("gsm_gubun") & "")
                               End If
                               dt.Dispose()
                               Return rtn
                           End Function

        With EntrySheet.ActiveSheet
            ' Runs from row 0 to the last row holding data; rows in between with a blank code are
            ' skipped.
            For I = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                ' The same record is reused for every row, so each field is reset here; otherwise
                ' a blank cell would keep the previous row's value.
                GcjR.Code = ""
                GcjR.Myung = ""
                GcjR.Su = 0
                GcjR.Danga = 0
                GcjR.Kumak = 0
                GcjR.Dup = 0
                GcjR.CodeGubun = ""

                GcjR.Code = Trim(.Cells(I, 0).Value)

                If GcjR.Code <> "" Then
                    GcjR.Myung = Trim(.Cells(I, 1).Value)
                    GcjR.Su = Val(.Cells(I, 2).Value)
                    ' A blank price or amount cell leaves the 0 set above; a filled cell is
                    ' assigned through implicit conversion.
                    If Trim(.Cells(I, 3).Value) <> "" Then GcjR.Danga = .Cells(I, 3).Value
                    If Trim(.Cells(I, 4).Value) <> "" Then GcjR.Kumak = .Cells(I, 4).Value
                    GcjR.Dup = Val(.Cells(I, 5).Value)
                    GcjR.CodeGubun = Trim(.Cells(I, 6).Value)
                    ' Column 6 may already carry the category; only when it is blank is it looked
                    ' up for the record date.
                    If GcjR.CodeGubun = "" Then
                        GcjR.CodeGubun = getCodeGubun(GcjR.Code, GcjR.Ymd)
                    End If

                    ' Dup 0 marks a row not yet stored, so a Dup is fetched for it before the
                    ' insert. A stored row keeps its Dup, and the update is also given whether the
                    ' row is still visible.
                    If GcjR.Dup = 0 Then
                        modFENBETRA.DupQuery(GcjR.Dup, GcjR.Ymd, GcjR.Chart, "2")
                        modFENBETRA.Gcj_Insert_Query(GcjR)
                    Else
                        modFENBETRA.Gcj_Update_Query(GcjR, .Rows(I).Visible)
                    End If
                    HasItem = True
                End If
            Next

            ' Parses as (note is blank) = False, so this is true when the note has text or any row
            ' was written.
            If Trim(txtChamgo.Text) = "" = False Or HasItem = True Then
                modFENBETRA.GcjmSave(GcjR, txtChamgo.Text)
                GcjSave = True
            End If
        End With
    End Function


    ''' <summary>
    ''' Builds one patient's record from the form and hands it to GcjSave. An empty chart shows a
    ''' message, focuses the chart box and returns False.
    ''' </summary>
    Private Function Save(Chart As String, Optional ibYmd As String = "") As Boolean

        Dim GcjR As New modFENBETRA.gcjRecord
        GcjR.Chart = Chart
        GcjR.IbYmd = ibYmd

        If GcjR.Chart = "" Then
            Msg("환자를 선택해주세요.!!!")
            txtChart.Focus()
            Return False
        End If 'End If GcjR.Chart = ""

        GcjR.Ymd = Format(dtiYmd.Value, "yyyyMMdd")
        ' GcjR is replaced by the returned record. Values set above reach it only through these
        ' three arguments, so the timestamp and guardians are filled afterwards.
        GcjR = modFENBETRA.ItWjQuery(GcjR.Chart, GcjR.IbYmd, GcjR.Ymd)
        GcjR.DateNow = Format(Date.Now, "yyyyMMddHHmmss")

        Dim bohoTuple = BohojaControl1.GetBohojaTuple()
        GcjR.Boho1 = bohoTuple.Item1.name
        GcjR.BohoTel1 = bohoTuple.Item1.tel
        GcjR.Boho2 = bohoTuple.Item2.name
        GcjR.BohoTel2 = bohoTuple.Item2.tel
        ' The number is sought for kind "2", the same kind GcjSave stamps on every row.
        modFENBETRA.GcjNumSeek(GcjR.Ymd, "2", Chart, GcjR.Num, 0)

        Return GcjSave(GcjR)
    End Function

    ''' <summary>
    ''' Returns True when the patient's status should block the action. When the 완료환자체크 option is
    ''' off, or the chart is empty, it returns False without a status lookup.
    ''' </summary>
    Private Function Is완료환자(chart As String, kind As String, Optional ymd As String = Nothing, Optional showErrMessage As Boolean = False) As Boolean
        Dim rtnMsg As String
        If BaseListR.간식비.완료환자체크 = False Then
            Return False
        End If
        If chart = "" Then Exit Function

        ' With no date given, the form's selected date is used as yyyyMMdd.
        If ymd = Nothing Then ymd = Format(dtiYmd.Value, "yyyyMMdd")
        rtnMsg = pelnodexModCommon.PStatusData.GetCheckMsg(CurrentUser, chart, "1", ymd)
        ' Only the first character of the returned message is the status flag; the whole message
        ' is what the user may be shown.
        Dim statusFlag = Strings.Left(rtnMsg, 1)?.Trim()

        Dim ShowErrAction = Sub() If showErrMessage Then Msg(rtnMsg)
        ' "U" blocks only when kind is "저장", while "N" blocks for any kind. For example, a message
        ' starting with "U" under kind "저장" returns True, and shows the message only if
        ' showErrMessage is set.
        If kind = "저장" AndAlso statusFlag = "U" Then
            ' 완료된 환자입니다.!!! 수정?
            ShowErrAction()
            Return True
        ElseIf statusFlag = "N" Then
            ShowErrAction()
            Return True
        End If
        Return False
    End Function

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        ' Needs insert/update rights; AuthChk is passed True for its message flag.
        If AuthChk(CurrentUser, "간식비관리", "iu", True) = False Then Exit Sub

        Dim saveList As New List(Of modFENBETRA.gcjRecord)

        Select Case tabGroup.SelectedTabIndex
            Case 0
                ' Tab 0 saves the single patient in the chart box; dashes are stripped so the
                ' admission date is passed as digits.
                saveList.Add(New modFENBETRA.gcjRecord With {.Chart = Trim(txtChart.Text), .IbYmd = Replace(txtIbYmd.Text, "-", "")})
            Case 1
                With sprGroup.Sheets(0)
                    If .RowCount = 0 Then
                        Msg("집단처리할 환자를 먼저 등록해 주세요.")
                        Exit Sub
                    End If
                    ' Tab 1 takes the chart from column 0 and the admission date from column 2 of
                    ' each group row; rows with a blank chart are skipped.
                    For I = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                        Dim chart As String = Trim(.Cells(I, 0).Value)
                        If chart <> "" Then
                            Dim ibymd As String = Replace(.Cells(I, 2).Value, "-", "")
                            saveList.Add(New modFENBETRA.gcjRecord With {.Chart = chart, .IbYmd = ibymd})
                        End If
                    Next I
                End With
        End Select

        ' All charts are checked before anything is written. One blocked patient stops the whole
        ' batch with a message naming that patient, so no chart in the list is saved.
        For Each item In saveList
            If Is완료환자(item.Chart, kind:="저장") Then
                Dim w = pelnodexModCommon.WjData.GetModel(item.Chart, "wj_suname", Nothing, False)
                Msg($"{w.suname}({item.Chart}) 차트는 완료된 환자입니다.!! 확인 후 다시 저장하세요.")
                Exit Sub
            End If
        Next

        ' Each Save reads the same entry sheet, date, note and guardians, so every listed patient
        ' receives identical lines. Save's result is not checked.
        For Each item In saveList
            Save(item.Chart, item.IbYmd)
        Next
        Clear()

        ' The list is refreshed around the first saved chart, or with "" when nothing was queued.
        SprDataQuery("", "", sprData.ActiveSheetIndex, If(saveList.Count > 0, saveList(0).Chart, ""))

        ' Select Case True focuses the first search box that is visible, checking the name box
        ' before the code box.
        Select Case True
            Case txtSsuname.Visible
                txtSsuname.Focus()
                txtSsuname.SelectAll()
            Case txtScode.Visible
                txtScode.Focus()
                txtScode.SelectAll()
        End Select

    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Clear()
    End Sub

    ''' <summary>
    ''' Saves the current patient, then moves the list selection to the next patient row and opens
    ''' it as if Enter had been pressed. It stops without moving when the status check or the save
    ''' fails.
    ''' </summary>
    Private Sub cmdNext_Click(sender As Object, e As EventArgs) Handles cmdNext.Click
        Dim ChartCol As Integer
        Dim Chart As String = ""
        If AuthChk(CurrentUser, "간식비관리", "iu", True) = False Then Exit Sub
        Chart = Trim(txtChart.Text)
        If Is완료환자(Chart, kind:="저장", showErrMessage:=True) Then Exit Sub
        If Save(Chart) = False Then
            Exit Sub
        End If
        Try
            With sprData.ActiveSheet
                ' The chart column matches the tooltip layout: 2 on sheet 0 and 4 on sheet 1. Any
                ' other sheet keeps ChartCol at 0.
                Select Case sprData.ActiveSheetIndex
                    Case 0 : ChartCol = 2
                    Case 1 : ChartCol = 4
                End Select

                Dim I As Integer = 0
                For I = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                    If Trim(.Cells(I, ChartCol).Value) = Trim(Chart) Then
                        If sprData.ActiveSheetIndex <> 2 Then .Rows(I).ForeColor = Color.Blue
                        I += 1
                        Exit For
                    End If
                Next I
                While I - 1 < .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) AndAlso Trim(.Cells(I, ChartCol).Value) = ""
                    I += 1
                End While
                .SetActiveCell(I, 0)
                sprData.Focus()
                ' The simulated Enter makes the list load the newly selected row. DoEvents lets
                ' that finish before focus moves back to the entry sheet.
                sprData_KeyPress(sprData, New KeyPressEventArgs(Chr(Keys.Return)))
                Application.DoEvents()
                EntrySheet.Focus()
            End With
        Catch ex As Exception
            ' Failures while moving are only logged; the save above has already happened.
            ErrLog2("Next버튼 관련 - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the deposit dialog. A double-click on the deposit sheet prefills it from that row's
    ''' columns 0 to 8; the button starts from the selected date only. Afterwards the patient,
    ''' calendar and list are reloaded.
    ''' </summary>
    Private Sub IbKumClick(Optional SprDblClick As Boolean = False)
        Dim GcjR As New modFENBETRA.gcjRecord
        Dim Comment = ""
        If SprDblClick Then
            With IbKumSheet.ActiveSheet
                GcjR.Ymd = .Cells(.ActiveRowIndex, 0).Value
                ' A blank date means an empty row was clicked, so nothing opens.
                If Trim(GcjR.Ymd) = "" Then Exit Sub
                GcjR.Dup = Val(.Cells(.ActiveRowIndex, 1).Value)
                ' Only the text before the first space of column 2 is kept, and only the first two
                ' characters of column 5 further down.
                GcjR.InGubun = Split(.Cells(.ActiveRowIndex, 2).Value, " ")(0)
                If IsNumeric(.Cells(.ActiveRowIndex, 3).Value) Then
                    GcjR.Kumak = .Cells(.ActiveRowIndex, 3).Value
                End If
                GcjR.bohoja = .Cells(.ActiveRowIndex, 4).Value
                GcjR.Kwange = Strings.Left(.Cells(.ActiveRowIndex, 5).Value, 2)
                GcjR.SunapGubun = .Cells(.ActiveRowIndex, 7).Value
                Comment = Trim(.Cells(.ActiveRowIndex, 8).Value & "")
            End With
        Else
            GcjR.Ymd = dtiYmd.Value
        End If
        ' The status check uses the deposit's own date, so a row from another day is checked
        ' against that day. CDate accepts either the cell text or the picker value.
        If Is완료환자(txtChart.Text?.Trim(), kind:="저장", Format(CDate(GcjR.Ymd), "yyyyMMdd"), showErrMessage:=True) Then
            Exit Sub
        End If

        With New SnackFeeDepositForm
            ._depositRecord = New modFENBETRA.gcjRecord
            ._depositRecord.Chart = txtChart.Text
            ._depositRecord.IbYmd = Replace(txtIbYmd.Text, "-", "")
            ' txtSexAge is read as sex/age; the age is set only when the text has exactly one
            ' slash.
            ._depositRecord.mSex = Split(txtSexAge.Text, "/")(0)
            If UBound(Split(txtSexAge.Text, "/")) = 1 Then ._depositRecord.mNai = Split(txtSexAge.Text, "/")(1)
            ._depositRecord.mBirthday = Replace(txtBirthday.Text, "-", "")
            ._depositRecord.mBsCode = Replace(txtBs.Text, "/", "")
            Dim bohoTuple = BohojaControl1.GetBohojaTuple()
            ._depositRecord.Boho1 = bohoTuple.Item1.name
            ._depositRecord.BohoTel1 = bohoTuple.Item1.tel
            ._depositRecord.Boho2 = bohoTuple.Item2.name
            ._depositRecord.BohoTel2 = bohoTuple.Item2.tel

            .StartPosition = FormStartPosition.Manual
            ' The dialog is placed 300 pixels left of and 420 pixels above the mouse pointer.
            .Location = New Point(MousePosition.X - 300, MousePosition.Y - 420)
            .FirstSetting(txtChart.Text, GcjR.Ymd, txtSuName.Text, GcjR.InGubun, GcjR.Dup, GcjR.Kwange, GcjR.bohoja, GcjR.SunapGubun, GcjR.Kumak, Comment)
            ' FirstSetting can leave the form disposed, and then no dialog is shown; the reloads
            ' below still run.
            If Not .IsDisposed Then .ShowDialog(Me)
            .Dispose()

            SprData_DblClick(txtChart.Text, Replace(txtIbYmd.Text, "-", ""))

            SpreadCalendar(dtiYmd.Value)

            SprDataQuery("", "", sprData.ActiveSheetIndex, "")
        End With
    End Sub

    Private Sub cmdIbKum_Click(sender As Object, e As EventArgs) Handles cmdIbKum.Click
        IbKumClick()
    End Sub

    Private Sub spri_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles IbKumSheet.CellDoubleClick
        IbKumClick(True)
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim sTitle As String = ""
        Dim DeleteAll As Boolean = False
        ' OrElse skips the rights check when the patient is already blocked; the status message is
        ' shown in that case.
        If Is완료환자(Trim(txtChart.Text), kind:="저장", showErrMessage:=True) OrElse
            AuthChk(CurrentUser, "간식비관리", "d", True) = False Then
            Exit Sub
        End If
        ' Only the cmdDelete button sets the title, and DeleteAll stays False, so this handler
        ' always deletes in the non-all mode.
        If sender.Name = cmdDelete.Name Then
            sTitle = "삭제"
            DeleteAll = False
        End If

        If Msg(sTitle & " 하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub

        Delete(DeleteAll)
    End Sub

    ''' <summary>
    ''' Marks the chart's records for the selected date as deleted, first kind "2" and then kind
    ''' "1". Each pass seeks its own number before updating the detail and master tables.
    ''' </summary>
    Private Sub Delete(Optional DeleteAll As Boolean = False)
        Dim GcjR As New modFENBETRA.gcjRecord

        GcjR.Chart = Trim(txtChart.Text)
        GcjR.Ymd = Format(dtiYmd.Value, "yyyyMMdd")
        GcjR.IbYmd = Replace(txtIbYmd.Text, "-", "")
        GcjR.DateNow = Format(Date.Now, "yyyyMMddHHmmss")

        GcjR.Gubun = "2"
        modFENBETRA.GcjNumSeek(GcjR.Ymd, GcjR.Gubun, GcjR.Chart, GcjR.Num)
        modFENBETRA.Gcj_Update_Query(GcjR, False, Delete:=True, OnlyChart:=DeleteAll)
        modFENBETRA.Gcjm_Update_Query(GcjR, False, DeleteAll)

        ' Num is cleared so the kind "1" lookup does not start from the kind "2" number.
        GcjR.Num = ""
        GcjR.Gubun = "1"
        modFENBETRA.GcjNumSeek(GcjR.Ymd, GcjR.Gubun, GcjR.Chart, GcjR.Num)
        modFENBETRA.Gcj_Update_Query(GcjR, False, Delete:=True, OnlyChart:=DeleteAll)
        modFENBETRA.Gcjm_Update_Query(GcjR, False, DeleteAll)

        ' Formatting through a date string drops any time part before the calendar is redrawn.
        SpreadCalendar(CDate(Format(dtiYmd.Value, "yyyy-MM-dd")))
        SprData_DblClick(GcjR.Chart, GcjR.IbYmd)
        SprDataQuery("", "", sprData.ActiveSheetIndex, "")

        Clear()

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub tabGroup_SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles tabGroup.SelectedTabChanged
        ' Tab 1 is the group mode: next, delete, note and deposit are disabled, the entry is
        ' cleared and the search tab switches to index 1.
        Select Case tabGroup.SelectedTabIndex
            Case 0
                CtrlEnable(True)
                Me.Refresh()
            Case 1
                CtrlEnable(False)
                Clear()
                stabSearch.SelectedTabIndex = 1
        End Select
    End Sub


    Private Sub CtrlEnable(Enable As Boolean)
        cmdNext.Visible = Enable
        cmdDelete.Visible = Enable
        grbChamgo.Enabled = Enable
        IbKumPanel.Enabled = Enable
    End Sub

    Private Sub sprData_TextTipFetch(sender As Object, e As FarPoint.Win.Spread.TextTipFetchEventArgs) Handles sprData.TextTipFetch
        If sprData.ActiveSheet.RowCount = 0 Then Exit Sub
        ' Each sheet shows its chart and name columns in the tooltip: sheet 0 uses 2 and 3, sheet
        ' 1 uses 4 and 3, sheet 2 uses 0 and 1.
        Select Case sprData.ActiveSheetIndex
            Case 0
                SprDataTooltip(2, 3, sprData.ActiveSheetIndex, e)
            Case 1
                SprDataTooltip(4, 3, sprData.ActiveSheetIndex, e)
            Case 2
                SprDataTooltip(0, 1, sprData.ActiveSheetIndex, e)
        End Select
    End Sub

    Private Sub SprDataTooltip(ChartCol As Integer, SunameCol As Integer, SheetIndex As Integer, e As FarPoint.Win.Spread.TextTipFetchEventArgs)
        Dim sSheet As FarPoint.Win.Spread.SheetView = sprData.Sheets(SheetIndex)
        ' Rows outside the sheet, such as a header row, get no tip.
        If e.Row < 0 OrElse e.Row >= sSheet.RowCount Then Exit Sub
        e.TipText = sSheet.Cells(e.Row, ChartCol).Text & " " & sSheet.Cells(e.Row, SunameCol).Text
        e.ShowTip = True
    End Sub

    Private Sub cmdCodeEnrollment_Click(sender As Object, e As EventArgs) Handles cmdCodeEnrollment.Click
        Dim NewForm = New frmFENBETRACodeEnrollment
        ' The new form is shown only when FormActing returns False for that form name; otherwise
        ' the created instance is dropped unshown. The other report buttons follow the same
        ' pattern.
        If FormActing("frmFENBETRACodeEnrollment", True) = False Then
            NewForm.Show()
        End If
        NewForm = Nothing
    End Sub

    Private Sub cmdCodeTong_Click(sender As Object, e As EventArgs) Handles cmdCodeTong.Click
        Dim NewForm = New frmFENBETRACodeStats()
        If FormActing("frmFENBETRACodeStats", True) = False Then
            NewForm.Show()
        End If
        NewForm = Nothing
    End Sub

    Private Sub cmdCodePrint_Click(sender As Object, e As EventArgs) Handles cmdCodePrint.Click
        Dim NewForm = New frmFENBETRACodePrt()
        If FormActing("frmFENBETRACodePrt", True) = False Then
            NewForm.Show()
        End If
        NewForm = Nothing
    End Sub

    Private Sub cmdDayPrint_Click(sender As Object, e As EventArgs) Handles cmdDayPrint.Click
        Dim NewForm = New frmTheDayPrt()
        If FormActing("frmTheDayPrt", True) = False Then
            NewForm.Show()
        End If
    End Sub

    Private Sub cmdPatient_Click(sender As Object, e As EventArgs) Handles cmdPatient.Click
        Dim NewForm As frmPatientPrt

        If Trim(txtChart.Text) = "" Then
            Msg("환자를 선택해주세요.")
            Exit Sub
        End If
        NewForm = New frmPatientPrt()
        NewForm.Chart = txtChart.Text
        NewForm.Suname = txtSuName.Text
        NewForm.IbYmd = txtIbYmd.Text
        NewForm.BsCode = txtBs.Text
        If FormActing("frmPatientPrt", True) = False Then
            NewForm.Show()
        End If
        NewForm = Nothing
    End Sub

    Private Sub cmdMonthPrint_Click(sender As Object, e As EventArgs) Handles cmdMonth.Click
        Dim NewForm = New frmMonthIbChulPrt()
        If FormActing("frmMonthIbChulPrt", True) = False Then
            NewForm.Show()
        End If
    End Sub

    Private Sub cmdDayInOut_Click(sender As Object, e As EventArgs) Handles cmdDayInOut.Click
        Dim DaysPrt As frmDaysPrt
        DaysPrt = New frmDaysPrt
        With DaysPrt
            ' Both day buttons open the same report form; this one sets sbtnGubun and sGubun to
            ' True, while cmdDaySum passes False.
            If FormActing("frmDaysPrt", True) = False Then
                .sbtnGubun.Value = True
                .chkAll.Checked = True
                .sGubun(True)
                DaysPrt.Show()
            End If
        End With
    End Sub

    Private Sub cmdDaySum_Click(sender As Object, e As EventArgs) Handles cmdDaySum.Click
        Dim DaysPrt As frmDaysPrt

        DaysPrt = New frmDaysPrt
        With DaysPrt
            If FormActing("frmDaysPrt", True) = False Then
                .sbtnGubun.Value = False
                .chkAll.Checked = True
                .sGubun(False)
                DaysPrt.Show()
            End If
        End With
    End Sub

    Private Sub cmdPatient2_Click(sender As Object, e As EventArgs) Handles cmdPatient2.Click
        Dim NewForm = New frmPatientIbChulPrt()
        If FormActing("frmPatientIbChulPrt", True) = False Then
            NewForm.Show()
        End If
    End Sub

    Private Sub btn현재잔고조회_Click(sender As Object, e As EventArgs) Handles btn현재잔고조회.Click
        Dim NewForm = New frm현재잔고조회()
        If FormActing("frm현재잔고조회", True) = False Then
            NewForm.Show()
        End If
    End Sub

    Private Sub btnLineDel_Click(sender As Object, e As EventArgs) Handles btnLineDel.Click
        With sprGroup.ActiveSheet
            If .RowCount = 0 Then Exit Sub
            ' Removes only the active row of the group list; an empty list is left alone.
            .RemoveRows(.ActiveRowIndex, 1)
        End With
    End Sub

    Private Sub btnLineAllDel_Click(sender As Object, e As EventArgs) Handles btnLineAllDel.Click
        ' Setting RowCount to 0 empties the whole group list.
        sprGroup.ActiveSheet.RowCount = 0
    End Sub

    ''' <summary>
    ''' 화면저장 keeps the window's size and position and the past-history setting; SettingLoad puts
    ''' them back when the form is made, and 화면초기화 returns to the designer's layout.
    ''' </summary>
    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        My.Settings.MainBounds = Me.Bounds
        My.Settings.MainMaximized = (Me.WindowState = FormWindowState.Maximized)
        My.Settings.PastHistoryRepeat = chk과거력설정.Checked
        My.Settings.Save()
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        My.Settings.MainBounds = Rectangle.Empty
        My.Settings.MainMaximized = False
        My.Settings.PastHistoryRepeat = False
        My.Settings.Save()
        Me.WindowState = FormWindowState.Normal
        Me.Bounds = DesignerBounds
        chk과거력설정.Checked = False
    End Sub

    ''' <summary>
    ''' The layout the designer produced, captured before saved settings are applied; 화면초기화 returns
    ''' the window to it.
    ''' </summary>
    Private DesignerBounds As Rectangle

    Private Sub SettingLoad()
        ' This must be captured before the saved bounds are applied, or a reset would return to
        ' the saved layout instead.
        DesignerBounds = Me.Bounds
        ' Empty bounds, which 화면초기화 stores, mean no saved layout, so the designer's bounds stay.
        If My.Settings.MainBounds.IsEmpty = False Then Me.Bounds = My.Settings.MainBounds
        If My.Settings.MainMaximized Then Me.WindowState = FormWindowState.Maximized
        chk과거력설정.Checked = My.Settings.PastHistoryRepeat
    End Sub

    Private Sub cmdCodeConv_Click(sender As Object, e As EventArgs) Handles cmdCodeConv.Click
        Dim NewForm = New frmFENBETRACodeConv()
        If FormActing("frmFENBETRACodeConv", True) = False Then
            NewForm.Show()
        End If
    End Sub

    Private Sub sprGroup_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprGroup.CellClick
        SetActiveCell_Rclick(sender, e)
        ' A right-click on a cell (not the column header) attaches the 줄삭제 menu to the group list;
        ' any other click removes the menu.
        If e.Button = MouseButtons.Right And Not e.ColumnHeader Then
            ctmb.SetContextMenuEx(sprGroup, btn줄삭제)
        Else
            ctmb.SetContextMenuEx(sprGroup, Nothing)
        End If
    End Sub

End Class
