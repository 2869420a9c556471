' Maps "before" snack codes to "after" codes in the sprConv grid, then rewrites matching gcj
' records within a date range, optionally for one chart number. Each grid row has two halves:
' columns 0–5 hold the before code, name, price, count and category, and columns 6–11 hold the
' same fields for the after code. Codes come in through a search dialog, a combo or the Enter key,
' and each route ends in SprCodeQuery and the modFENBETRA lookups. cmdOK checks permission before
' cmdStart_Click walks the rows. For each row, ConvList first lists the matching records as
' before/after pairs in sprConvList, and only if it returns True is an UPDATE with the same filter
' run. The print and Excel buttons output that preview grid.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType

Public Class frmFENBETRACodeConv

  ''' <summary>
  ''' Both date pickers start at today, so the default range is a single day.
  ''' </summary>
  Private Sub frm간식비코드변환_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    pelnodexModComSpread.modComSpread.SpreadSetCursor(Me)
    dtiSymd.Value = Now
    dtiEymd.Value = Now
  End Sub

  ''' <summary>
  ''' Col is the first column of a half, either 0 or 6. Sprinput checks the code as of today's date:
  ''' 0 means not registered, 1 means found and 2 means not usable. Results 0 and 2 clear the six
  ''' cells of that half and return focus to the code cell.
  ''' </summary>
  Private Sub SprCodeQuery(gsmR As modFENBETRA.gsmRecord, Col As Integer)
    Dim vSp As FarPoint.Win.Spread.SheetView = sprConv.Sheets(0)
    Select Case modFENBETRA.Sprinput(gsmR, sprConv, Format(Now, "yyyyMMdd"), vSp.ActiveRowIndex, Col)
      Case 0
        pelnodexModCommon.modCommon.Msg("해당코드는 등록되지 않았습니다...", MessageBoxButtons.OK, 1, "")
        vSp.ClearRange(vSp.ActiveRowIndex, Col, 1, 6, True)
        vSp.SetActiveCell(vSp.ActiveRowIndex, Col)
      ' The found record fills Col, Col+2, Col+3 and Col+5, which are the code, name, price and
      ' category that cmdStart_Click reads. Focus then moves to Col+4, the count cell (4 or 10).
      Case 1 : modFENBETRA.SprinData(gsmR, sprConv, Format(Now, "yyyyMMdd"), Col,
                                Col + 2, -1, Col + 3, -1, Col + 5)
        vSp.SetActiveCell(vSp.ActiveRowIndex, Col + 4)
      Case 2 : pelnodexModCommon.modCommon.Msg("해당코드는 사용할 수 없습니다...", MessageBoxButtons.OK, 1, "")
        vSp.ClearRange(vSp.ActiveRowIndex, Col, 1, 6, True)
        vSp.SetActiveCell(vSp.ActiveRowIndex, Col)
    End Select
    vSp = Nothing
  End Sub

  ''' <summary>
  ''' The dialog returns RECODE as comma-separated code, name and category.
  ''' </summary>
  Private Sub sprConv_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprConv.ButtonClicked
    Dim gsmR As modFENBETRA.gsmRecord
    gsmR = New modFENBETRA.gsmRecord

    Dim dlg As frmFENBETRACodeSearch = New frmFENBETRACodeSearch
    dlg.ShowDialog()

    ' A blank first field means nothing was picked, so the grid is left alone.
    gsmR.Code = Split(dlg.RECODE, ",")(0)
    If Trim(gsmR.Code) = "" Then
      dlg.Dispose()
      dlg = Nothing
      Exit Sub
    End If
    gsmR.Myung = Split(dlg.RECODE, ",")(1)
    gsmR.Gubun = Split(dlg.RECODE, ",")(2)

    ' The button sits one column right of the code column, so a click in column 7 looks up into
    ' column 6.
    SprCodeQuery(gsmR, sprConv.Sheets(0).ActiveColumnIndex - 1)
    dlg.Dispose()
    dlg = Nothing

  End Sub

  ''' <summary>
  ''' The combo text is split on underscores. Only text with exactly three parts fills the code
  ''' (part 0) and category (part 2), for example "A01_x_3" gives code A01 and category 3. Any other
  ''' text leaves gsmR empty.
  ''' </summary>
  Private Sub sprConv_ComboCloseUp(sender As Object, e As EditorNotifyEventArgs) Handles sprConv.ComboCloseUp
    Dim Col As Integer
    Dim gsmR As modFENBETRA.gsmRecord
    gsmR = New modFENBETRA.gsmRecord

    If UBound(Split(e.EditingControl.Text, "_")) = 2 Then
      gsmR.Code = Split(e.EditingControl.Text, "_")(0)
      gsmR.Gubun = Split(e.EditingControl.Text, "_")(2)
    End If

    Dim vSp As FarPoint.Win.Spread.SheetView = sprConv.Sheets(0)
    Col = e.Column
    ' The cell type is dropped after the pick, so the cell stops acting as a combo.
    vSp.Cells(e.Row, e.Column).CellType = Nothing
    If modFENBETRA.Sprinput(gsmR, sprConv, Format(Now, "yyyyMMdd"), vSp.ActiveRowIndex, Col) = 1 Then
      ' SprCodeQuery calls Sprinput again and fills the half, but only when the combo sits in a
      ' code column.
      If Col = 0 OrElse Col = 6 Then
        SprCodeQuery(gsmR, Col)
      End If
    End If
    vSp = Nothing
  End Sub

  Private Sub sprConv_KeyDown(sender As Object, e As KeyEventArgs) Handles sprConv.KeyDown
    If e.KeyCode = Keys.Enter Then
      ' A plain Enter is routed through DialogKey so it gets the same per-column handling.
      sprConv_DialogKey(sender, New FarPoint.Win.Spread.DialogKeyEventArgs(Keys.Enter, True))
    End If
  End Sub

  ''' <summary>
  ''' Enter moves through the row by column: 0 or 6 runs a lookup, 4 jumps to 6, 9 goes to 10, and
  ''' 10 wraps to column 0 of the next row. Columns 5, 7 and 8 do nothing. Delete clears the half
  ''' that holds the active cell.
  ''' </summary>
  Private Sub sprConv_DialogKey(sender As Object, e As FarPoint.Win.Spread.DialogKeyEventArgs) Handles sprConv.DialogKey
    Dim gsmR As modFENBETRA.gsmRecord
    gsmR = New modFENBETRA.gsmRecord

    Dim Col As Integer

    Dim vSp As FarPoint.Win.Spread.SheetView = sprConv.Sheets(0)
    Col = vSp.ActiveColumnIndex

    With vSp
      If e.KeyCode = Keys.Enter Then
        If IsNumeric(vSp.Cells(vSp.ActiveRowIndex, Col).Value) Then
          ' Numeric entries are zero-padded to eight digits, so 123 becomes "00000123".
          gsmR.Code = Format(Val(vSp.Cells(vSp.ActiveRowIndex, Col).Value), "00000000")
        Else
          gsmR.Code = Trim(vSp.Cells(vSp.ActiveRowIndex, Col).Value)
        End If
        Select Case Col
          Case 5, 7, 8
          Case 0, 6 : SprCodeQuery(gsmR, Col)
          Case 9
            vSp.SetActiveCell(vSp.ActiveRowIndex, 10)
          Case 4
            vSp.SetActiveCell(vSp.ActiveRowIndex, 6)
          Case 10
            vSp.SetActiveCell(vSp.ActiveRowIndex + 1, 0)
        End Select
      ElseIf e.KeyCode = Keys.Delete Then
        If Col <= 5 Then
          vSp.ClearRange(vSp.ActiveRowIndex, 0, 1, 6, True)
        Else
          vSp.ClearRange(vSp.ActiveRowIndex, 6, 1, 6, True)
        End If
      End If
    End With
    vSp = Nothing

  End Sub


  Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
    ' Conversion needs update ("u") permission.
    If pelnodexModCommon.modCommon.AuthChk(CurrentUser, "간식비관리", "u", True) = False Then
      Return
    End If
    cmdStart_Click()
  End Sub


  Private Sub cmdStart_Click()
    Dim QStr As String
    Dim VisitChart As String
    Dim StDate As String, EndDate As String

    VisitChart = ""
    ' With chkAll ticked, VisitChart stays blank and no chart filter is applied. Otherwise it must
    ' be numeric, non-blank and not "00000000".
    If chkAll.Checked = False Then
      VisitChart = Trim(txtChart.Text)
      If Trim(VisitChart) = "" Or IsNumeric(VisitChart) = False Or Trim(VisitChart) = "00000000" Then
        pelnodexModCommon.modCommon.Msg("차트번호 입력이 잘못되었습니다.!!", MessageBoxButtons.OK, 1, "")
        txtChart.Focus()
        Exit Sub
      End If
    End If

    StDate = Format(dtiSymd.Value, "yyyyMMdd")
    EndDate = Format(dtiEymd.Value, "yyyyMMdd")
    ' Both dates are fixed-width yyyyMMdd digit strings, so string order matches date order.
    If Trim(StDate) > Trim(EndDate) Then
      pelnodexModCommon.modCommon.Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
      dtiEymd.Focus()
      Exit Sub
    End If

    Dim vSp As FarPoint.Win.Spread.SheetView = sprConv.Sheets(0)

    If vSp.GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then
      pelnodexModCommon.modCommon.Msg("변환할 코드가 없습니다.!!", MessageBoxButtons.OK, 1, "")
      sprConv.Focus()
      vSp.SetActiveCell(0, 0)
      Exit Sub
    End If

    Try
      ' The preview is emptied once per run, and ConvList then appends to it row by row.
      sprConvList.Sheets(0).RowCount = 0

      ' Every row up to the last non-empty one is visited. A blank row in between makes ConvList
      ' show its missing-code message for that line.
      For i As Integer = 0 To vSp.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
        Dim gsmR As modFENBETRA.gsmRecord
        gsmR = New modFENBETRA.gsmRecord
        Dim D_gsmR As modFENBETRA.gsmRecord
        D_gsmR = New modFENBETRA.gsmRecord

        gsmR.Code = Trim(vSp.Cells(i, 0).Value)
        gsmR.Myung = Trim(vSp.Cells(i, 2).Value)
        ' A non-numeric price or count becomes 0, and a before-count of 0 drops the count filter.
        If IsNumeric(vSp.Cells(i, 3).Value) Then
          gsmR.Danga = vSp.Cells(i, 3).Value
        Else
          gsmR.Danga = 0
        End If
        If IsNumeric(vSp.Cells(i, 4).Value) Then
          gsmR.Su = vSp.Cells(i, 4).Value
        Else
          gsmR.Su = 0
        End If
        gsmR.Gubun = Trim(vSp.Cells(i, 5).Value)

        D_gsmR.Code = Trim(vSp.Cells(i, 6).Value)
        D_gsmR.Myung = Trim(vSp.Cells(i, 8).Value)
        If IsNumeric(vSp.Cells(i, 9).Value) Then
          D_gsmR.Danga = vSp.Cells(i, 9).Value
        Else
          D_gsmR.Danga = 0
        End If
        If IsNumeric(vSp.Cells(i, 10).Value) Then
          D_gsmR.Su = vSp.Cells(i, 10).Value
        Else
          D_gsmR.Su = 0
        End If
        D_gsmR.Gubun = Trim(vSp.Cells(i, 11).Value)


        ' ConvList returns True only after it has listed at least one matching record. The row
        ' number i+1 labels its messages and preview block.
        If ConvList(gsmR.Code, gsmR.Gubun, gsmR.Su, VisitChart, D_gsmR, i + 1, gsmR.Danga) = True Then
          If Trim(gsmR.Code) <> "" And Trim(D_gsmR.Code) <> "" Then
            QStr = " UPDATE gcj SET "
            QStr = QStr & " gcj_code = '" & SqlText(D_gsmR.Code) & "', "
            QStr = QStr & " gcj_myung = '" & SqlText(D_gsmR.Myung) & "', "
            QStr = QStr & " gcj_danga = " & D_gsmR.Danga & ", "
            QStr = QStr & " gcj_codegubun = '" & SqlText(D_gsmR.Gubun) & "', "
            QStr = QStr & " gcj_su = " & If(D_gsmR.Su = 0, "gcj_su", CStr(D_gsmR.Su)) & ", "
            ' The amount is the new unit price times the new count, e.g. 3,000 × 2 = 6,000. A
            ' blank after-count keeps each record's own count.
            QStr = QStr & " gcj_kumak = " & D_gsmR.Danga & " * " & If(D_gsmR.Su = 0, "gcj_su", CStr(D_gsmR.Su)) & " "

            ' These conditions repeat ConvList's SELECT filter term for term, so the records that
            ' are updated are the ones shown in the preview.
            QStr = QStr & " WHERE gcj_code = '" & SqlText(gsmR.Code) & "' "
            If gsmR.Su > 0 Then
              QStr = QStr & " AND gcj_su = " & gsmR.Su & " "
            End If
            If Trim(VisitChart) <> "" Then
              QStr = QStr & " AND gcj_chart = '" & SqlText(VisitChart) & "' "
            End If
            QStr = QStr & " AND gcj_ymd >= '" & StDate & "' "
            QStr = QStr & " AND gcj_ymd <= '" & EndDate & "' "
            QStr = QStr & " AND gcj_gubun = '2' "
            QStr = QStr & " AND gcj_codegubun = '" & SqlText(gsmR.Gubun) & "' "
            QStr = QStr & " AND gcj_danga = '" & gsmR.Danga & "' "

            QStr = QStr & " AND gcj_dc <> '1' "    '원장할인 제외

            pelnodexModCommon.modCommon.My_EXECUTE(pelnodexModCommon.modCommon.myCon, QStr, pelnodexModCommon.modCommon.WSREC.DBDir)

          End If

        End If

        ' Progress is shown as the current row out of last non-empty row + 1.
        modFENBETRA.gBarSeek(bar, i + 1, vSp.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1, "", "변환 완료")
      Next i

      pelnodexModCommon.modCommon.Msg("변환이 완료되었습니다.!!!", MessageBoxButtons.OK, 1, "")
      ' After a full run the input grid is reset to 50 blank rows. An exception skips this, so the
      ' entries stay for inspection.
      vSp.RowCount = 0
      vSp.RowCount = 50

    Catch ex As Exception
      pelnodexModCommon.modCommon.ErrLog2("간식코드변환 관련 - " + ex.Message, True)
    End Try

    vSp = Nothing
  End Sub

  ''' <summary>
  ''' Checks both codes, then selects gcj records matching the before half, ordered by date and
  ''' chart. Each record adds two preview rows: the stored values, then the after values in green.
  ''' Date, chart and name span both rows. Returns False when a code is blank, nothing matches or an
  ''' exception occurs.
  ''' </summary>
  Private Function ConvList(Code As String, Gubun As String, Su As Integer, Chart As String,
                            ByRef D_gsmR As modFENBETRA.gsmRecord, Index As Integer, Danga As Double) As Boolean
    Dim QStr As String, EndDate As String, StDate As String
    Dim gcjR As New modFENBETRA.gcjRecord
    Dim i As Integer = -1, RowIndex As Integer
    Dim MyDs As DataTable

    ConvList = False
    ' A blank before code is reported ahead of a blank after code. Either one stops the line.
    If Trim(Code) = "" Then
      pelnodexModCommon.modCommon.Msg(Index & "번째 줄 변환 전 코드가 없습니다.!!", MessageBoxButtons.OK, 1, "")
      Exit Function
    ElseIf Trim(D_gsmR.Code) = "" Then
      pelnodexModCommon.modCommon.Msg(Index & "번째 줄 변환 후 코드가 없습니다.!!", MessageBoxButtons.OK, 1, "")
      Exit Function
    End If

    StDate = Format(dtiSymd.Value, "yyyyMMdd")
    EndDate = Format(dtiEymd.Value, "yyyyMMdd")
    Try
      QStr = "SELECT gcj_ymd, gcj_chart, gcj_suname, gcj_code, gcj_myung, gcj_su, gcj_danga, gcj_kumak FROM gcj "

      QStr = QStr & " WHERE gcj_code = '" & SqlText(Code) & "' "
      QStr = QStr & " AND gcj_ymd >= '" & StDate & "' "
      QStr = QStr & " AND gcj_ymd <= '" & EndDate & "' "
      QStr = QStr & " AND gcj_gubun = '2' "
      QStr = QStr & " AND gcj_codegubun = '" & SqlText(Gubun) & "' "
      QStr = QStr & " AND gcj_danga = '" & Danga & "' "
      QStr = QStr & " AND gcj_dc <> '1' "    '원장할인 제외
      If Trim(Chart) <> "" Then
        QStr = QStr & " AND gcj_chart = '" & SqlText(Chart) & "' "
      End If
      If Su > 0 Then
        QStr = QStr & " AND gcj_su = " & Su & " "
      End If

      QStr = QStr & " ORDER BY gcj_ymd, gcj_chart "

      MyDs = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, QStr, pelnodexModCommon.modCommon.WSREC.DBDir)
      ' No match returns False without a message, so the caller skips the update for that line.
      If MyDs.Rows.Count = 0 Then
        MyDs = Nothing
        Return False
      End If

      With sprConvList.Sheets(0)
        For Each dtRow As DataRow In MyDs.Rows
          gcjR.Ymd = dtRow("gcj_ymd") & ""
          gcjR.Chart = dtRow("gcj_chart") & ""
          gcjR.SuName = dtRow("gcj_suname") & ""
          gcjR.Code = dtRow("gcj_code") & ""
          gcjR.Myung = dtRow("gcj_myung") & ""
          gcjR.Su = dtRow("gcj_su")
          gcjR.Danga = dtRow("gcj_danga")
          gcjR.Kumak = dtRow("gcj_kumak")

          ' Each record is appended after the last filled row. i keeps the first row of this
          ' line's block.
          RowIndex = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
          If i = -1 Then
            i = RowIndex
          End If
          ' The sheet is grown so both rows of the pair exist before they are written.
          .RowCount = RowIndex + 2
          .Cells(RowIndex, 0).Value = gcjR.Ymd
          .AddSpanCell(RowIndex, 0, 2, 1)
          .Cells(RowIndex, 1).Value = gcjR.Chart
          .AddSpanCell(RowIndex, 1, 2, 1)
          .Cells(RowIndex, 2).Value = gcjR.SuName
          .AddSpanCell(RowIndex, 2, 2, 1)
          .Cells(RowIndex, 3).Value = "※변환전※"
          .Cells(RowIndex, 4).Value = gcjR.Code
          .Cells(RowIndex, 5).Value = gcjR.Myung
          .Cells(RowIndex, 6).Value = gcjR.Su
          .Cells(RowIndex, 7).Value = Format(gcjR.Danga, "#,##0")
          .Cells(RowIndex, 8).Value = Format(gcjR.Kumak, "#,##0")

          .Cells(RowIndex + 1, 3).Value = "※변환후※"
          .Cells(RowIndex + 1, 4).Value = D_gsmR.Code
          .Cells(RowIndex + 1, 5).Value = D_gsmR.Myung
          ' A blank after-count shows the record's own count.
          .Cells(RowIndex + 1, 6).Value = If(D_gsmR.Su = 0, gcjR.Su, D_gsmR.Su)
          .Cells(RowIndex + 1, 7).Value = Format(D_gsmR.Danga, "#,##0")
          ' The after amount is the shown count times the new price, for example 2 × 3,000 =
          ' 6,000.
          .Cells(RowIndex + 1, 8).Value = Format(Val(.Cells(RowIndex + 1, 6).Value) * D_gsmR.Danga, "#,##0")
          .Cells(RowIndex + 1, 3, RowIndex + 1, 8).ForeColor = Color.Green
        Next

        MyDs = Nothing
        ' RowIndex is the top row of the last pair, so (RowIndex - i) + 2 covers the whole block.
        ' Three records starting at row 10 end with RowIndex 14 and a span of 6.
        .RowHeader.Cells(i, 0).Value = Index
        .AddRowHeaderSpanCell(i, 0, (RowIndex - i) + 2, 1)
      End With
      ConvList = True
    Catch ex As Exception
      MyDs = Nothing
      pelnodexModCommon.modCommon.ErrLog2("변환내역 표시 관련 - " + ex.Message, True)
      ConvList = False
    End Try

  End Function


  ''' <summary>
  ''' Ticking chkAll clears and disables the chart inputs, which matches cmdStart_Click ignoring the
  ''' chart.
  ''' </summary>
  Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
    If chkAll.Checked = True Then
      txtChart.Text = "" : txtSuname.Text = ""
      gbChart.Enabled = False
    Else
      gbChart.Enabled = True
    End If
  End Sub

  ''' <summary>
  ''' The search library is loaded by reflection. Its result holds the chart in the first 8
  ''' characters and the name from character 11 onward.
  ''' </summary>
  Private Sub txtChart_ButtonCustomClick(sender As Object, e As EventArgs) Handles txtChart.ButtonCustomClick
    Dim myLib As Object
    Dim dRec As String = ""
    myLib = pelnodexModCommon.modCommon.DllReflection("pelnodexSeek.dll", "clsSeek")
    myLib.InjukSearch(pelnodexModCommon.modCommon.WSREC, pelnodexModCommon.modCommon.myCon, "", dRec)
    If Trim(dRec) = "" Then Exit Sub
    txtChart.Text = Microsoft.VisualBasic.Left(dRec, 8)
    txtSuname.Text = Mid(dRec, 11)
  End Sub

  Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
    Me.Close()
  End Sub

  Private Sub txtChart_KeyDown(sender As Object, e As KeyEventArgs) Handles txtChart.KeyDown
    Dim SelStr As String, OutSuname As String = ""
    Select Case e.KeyCode
      Case Keys.Enter
        SelStr = Trim(txtChart.Text)
        If Trim(SelStr) <> "" Then
          ' Numeric input is padded to eight digits before WjSeek checks it. A failed check clears
          ' both the chart and the name.
          If IsNumeric(SelStr) = True Then SelStr = Format(Val(SelStr), "00000000")
          If modFENBETRA.WjSeek(SelStr, OutSuname) = True Then
            txtChart.Text = Trim(SelStr)
            txtSuname.Text = OutSuname
          Else
            txtChart.Text = ""
            txtSuname.Text = ""
          End If
        End If
    End Select
  End Sub

  Private Sub Print(Optional Preview As Boolean = False, Optional ShowPrtDialog As Boolean = False)
    Dim Title As String, SubTitle As String
    Dim i As Integer
    ' Fixed widths for the nine preview columns are set before printing.
    pelnodexModComSpread.modComSpread.PrtWidth(sprConvList) = True
    Dim PrtColWidth() As Integer = {75, 75, 90, 75, 75, 100, 37, 80, 100}
    For i = 0 To UBound(PrtColWidth)
      sprConvList.Sheets(0).SetColumnWidth(i, PrtColWidth(i))
    Next i
    Title = "< 간식코드변환내역 >"
    SubTitle = "기간 : " & dtiSymd.Text & " ~ " & dtiEymd.Text
    pelnodexModComSpread.modComSpread.PrtSet(sprConvList, Title, SubTitle, "", "30,30,50,50,1.0,P", "", ShowPrtDialog, Preview, False)
  End Sub

  ''' <summary>
  ''' One handler serves four buttons and tells them apart by sender.Name. This late-bound access
  ''' compiles because Option Strict is Off. Print rights ("p") are needed.
  ''' </summary>
  Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click, cmdPreview.Click, cmdPrtSet.Click, cmdExel.Click
    If pelnodexModCommon.modCommon.AuthChk(CurrentUser, "간식비관리", "p", True) = False Then
      Return
    End If
    Select Case sender.Name
      Case cmdPrint.Name
        Print()
      Case cmdPreview.Name
        Print(True)
      Case cmdPrtSet.Name
        Print(, True)
      Case cmdExel.Name
        pelnodexModComSpread.modComSpread.SaveExcel("변환내역", sprConvList, True)

    End Select

  End Sub

  Private Sub txtChart_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtChart.KeyPress
    pelnodexModCommon.modCommon.CheckNum(e)
  End Sub

  ''' <summary>
  ''' Backslashes are doubled, then single quotes, so O'K\ becomes O''K\\.
  ''' </summary>
  Private Function SqlText(Value As String) As String
    Return Replace(Replace(Value, "\", "\\"), "'", "''")
  End Function

End Class
