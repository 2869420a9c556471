' Handles keyboard and button events for three grids: a patient search grid (sprData), a code
' entry sheet (EntrySheet), and a group list of patients (sprGroup). Pressing Enter in a search
' box normalizes its text and reloads sprData by that criterion. On the entry sheet, a code typed
' in column 0 is looked up through Sprinput and written into the row by Spr_AddCodeInfo. Values in
' columns 2 and 3 are multiplied into column 4, and CurJunGaesan runs after such changes. Checkbox
' columns in several grids collapse or expand the following rows that share a Tag. The group
' button copies checked sprData rows into sprGroup and skips charts already listed there.
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports mimeVia.modFENBETRA

Partial Public Class frmFENBETRAMain
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Each of the five search boxes supplies a search kind string (Gubun) and a normalized value
    ''' (Recode). The query always runs against the sheet of sprData that is currently active.
    ''' </summary>
    Private Sub txtS_KeyDown(sender As Object, e As KeyEventArgs) Handles txtScode.KeyDown, txtSbs.KeyDown, txtSsuname.KeyDown, txtSibYmd.KeyDown, txtSbirth.KeyDown
        Dim Gubun As String = ""
        Dim Recode As String = ""

        If e.KeyCode <> Keys.Enter Then Exit Sub

        Select Case sender.Name
            Case txtScode.Name
                ' A numeric chart entry is padded to eight digits, so "123" becomes "00000123".
                ' Non-numeric text leaves Recode empty, and the query still runs with the chart
                ' kind.
                If IsNumeric(sender.Text) Then Recode = Format(Val(sender.text), "00000000")
                Gubun = "차트"
            Case txtSbs.Name
                Gubun = "병실"
                ' Dashes are stripped so that, for example, "12-34" is searched as "1234". The
                ' same applies to the two date boxes below.
                Recode = Replace(txtSbs.Text, "-", "")
            Case txtSsuname.Name
                Gubun = "수진자명"
                Recode = Trim(txtSsuname.Text)
            Case txtSibYmd.Name
                Gubun = "입원일자"
                Recode = Replace(txtSibYmd.Text, "-", "")
            Case txtSbirth.Name
                Gubun = "생년월일"
                Recode = Replace(txtSbirth.Text, "-", "")
        End Select

        SprDataQuery(Gubun, Recode, sprData.ActiveSheetIndex, "")

        sprData.Focus()
    End Sub

    ''' <summary>
    ''' Pairs each search textbox with sprData column indexes through SprHeader_Ctrl, once with
    ''' argument 0 and once with 1. txtSsuname uses column 3 for both calls, and column 7 is shared
    ''' by txtSbirth and txtSibYmd.
    ''' </summary>
    Private Sub ControlsLocation()       'Control의 Sev,Get 위치 처리
        SprHeader_Ctrl(sprData, 1, txtSbs, 0, -1)
        SprHeader_Ctrl(sprData, 0, txtSbs, 1, -1)
        SprHeader_Ctrl(sprData, 2, txtScode, 0, -1)
        SprHeader_Ctrl(sprData, 4, txtScode, 1, -1)
        SprHeader_Ctrl(sprData, 3, txtSsuname, 0, -1)
        SprHeader_Ctrl(sprData, 3, txtSsuname, 1, -1)
        SprHeader_Ctrl(sprData, 6, txtSbirth, 0, -1)
        SprHeader_Ctrl(sprData, 7, txtSbirth, 1, -1)
        SprHeader_Ctrl(sprData, 7, txtSibYmd, 0, -1)
        SprHeader_Ctrl(sprData, 8, txtSibYmd, 1, -1)
    End Sub

    ''' <summary>
    ''' Does the same pairing for the two sprGsm search boxes, which share column 1.
    ''' </summary>
    Private Sub ControlsLocationGsm()       'Control의 Sev,Get 위치 처리
        SprHeader_Ctrl(sprGsm, 0, txtGsmCode, 0, -1)
        SprHeader_Ctrl(sprGsm, 1, txtGsmCode, 1, -1)
        SprHeader_Ctrl(sprGsm, 1, txtGsmMyung, 0, -1)
        SprHeader_Ctrl(sprGsm, 2, txtGsmMyung, 1, -1)
    End Sub
    ''' <summary>
    ''' Enter in KeyDown is turned into a synthetic DialogKeyEventArgs, so both events go through
    ''' the single spr_DialogKey path.
    ''' </summary>
    Private Sub spr_KeyDown(sender As Object, e As KeyEventArgs) Handles EntrySheet.KeyDown
        '스프레드 엔터키 이벤트
        If e.KeyCode <> Keys.Enter Then Exit Sub
        spr_DialogKey(sender, New FarPoint.Win.Spread.DialogKeyEventArgs(Keys.Enter, False))
    End Sub

    Private Sub spr_DialogKey(sender As Object, e As FarPoint.Win.Spread.DialogKeyEventArgs, Optional Gubun As String = "") Handles EntrySheet.DialogKey
        '스프레드 엔터키 이벤트
        Dim gsm As New gsmRecord
        Dim dblTong As Double, iKeyCol As Integer
        Dim SS1 As FarPoint.Win.Spread.SheetView = EntrySheet.Sheets(0)

        If e.KeyCode = Keys.Enter Then

            With SS1
                iKeyCol = .ActiveColumnIndex

                ' Numeric values that do not start with "." become eight-digit codes, so 42
                ' becomes "00000042". A value like ".5" is kept as trimmed text rather than being
                ' turned into a number.
                If IsNumeric(.Cells(.ActiveRowIndex, iKeyCol).Value) AndAlso Strings.Left(.Cells(.ActiveRowIndex, iKeyCol).Value, 1) <> "." Then
                    gsm.Code = Format(Val(.Cells(.ActiveRowIndex, iKeyCol).Value), "00000000")
                Else
                    gsm.Code = Trim(.Cells(.ActiveRowIndex, iKeyCol).Value)
                End If

                Select Case iKeyCol
                    Case 0
                        ' A code is accepted only once a patient is chosen: on tab 0 txtChart must
                        ' be non-empty, and on tab 1 sprGroup must have rows. Otherwise the row is
                        ' cleared and focus goes to txtChart.
                        If (tabGroup.SelectedTabIndex = 0 AndAlso Trim(txtChart.Text) = "") Or (tabGroup.SelectedTabIndex = 1 AndAlso sprGroup.Sheets(0).RowCount = 0) Then
                            Msg("환자를 선택해주세요.!!!", MessageBoxButtons.OK, 1, "")
                            .ClearRange(.ActiveRowIndex, 0, 1, .ColumnCount, True)
                            txtChart.Focus()
                            Exit Sub
                        End If

                        ' Sprinput result 0 means not registered and 2 means not usable; both
                        ' clear the whole row. Result 1 fills the row through Spr_AddCodeInfo, and
                        ' any other value leaves the row as is.
                        Select Case Sprinput(gsm, EntrySheet, Format(dtiYmd.Value, "yyyyMMdd"), .ActiveRowIndex, iKeyCol)
                            Case 0
                                Msg("해당코드는 등록되지 않았습니다...", MessageBoxButtons.OK, 1, "")
                                .ClearRange(.ActiveRowIndex, 0, 1, .ColumnCount, True)
                                Exit Sub
                            Case 1
                                If Spr_AddCodeInfo(gsm) = False Then Exit Sub
                            Case 2
                                Msg("해당코드는 사용할 수 없습니다...", MessageBoxButtons.OK, 1, "")
                                .ClearRange(.ActiveRowIndex, 0, 1, .ColumnCount, True)
                                Exit Sub
                        End Select
                    Case 2, 3
                        ' Each factor is read only when its cell is numeric and non-empty.
                        ' Otherwise the field keeps whatever the new gsmRecord starts with.
                        If IsNumeric(.Cells(.ActiveRowIndex, 2).Value) AndAlso .Cells(.ActiveRowIndex, 2).Text <> "" Then gsm.Su = CInt(.Cells(.ActiveRowIndex, 2).Value)

                        If IsNumeric(.Cells(.ActiveRowIndex, 3).Value) AndAlso .Cells(.ActiveRowIndex, 3).Text <> "" Then gsm.Danga = CDbl(.Cells(.ActiveRowIndex, 3).Value)

                        ' For example, 3 × 1500 gives 4500, which is written as "4,500". With the
                        ' "#,###" format a zero product is written as an empty string.
                        dblTong = gsm.Su * gsm.Danga
                        .Cells(.ActiveRowIndex, 4).Value = Format(dblTong, "#,###")

                        ' Runs after column 4 is written, so CurJunGaesan sees the new amount. The
                        ' cursor then moves to column 0 of the next row.
                        CurJunGaesan()

                        .SetActiveCell(.ActiveRowIndex + 1, 0)
                End Select
            End With

        ElseIf e.KeyCode = Keys.Delete Then '-----> DELETE CODE

            With SS1
                ' A row whose column 5 is zero, empty or non-numeric (Val gives 0) is removed, and
                ' a blank row is appended so RowCount stays the same. Any other row is only
                ' hidden, so its data stays in the sheet.
                If Val(.Cells(.ActiveRowIndex, 5).Value) = 0 Then
                    .RemoveRows(.ActiveRowIndex, 1)
                    .AddRows(.RowCount, 1)
                Else
                    .Rows(.ActiveRowIndex).Visible = False
                    .SetActiveCell(.ActiveRowIndex + 1, 0)
                End If
            End With
            CurJunGaesan()
        End If

        SS1 = Nothing
    End Sub

    ''' <summary>
    ''' Returns False only when SprinData rejects the code. If SprCodeCheck fails, the row is
    ''' cleared but the result stays True, so the caller continues.
    ''' </summary>
    Private Function Spr_AddCodeInfo(ByVal gsmR As gsmRecord) As Boolean
        '스프레드에 코드 추가하는 로직
        Dim SS As FarPoint.Win.Spread.SheetView = EntrySheet.Sheets(0)
        Spr_AddCodeInfo = True

        If SprCodeCheck(gsmR.Code, gsmR.Gubun) = False Then
            SS.ClearRange(SS.ActiveRowIndex, 0, 1, SS.ColumnCount, True)
        Else
            ' Passes the entry date as yyyyMMdd together with the target column indexes 0, 1, 2,
            ' 3, 4 and 6. On success the cursor moves to column 2 so quantity can be typed next.
            If SprinData(gsmR, EntrySheet, Format(dtiYmd.Value, "yyyyMMdd"), 0, 1, 2, 3, 4, 6) = False Then
                Msg("해당코드는 사용 할 수 없습니다...", MessageBoxButtons.OK, 1, "")
                SS.ClearRange(SS.ActiveRowIndex, 0, 1, SS.ColumnCount, True)
                SS.SetActiveCell(SS.ActiveRowIndex, 0)
                Spr_AddCodeInfo = False
            Else
                CurJunGaesan()

                SS.SetActiveCell(SS.ActiveRowIndex, 2)
                SS = Nothing
            End If
        End If
    End Function

    Private Sub spr_ComboCloseUp(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles EntrySheet.ComboCloseUp
        Dim icol As Integer
        Dim gsm As New gsmRecord
        ' The combo item text must have exactly three "_"-separated parts. For example,
        ' "A1_name_X" gives Code "A1" and Gubun "X"; any other shape leaves gsm empty.
        If UBound(Split(e.EditingControl.Text, "_")) = 2 Then
            gsm.Code = Split(e.EditingControl.Text, "_")(0)
            gsm.Gubun = Split(e.EditingControl.Text, "_")(2)
        End If

        With EntrySheet.Sheets(0)
            icol = e.Column
            ' Removes the combo cell type from the cell once a choice is made.
            .Cells(e.Row, e.Column).CellType = Nothing

            ' A code is added to the row only when Sprinput returns 1 and the edited column is 0.
            If Sprinput(gsm, EntrySheet, Format(dtiYmd.Value, "yyyyMMdd"), .ActiveRowIndex, icol) = 1 Then
                If icol = 0 Then Call Spr_AddCodeInfo(gsm)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Switching sheet tabs reloads the clicked sheet with empty search criteria.
    ''' </summary>
    Private Sub sprData_SheetTabClick(sender As Object, e As FarPoint.Win.Spread.SheetTabClickEventArgs) Handles sprData.SheetTabClick
        SprDataQuery("", "", e.SheetTabIndex, "")
    End Sub

    Private Sub sprData_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprData.ButtonClicked
        Dim sSheet As FarPoint.Win.Spread.SheetView = sprData.Sheets(1) '1번시트

        ' Column 0 and 1 checkboxes collapse or expand the following rows with the same Tag in
        ' that column. A column 2 checkbox tagged "ALLCHECK" instead sets column 2 on following
        ' rows whose column 1 Tag matches. Each scan stops at the first row with a different Tag,
        ' and any exception ends the handler silently.
        If e.Column = 0 Or e.Column = 1 Or (e.Column = 2 And sSheet.Cells(e.Row, e.Column).Tag = "ALLCHECK") Then
            Try
                If sSheet.Cells(e.Row, e.Column).Value = True Then
                    For i As Integer = e.Row + 1 To sSheet.RowCount
                        If Trim(sSheet.Cells(e.Row, e.Column).Tag) = "ALLCHECK" Then
                            '전체 체크
                            If Trim(sSheet.Cells(e.Row, e.Column - 1).Tag) = Trim(sSheet.Cells(i, e.Column - 1).Tag) Then
                                sSheet.Cells(i, 2).Value = True
                            Else
                                Exit For
                            End If
                        Else
                            '명단 체크..
                            If Trim(sSheet.Cells(e.Row, e.Column).Tag) = Trim(sSheet.Cells(i, e.Column).Tag) Then
                                sSheet.Rows(i).Visible = False
                                ' A "." in column 9 marks rows hidden through column 1.
                                If e.Column = 1 Then sSheet.Cells(i, 9).Value = "."
                            Else
                                Exit For
                            End If
                        End If
                    Next i
                Else
                    For i As Integer = e.Row + 1 To sSheet.RowCount
                        If Trim(sSheet.Cells(e.Row, e.Column).Tag) = "ALLCHECK" Then
                            '전체 체크
                            If Trim(sSheet.Cells(e.Row, e.Column - 1).Tag) = Trim(sSheet.Cells(i, e.Column - 1).Tag) Then
                                sSheet.Cells(i, 2).Value = False
                            Else
                                Exit For
                            End If
                        Else
                            '명단 체크..
                            If Trim(sSheet.Cells(e.Row, e.Column).Tag) = Trim(sSheet.Cells(i, e.Column).Tag) Then
                                If e.Column = 0 Then
                                    ' Unchecking column 0 re-shows only rows without the column 9
                                    ' mark, so rows collapsed through column 1 stay hidden.
                                    ' Unchecking column 1 shows them and clears the mark.
                                    If Trim(sSheet.Cells(i, 9).Value) = "" Then sSheet.Rows(i).Visible = True
                                Else
                                    sSheet.Rows(i).Visible = True
                                    sSheet.Cells(i, 9).Value = ""
                                End If
                            Else
                                Exit For
                            End If
                        End If
                    Next i
                End If
            Catch ex As Exception
                Exit Sub
            End Try
        End If
        sSheet = Nothing

    End Sub

    ''' <summary>
    ''' Applies the same Tag-based collapse on column 0 to three grids; for sprGsm this happens only
    ''' while sheet 1 is active. Any exception during the scan ends the loop.
    ''' </summary>
    Private Sub sprGsm_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprGsm.ButtonClicked, sprChamgo.ButtonClicked, DropDownSpread.ButtonClicked
        Dim SS1 As New FarPoint.Win.Spread.SheetView
        Select Case sender.Name
            Case sprGsm.Name
                SS1 = sprGsm.Sheets(1)
                If sprGsm.ActiveSheetIndex <> 1 Then Exit Sub '1번시트만
            Case sprChamgo.Name : SS1 = sprChamgo.Sheets(0)
            Case DropDownSpread.Name : SS1 = DropDownSpread.Sheets(0)
        End Select

        With SS1
            If e.Column = 0 Then
                If .Cells(e.Row, e.Column).Value = True Then
                    For i As Integer = e.Row + 1 To .RowCount
                        Try
                            If Trim(.Cells(e.Row, e.Column).Tag) = Trim(.Cells(i, e.Column).Tag) Then
                                .Rows(i).Visible = False
                            Else
                                Exit For
                            End If
                        Catch ex As Exception
                            Exit For
                        End Try
                    Next i
                Else
                    For i As Integer = e.Row + 1 To .RowCount
                        Try
                            If Trim(.Cells(e.Row, e.Column).Tag) = Trim(.Cells(i, e.Column).Tag) Then
                                .Rows(i).Visible = True
                            Else
                                Exit For
                            End If
                        Catch ex As Exception
                            Exit For
                        End Try
                    Next i
                End If
            End If
        End With
        SS1 = Nothing

    End Sub

    Private Sub cmdGroup_Click(sender As Object, e As EventArgs) Handles cmdGroup.Click
        Select Case sprData.ActiveSheetIndex
            ' The two sprData sheets lay out their columns differently. Sheet 0 uses check 0,
            ' chart 2, name 3, admission 7; sheet 1 uses check 2, chart 4, name 3, admission 8.
            ' Other sheets do nothing.
            Case 0 : AddGroup(0, 2, 3, 7)
            Case 1 : AddGroup(2, 4, 3, 8)
        End Select
    End Sub

    ''' <summary>
    ''' Scans up to the last sprData row with data. Only rows that are checked and have a non-empty
    ''' chart are sent to sprGroup.
    ''' </summary>
    Private Sub AddGroup(Check_ColumnIndex As Integer, Chart_ColumnIndex As Integer, SuName_ColumnIndex As Integer, ibYmd_ColumnIndex As Integer)
        Dim itr As New itRecord
        Dim j As Integer
        '----> 선택한사항 SprGroup에 전송
        With sprData.ActiveSheet
            For i As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If .Cells(i, Check_ColumnIndex).Value = True Then
                    itr.Chart = Trim(.Cells(i, Chart_ColumnIndex).Value)

                    If itr.Chart <> "" Then
                        itr.SuName = Trim(.Cells(i, SuName_ColumnIndex).Value)
                        itr.ibYmd = Trim(.Cells(i, ibYmd_ColumnIndex).Value)

                        With sprGroup.ActiveSheet
                            ' New rows go after the last row with data. An empty group sheet gives
                            ' -1, so the first row written is row 0.
                            ' A chart already in the group list is not added again. Duplicates are
                            ' found by chart number only.
                            If GroupCodeChk(itr.Chart) = False Then
                                j = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                                .RowCount = j + 1
                                .Cells(j, 0).Value = itr.Chart
                                .Cells(j, 1).Value = itr.SuName
                                .Cells(j, 2).Value = itr.ibYmd
                            End If
                        End With
                    End If
                End If
            Next i
        End With
    End Sub

    ''' <summary>
    ''' Compares trimmed values in column Col of sprGroup's active sheet. An empty sheet gives -1
    ''' from GetLastNonEmptyRow, so the loop is skipped and the result is False. Selecting tab 1
    ''' first brings the group tab forward on every check and raises tabGroup_SelectedTabChanged.
    ''' </summary>
    Private Function GroupCodeChk(Code As String, Optional Col As Integer = 0) As Boolean
        tabGroup.SelectedTabIndex = 1

        Dim SS As FarPoint.Win.Spread.SheetView = sprGroup.ActiveSheet

        For i As Integer = 0 To SS.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            If Trim(Code) = Trim(SS.Cells(i, Col).Value) Then
                GroupCodeChk = True
                Exit Function
            End If
        Next i

        SS = Nothing
        GroupCodeChk = False
    End Function

    Private Sub sprGroup_KeyDown(sender As Object, e As KeyEventArgs) Handles sprGroup.KeyDown
        With sprGroup.ActiveSheet
            If e.KeyCode = Keys.Delete Then
                ' An empty sheet is left alone. Otherwise the active row is removed outright, not
                ' hidden.
                If .RowCount = 0 Then Exit Sub
                .RemoveRows(.ActiveRowIndex, 1)
            End If
        End With
    End Sub

    Private Sub tabGroup_SelectedTabChanged(sender As Object, e As EventArgs) Handles tabGroup.SelectedTabChanged
        ' Until FormLoadChk is set, tab changes leave cmdSave's label untouched. After that, tab 0
        ' and tab 1 each get their own save label.
        If FormLoadChk = False Then Exit Sub
        If tabGroup.SelectedTabIndex = 0 Then
            cmdSave.Text = "저장&S"
        ElseIf tabGroup.SelectedTabIndex = 1 Then
            cmdSave.Text = "집단저장"
        End If
    End Sub

    Private Sub txtChart_DoubleClick(sender As Object, e As EventArgs) Handles txtChart.DoubleClick
        Dim SeekLib As Object

        ' Loads the search class late-bound, so InjukSearch is resolved at run time. Recode is
        ' read back after the call and cut to eight characters; an empty result ends here.
        SeekLib = DllReflection("pelnodexSeek.dll", "clsSeek")
        Dim Recode As String = ""
        SeekLib.InjukSearch(WSREC, myCon, "차트", Recode)
        Recode = Strings.Left(Recode, 8)
        If Trim(Recode) = "" Then Exit Sub

        ' The form is cleared before the chosen patient is loaded, and then the name and
        ' sprData-related data are filled in.
        Clear()

        InjukResult(Recode)

        SprData_DblClick(Recode, "")
    End Sub

    Private Sub InjukResult(Recode As String)
        Dim sSql As String
        Dim dt As DataTable
        Recode = Strings.Left(Recode, 8)

        sSql = " SELECT wj_suname FROM wj "
        ' The chart value is escaped with MySqlHelper.EscapeString before it is placed inside the
        ' quoted literal.
        sSql = sSql & " WHERE wj_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Recode) & "' "
        dt = My_SELECT(myCon, sSql, WSREC.DBDir)

        With dt
            If .Rows.Count > 0 Then
                txtChart.Text = Recode
                ' Appending "" turns a DBNull name into an empty string. When no row matches, both
                ' text boxes keep their previous text.
                txtSuName.Text = .Rows(0).Item("wj_suname") & ""
            End If
        End With
        dt = Nothing
    End Sub
End Class
