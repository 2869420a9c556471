Imports System.Reflection
Imports FarPoint.Win.Spread
Imports mimeVia

''' <summary>
''' The deposit dialog J14-J17, opened from the main form (입금하기 for a new deposit, a double click on
''' the deposit list to edit one) on resident 00000001 김철수 (ward 101, bed 101010101) on 20260310.
''' </summary>
Public Class DepositTests
    Inherits TestDb

    ''' <summary>
    ''' Day of every seeded and queried row; it matches the date the constructor sets on the main
    ''' form.
    ''' </summary>
    Private Const Day As String = "20260310"
    Private ReadOnly Main As frmFENBETRAMain

    Public Sub New()
        pelnodexModCommon.modCommon.BasePath = AppDomain.CurrentDomain.BaseDirectory
        Main = New frmFENBETRAMain
        Main.Show()
        Main.dtiYmd.Value = #3/10/2026#
        Pump()
        ' Opens resident 00000001 from the main grid so that every test starts with that resident
        ' loaded; the assert stops a test early if the row order differs.
        DoubleClick(Main.sprData, 0, 2)
        Assert.Equal("00000001", Main.txtChart.Text)
    End Sub

    ''' <summary>The actions run inside the dialog's message loop; what they read is checked after it closes.</summary>
    Private Shared Sub InDeposit(Act As Action(Of SnackFeeDepositForm))
        ' The action runs while the deposit dialog is modal. If the action leaves the form open it
        ' is closed, so the click that opened it returns; it is skipped when a save or delete has
        ' already closed or disposed the form.
        InDialog(Function(f) TypeOf f Is SnackFeeDepositForm,
                 Sub(f)
                     Act(DirectCast(f, SnackFeeDepositForm))
                     If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                 End Sub)
    End Sub

    ''' <summary>Edits the categories (kt group 50) in the code editor, saves and closes it.</summary>
    Private Shared Sub InEditor(Edit As Action(Of DataGridViewRowCollection))
        ' The editor is found by the title clsKicho.Kt builds from its group, "기타코드등록 - 50".
        ' Single fails unless there is exactly one grid and one 저장 button. Saving reloads the grid
        ' before Close ends its ShowDialog.
        InDialog(Function(f) f.Text = "기타코드등록 - 50",
                 Sub(f)
                     Edit(f.Controls.OfType(Of DataGridView).Single().Rows)
                     ' Kt's save checks the insert/update right and, when rows were removed, the
                     ' delete right too. It then replaces each grid row and deletes each original
                     ' code that is no longer in the grid.
                     f.Controls.OfType(Of Button).Single(Function(b) b.Text = "저장").PerformClick()
                     f.Close()
                 End Sub)
    End Sub

    ''' <summary>Sends the grid what a mouse double-click on a cell sends.</summary>
    Private Shared Sub DoubleClick(Spr As FpSpread, Row As Integer, Col As Integer)
        Dim r = Spr.GetCellRectangle(0, 0, Row, Col)
        Dim e As New MouseEventArgs(MouseButtons.Left, 2, r.X + 3, r.Y + 3, 0)
        For Each Name In {"OnMouseDown", "OnMouseDoubleClick"}
            GetType(FpSpread).GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Spr, {e})
        Next
        Pump()
    End Sub

    Private Shared Sub Raise(c As Control, Name As String)
        ' The method is looked up on Control, so any control works, but only for On* methods
        ' taking plain EventArgs such as OnLeave and OnClick.
        GetType(Control).GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Sub NewDeposit(Act As Action(Of SnackFeeDepositForm))
        ' The action is armed before the click, because the click does not return until the dialog
        ' closes.
        InDeposit(Act)
        Main.cmdIbKum.PerformClick()
        Pump()
    End Sub

    Private Sub EditDeposit(Row As Integer, Act As Action(Of SnackFeeDepositForm))
        InDeposit(Act)
        ' Column 1 of the deposit list holds the serial; a double click there opens that row's
        ' deposit for editing.
        DoubleClick(Main.IbKumSheet, Row, 1)
    End Sub

    Private Shared Function Lines() As String
        ' CONCAT_WS skips NULLs but keeps empty strings, so "2:1:5000:01:::1:0" shows empty kwange
        ' and bohoja fields; the lines are joined by spaces in serial order.
        Return String.Join(" ", Rows("SELECT CONCAT_WS(':', gcj_dup, gcj_num, gcj_kumak, gcj_ingubun, gcj_kwange, gcj_bohoja, gcj_sunapgubun, gcj_dc) FROM gcj " &
                                     "WHERE gcj_chart = '00000001' AND gcj_gubun = '1' AND gcj_ymd = '" & Day & "' ORDER BY gcj_dup").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
    End Function

    Private Shared Function Header() As String
        ' The day's single gcjm header for the resident; its last field, dc, is what J16 checks.
        Return Scalar("SELECT CONCAT_WS(':', gcjm_num, gcjm_ibymd, gcjm_bscode, gcjm_suname, gcjm_dc) FROM gcjm WHERE gcjm_chart = '00000001' AND gcjm_gubun = '1' AND gcjm_ymd = '" & Day & "'")
    End Function

    Private Sub Seed(ParamArray Deposits As Integer())
        For i = 0 To Deposits.Length - 1
            ' Serials run 1..n in the order given, all under receipt number 1, with category 01,
            ' kwange 03 and sunapgubun 1. For example, Seed(30000, 5000) writes serial 1 at 30000
            ' and serial 2 at 5000.
            Exec("INSERT INTO gcj (gcj_chart, gcj_ibymd, gcj_gubun, gcj_ymd, gcj_num, gcj_dup, gcj_kumak, gcj_ingubun, gcj_kwange, gcj_bohoja, gcj_suname, gcj_sunapgubun, gcj_indate) " &
                 $"VALUES ('00000001', '20260101', '1', '{Day}', '1', {i + 1}, {Deposits(i)}, '01', '03', '김아들', '김철수', '1', '20260310090000')")
        Next
        Exec($"INSERT INTO gcjm (gcjm_ymd, gcjm_gubun, gcjm_num, gcjm_chart, gcjm_ibymd, gcjm_bscode, gcjm_suname) VALUES ('{Day}', '1', '1', '00000001', '20260101', '101010101', '김철수')")
        DoubleClick(Main.sprData, 0, 2) ' opens the resident again, so the list shows them
    End Sub

    <Fact>
    Public Sub J14_NewDepositSavesLineAndHeaderAndShowsInList()
        Dim Shown As String() = Nothing, BalanceAtClose As String = Nothing
        NewDeposit(Sub(d)
                       Shown = {d.txtDup.Text, d.txtChart.Text, d.txtSuName.Text, d.cmbGubun.Text, d.txtCheroriUser.Text}
                       AddHandler d.FormClosed, Sub() BalanceAtClose = Main.txtCsum.Text
                       d.cmbGubun.SelectedIndex = 1
                       d.cmbKwange.SelectedIndex = 2
                       d.txtBohoja.Text = "김아들"
                       d.txtKumak.Text = "30000"
                       d.optCard.Checked = True
                       ' The expected line "1:1:30000:02:03:김아들:3:0" ties cmbGubun index 1 to
                       ' category 02, cmbKwange index 2 to 03, and optCard to sunapgubun 3.
                       d.cmdSave.PerformClick()
                   End Sub)
        Assert.Equal({"00001", "00000001", "김철수", "01 간식", "관리자"}, Shown)
        ' Closing the dialog refreshes the open main form's current balance.
        Assert.Equal("30,000", BalanceAtClose)
        Assert.Equal("1:1:30000:02:03:김아들:3:0", Lines())
        Assert.Equal("1:20260101:101010101:김철수:0", Header())
        ' Row 0 of the deposit list, columns 1-4: serial, category, amount, guardian.
        Assert.Equal({"00001", "02 음료", "30,000", "김아들"}, Enumerable.Range(1, 4).Select(Function(c) Main.IbKumSheet.ActiveSheet.Cells(0, c).Text))
        Assert.True(Main.Enabled)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub J14_EditUpdatesItsSerialEvenAfterLeavingTheDateAndANewOneTakesTheNext()
        Seed(30000)
        Dim Shown As String() = Nothing, NewDup As String = Nothing
        EditDeposit(0, Sub(d)
                           ' OnLeave on the date input is raised before anything is read, so the
                           ' serial must survive the date being left.
                           Raise(d.ProcessDateInput, "OnLeave")
                           Shown = {d.txtDup.Text, d.txtKumak.Text, Strings.Left(d.cmbKwange.Text, 2), d.txtBohoja.Text}
                           d.txtKumak.Text = "35000"
                           d.cmdSave.PerformClick()
                       End Sub)
        Assert.Equal({"00001", "30,000", "03", "김아들"}, Shown)
        ' The amount is updated in place: still serial 1, with no second line.
        Assert.Equal("1:1:35000:01:03:김아들:1:0", Lines())
        NewDeposit(Sub(d)
                       NewDup = d.txtDup.Text
                       d.txtKumak.Text = "5000"
                       d.cmdSave.PerformClick()
                   End Sub)
        ' A new deposit takes 00002, one past the seeded serial.
        Assert.Equal("00002", NewDup)
        Assert.Equal("1:1:35000:01:03:김아들:1:0 2:1:5000:01:::1:0", Lines())
    End Sub

    <Fact>
    Public Sub J14_AmountZeroOrNoCategoryIsRefusedAndTheDialogStays()
        Dim StillOpen As Boolean
        NewDeposit(Sub(d)
                       d.txtKumak.Text = "0"
                       d.cmdSave.PerformClick()
                       Pump()
                       ' The print button is expected to refuse the zero amount as well; Pump lets
                       ' each refusal message be handled before the next step.
                       d.cmdPrint.PerformClick()
                       Pump()
                       StillOpen = d.Visible
                   End Sub)
        Assert.True(StillOpen)
        Assert.Equal(2, Messages.Count) ' the refusal, once for 저장 and once for 출력
        ' No category, and the prompt's Yes meets a user without the right to edit them: the dialog
        ' opens with an empty category.
        Exec("DELETE FROM kt WHERE kt_code LIKE '50%' AND kt_code <> '5000'")
        Exec("DELETE FROM pel_auth WHERE auth_program = '기타코드등록'")
        Answer = DialogResult.Yes
        StillOpen = False
        Try
            NewDeposit(Sub(d)
                           d.txtKumak.Text = "3000"
                           d.cmdSave.PerformClick()
                           Pump()
                           StillOpen = d.Visible
                       End Sub)
        Finally
            ' The right is restored in Finally, so even a failing NewDeposit leaves the admin user
            ' able to edit categories.
            Exec("INSERT INTO pel_auth (auth_user, auth_program, auth_rights) VALUES ('admin', '기타코드등록', 'siud')")
        End Try
        Assert.True(StillOpen)
        ' Messages accumulates over the test: the earlier 2 plus these 3.
        Assert.Equal(5, Messages.Count) ' the prompt, the missing right and the refusal
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM gcj"))
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM gcjm"))
    End Sub

    <Fact>
    Public Sub J15_PrintSavesAndPrintsTheReceipt()
        ' PDFs last written before Start are skipped; the one-second margin also admits a file
        ' stamped just before the click.
        Dim Start = Date.Now.AddSeconds(-1)
        NewDeposit(Sub(d)
                       d.cmbKwange.SelectedIndex = 0
                       d.txtKumak.Text = "15000"
                       d.cmdPrint.PerformClick()
                   End Sub)
        Assert.Equal("1:1:15000:01:01:김철수:1:0", Lines())
        ' CUPS-PDF writes the job to ~/PDF; other jobs may land there too, so the receipt is found by its text.
        Dim Text As String = ""
        ' Polls up to 60 times, 250 ms apart (about 15 seconds), for the receipt to appear.
        For i = 1 To 60
            For Each Pdf In IO.Directory.GetFiles(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF"), "*.pdf")
                If IO.File.GetLastWriteTime(Pdf) < Start Then Continue For
                Using p = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("pdftotext", $"""{Pdf}"" -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    ' The output is read to the end before WaitForExit, so a full stdout pipe
                    ' cannot stall pdftotext.
                    Dim t = p.StandardOutput.ReadToEnd()
                    p.WaitForExit()
                    If t.Contains("00000001") AndAlso t.Contains("15,000") Then Text = t
                End Using
                If Text <> "" Then IO.File.Delete(Pdf) : Exit For
            Next
            If Text <> "" Then Exit For
            Threading.Thread.Sleep(250)
        Next
        For Each Part In {"간식 영수증", "환자보관용", "병원보관용", "김철수", "101 병 동", "15,000", "00001"}
            Assert.Contains(Part, Text)
        Next
    End Sub

    <Fact>
    Public Sub J16_CancelMarksTheLineAndTheHeaderOnlyWhenNoneIsLeft()
        Seed(30000, 5000)
        ' The list shows the newest first: row 0 is serial 2.
        EditDeposit(0, Sub(d) d.cmdDelete.PerformClick())
        ' Cancelling serial 2 sets only its dc to 1. The header stays 0 while serial 1 is still
        ' live, and the list is expected to drop the cancelled line, leaving 00001 in row 0.
        Assert.Equal("1:1:30000:01:03:김아들:1:0 2:1:5000:01:03:김아들:1:1", Lines())
        Assert.EndsWith(":0", Header())
        Assert.Equal("00001", Main.IbKumSheet.ActiveSheet.Cells(0, 1).Text)
        EditDeposit(0, Sub(d) d.cmdDelete.PerformClick())
        Assert.Equal("1:1:30000:01:03:김아들:1:1 2:1:5000:01:03:김아들:1:1", Lines())
        Assert.EndsWith(":1", Header())
    End Sub

    <Fact>
    Public Sub J17_CategoriesAddedInTheEditorShowInTheCombo()
        ' Removes every group-50 row, the group's own 5000 row included.
        Exec("DELETE FROM kt WHERE kt_code LIKE '50%'")
        ' With no category the prompt opens the editor; the dialog itself does not open.
        Answer = DialogResult.Yes
        ' The editor is armed before the click. Kt stores group & code, so 01 is saved as 5001.
        InEditor(Sub(r) r.Add("01", "간식"))
        Main.cmdIbKum.PerformClick()
        Pump()
        ' After the editor closes, the deposit dialog is expected not to open and the main form to
        ' be usable again.
        Assert.True(Main.Enabled)
        Assert.Empty(Application.OpenForms.OfType(Of SnackFeeDepositForm))
        Dim Items As String() = Nothing, Saved As String = Nothing
        NewDeposit(Sub(d)
                       InEditor(Sub(r) r.Add("02", "음료"))
                       ' The header label click is expected to reload the categories, so the combo
                       ' picks up 02 음료 added just before.
                       Raise(d.DepositHeaderLabel, "OnClick")
                       Items = d.cmbGubun.Items.Cast(Of Object).Select(Function(x) x.ToString()).ToArray()
                       Saved = String.Join(" ", Rows("SELECT CONCAT(kt_code, ':', kt_myung) FROM kt ORDER BY kt_code").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
                       ' Removing every category closes the dialog after the prompt (answered No).
                       Answer = DialogResult.No
                       ' Clearing the grid makes every original code a removal with nothing to
                       ' replace, so Kt deletes them all.
                       InEditor(Sub(r) r.Clear())
                       Raise(d.DepositHeaderLabel, "OnClick")
                   End Sub)
        Assert.Equal({"01 간식", "02 음료"}, Items)
        ' 5000 is absent because it was deleted at the start of the test and the editor never adds
        ' it.
        Assert.Equal("5001:간식 5002:음료", Saved)
        Assert.Empty(Application.OpenForms.OfType(Of SnackFeeDepositForm))
        Assert.True(Main.Enabled)
    End Sub
End Class
