' Shows a searchable code list from the database on a two-sheet FarPoint spread and returns the
' row the user double-clicks through RECODE. Sheet 0 is a flat list, while sheet 1 groups rows
' under collapsible group rows. Loading or switching sheets runs sprGsmQuery with no filter. A
' right-click on a column header shows a filter text box over that header, and Enter re-runs the
' query with that one field set. The box positions are recalculated whenever the spread resizes,
' scrolls, changes column width or changes sheet.
Imports mimeVia.modFENBETRA
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win.Spread

Public Class frmFENBETRACodeSearch

    ''' <summary>
    ''' Holds the result as "code,name,group". Its default of two commas gives three empty fields if
    ''' the form closes without a double-click.
    ''' </summary>
    Public RECODE As String = ",,"

    Private Sub 간식코드조회_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SpreadSetCursor(Me)

        ControlsLocationGsm()

        AddHandler sprGsm.Resize, Sub()
                                      ControlsLocationGsm()
                                  End Sub
        AddHandler sprGsm.LeftChange, Sub()
                                          ControlsLocationGsm()
                                      End Sub
        AddHandler sprGsm.ColumnWidthChanged, Sub()
                                                  ControlsLocationGsm()
                                              End Sub

        AddHandler sprGsm.ActiveSheetChanged, Sub()
                                                  ControlsLocationGsm()
                                              End Sub

        ' The handlers above only move the text boxes, so this direct call does the first data
        ' load for whichever sheet is active.
        sprGsm_ActiveSheetChanged(Nothing, Nothing)

    End Sub

    Private Sub txtgsm_KeyDown(sender As Object, e As KeyEventArgs) Handles txtGsmCode.KeyDown, txtGsmMyung.KeyDown

        ' Only one field of the record is filled, depending on which box raised the key, so the
        ' query filters on that field alone.
        Dim gsmR As gsmRecord = Nothing

        If e.KeyCode = Keys.Enter Then
            Select Case sender.Name
                Case txtGsmCode.Name
                    If IsNumeric(txtGsmCode.Text) Then
                        ' A numeric entry is zero-padded to eight digits, so "123" becomes
                        ' "00000123"; any other text is used trimmed as typed.
                        gsmR.Code = Format(Val(txtGsmCode.Text), "00000000")
                    Else
                        gsmR.Code = Trim(txtGsmCode.Text)
                    End If
                Case txtGsmMyung.Name
                    gsmR.Myung = Trim(txtGsmMyung.Text)
            End Select

            If sprGsm.ActiveSheetIndex = 0 Then
                sprGsmQuery(0, gsmR)
            ElseIf sprGsm.ActiveSheetIndex = 1 Then
                sprGsmQuery(1, gsmR)
            End If
            ' The box hides after the search, and a new right-click on the header brings it back.
            sender.Visible = False
        End If


    End Sub

    Private Sub sprGsmQuery(Optional SheetIndex As Integer = 0, Optional gsmR As gsmRecord = Nothing)

        Dim SqlStr As String
        Dim SqlDt As DataTable

        ' Clears the target sheet first, so an empty result leaves it with no rows.
        sprGsm.Sheets(SheetIndex).RowCount = 0
        ' The SQL text is built by GsmSql from the filter record, and the result columns are read
        ' by name below.
        SqlStr = GsmSql(0, gsmR)
        SqlDt = My_SELECT(myCon, SqlStr, WSREC.DBDir)
        If SqlDt.Rows.Count > 0 Then

            If SheetIndex = 0 Then
                With sprGsm.Sheets(0)
                    .RowCount = SqlDt.Rows.Count
                    Dim RowIndex As Integer
                    For Each dRm As DataRow In SqlDt.Rows
                        gsmR = New gsmRecord With {
                            .Code = dRm("gsm_code") & "",
                            .Myung = dRm("gsm_myung") & "",
                            .Danga = CDbl(dRm("gsm_danga")),
                            .Gubun = dRm("gsm_gubun") & "",
                            .Chamgo = dRm("gsm_chamgo") & ""
                        }
                        .Cells(RowIndex, 0).Value = gsmR.Code
                        .Cells(RowIndex, 1).Value = gsmR.Myung
                        ' The price is shown with thousands separators and no decimals, so 12500
                        ' becomes "12,500".
                        .Cells(RowIndex, 2).Value = Format(gsmR.Danga, "#,##0")
                        .Cells(RowIndex, 3).Value = gsmR.Gubun
                        .Cells(RowIndex, 4).Value = gsmR.Chamgo
                        RowIndex += 1
                    Next
                End With
            Else

                ' preGubun tracks the current group so that a group row is inserted only when the
                ' group value changes between consecutive rows. Rows with groups A, A, B produce:
                ' group row A, two items, group row B, one item, for five rows in all.
                Dim preGubun As String, preGubunSang As String
                preGubun = ""
                preGubunSang = ""
                With sprGsm.Sheets(1)
                    Dim RowIndex As Integer
                    For Each dRm As DataRow In SqlDt.Rows
                        gsmR = New gsmRecord With {
                            .Code = dRm("gsm_code") & "",
                            .Myung = dRm("gsm_myung") & "",
                            .Danga = CDbl(dRm("gsm_danga")),
                            .Gubun = dRm("gsm_gubun") & "",
                            .Chamgo = dRm("gsm_chamgo") & ""
                        }
                        ' Both sides are trimmed, so values that differ only in surrounding spaces
                        ' stay in one group.
                        If Trim(preGubun) <> Trim(gsmR.Gubun) Then
                            preGubun = gsmR.Gubun
                            .RowCount = RowIndex + 1
                            ' preGubunSang is passed to KtQuery, and any non-blank text it holds
                            ' afterwards is added to the label in brackets.
                            KtQuery(gsmR.Gubun, preGubunSang, Nothing)
                            If Trim(preGubunSang) <> "" Then
                                preGubunSang = " [" & preGubunSang & "]"
                            End If
                            ChkSetting(sprGsm.Sheets(1), gsmR.Gubun & preGubunSang, RowIndex, 0, False)
                            ' The group value in column 0's Tag marks the group row and its item
                            ' rows alike, and ButtonClicked compares these tags.
                            .Cells(RowIndex, 0).Tag = gsmR.Gubun
                            RowIndex += 1
                        End If
                        ' The sheet grows one row at a time because the final count is not known
                        ' until the group rows are added.
                        .RowCount = RowIndex + 1
                        .Cells(RowIndex, 0).Tag = gsmR.Gubun
                        .Cells(RowIndex, 1).Value = gsmR.Code
                        .Cells(RowIndex, 2).Value = gsmR.Myung
                        .Cells(RowIndex, 3).Value = Format(gsmR.Danga, "#,##0")
                        .Cells(RowIndex, 4).Value = gsmR.Chamgo
                        .Rows(RowIndex).BackColor = ColorTranslator.FromOle(RGB(230, 230, 255))
                        RowIndex += 1
                    Next
                End With
            End If
        End If

        SqlDt = Nothing

    End Sub

    ''' <summary>
    ''' Reloads the newly active sheet without a filter, which discards any filter results shown
    ''' before.
    ''' </summary>
    Private Sub sprGsm_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprGsm.ActiveSheetChanged

        If sprGsm.ActiveSheetIndex = 0 Then
            sprGsmQuery()
        ElseIf sprGsm.ActiveSheetIndex = 1 Then
            sprGsmQuery(1)
        End If

    End Sub

    Private Sub ControlsLocationGsm()
        ' Each box is placed on two sheet and column pairs, matching the headers CellClick opens
        ' it over: code at sheet 0 column 0 and sheet 1 column 1, name at sheet 0 column 1 and
        ' sheet 1 column 2.
        SprHeader_Ctrl(sprGsm, 0, txtGsmCode, 0, -1)
        SprHeader_Ctrl(sprGsm, 1, txtGsmCode, 1, -1)
        SprHeader_Ctrl(sprGsm, 1, txtGsmMyung, 0, -1)
        SprHeader_Ctrl(sprGsm, 2, txtGsmMyung, 1, -1)
    End Sub


    ''' <summary>
    ''' Only a column 0 button on sheet 1 has an effect here, and that is the group row's check box,
    ''' which collapses or expands its group.
    ''' </summary>
    Private Sub sprGsm_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprGsm.ButtonClicked

        If sprGsm.ActiveSheetIndex = 1 Then

            With sprGsm.Sheets(1)

                If e.Column = 0 Then

                    ' A checked box hides the rows below it that share its Tag. The walk stops at
                    ' the first row with a different tag, which is the next group row, or at any
                    ' exception while reading a cell.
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
                        Next
                    Else
                        ' An unchecked box shows the same run of rows again, using the same
                        ' stopping rules.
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
                        Next
                    End If

                End If

            End With

        End If

    End Sub

    Private Sub sprGsm_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprGsm.CellClick
        ' Only a right-click on a column header opens a filter box. The other box is hidden so
        ' that just one filter is active when Enter is pressed.
        If e.Button = MouseButtons.Right And e.ColumnHeader Then
            If sprGsm.ActiveSheetIndex = 0 Then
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
            ElseIf sprGsm.ActiveSheetIndex = 1 Then
                ' On sheet 1 the code and name sit one column further right, after the group
                ' column.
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
            End If
        End If
    End Sub

    Private Sub sprGsm_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprGsm.CellDoubleClick

        With sprGsm.ActiveSheet
            Select Case sprGsm.ActiveSheetIndex
                Case 0
                    ' Sheet 0 takes the group from visible column 3, giving for example
                    ' "00000123,name,A".
                    RECODE = Trim(.Cells(.ActiveRowIndex, 0).Value) & "," &
                        Trim(.Cells(.ActiveRowIndex, 1).Value) & "," &
                        Trim(.Cells(.ActiveRowIndex, 3).Value)

                Case 1
                    ' Sheet 1 has no visible group column for items, so the group is read from the
                    ' row's column 0 Tag.
                    RECODE = Trim(.Cells(.ActiveRowIndex, 1).Value) & "," &
                        Trim(.Cells(.ActiveRowIndex, 2).Value) & "," &
                        Trim(.Cells(.ActiveRowIndex, 0).Tag)
            End Select

        End With
        ' RECODE is set before closing so the caller can read it once the form is gone.
        Me.Close()

    End Sub

End Class
