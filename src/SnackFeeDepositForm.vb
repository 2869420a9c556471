' Enters, saves, deletes and prints one snack-fee deposit for a chart on a date. The caller sets
' _depositRecord and calls FirstSetting before showing the form. FirstSetting fills the combos and
' fields, fetches a serial when none is given, and records DupKey, so ProcessDateInput_Leave only
' fetches a new serial when the date or chart changes. Save starts from _depositRecord, overlays
' the form's values, and inserts or updates depending on whether the serial already exists.
' Printing saves first, then draws a receipt whose patient details come from a query on
' _depositRecord's chart and admission date, and closes the form.
Imports pelnodexModCommon
Imports pelnodexVarSetup

Public Class SnackFeeDepositForm
    ''' <summary>
    ''' Record supplied by the caller. Save starts from it, so any field the form never sets, such
    ''' as IbYmd read by ReceiptInfoSet, passes through unchanged.
    ''' </summary>
    Friend _depositRecord As modFENBETRA.gcjRecord
    ' The date and chart that txtDup was looked up or loaded for.
    Private DupKey As String
    ''' <summary>
    ''' 창닫기
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frm간식비입금_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The owner's CSumCheck runs only when the owner is a frmFENBETRAMain; the
        ' null-conditional skips it for any other owner or none.
        TryCast(Owner, frmFENBETRAMain)?.CSumCheck()
    End Sub
    Private Sub frm간식비입금_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load runs at Show time, so FirstSetting has to be called before showing. With a blank
        ' chart the form closes and the user is told to pick a chart first.
        If Trim(txtChart.Text) = "" Then
            Call Close()
            Call Msg("차트를 먼저 선택해주세요.", vbOKOnly, 1, "")
            Exit Sub
        End If
    End Sub
    Public Sub FirstSetting(Chart As String, Ymd As Date, SuName As String,
                            Optional InGubun As String = "", Optional Dup As Integer = 0,
                            Optional Kwange As String = "", Optional Bohoja As String = "",
                            Optional SunapGubun As String = "", Optional Kumak As String = "", Optional CheoriUser As String = "")
        ' Combos are filled first because the relation selection below needs the seven relation
        ' items to exist.
        Call Me.ComboSet("입금구분", InGubun)
        Call Me.ComboSet("관계")
        txtChart.Text = Chart
        If IsDate(Ymd) Then ProcessDateInput.Value = Ymd
        txtSuName.Text = SuName
        ' Codes "01" to "07" map to the items in list order. Any other code leaves the combo with
        ' no selection, since ComboSet cleared it. Selecting an item fires
        ' cmbKwange_SelectedIndexChanged, which reads txtSuName, so the name is set above.
        Select Case Kwange
            Case "01" : cmbKwange.SelectedIndex = 0
            Case "02" : cmbKwange.SelectedIndex = 1
            Case "03" : cmbKwange.SelectedIndex = 2
            Case "04" : cmbKwange.SelectedIndex = 3
            Case "05" : cmbKwange.SelectedIndex = 4
            Case "06" : cmbKwange.SelectedIndex = 5
            Case "07" : cmbKwange.SelectedIndex = 6
        End Select
        ' Assigned after the relation selection, so the caller's Bohoja replaces whatever the
        ' change handler wrote, even when Bohoja is empty.
        txtBohoja.Text = Bohoja
        ' A Dup of 0 means no serial was given, so DupQuery supplies one for this date and chart.
        ' The serial is shown zero-padded to five digits, e.g. 7 becomes "00007".
        If Dup = 0 Then Call DupQuery(Dup, Format(ProcessDateInput.Value, "yyyyMMdd"), txtChart.Text, "1")
        txtDup.Text = Format(Dup, "00000")
        ' Key is the yyyyMMdd date followed by the chart text exactly as given; the Leave handler
        ' compares against it.
        DupKey = Format(ProcessDateInput.Value, "yyyyMMdd") & txtChart.Text
        ' "#,###" adds thousands separators, so "12000" shows as "12,000". A zero amount shows as
        ' an empty box, which Save then rejects.
        If IsNumeric(Kumak) Then
            txtKumak.Text = CDec(Kumak).ToString("#,###")
        End If
        ' "현금(통장입금)" only ticks chkTong. Unlisted values leave the payment options as they were.
        Select Case SunapGubun
            Case "현금"
                optCash.Checked = True
            Case "현금(통장입금)"
                chkTong.Checked = True
            Case "카드"
                optCard.Checked = True
            Case "대체"
                optSunap1.Checked = True
        End Select
        ' When no processing user is given, the current user's name is shown.
        If CheoriUser = "" Then CheoriUser = userNameSeek(CurrentUser.ID)
        txtCheroriUser.Text = CheoriUser
    End Sub
    ''' <summary>
    ''' Fills cmbGubun from the other-code table, or cmbKwange from a fixed list. Both lists start
    ''' each item with a two-character code, which Save reads with Strings.Left(…, 2).
    ''' </summary>
    Private Sub ComboSet(Gubun As String, Optional inGubun As String = "")
        Dim KichoLib As Object = DllReflection("pelnodexKicho.dll", "clsKicho")
        Dim KichoUser As clsVarSetup.userRecord = Nothing
        Dim Query As String = ""
        Dim dt As DataTable

        KichoUser.ID = CurrentUser.ID

        Select Case Gubun
            Case "입금구분"
                ' Lists codes under group '50' but skips the group's own '00' row. Each item reads
                ' as the two-digit subcode, a space and the name, e.g. "01 name".
                Query = " SELECT MID(kt_code, 3, 2), kt_myung FROM kt "
                Query += " WHERE LEFT(kt_code, 2) = '50' "
                Query += " AND MID(kt_code, 3, 2) <> '00' "
                Query += " ORDER BY kt_code ASC   "
                dt = My_SELECT(myCon, Query, WSREC.DBDir)
                With cmbGubun
                    .Items.Clear()
                    If dt.Rows.Count > 0 Then
                        For i As Integer = 0 To dt.Rows.Count - 1
                            Dim dataR As DataRow = dt.Rows(i)
                            Dim code As String = CStr(dataR(0))
                            .Items.Add(code & " " & dataR(1))
                            ' The item whose subcode equals inGubun is selected; when none
                            ' matches, the first item is used.
                            If inGubun = code Then .SelectedIndex = i
                        Next
                        If .Items.Count > 0 AndAlso .SelectedIndex = -1 Then .SelectedIndex = 0
                    Else
                        If Msg("기초자료에 기타코드등록의 50번에 간식비영수증항목코드를 등록하세요.!!!" & vbNewLine & "지금 등록 하시겠습니까?", vbYesNo, 1, "") = DialogResult.Yes Then
                            ' If the read right is missing, Exit Select leaves the whole Select
                            ' Case, so in that branch the form stays open and dt is not cleared.
                            If Not authReadFromID(KichoUser, "기타코드등록", True) Then Exit Select
                            KichoLib.Kt(WSREC, myCon, "50", "Y", KichoUser)
                            KichoLib = Nothing
                        End If
                        ' With no item codes the dialog is closed after the prompt. The list is
                        ' not reloaded here.
                        Call Close()
                    End If
                End With
                dt = Nothing
            Case "관계"
                With cmbKwange
                    .Items.Clear()
                    ' Item order must match the Select Case in FirstSetting, which maps "01" to
                    ' index 0 through "07" to index 6.
                    .Items.AddRange({"01  본      인", "02  배  우  자", "03      자", "04  부      모", "05  기      타", "06  시설기관환자", "07  병원관계자"})
                End With
        End Select
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        If Save() Then Call Close()
    End Sub
    ''' <summary>
    ''' Returns False when validation or an authority check fails, and True once the record is
    ''' written. Exit Function returns the function's default False, not rtn.
    ''' </summary>
    Private Function Save() As Boolean
        Dim gRec As gcjRecord = Nothing
        Dim rtn As Boolean = True
        gRec = _depositRecord

        gRec.Gubun = "1"
        ' First two characters of the item text, i.e. the subcode that ComboSet put in front.
        gRec.InGubun = Strings.Left(cmbGubun.Text, 2)
        gRec.Dup = txtDup.Text

        If Trim(gRec.InGubun) = "" Then
            Call Msg("항목을 선택하세요.!!!", vbOKOnly, 1, "")
            Call cmbGubun.Focus()
            rtn = False
            Exit Function
        End If
        If Trim(txtKumak.Text) = "" Then
            gRec.Kumak = 0
        Else
            ' CDbl accepts the thousands separators FirstSetting added, so "12,000" becomes 12000.
            gRec.Kumak = CDbl(txtKumak.Text)
        End If

        If gRec.Kumak = 0 Then
            Call Msg("입금할 금액을입력하세요,!!!", vbOKOnly, 1, "")
            Call txtKumak.Focus()
            rtn = False
            Exit Function
        End If

        gRec.Ymd = Format(Me.ProcessDateInput.Value, "yyyyMMdd")
        gRec.Chart = txtChart.Text
        ' Numeric charts are zero-padded to eight digits, e.g. "1234" becomes "00001234", the same
        ' form the Leave handler puts in the text box.
        If IsNumeric(gRec.Chart) Then gRec.Chart = Format(Val(gRec.Chart), "00000000")
        gRec.Kwange = Strings.Left(cmbKwange.Text, 2)
        gRec.bohoja = txtBohoja.Text
        gRec.SuName = Me.txtSuName.Text
        gRec.DateNow = Format(Date.Now, "yyyyMMddHHmmss")
        ' Unlike the check below, Num is passed here without parentheses, so a ByRef parameter can
        ' write to it.
        Call GcjNumSeek(gRec.Ymd, "1", gRec.Chart, gRec.Num, 0, False)

        ' Cash with the bank-deposit box gives "2", plain cash gives "1", card gives "3", and
        ' anything else, including optSunap1, gives "4".
        If optCash.Checked Then
            If chkTong.Checked Then
                gRec.SunapGubun = "2"
            Else
                gRec.SunapGubun = "1"
            End If
        ElseIf optCard.Checked Then
            gRec.SunapGubun = "3"
        Else
            gRec.SunapGubun = "4"
        End If

        ' The parentheses pass Num by value, so this lookup cannot overwrite it. When no record
        ' exists for this date, chart and the serial in txtDup, an insert needs the "i" right;
        ' otherwise an update needs "u". A failed check returns False before GcjmSave runs.
        If Not GcjNumSeek(gRec.Ymd, "1", gRec.Chart, (gRec.Num), Val(txtDup.Text), False) Then
            If Not AuthChk(CurrentUser, "간식비관리", "i", True) Then Return False
            Call Gcj_Insert_Query(gRec)
        Else
            If Not AuthChk(CurrentUser, "간식비관리", "u", True) Then Return False
            Call Gcj_Update_Query(gRec, True, False, False)
        End If
        Call GcjmSave(gRec, "")
        Return rtn
    End Function

    Private Sub cmbKwange_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbKwange.SelectedIndexChanged
        ' Relations "01" and "07" copy the patient name into the depositor box; every other choice
        ' empties it.
        If Strings.Left(cmbKwange.Text, 2) = "01" Or Strings.Left(cmbKwange.Text, 2) = "07" Then
            txtBohoja.Text = txtSuName.Text
        Else
            txtBohoja.Text = ""
        End If
    End Sub


    Private Sub cmbKwange_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbKwange.KeyDown
        If e.KeyCode = Keys.Enter Then modCommon.GubunAuto(cmbKwange, "")
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' Clears only the depositor, name and date; chart, serial, amount and item stay as they
        ' are.
        Call Clear()
        Call cmbKwange.Focus()
    End Sub
    Private Sub Clear()
        txtBohoja.Text = ""
        txtSuName.Text = ""
        Me.ProcessDateInput.Value = Nothing
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Call Close()
    End Sub

    ''' <summary>
    ''' This runs on leaving either the date or the chart and replaces txtDup with a fresh lookup
    ''' when the date or chart changed, so a serial that FirstSetting loaded stays while they do not.
    ''' </summary>
    Private Sub ProcessDateInput_Leave(sender As Object, e As EventArgs) Handles ProcessDateInput.Leave, txtChart.Leave
        ' Padding happens before the comparison, so a chart typed as "1234" is compared as
        ' "00001234".
        If IsNumeric(txtChart.Text) Then txtChart.Text = Format(Val(txtChart.Text), "00000000")
        If Format(Me.ProcessDateInput.Value, "yyyyMMdd") & txtChart.Text = DupKey Then Exit Sub
        Dim Dup As Integer
        Call DupQuery(Dup, Format(Me.ProcessDateInput.Value, "yyyyMMdd"), txtChart.Text, "1")
        Me.txtDup.Text = Format(Dup, "00000")
        DupKey = Format(Me.ProcessDateInput.Value, "yyyyMMdd") & txtChart.Text
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim gRec As gcjRecord = Nothing
        ' Needs the "d" right, then confirmation; any answer but OK stops here.
        If Not AuthChk(CurrentUser, "간식비관리", "d", True) Then Exit Sub

        If Msg("삭제하시겠습니까", vbOKCancel, 1, "") = DialogResult.OK = False Then Exit Sub
        gRec.Ymd = Format(Me.ProcessDateInput.Value, "yyyyMMdd")
        gRec.DateNow = Format(Date.Now, "yyyyMMddHHmmss")
        gRec.Chart = txtChart.Text
        If IsNumeric(gRec.Chart) Then gRec.Chart = Format(Val(gRec.Chart), "00000000")
        gRec.Dup = Val(txtDup.Text)
        gRec.Gubun = "1"

        ' Acts only if a record exists for this date, chart and serial. A second seek, with no
        ' serial and True as its last argument, then decides whether Gcjm_Update_Query also runs.
        ' The form closes whether or not a record was found.
        If GcjNumSeek(gRec.Ymd, gRec.Gubun, gRec.Chart, gRec.Num, gRec.Dup, False) Then
            Call Gcj_Update_Query(gRec, False, False, False)
            If Not GcjNumSeek(gRec.Ymd, gRec.Gubun, gRec.Chart, "", 0, True) Then
                Call Gcjm_Update_Query(gRec, False, False)
            End If
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' The bank-deposit box only counts together with cash in Save, so choosing transfer or card
    ''' unticks chkTong. Sender is late-bound; both handled controls have a Checked property.
    ''' </summary>
    Private Sub opt_CheckedChanged(sender As Object, e As EventArgs) Handles optSunap1.CheckedChanged, optCard.CheckedChanged
        If sender.Checked = True Then chkTong.Checked = False
    End Sub

    Private Sub frm간식비입금_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        cmbKwange.Focus()
    End Sub

    Private Sub DepositHeaderLabel_Click(sender As Object, e As EventArgs) Handles DepositHeaderLabel.Click
        ' Opens code registration for group "50" after a read-right check, then reloads cmbGubun.
        ' The reload passes no code, so the first item becomes selected, and an empty list closes
        ' the form.
        Dim KichoLib As Object = DllReflection("pelnodexKicho.dll", "clsKicho")
        Dim KichoUser As clsVarSetup.userRecord = Nothing
        KichoUser.ID = CurrentUser.ID
        If Not authReadFromID(KichoUser, "기타코드등록", True) Then Exit Sub
        KichoLib.Kt(WSREC, myCon, "50", "Y", KichoUser)
        Call ComboSet("입금구분")
        KichoLib = Nothing
    End Sub
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        ' The record is saved and the print right checked before anything prints; ReceiptPrint
        ' then closes the form.
        If Save() Then
            If AuthChk(CurrentUser, "간식비관리", "p", True) Then
                Call ReceiptPrint()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Prints landscape to the document's printer, or shows a preview when Preview is True.
    ''' StandardPrintController suppresses the printing progress dialog. The handler is detached
    ''' afterwards and the form closes in either case.
    ''' </summary>
    Private Sub ReceiptPrint(Optional Preview As Boolean = False)

        Dim PrintRec As New Printing.PrintDocument
        Dim preDlg As New PrintPreviewDialog
        PrintRec.DefaultPageSettings.Landscape = True

        AddHandler PrintRec.PrintPage, AddressOf PrintPage
        PrintRec.DocumentName = "Receipt"
        PrintRec.PrintController = New Printing.StandardPrintController

        If Preview Then
            preDlg.Document = PrintRec
            preDlg.ShowDialog()
        Else
            PrintRec.Print()
        End If
        RemoveHandler PrintRec.PrintPage, AddressOf PrintPage
        Me.Close()

    End Sub
    Private Sub PrintPage(sender As Object, e As Printing.PrintPageEventArgs)

        ' The first character of setup value 118 decides the copy count: blank or "2" adds a
        ' second copy shifted right by 50 units, so a page carries one or two receipts.
        Dim ChungGu As String = Strings.Left(WSREC.Setup118, 1)

        Call Print_DrawBase(e)
        If ChungGu = "" Or ChungGu = "2" Then
            Call Print_DrawBase(e, 50)
        End If
    End Sub

    ''' <summary>
    ''' Draws one receipt with its left edge at 6 + X. X = 0 gives the left copy, labelled "환자보관용",
    ''' and X = 50 gives the right copy, labelled "병원보관용".
    ''' </summary>
    Private Sub Print_DrawBase(e As Printing.PrintPageEventArgs, Optional X As Integer = 0)
        Dim clsPd As New cspDrawPrint.clsDrawPrint
        Dim infoR As ReceiptInfoRecord = Nothing

        Try
            Call clsPd.Set_Position(e, 100, 100, 0, 0)
            Dim Gubun As String

            If X = 0 Then
                Gubun = "환자보관용"
            Else
                Gubun = "병원보관용"
            End If

            Call clsPd.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Solid, Nothing)

            ' Outer box spans 6–44 across and 22–80 down. The lines below split it into rows 5
            ' units high from 22 to 67, and the vertical line at 15 separates labels from values.
            Call clsPd.myDrawBox(6 + X, 22, 44 + X, 80) 'Main테이블
            Call clsPd.myDrawBox(6 + X, 27, 44 + X, 27)
            Call clsPd.myDrawBox(6 + X, 32, 44 + X, 32)
            Call clsPd.myDrawBox(6 + X, 37, 44 + X, 37)
            Call clsPd.myDrawBox(6 + X, 42, 44 + X, 42)
            Call clsPd.myDrawBox(6 + X, 47, 44 + X, 47)
            Call clsPd.myDrawBox(6 + X, 52, 44 + X, 52)
            Call clsPd.myDrawBox(6 + X, 57, 44 + X, 57)
            Call clsPd.myDrawBox(6 + X, 62, 44 + X, 62)
            Call clsPd.myDrawBox(6 + X, 67, 44 + X, 67)

            Call clsPd.myDrawBox(15 + X, 22, 15 + X, 67)

            ' Cell from 32 to 37 across, rows 32–42, holds the "종별" and "성별" labels beside the
            ' type and name rows.
            Call clsPd.myDrawBox(32 + X, 32, 37 + X, 42) 'Main테이블 내부도선


            Call clsPd.Pen(Brushes.Black, 2, Drawing2D.DashStyle.Custom, {8, 8})

            ' The cutting line at 50 has no X offset, so both copies draw it in the same place,
            ' between them.
            Call clsPd.myDrawBox(50, 00, 50, 100)      '커팅라인

            ' Title uses the item name after the two-digit code, e.g. "01 name" gives "name"; with
            ' no name it falls back to "간식".
            Dim GubunName As String = Mid(Me.cmbGubun.Text, 3)?.Trim()
            If GubunName = "" Then GubunName = "간식"

            Call clsPd.Font("굴림", 20, FontStyle.Regular, GraphicsUnit.Point, 1, False)
            Call clsPd.myCelText($"{GubunName} 영수증", 6 + X, 10, 44 + X, 20, "c", 0, 0, Nothing, -1, False, 0.45)

            Call clsPd.Font("돋움", 12, FontStyle.Regular, GraphicsUnit.Point, 1, False)
            Call clsPd.myCelText(Gubun, 36 + X, 18, 44 + X, 22, "r", 0, 0, Nothing, -1, False, 0.45) '종류
            Call clsPd.myCelText("일 련 번 호", 6 + X, 22, 15 + X, 27, "c", 0, 0, Nothing, -1, False, 0.45) '일련번호
            Call clsPd.myCelText("차 트 번 호", 6 + X, 27, 15 + X, 32, "c", 0, 0, Nothing, -1, False, 0.45) '차트번호
            Call clsPd.myCelText("보 험 유 형", 6 + X, 32, 15 + X, 37, "c", 0, 0, Nothing, -1, False, 0.45) '보험유형

            Call clsPd.myCelText("성         명", 6 + X, 37, 15 + X, 42, "c", 0, 0, Nothing, -1, False, 0.45) '성명
            Call clsPd.myCelText("병         동", 6 + X, 42, 15 + X, 47, "c", 0, 0, Nothing, -1, False, 0.45) '병동
            Call clsPd.myCelText("입   금   액", 6 + X, 47, 15 + X, 52, "c", 0, 0, Nothing, -1, False, 0.45) '입금액
            Call clsPd.myCelText("영   수   인", 6 + X, 52, 15 + X, 57, "c", 0, 0, Nothing, -1, False, 0.45) '영수인
            Call clsPd.myCelText("환   불   액", 6 + X, 57, 15 + X, 62, "c", 0, 0, Nothing, -1, False, 0.45) '환불액
            Call clsPd.myCelText("환   수   인", 6 + X, 62, 15 + X, 67, "c", 0, 0, Nothing, -1, False, 0.45) '환수인
            Call clsPd.myCelText("종별", 32 + X, 32, 37 + X, 37, "c", 0, 0, Nothing, -1, False, 0.45) '종별
            Call clsPd.myCelText("성별", 32 + X, 37, 37 + X, 42, "c", 0, 0, Nothing, -1, False, 0.45)
            Call clsPd.myCelText("영수인·환수인이 없는 영수증은 인정되지" & vbNewLine & "않습니다.", 6 + X, 70, 44 + X, 80, "L", 57, 0, Nothing, -1, False, 0.45)
            Call clsPd.myCelText(WKSREC(1).SangHo, 6 + X, 82, 44 + X, 84, "c", 0, 0, Nothing, -1, False, 0.45)


            Call ReceiptInfoSet(infoR)
            Call clsPd.myCelText(infoR.Dup, 15 + X, 22, 44 + X, 27, "L", 0, 0, Nothing, -1, False, 0.45) '일련번호
            Call clsPd.myCelText(infoR.Chart, 15 + X, 27, 44 + X, 32, "L", 0, 0, Nothing, -1, False, 0.45)
            Call clsPd.myCelText(infoR.Yuhyung, 15 + X, 32, 32 + X, 37, "L", 0, 0, Nothing, -1, False, 0.45)
            Call clsPd.myCelText(infoR.SuName, 15 + X, 37, 32 + X, 42, "L", 0, 0, Nothing, -1, False, 0.45)
            Call clsPd.myCelText(infoR.Dong, 15 + X, 42, 44 + X, 47, "L", 0, 0, Nothing, -1, False, 0.45)
            ' Positive amounts go in the deposit row, with the depositor as receiver. Zero or
            ' negative amounts go in the refund rows. A non-numeric amount prints in neither.
            If IsNumeric(txtKumak.Text) Then
                If CSng(txtKumak.Text) > 0 Then
                    Call clsPd.myCelText(modFENBETRA.FormatNumber(CDbl(txtKumak.Text)), 15 + X, 47, 44 + X, 52, "r", 0, 0, Nothing, -1, False, 0.45)
                    Call clsPd.myCelText(Trim(txtBohoja.Text), 15 + X, 52, 44 + X, 57, "L", 0, 0, Nothing, -1, False, 0.45)
                Else
                    Call clsPd.myCelText(modFENBETRA.FormatNumber(CDbl(txtKumak.Text)), 15 + X, 57, 44 + X, 62, "r", 0, 0, Nothing, -1, False, 0.45)
                    Call clsPd.myCelText(Trim(txtBohoja.Text), 15 + X, 62, 44 + X, 67, "L", 0, 0, Nothing, -1, False, 0.45)
                End If
            End If
            Call clsPd.myCelText(infoR.Jongbl, 37 + X, 32, 44 + X, 37, "L", 0, 0, Nothing, -1, False, 0.45)
            Call clsPd.myCelText(infoR.Sex, 37 + X, 37, 44 + X, 42, "L", 0, 0, Nothing, -1, False, 0.45)
            Call clsPd.myCelText($"발 행 일 자 : {Format(ProcessDateInput.Value, "yyyy년 MM월 dd일")}", 6 + X, 68, 44 + X, 74, "L", 57, 0, Nothing, -1, False, 0.45)

        Catch ex As Exception
            ' A drawing error is logged, and the copy is left partly drawn instead of stopping the
            ' print.
            Call ErrLog2("간식입금 영수증 그리기 관련 - " & ex.Message, True)
        End Try
        clsPd = Nothing
    End Sub
    ''' <summary>
    ''' Values for the receipt's value cells, all held as display text.
    ''' </summary>
    Private Structure ReceiptInfoRecord
        Dim Chart As String
        Dim SuName As String
        Dim Yuhyung As String
        Dim Jongbl As String
        Dim Dong As String
        Dim Sex As String
        Dim Dup As String
    End Structure

    ''' <summary>
    ''' Patient details come from _depositRecord's chart and admission date, not from the form's
    ''' chart box. Only the first matching row with ch_jabo = 0 is used; when none matches, only
    ''' Chart and Dup are set.
    ''' </summary>
    Private Sub ReceiptInfoSet(ByRef infoR As ReceiptInfoRecord)
        infoR.Chart = _depositRecord.Chart
        Dim dt As DataTable
        Dim IbYmd As String = Replace(_depositRecord.IbYmd, "-", "")
        Dim Query As String = " SELECT it_bscode, it_suname, ch_yuhyung, ch_etc2, it_sex FROM it, ich "
        Query += " WHERE it_chart = ch_chart "
        Query += " AND it_ibymd =  ch_ibymd "
        ' Backslashes and single quotes are each doubled before the values go into the SQL string.
        Query += " AND it_chart = '" & Replace(Replace(infoR.Chart, "\", "\\"), "'", "''") & "' "
        Query += " AND it_ibymd = '" & Replace(Replace(IbYmd, "\", "\\"), "'", "''") & "' "
        Query += " AND ch_jabo = 0 "

        dt = My_SELECT(myCon, Query, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                If Trim(CStr(.Item("it_bscode") & "")) <> "" Then
                    ' Ward is the first three characters of it_bscode plus " 병 동"; a blank code
                    ' leaves it unset.
                    infoR.Dong = Strings.Left(CStr(.Item("it_bscode") & ""), 3) & " 병 동"
                End If
                infoR.SuName = Trim(CStr(.Item("it_suname") & ""))
                Dim Yuhyung As String = Trim(CStr(.Item("ch_yuhyung") & ""))
                ' Unlisted insurance or category codes leave the field unset.
                Select Case Yuhyung
                    Case "04" : infoR.Yuhyung = "보       험"
                    Case "05" : infoR.Yuhyung = "의 료 급 여"
                    Case "06" : infoR.Yuhyung = "일       반"
                    Case "07" : infoR.Yuhyung = "자       보"
                    Case "08" : infoR.Yuhyung = "산       재"
                    Case "09" : infoR.Yuhyung = "보  험 100%"
                End Select
                Dim Etc2 As String = Trim(CStr(.Item("ch_etc2") & ""))
                Select Case Etc2
                    Case "1" : infoR.Jongbl = "1종"
                    Case "2" : infoR.Jongbl = "2종"
                    Case "4" : infoR.Jongbl = "행려"
                    Case "7" : infoR.Jongbl = "2종장애"
                    Case "9" : infoR.Jongbl = "노숙자및외국인"
                End Select
                Select Case UCase(CStr(.Item("it_sex") & ""))
                    Case "M" : infoR.Sex = "남"
                    Case "F" : infoR.Sex = "여"
                    Case Else : infoR.Sex = ""
                End Select
            End With
        End If

        ' The serial comes from the text box, the same value Save used.
        infoR.Dup = Trim(txtDup.Text)
    End Sub

End Class
