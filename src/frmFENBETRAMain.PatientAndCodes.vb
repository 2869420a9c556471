Imports DevComponents.DotNetBar.Controls
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports System.Math
Imports DevExpress
Imports DevComponents.DotNetBar
Imports FarPoint.Win
Imports DevExpress.Utils
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class frmFENBETRAMain
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Loads one patient into the entry form. It resets the entry and payment sheets, then stops
    ''' early for a blank chart or when Is완료환자 returns True. Otherwise it fills the patient fields,
    ''' guardians, notes, the chosen day's entries, the forward balance and payment total, and then
    ''' refreshes the code list for the current search tab.
    ''' </summary>
    Private Sub SprData_DblClick(Chart As String, Ibymd As String)
        dim ForeJangoGesanValue as Double 
        dim gsmR as gsmRecord = new gsmRecord with {
                .Ymd = format(dtiYmd.Value, "yyyyMMdd")
            } 
        ' Setting RowCount to 0 and then to 9999 drops every existing row, so each load starts
        ' with 9999 blank rows.
        EntrySheet.ActiveSheet.RowCount = 0
        EntrySheet.ActiveSheet.RowCount = 9999
        IbKumSheet.ActiveSheet.RowCount = 0
        IbKumSheet.ActiveSheet.RowCount = 9999
        ' Switching back to tab 0 fires tabGroup_SelectedTabChanged, which sets the save button
        ' text back to single-patient saving once FormLoadChk is set.
        tabGroup.SelectedTabIndex = 0
        If trim(Chart) = "" Then
            Exit Sub
        End If
        ' The sheets are already emptied at this point, so a patient who is stopped here leaves
        ' blank sheets and the previous patient's text fields.
        If Is완료환자(Chart, "", Nothing, True) = True Then
            Exit Sub
        End If


        Dim gcjR as gcjRecord = ItWjQuery(Chart, IbYmd, gsmR.Ymd)
        ' Gubun "2" selects optTe. Any other value, including blank, selects optIb.
        IF gcjR.Gubun = "2" Then
            optTe.Checked = True
        Else
            optIb.Checked = True
        End If
        txtChart.Text = Chart
        ' An eight-character yyyyMMdd value is shown as yyyy-MM-dd. A blank value leaves the box's
        ' old text.
        If trim(gcjR.IbYmd) <> "" Then txtIbYmd.Text = Strings.Left(gcjR.IbYmd, 4) & "-" & mid(gcjR.IbYmd, 5, 2) & "-" & mid(gcjR.IbYmd, 7, 2)
        ' The room code is split 3/4/2, so "123456789" shows as "123/4567/89".
        if trim(gcjR.mBsCode) <> "" Then  txtBs.Text = Strings.Left(gcjR.mBsCode, 3) & "/" & mid(gcjR.mBsCode, 4, 4) & "/" & mid(gcjR.mBsCode, 8, 2)
        txtSuName.Text = gcjR.SuName
        txtSexAge.Text = gcjR.mSex & "/" & gcjR.mNai
        if trim(gcjR.mBirthday) <> "" Then txtBirthday.Text = Strings.Left(gcjR.mBirthday, 4) & "-" & mid(gcjR.mBirthday, 5, 2) & "-" & mid(gcjR.mBirthday, 7, 2)
        txtTel.Text = gcjR.Tel
        Dim Ymd As String = format(dtiYmd.Value, "yyyyMMdd")
        ' Guardians are looked up by the chart returned in gcjR, not by the Chart argument.
        BohojaControl1.LoadList(gcjR.Chart)
        ChamgoSeek(yMd, Chart)
        ' CurGcjQuery reads txtChart and txtIbYmd, so it has to run after they are set above.
        CurGcjQuery()

        ForeJangoGesanValue = ForeJangoGaesan(Chart, GsmR.Ymd, False) 
        ' The "#,###" format shows a zero balance as an empty box.
        txtFjango.text = format(ForeJangoGesanValue, "#,###") 

        ' AllSumQuery fills the payment sheet and returns the formatted total.
        txtAllSum.Text = AllSumQuery(Chart)
        ' Runs after CurGcjQuery so the day total covers the rows it just wrote.
        CurJunGaesan()

        ' Tab 0 reloads the dropdown list. Tab 1 reloads whichever sprGsm sheet is active. Tab 2
        ' reloads the kind-filtered list. gsmR carries only the chosen date.
        Select Case stabSearch.SelectedTabIndex
            Case 0
                DDQuery("")
            Case 1
                If sprGsm.ActiveSheetIndex = 0 Then
                    sprGsmQuery(0, gsmR)
                Else
                    sprGsmQuery(1, gsmR)
                End If
            Case 2
                sprGsmQuery2(gsmR)
        End Select
    End Sub

    ''' <summary>
    ''' Lists the chart's notes up to Ymd, newest first, with two rows per note. The first row is a
    ''' checkbox header labelled with the date, and the second holds the note text. Both rows carry
    ''' the date as their tag, so the header checkbox (sprGsm_ButtonClicked) hides or shows the text
    ''' row under it. Single quotes and backslashes are doubled before being put into the SQL.
    ''' </summary>
    Friend Sub ChamgoSeek(Ymd As String, Chart As String)
        Dim dt1 As DataTable
        Dim SqlText As String = "", i As Integer
        Dim gcjr as gcjRecord = new gcjRecord
        Try
            txtChamgo.text = ""

            Dim sht1 As SheetView = sprChamgo.ActiveSheet
            sht1.RowCount = 0
            SqlText = " SELECT IFNULL(gcjm_ymd, '') AS gcjm_ymd, IFNULL(gcjm_chamgo, '') AS gcjm_chamgo FROM gcjm "
            SqlText &= " WHERE  gcjm_gubun = '2' "
            SqlText &= " AND gcjm_chamgo <> '' "
            ' Uses "<=", so notes written on the chosen day are included.
            SqlText &= " AND gcjm_ymd <= '" & Replace(Replace(ymd, "\", "\\"), "'", "''") & "' "
            SqlText &= " AND gcjm_chart = '" & Replace(Replace(Chart, "\", "\\"), "'", "''") & "' "
            SqlText &= " AND gcjm_dc <> '1' "
            SqlText &= " ORDER BY gcjm_ymd DESC"

            dt1 = My_SELECT(myCon, SqlText, WSREC.DBDir)

            i = 0
            If dt1.Rows.Count > 0 Then
                For Each dr As DataRow In dt1.Rows
                    gcjr.mChamgo = CType(dr("gcjm_chamgo"), String)
                    gcjr.Ymd = CType(dr("gcjm_ymd"), String)

                    ' Because of the DESC order, i = 0 is the newest note. txtChamgo shows it only
                    ' when that note is dated exactly Ymd; otherwise the box stays empty.
                    If i = 0 And (ymd = gcjr.Ymd) Then
                        txtChamgo.text = gcjr.mChamgo
                    End If
                    sht1.RowCount = i + 1
                    ' val turns the eight digits into a number, and the "0000년 00월 00일" pattern
                    ' splits it into year, month and day parts.
                    ChkSetting(sprChamgo.Sheets(0), format(val(gcjr.Ymd), "0000년 00월 00일"), i, 0, False)
                    sht1.Cells(i, 0).Tag = gcjr.Ymd
                    i += 1
                    ' Rows are added one at a time as the loop goes, so RowCount always ends one
                    ' past the last written row.
                    sht1.RowCount = i + 1
                    
                    sht1.Cells(i, 1).Value = gcjr.mChamgo
                    sht1.Cells(i, 0).Tag = gcjr.Ymd
                    ' The text row is fitted to its content plus 3 pixels but capped at 100, so a
                    ' long note will not take over the sheet.
                    sht1.Rows(i).Height = sht1.GetPreferredRowHeight(i) + 3
                    If sht1.Rows(i).Height > 100 Then
                        sht1.Rows(i).Height = 100
                    End If

                    i += 1
                Next
            End If
            dt1 = Nothing
            sht1 = Nothing
        Catch ex As Exception
            dt1 = Nothing
            ErrLog2("참고사항 및 참고과거력 관련 - " & ex.Message, True)
        End Try

    End Sub
    ''' <summary>
    ''' Writes the chart's kind-"2" entries for the chosen date into EntrySheet from row 0. Only
    ''' rows with gcj_dup &gt; 0 that are not marked gcj_dc '1' are included. Column 5 keeps
    ''' gcj_dup, so the Delete key in spr_DialogKey hides these saved rows instead of removing them.
    ''' Column 6 keeps the code kind.
    ''' </summary>
    private Sub CurGcjQuery()
        dim Chart as string = txtChart.Text,
            LastYmd as string = format(dtiYmd.Value, "yyyyMMdd"), _
            Ibymd as string = replace(txtIbYmd.Text, "-", ""), _
            i as integer

        Try
            dim SqlText as string =  " SELECT gcj_code, gcj_myung, gcj_su, gcj_danga, gcj_kumak, gcj_dup, gcj_codegubun FROM gcj "
            SqlText &= " WHERE gcj_chart = '" & Replace(Replace(Chart, "\", "\\"), "'", "''") & "' "
            SqlText &= " AND gcj_ymd = '" & LastYmd & "' "
            SqlText &= " AND gcj_gubun = '2' "
            SqlText &= " AND gcj_dup > 0 "
            SqlText &= " AND gcj_dc <> '1' "

            dim dt1 as DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)

            ' With no rows, the sheet stays blank and the cursor is not moved.
            if dt1.Rows.Count = 0 Then Exit Sub

            with EntrySheet.ActiveSheet 
                for each dr as DataRow in dt1.Rows
                    .Cells(i, 0).value = dr("gcj_code") & ""
                    .Cells(i, 1).value = trim(dr("gcj_myung") & "")
                    .Cells(i, 2).value = val(dr("gcj_su"))
                    .Cells(i, 3).value = format(dr("gcj_danga"), "#,###")
                    .Cells(i, 4).value = format(dr("gcj_kumak"), "#,###")
                    .Cells(i, 5).value = val(dr("gcj_dup"))
                    .Cells(i, 6).value = trim(dr("gcj_codegubun") & "")
                    
                    i += 1
                Next
                ' The cursor goes to the first empty row under the loaded entries, ready for the
                ' next code.
                .setActiveCell(.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1, 0)
            End With
        Catch ex As Exception
            ErrLog2("간식지급내역 관련 - " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a display record from one payment row. ByRef lets the caller receive the new record
    ''' made here. The date becomes "####-##-##", and a non-blank gcj_ingubun gets the name from
    ''' KtQuery added after it.
    ''' </summary>
    Private Sub ibDataSeek(dR As DataRow, ByRef gcjR As GcjRecord)
        gcjR = New GcjRecord
        dim StrData as string = ""
        gcjR.Ymd = format(val(dR("gcj_ymd")), "####-##-##")
        gcjR.Dup = dR("gcj_dup")
        If trim(dR("gcj_ingubun")) <> "" Then 
            gcjR.InGubun = dR("gcj_ingubun")
            KtQuery(gcjR.InGubun, StrData, Nothing)
            gcjR.InGubun = gcjR.InGubun & " " & StrData
        End If
        gcjR.Kumak = dR("gcj_kumak")
        gcjR.Kwange = trim(dR("gcj_kwange"))
        gcjR.bohoja = trim(dR("gcj_bohoja"))

        ' Relationship codes "01" to "07" keep the code and add a label after two spaces, so "02"
        ' becomes "02  배우자". Any other code is shown as it is.
        Select Case gcjR.Kwange
            Case "01"
                gcjR.Kwange &= "  본인"
            Case "02"
                gcjR.Kwange &= "  배우자"
            Case "03"
                gcjR.Kwange &= "  자"
            Case "04"
                gcjR.Kwange &= "  부모"
            Case "05"
                gcjR.Kwange &= "  기타"
            Case "06"
                gcjR.Kwange &= "  시설기관환자"
            Case "07"
                gcjR.Kwange &= "  병원관계자"
        End Select

        gcjR.SunapGubun = trim(dR("gcj_sunapgubun"))
        ' Payment kinds "1" to "4" are replaced by their label. Any other value is shown as
        ' stored.
        Select Case gcjR.SunapGubun
            Case "1"
                gcjR.SunapGubun = "현금"
            Case "2"
                gcjR.SunapGubun = "현금(통장입금)"
            Case "3"
                gcjR.SunapGubun = "카드"
            Case "4"
                gcjR.SunapGubun = "대체"
        End Select
        ' Appending "" turns a DBNull user into empty text.
        gcjR.InUser = trim(dR("gcj_inuser") & "")
        gcjR.UpUser = trim(dR("gcj_upuser") & "")

    End Sub

    ''' <summary>
    ''' Totals the chart's kind-"1" amounts dated up to the chosen day, newest first. Unless
    ''' OnlyReturn is set, it also lists each row on IbKumSheet. With OnlyReturn the sheet is left
    ''' untouched.
    ''' </summary>
    Function AllSumQuery(Chart as string, Optional OnlyReturn As Boolean = False) as String
        Dim gcjr as GcjRecord = New gcjRecord
        if OnlyReturn = False Then 
            IbKumSheet.ActiveSheet.RowCount = 0
            IbKumSheet.ActiveSheet.RowCount = 9999
        End If

        dim LastYmd as string = format(dtiYmd.Value, "yyyyMMdd"), _
            Ibymd as string = replace(txtIbYmd.Text, "-", "") 

        Dim SqlText as string =  " SELECT gcj_ymd, gcj_dup, gcj_ingubun, gcj_kumak, gcj_bohoja, gcj_kwange, gcj_sunapgubun, gcj_inuser, gcj_upuser FROM gcj "
        SqlText &= " WHERE gcj_chart = '" & Replace(Replace(Chart, "\", "\\"), "'", "''") & "' "
        SqlText &= " AND gcj_ymd <= '" & LastYmd & "' "
        SqlText &= " AND gcj_gubun = '1' "
        SqlText &= " AND gcj_dc <> '1' "
        SqlText &= " ORDER BY gcj_ymd DESC , gcj_dup DESC "

        dim dt1 as DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
        dim i as integer = 0, ikumak as Double
        ' A blank chart skips the loop, so the sheet stays empty and the result is "".
        If dt1.rows.count > 0 And trim(Chart) <> "" Then
            With IbKumSheet.ActiveSheet 
                For Each dr as DataRow in dt1.Rows
                    gcjr = New gcjRecord
                    ibDataSeek(dr, gcjr)

                    If Not OnlyReturn Then
                        .Cells(i, 0).value = gcjr.Ymd
                        ' Column 1 shows the sequence zero-padded ("00007" for 7), and column 6
                        ' keeps the raw number.
                        .Cells(i, 1).value = format(gcjr.Dup, "00000")
                        .Cells(i, 2).value = gcjr.InGubun
                        .Cells(i, 3).value = format(gcjr.Kumak, "###,###,###")
                        .Cells(i, 4).value = gcjr.bohoja
                        .Cells(i, 5).value = gcjr.Kwange
                        .Cells(i, 6).value = gcjr.Dup
                        .Cells(i, 7).value = gcjr.SunapGubun
                        .Cells(i, 8).value = GetCheoriUser(gcjr)
                    End If
                    ikumak += gcjr.Kumak
                    i += 1

                Next
            End With
        End If
        dt1 = Nothing
        ' The "###,###,###,###" format turns a zero total into an empty string.
        return format(ikumak, "###,###,###,###")
    End Function

    ''' <summary>
    ''' Sums column 4 of the visible rows up to the last row with data, so rows hidden by Delete
    ''' drop out of the day total. For example, visible amounts "4,500" and "1,200" give "5,700",
    ''' and an empty sheet gives "".
    ''' </summary>
    Private Sub CurJunGaesan()
        With EntrySheet.ActiveSheet 
            Dim SumAmt As single
            For i as integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data) Step 1
                
                If .Rows(i).Visible AndAlso trim(.Cells(i, 4).Value) <> "" Then
                    SumAmt += CSng(.Cells(i, 4).Value)
                End If

            Next i
            txtDsum.Text = format(SumAmt, "###,###,###,###")

        End With
    End Sub

    ''' <summary>
    ''' Fills one sprGsm sheet from the same GsmSql(0, …) query. Sheet 0 is a flat list with one row
    ''' per code. Sheet 1 groups codes by kind under checkbox header rows.
    ''' </summary>
    Private Sub sprGsmQuery(Optional SheetIndex As Integer = 0, Optional gsmR as gsmRecord = Nothing)
        ' The sheet is emptied first, so an empty result leaves it blank.
        sprGsm.Sheets(SheetIndex).RowCount = 0

        Try
            Dim SqlText as string = GsmSql(0, gsmR)
            Dim dt1 as DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
            dim StrData as string = "", i as integer

            if dt1.Rows.Count = 0 Then
                Exit Sub
            End If

            if SheetIndex = 0 Then
                with sprGsm.Sheets(0)
                    .Rowcount = dt1.Rows.Count

                    for Each dr as DataRow in dt1.Rows
                        gsmR = GsmStructure(dr)

                        .Cells(i, 0).Value = gsmR.Code
                        .Cells(i, 1).Value = gsmR.Myung
                        .Cells(i, 2).Value = Format(gsmR.Danga, "#,##0")
                        .Cells(i, 3).Value = gsmR.Gubun
                        .Cells(i, 4).Value = gsmR.Chamgo
                        .Cells(i, 5).Value = gsmR.sYmd
                        i += 1
                    next
                End With
            Else
                Dim gubun as string = "", KtData as string = ""
                with sprGsm.Sheets(1)
                    
                for Each dr as DataRow in dt1.Rows
                    gsmR = GsmStructure(dr)

                    ' gubun starts empty, so the first non-blank kind always opens a header. A
                    ' kind that comes back after another kind opens a second header, because only
                    ' the change from the previous row is checked.
                    If trim(gubun) <> trim(gsmR.Gubun) Then
                        Gubun = gsmR.Gubun
                        sprGsm.Sheets(1).RowCount = i + 1
                        KtQuery(gsmR.Gubun, kTData, Nothing)
                        ' The kind name is shown in brackets only when KtQuery finds one.
                        If trim(kTData) <> "" Then kTData = " [" & kTData & "]"
                        ChkSetting(sprGsm.Sheets(1), gsmR.Gubun & KtData, i, 0, False)
                        ' The header and each item row share the kind as a tag. The header
                        ' checkbox hides or shows the following rows that carry that tag.
                        .Cells(i, 0).tag = gsmR.Gubun
                        i += 1
                    End If
                    .RowCount = i + 1
                    .Cells(i, 0).tag = gsmR.Gubun
                    .Cells(i, 1).Value = gsmR.Code
                    .Cells(i, 2).Value = gsmR.Myung
                    .Cells(i, 3).Value = Format(gsmR.Danga, "#,##0")
                    .Cells(i, 4).Value = gsmR.Chamgo
                    ' Item rows are shaded so they stand apart from the unshaded header rows.
                    .Rows(i).BackColor = ColorTranslator.FromOle(RGB(230, 230, 255))
                    
                    i += 1
                next
                End With
            End If
        Catch ex As Exception
            ErrLog2("상품코드조회 관련 - " & ex.Message, True)
        End Try


    End Sub

    Private Sub lbxGsm_ItemClick(sender As Object, e As EventArgs) Handles lbxGsm.ItemClick
        sprGsmQuery2
    End Sub


    ''' <summary>
    ''' Lists the codes of the kind picked in lbxGsm for the chosen date. The kind is the first two
    ''' characters of the selected item's text. The search box is cleared because the list is
    ''' replaced.
    ''' </summary>
    Private Sub sprGsmQuery2(Optional gsmR as gsmRecord = Nothing)
        sprGsm2.Sheets(0).RowCount = 0
        txtGsmSearch.Text = ""

        gsmR.Ymd = format(dtiYmd.Value, "yyyyMMdd")
        gsmR.Gubun = Strings.Left(lbxGsm.SelectedItem.toString, 2)

        Dim SqlText as string = GsmSql(0, gsmR)
        Dim dt1 as DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
        Dim i as integer

        if dt1.Rows.Count = 0 Then Exit Sub

        with sprGsm2.Sheets(0)
        .Rowcount = dt1.Rows.Count

        for Each dr as DataRow in dt1.Rows
            gsmR = GsmStructure(dr)
            
            ' The kind is kept as the tag of column 0, and sprGsm2_CellDoubleClick reads it back
            ' from there.
            .Cells(i, 0).Tag = gsmR.Gubun
            .Cells(i, 0).Value = gsmR.Code
            .Cells(i, 1).Value = gsmR.Myung
            .Cells(i, 2).Value = Format(gsmR.Danga, "#,##0")
            .Cells(i, 3).Value = gsmR.Chamgo
            .Cells(i, 4).Value = gsmR.sYmd
            i += 1
        next
        End With

        dt1 = Nothing
    End Sub

    ''' <summary>
    ''' On Enter, searches sprGsm2 by code (column 0) or by name (column 1), according to cmbGsm.
    ''' </summary>
    private Sub txtGsmSearch_Keydown(sender As Object, e As KeyEventArgs) Handles txtGsmSearch.KeyDown
        If e.KeyCode <> Windows.Forms.Keys.Enter Then Exit Sub

        Dim SearchText as string = Trim(txtGsmSearch.Text), SearchKind as string = Trim(cmbGsm.text)

        Select CASE SearchKind
            Case "코드"
                ' A numeric code is padded to eight digits and written back into the box, so "7"
                ' becomes "00000007".
                IF IsNumeric(SearchText) Then
                    SearchText = Format(val(SearchText), "00000000")
                    txtGsmSearch.text = SearchText
                End If
                ' The input mode is set for what is typed next: Latin for codes, Hangul for names.
                txtGsmSearch.ImeMode = ImeMode.Alpha
                SpreadSeek(sprGsm2, 0, txtGsmSearch.text,True,True)
            Case "명칭"
                txtGsmSearch.ImeMode = ImeMode.Hangul
                SpreadSeek(sprGsm2, 1, txtGsmSearch.text,True,True)
        End Select
    End Sub

    ''' <summary>
    ''' A right-click on the header of column 0 or 1 picks that column as the search kind and
    ''' focuses an empty search box. A right-click on any other column only clears the box. A
    ''' left-click on a header sorts the list.
    ''' </summary>
    private Sub sprGsm2_CellClick(sender As Object, e As CellClickEventArgs) Handles sprGsm2.CellClick
        if e.ColumnHeader = True Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Select CASE e.Column
                    Case 0
                        cmbGsm.Text = "코드"
                    Case 1
                        cmbGsm.text = "명칭"
                End Select
                txtGsmSearch.text = ""
                txtGsmSearch.focus
                Exit Sub
            End If
            SpreadSort(sprGsm2, e)

        End If
    End Sub

    ''' <summary>
    ''' Adds a code chosen from a list to EntrySheet. It returns False when there is no patient (tab
    ''' 0) or no group rows (tab 1), or when Sprinput returns 2. An empty code, a result of 0 or any
    ''' other result returns True and adds nothing.
    ''' </summary>
    Private Function SprInSeek(gsmR As GsmRecord) As Boolean
        IF (tabGroup.SelectedTabIndex = 0 AndAlso Trim(txtChart.Text) = "") Or (tabGroup.SelectedTabIndex = 1 AndAlso sprGroup.Sheets(0).RowCount = 0) Then
            Msg("환자를 선택해주세요.", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        If gsmR.Code <> "" Then
            Select CASE Sprinput(gsmR, EntrySheet, format(dtiYmd.Value, "yyyyMMdd"), -1, -1)
                Case 1
                    with EntrySheet.Sheets(0)
                        ' Spr_AddCodeInfo works on the active row, so the cursor is first moved to
                        ' the first empty row under the existing entries.
                        .SetActiveCell(.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1, 0)
                    End with
                    Spr_AddCodeInfo(gsmR)
                    EntrySheet.focus
                Case 2
                    Msg("현재 사용할 수 없는 코드입니다.!!!", MessageBoxButtons.OK, 1, "")
                    Return False
            End Select
        End If
        Return True
    End Function

    ''' <summary>
    ''' Copies the clicked row's code and kind, then hands them to SprInSeek. Without a patient, the
    ''' message is shown here and SprInSeek is not called.
    ''' </summary>
    private Sub sprGsm2_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprGsm2.CellDoubleClick
        Dim gsmR as gsmRecord = New gsmRecord
        With sprGsm2.Sheets(0)
            IF (tabGroup.SelectedTabIndex = 0 AndAlso Trim(txtChart.Text) = "") Or (tabGroup.SelectedTabIndex = 1 AndAlso sprGroup.Sheets(0).RowCount = 0) Then
                Msg("환자를 선택해주세요.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            gsmR.Code = Trim(.Cells(.ActiveRowIndex, 0).Value)
            gsmR.Gubun = Trim(.Cells(.ActiveRowIndex, 0).tag)

            SprInSeek(gsmR)
        End With

    End Sub
End Class
