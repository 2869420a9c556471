Imports System.Reflection
Imports FarPoint.Win.Spread
Imports mimeVia
Imports mimeVia.modFENBETRA
Imports pelnodexModCommon.modCommon

''' <summary>
''' The main form's jobs J3-J12, driven as a user drives them: the date, clicks and keys on the grids
''' (through the grid's own mouse and key handling), the buttons; then the screen and gcj/gcjm are read.
''' The working date is 2026-12-14 (a Monday); chart 00000001 has a deposit of 50,000 on 12-01,
''' items of 2,200 on 12-10 with a memo, and on 12-14 a deposit of 10,000 and one item of 500.
''' </summary>
Public Class MainFormTests
    Inherits TestDb

    ''' <summary>
    ''' The fixed working date that Open puts on the form; the SQL literals below ('20261214',
    ''' '20261210') spell the same days, so moving this date means changing those strings too.
    ''' </summary>
    Private ReadOnly Day As New Date(2026, 12, 14)
    ''' <summary>
    ''' The form under test, built anew by Open in each fact; Dispose only drops this reference.
    ''' </summary>
    Private F As frmFENBETRAMain

    Public Sub New()
        ' Adds item codes 4 to 8, each differing from a usable code in one date column. Code 5 has
        ' a stop date (20261201) before the working day, 6 ended on 20261130, and 7 starts on
        ' 20270101, so none of these three is in use. Code 8's stop date 20261231 lies after the
        ' working day, so CodeDateRules and the 코드별 tab still expect it.
        Exec("INSERT INTO gsm (gsm_code, gsm_gubun, gsm_symd, gsm_eymd, gsm_jungji, gsm_myung, gsm_su, gsm_danga) VALUES " &
             "('00000004', '02', '20260101', '', '', '초코우유', 1, 1500)," &
             "('00000005', '01', '20260101', '', '20261201', '중지과자', 1, 700)," &
             "('00000006', '01', '20260101', '20261130', '', '끝난과자', 1, 800)," &
             "('00000007', '01', '20270101', '', '', '새과자', 1, 900)," &
             "('00000008', '01', '20260101', '', '20261231', '곧중지', 1, 600)")
        ' Rows with gcj_gubun '1' carry only an amount (the deposits). Rows with '2' carry code,
        ' quantity, price and amount, where amount = quantity × price (2 × 500 = 1,000). The two
        ' 12-10 item lines share gcj_num 1 and are told apart by gcj_dup 1 and 2. The balance
        ' checks rest on these rows: 50,000 − 2,200 = 47,800 before the 14th.
        Exec("INSERT INTO gcj (gcj_chart, gcj_ibymd, gcj_gubun, gcj_ymd, gcj_num, gcj_dup, gcj_code, gcj_myung, gcj_codegubun, gcj_su, gcj_danga, gcj_kumak, gcj_ingubun, gcj_sunapgubun, gcj_kwange, gcj_bohoja, gcj_indate, gcj_inuser) VALUES " &
             "('00000001', '20260101', '1', '20261201', '1', 1, '', '', '', 0, 0, 50000, '01', '1', '03', '김아들', '20261201090000', 'admin')," &
             "('00000001', '20260101', '2', '20261210', '1', 1, '00000001', '초코파이', '01', 2, 500, 1000, '', '', '', '', '20261210090000', 'admin')," &
             "('00000001', '20260101', '2', '20261210', '1', 2, '00000002', '우유', '02', 1, 1200, 1200, '', '', '', '', '20261210090000', 'admin')," &
             "('00000001', '20260101', '1', '20261214', '1', 1, '', '', '', 0, 0, 10000, '01', '1', '03', '김아들', '20261214090000', 'admin')," &
             "('00000001', '20260101', '2', '20261214', '1', 1, '00000001', '초코파이', '01', 1, 500, 500, '', '', '', '', '20261214090000', 'admin')")
        ' One gcjm row per chart, day and gcj_gubun. The 12-10 row holds the memo J5 reads back.
        ' J11 expects exactly the two 12-14 rows to be marked, and none of the earlier ones.
        Exec("INSERT INTO gcjm (gcjm_ymd, gcjm_gubun, gcjm_num, gcjm_chart, gcjm_ibymd, gcjm_suname, gcjm_sex, gcjm_nai, gcjm_birthday, gcjm_bscode, gcjm_chamgo, gcjm_indate) VALUES " &
             "('20261201', '1', '1', '00000001', '20260101', '김철수', 'M', '86', '19400105', '101010101', '', '20261201090000')," &
             "('20261210', '2', '1', '00000001', '20260101', '김철수', 'M', '86', '19400105', '101010101', '과자 좋아함', '20261210090000')," &
             "('20261214', '1', '1', '00000001', '20260101', '김철수', 'M', '86', '19400105', '101010101', '', '20261214090000')," &
             "('20261214', '2', '1', '00000001', '20260101', '김철수', 'M', '86', '19400105', '101010101', '', '20261214090000')")
    End Sub

    ' ---------- driving the form ----------

    Private Sub Open()
        F = New frmFENBETRAMain
        F.Show()
        ' The form is shown and pumped before the date is set, so the date change is handled by a
        ' form that has already loaded.
        Pump(10)
        F.dtiYmd.Value = Day
        Pump()
    End Sub

    ''' <summary>
    ''' Calls a method by name, including a non-public one such as a grid's OnMouseDown. GetMethod
    ''' does not return private members that are declared on base types, so the loop asks each type
    ''' in turn with DeclaredOnly. The first declaration found, the one nearest the runtime type, is
    ''' the one invoked.
    ''' </summary>
    Private Shared Sub Invoke(Target As Object, Name As String, ParamArray Args() As Object)
        Dim t As Type = Target.GetType()
        Do
            Dim m = t.GetMethod(Name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            If m IsNot Nothing Then m.Invoke(Target, Args) : Return
            ' If no type declares the name, the walk goes past Object to Nothing, and the next
            ' GetMethod call throws.
            t = t.BaseType
        Loop
    End Sub

    ''' <summary>A mouse click (or double click) on a cell, or on a column header when Row is -1.</summary>
    Private Shared Sub Click(S As FpSpread, Row As Integer, Col As Integer, Optional Button As MouseButtons = MouseButtons.Left, Optional Twice As Boolean = False)
        ' Row −1 targets the column header. Otherwise the cell rectangle is taken in viewport 0,
        ' 0, so only cells in the first viewport can be hit.
        Dim R = If(Row < 0, S.GetColumnHeaderCellRectangle(0, Col), S.GetCellRectangle(0, 0, Row, Col))
        ' The point is the rectangle's centre: a cell at X 100 with width 60 is clicked at x 130.
        ' Down, up and, for a double click, the double-click event follow the order Windows sends
        ' them in.
        Dim e As New MouseEventArgs(Button, If(Twice, 2, 1), R.X + R.Width \ 2, R.Y + R.Height \ 2, 0)
        Invoke(S, "OnMouseDown", e)
        Invoke(S, "OnMouseUp", e)
        If Twice Then Invoke(S, "OnMouseDoubleClick", e)
        Pump()
    End Sub

    ''' <summary>A click on the sheet tab Index of the grid.</summary>
    Private Shared Sub ClickTab(S As FpSpread, Index As Integer)
        ' HitTest is private. It takes a point and two ByRef integers; reflection copies the ByRef
        ' results back into the argument array, so a(2) holds the tab index after each call.
        Dim hit = S.GetType().GetMethod("HitTest", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' Scans a band 40 pixels high at the bottom of the grid, where the tabs are drawn, from
        ' the bottom up in 2-pixel rows and 4-pixel columns. The first point that hits the wanted
        ' tab is pressed. With a client height of 500, y runs from 498 down to 460.
        For y = S.ClientSize.Height - 2 To S.ClientSize.Height - 40 Step -2
            For x = 2 To S.ClientSize.Width - 2 Step 4
                Dim a() As Object = {New Point(x, y), 0, 0}
                If hit.Invoke(S, a).ToString() = "Tabs" AndAlso CInt(a(2)) = Index Then
                    Dim e As New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)
                    Invoke(S, "OnMouseDown", e)
                    Pump()
                    Return
                End If
            Next
        Next
        ' Reached when no point in the band hits that tab index, for example when the grid is too
        ' narrow to draw it.
        Throw New Exception("no tab " & Index)
    End Sub

    Private Shared Sub Key(C As Control, K As Keys)
        ' Only KeyDown is raised; no KeyPress or KeyUp follows.
        Invoke(C, "OnKeyDown", New KeyEventArgs(K))
        Pump()
    End Sub

    ''' <summary>Types Text into the active cell of the grid and presses Enter.</summary>
    Private Shared Sub Type(S As FpSpread, Row As Integer, Col As Integer, Text As String)
        S.ActiveSheet.SetActiveCell(Row, Col)
        ' The first character, sent as a key press, starts editing the cell so that an
        ' EditingControl exists. An empty Text throws here at Text(0).
        Invoke(S, "OnKeyPress", New KeyPressEventArgs(Text(0)))
        ' The whole text then replaces what the first key press typed, so that character is not
        ' doubled.
        S.EditingControl.Text = Text
        ' Enter goes through ProcessDialogKey, as a user's Enter would, so the grid commits the
        ' edit and runs its end-of-edit handling.
        Invoke(S, "ProcessDialogKey", Keys.Enter)
        Pump()
    End Sub

    Private Function Cell(S As FpSpread, Row As Integer, Col As Integer) As String
        ' Reads the formatted text, so amounts compare with separators, e.g. "1,200" and not 1200.
        Return S.ActiveSheet.Cells(Row, Col).Text
    End Function

    Private Function EntryRow(Row As Integer) As String
        ' Joins entry columns 0 to 4 (code, name, quantity, price, amount) with "|", as in
        ' "00000002|우유|1|1,200|1,200".
        Return String.Join("|", Enumerable.Range(0, 5).Select(Function(c) Cell(F.EntrySheet, Row, c)))
    End Function

    ''' <summary>Turns the completed-patient check on, with Chart completed ("U") from 12-01.</summary>
    Private Shared Sub CompletedCheckOn(Chart As String)
        ' The upsert keeps a single setting row even if this runs twice. The status row starts
        ' 20261201, before the working day, so the chart counts as completed on it.
        Exec("INSERT INTO pel_setting (setting_key, setting_value) VALUES ('간식비.완료환자체크', 'Y') ON DUPLICATE KEY UPDATE setting_value = 'Y'")
        Exec("INSERT INTO pel_pstatus (ps_chart, ps_kind, ps_symd, ps_flag) VALUES ('" & Chart & "', '1', '20261201', 'U')")
        ' Load runs after both writes, so whatever it reads already includes them.
        BaseListR.Load()
    End Sub

    Private Shared Sub CompletedCheckOff()
        ' Only the setting is removed; the pel_pstatus row stays in place for the rest of that
        ' fact.
        Exec("DELETE FROM pel_setting WHERE setting_key = '간식비.완료환자체크'")
        BaseListR.Load()
    End Sub

    Private Sub OpenChart(Row As Integer)
        ' Column 3 of the resident list is the name column, per J4's "unit|chart|name|sex|age"
        ' order for columns 1 to 5.
        Click(F.sprData, Row, 3, Twice:=True)
    End Sub

    Public Overrides Sub Dispose()
        F = Nothing
        MyBase.Dispose()
    End Sub

    ' ---------- J3-J12 ----------

    <Fact>
    Public Sub J3_WorkingDateAndCalendar()
        Open()
        OpenChart(0)
        With F.sprCal.ActiveSheet
            ' December 2026 starts on a Tuesday: day 1 in column 2, the 5th (Saturday) blue, the 6th (Sunday)
            ' and the 25th (holiday) red, the 14th shaded; the totals of the open chart under each day.
            Assert.Equal("1", .Cells(0, 2).Text)
            ' The calendar uses three rows per week: day numbers, then deposits, then items. Here
            ' row 1 under day 1 holds the 50,000 deposit. Week two starts at row 3, where (3,0) is
            ' Sunday the 6th, and week three starts at row 6.
            Assert.Equal("50,000", .Cells(1, 2).Text)
            Assert.Equal(Color.Blue, .Cells(0, 6).ForeColor)
            Assert.Equal(Color.Red, .Cells(3, 0).ForeColor)
            Assert.Equal("25", .Cells(9, 5).Text)
            Assert.Equal(Color.Red, .Cells(9, 5).ForeColor)
            ' Row 5 is week two's item row. Column 4 is Thursday the 10th, and 1,000 + 1,200 =
            ' 2,200.
            Assert.Equal("2,200", .Cells(5, 4).Text)
            Assert.Equal("10,000", .Cells(7, 1).Text)
            Assert.Equal("500", .Cells(8, 1).Text)
            Assert.Equal(Color.FromArgb(255, 192, 255), .Cells(6, 1).BackColor)
        End With
        ' A double click on the 10th makes it the working date; the open patient shows that day.
        Click(F.sprCal, 4, 4, Twice:=True)
        Assert.Equal(New Date(2026, 12, 10), F.dtiYmd.Value.Date)
        Assert.Equal("00000001", F.txtChart.Text)
        Assert.Equal("00000001|초코파이|2|500|1,000", EntryRow(0))
        Assert.Equal("00000002|우유|1|1,200|1,200", EntryRow(1))
        ' The balance before the 10th counts only the 12-01 deposit; the 10th's own items are not
        ' yet subtracted.
        Assert.Equal("50,000", F.txtFjango.Text)
        ' The Today button.
        Invoke(F.dtiYmd, "OnButtonCustomClick", EventArgs.Empty)
        Pump()
        Assert.Equal(Date.Today, F.dtiYmd.Value.Date)
    End Sub

    <Fact>
    Public Sub J4_ResidentListSheetsFiltersSortTooltip()
        ' A new resident admitted on the working day; the ich row links to it through it_auto. It
        ' supplies list row 2, which must get the admission colour.
        Exec("INSERT INTO it (it_chart, it_ibymd, it_gubun, it_bscode, it_suname, it_sex, it_birthday) VALUES ('00000004', '20261214', '1', '201020202', '최신입', 'F', '19500101')")
        Exec("INSERT INTO ich (ch_itauto, ch_chart, ch_ibymd) SELECT it_auto, it_chart, it_ibymd FROM it WHERE it_chart = '00000004'")
        Open()
        With F.sprData.Sheets(0)
            ' The discharged resident (20261130) is not listed; blue with entries of the day, green admitted that day.
            Assert.Equal(3, .RowCount)
            ' A gcjm_bscode of 101010101 is shown split 3/4/2 as 101/0101/01.
            Assert.Equal("101/0101/01|00000001|김철수|M|86", String.Join("|", {1, 2, 3, 4, 5}.Select(Function(c) .Cells(0, c).Text)))
            ' Chart 00000001 has gcjm rows on 12-14, so it is blue; chart 00000002 has none.
            Assert.Equal(Color.Blue, .Rows(0).ForeColor)
            Assert.NotEqual(Color.Blue, .Rows(1).ForeColor)
            Assert.Equal(ColorTranslator.FromOle(&H99D687), .Rows(2).BackColor)
            Assert.NotEqual(ColorTranslator.FromOle(&H99D687), .Rows(1).BackColor)
        End With
        ' A load that finds rows says so.
        Assert.Equal(True, F.SprDataQuery("", "", 0, ""))
        ' Header click sorts; a second click reverses.
        Click(F.sprData, -1, 2)
        Click(F.sprData, -1, 2)
        ' Two clicks on the chart header leave it sorted descending, so the highest chart,
        ' 00000004, comes first.
        Assert.Equal("00000004", F.sprData.Sheets(0).Cells(0, 2).Text)
        ' Right click on the name header opens its filter box; Enter filters.
        Click(F.sprData, -1, 3, MouseButtons.Right)
        Assert.True(F.txtSsuname.Visible)
        F.txtSsuname.Text = "이"
        Key(F.txtSsuname, Keys.Enter)
        ' Only one resident's name contains the filter text "이".
        Assert.Equal(1, F.sprData.Sheets(0).RowCount)
        Assert.Equal("이영희", F.sprData.Sheets(0).Cells(0, 3).Text)
        ' The tooltip names chart and patient.
        Dim Tip As String = Nothing
        ' The handler captures whatever tip text the grid settles on.
        AddHandler F.sprData.TextTipFetch, Sub(s, e) Tip = e.TipText
        Dim R = F.sprData.GetCellRectangle(0, 0, 0, 5)
        ' Moves the pointer 3 pixels inside cell (0,5) of the now filtered list. The hover timer's
        ' tick is then called directly instead of waiting for it, with a Nothing sender.
        Invoke(F.sprData, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, R.X + 3, R.Y + 3, 0))
        Invoke(F.sprData, "HoverTimer_Tick", Nothing, EventArgs.Empty)
        Assert.Equal("00000002 이영희", Tip)

        ' Sheet 1: wards and rooms with fold boxes.
        ClickTab(F.sprData, 1)
        With F.sprData.Sheets(1)
            ' The seven rows are the ward and room heading rows plus one row per listed resident.
            Assert.Equal(7, .RowCount)
            Assert.Equal("김철수", .Cells(2, 3).Text)
            Assert.Equal("00000002", .Cells(5, 4).Text)
            ' Clicking row 0's fold box hides rows 1 and 2 only; row 5, outside that group, stays
            ' visible. A second click shows them again.
            Click(F.sprData, 0, 0)
            Assert.False(.Rows(1).Visible)
            Assert.False(.Rows(2).Visible)
            Assert.True(.Rows(5).Visible)
            Click(F.sprData, 0, 0)
            Assert.True(.Rows(2).Visible)
        End With

        ' Sheet 2: the day's entries, one chart merged over its rows, payment red and deposit blue.
        Exec("INSERT INTO gcjm (gcjm_ymd, gcjm_gubun, gcjm_num, gcjm_chart, gcjm_suname) VALUES ('20261214', '1', '2', '00000002', '이영희')")
        ClickTab(F.sprData, 2)
        With F.sprData.Sheets(2)
            Assert.Equal(3, .RowCount)
            ' Chart 00000001 has an item row and a deposit row, and its chart cell spans both;
            ' chart 00000002 contributes the third row.
            Assert.Equal("00000001|지급|입금|00000002|입금", .Cells(0, 0).Text & "|" & .Cells(0, 7).Text & "|" & .Cells(1, 7).Text & "|" & .Cells(2, 0).Text & "|" & .Cells(2, 7).Text)
            Assert.Equal(Color.Red, .Cells(0, 7).ForeColor)
            Assert.Equal(Color.Blue, .Cells(1, 7).ForeColor)
            Assert.Equal(2, .Cells(0, 0).RowSpan)
        End With
    End Sub

    <Fact>
    Public Sub J5_OpenPatientFillsTheScreen()
        Open()
        OpenChart(0)
        ' Sex and age come from gcjm_sex and gcjm_nai, and the birthday 19400105 is shown as
        ' 1940-01-05.
        Assert.Equal("김철수|M/86|101/0101/01|1940-01-05|2026-01-01|010-1111-1111",
                     String.Join("|", F.txtSuName.Text, F.txtSexAge.Text, F.txtBs.Text, F.txtBirthday.Text, F.txtIbYmd.Text, F.txtTel.Text))
        ' The guardian equals the gcj_bohoja value seeded on the chart's deposits.
        Assert.Equal("김아들", F.BohojaControl1.GetBohojaTuple().Item1.name)
        ' The memo from the 12-10 gcjm row appears in row 1 of the memo grid.
        Assert.Equal("과자 좋아함", F.sprChamgo.Sheets(0).Cells(1, 1).Text)
        Assert.Equal("00000001|초코파이|1|500|500", EntryRow(0))
        ' Deposits are listed newest first: the 12-14 row before the 12-01 row.
        Assert.Equal("2026-12-14|10,000", Cell(F.IbKumSheet, 0, 0) & "|" & Cell(F.IbKumSheet, 0, 3))
        Assert.Equal("2026-12-01|50,000", Cell(F.IbKumSheet, 1, 0) & "|" & Cell(F.IbKumSheet, 1, 3))
        ' 전잔고 50,000 - 2,200; 당일계 500; 현재잔고 47,800 + 10,000 - 500.
        Assert.Equal("47,800|500|57,300|60,000", String.Join("|", F.txtFjango.Text, F.txtDsum.Text, F.txtCsum.Text, F.txtAllSum.Text))
        ' Totals past 16,777,216 are shown to the unit (a deposit of 16,777,217 on 12-02).
        Exec("INSERT INTO gcj (gcj_chart, gcj_ibymd, gcj_gubun, gcj_ymd, gcj_num, gcj_dup, gcj_kumak, gcj_ingubun, gcj_sunapgubun, gcj_indate) VALUES " &
             "('00000001', '20260101', '1', '20261202', '1', 1, 16777217, '01', '1', '20261202090000')")
        OpenChart(0)
        ' 47,800 + 16,777,217 = 16,825,017 and 60,000 + 16,777,217 = 16,837,217.
        Assert.Equal("16,825,017|16,837,217", F.txtFjango.Text & "|" & F.txtAllSum.Text)

        ' Through the search dialog (double click on the chart box): pick 이영희.
        Dim Picker As New Timer With {.Interval = 200, .Enabled = True}
        AddHandler Picker.Tick, Sub()
                                    Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Text = "환자 검색")
                                    If d Is Nothing Then Exit Sub
                                    Picker.Stop()
                                    Dim g = d.Controls.OfType(Of DataGridView).First()
                                    g.CurrentCell = g.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value & "" = "00000002").Cells(0)
                                    Invoke(g, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                                End Sub
        Dim Host = BasePath
        ' BasePath is swapped only around the double click and put back right after.
        BasePath = AppDomain.CurrentDomain.BaseDirectory ' the program's folder (the test host's is elsewhere)
        Invoke(F.txtChart, "OnDoubleClick", EventArgs.Empty)
        BasePath = Host
        Picker.Dispose()
        Pump()
        Assert.Equal("00000002|이영희|F/81", F.txtChart.Text & "|" & F.txtSuName.Text & "|" & F.txtSexAge.Text)

        ' A completed patient: "U" opens but takes no new deposit, "N" does not open; each says why.
        Dim Deposit As Boolean = False
        ' Closes any deposit form that opens and records that one did, so Deposit stays False only
        ' if the form never appeared.
        Dim Closer As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler Closer.Tick, Sub()
                                    For Each d In Application.OpenForms.OfType(Of SnackFeeDepositForm).ToList()
                                        Deposit = True
                                        d.Close()
                                    Next
                                End Sub
        ' Finally removes the completed-check setting even when an assert fails, so later facts
        ' start without it.
        Try
            CompletedCheckOn("00000001")
            OpenChart(0)
            Assert.Equal("00000001", F.txtChart.Text)
            ' Each refusal must add exactly one message: one for the deposit, one for the refused
            ' open.
            Dim Said = Messages.Count
            F.cmdIbKum.PerformClick()
            Pump()
            Assert.False(Deposit)
            Assert.Equal(Said + 1, Messages.Count)
            Exec("UPDATE pel_pstatus SET ps_flag = 'N'")
            ' Cancel clears the screen first, so an empty chart box afterwards means the open was
            ' refused rather than left unchanged.
            F.cmdCancel.PerformClick()
            OpenChart(0)
            Assert.Equal("", F.txtChart.Text)
            Assert.Equal(Said + 2, Messages.Count)
        Finally
            Closer.Dispose()
            CompletedCheckOff()
        End Try
    End Sub

    <Fact>
    Public Sub J6_EnterItemsByCodeNameAndTabs()
        Open()
        OpenChart(1)
        ' A short code is matched to the padded one: "2" finds 00000002. The cursor then moves on
        ' to the quantity column, 2.
        Type(F.EntrySheet, 0, 0, "2")
        Assert.Equal("00000002|우유|1|1,200|1,200", EntryRow(0))
        Assert.Equal(2, F.EntrySheet.ActiveSheet.ActiveColumnIndex)
        Type(F.EntrySheet, 0, 2, "3")
        ' 3 × 1,200 = 3,600, and the day's sum follows the entry grid.
        Assert.Equal("00000002|우유|3|1,200|3,600", EntryRow(0))
        Assert.Equal("3,600", F.txtDsum.Text)
        ' ".name" with two matches drops a combo; the pick fills the row.
        Type(F.EntrySheet, 1, 0, ".초코")
        Pump()
        Dim Combo = TryCast(F.EntrySheet.EditingControl, ComboBox)
        Assert.NotNull(Combo)
        Assert.Equal(2, Combo.Items.Count)
        Combo.SelectedIndex = 1
        Invoke(F.EntrySheet, "ProcessDialogKey", Keys.Enter)
        Pump()
        Assert.Equal("00000004|초코우유|1|1,500|1,500", EntryRow(1))
        ' 3,600 + 1,500 = 5,100.
        Assert.Equal("5,100", F.txtDsum.Text)
        ' Unknown and stopped codes are refused and the row cleared.
        Dim Said = Messages.Count
        ' Code 99 does not exist, so the code cell is cleared. Code 5 exists but is stopped, so no
        ' name is filled. Each refusal adds one message.
        Type(F.EntrySheet, 2, 0, "99")
        Assert.Equal("", Cell(F.EntrySheet, 2, 0))
        Type(F.EntrySheet, 2, 0, "5")
        Assert.Equal("", Cell(F.EntrySheet, 2, 1))
        Assert.Equal(Said + 2, Messages.Count)
        ' Delete removes an unsaved row.
        F.EntrySheet.ActiveSheet.SetActiveCell(1, 0)
        Key(F.EntrySheet, Keys.Delete)
        Assert.Equal("", Cell(F.EntrySheet, 1, 0))
        ' Removing the unsaved 1,500 line brings the sum back to 3,600.
        Assert.Equal("3,600", F.txtDsum.Text)
        ' Tab 코드별 shows its codes on screen; a double click on a code adds it.
        F.stabSearch.SelectedTabIndex = 1
        Pump()
        Dim Codes = Enumerable.Range(0, F.sprGsm.Sheets(0).RowCount).Select(Function(r) F.sprGsm.Sheets(0).Cells(r, 0).Text).ToList()
        ' Only codes in use on the working day are listed, ordered by gsm_gubun and then code: 1
        ' and 8 ('01'), 2 and 4 ('02'), then 3. This is the order GsmSql(0) gives in
        ' CodeDateRules.
        Assert.Equal({"00000001", "00000008", "00000002", "00000004", "00000003"}, Codes)
        Dim Area = F.sprGsm.GetCellRectangle(0, 0, 0, 1)
        ' The cell rectangle is moved into screen coordinates through the grid's panel. The
        ' capture below therefore reads what is actually drawn, and needs the form on screen and
        ' uncovered.
        Area.Offset(F.SuperTabControlPanel9.PointToScreen(F.sprGsm.Location))
        Using Shot As New Bitmap(Area.Width, Area.Height), G = Graphics.FromImage(Shot)
            G.CopyFromScreen(Area.Location, Point.Empty, Area.Size)
            ' Passes when some pixel on the cell's middle line differs from its corner pixel, i.e.
            ' something is painted in the cell.
            Assert.Contains(Enumerable.Range(0, Area.Width), Function(x) Shot.GetPixel(x, Area.Height \ 2) <> Shot.GetPixel(0, 0))
        End Using
        Click(F.sprGsm, Codes.IndexOf("00000003"), 1, Twice:=True)
        ' The added code fills row 1, the first empty row after the delete above.
        Assert.Equal("00000003|물티슈|1|3,000|3,000", EntryRow(1))
        ' Tab 분류별: pick a category, double click a code.
        F.stabSearch.SelectedTabIndex = 2
        Pump()
        F.lbxGsm.SelectedIndex = 1
        Key(F.lbxGsm, Keys.Enter)
        ' Category 1 lists codes 00000002 and 00000004, which share gsm_gubun '02'.
        Assert.Equal("00000002|00000004", Cell(F.sprGsm2, 0, 0) & "|" & Cell(F.sprGsm2, 1, 0))
        Click(F.sprGsm2, 1, 1, Twice:=True)
        Assert.Equal("00000004|초코우유|1|1,500|1,500", EntryRow(2))
    End Sub

    <Fact>
    Public Sub J7_PastHistory()
        Open()
        OpenChart(0)
        With F.DropDownSpread.Sheets(0)
            Dim Heads = Enumerable.Range(0, .RowCount).Select(Function(r) .Cells(r, 0).Tag & "").Where(Function(t) t <> "").Distinct().ToList()
            ' Headings are newest first, and a day's deposit comes before its items.
            Assert.Equal({" 입금 - 2026년 12월 14일", " 지급 - 2026년 12월 14일", " 지급 - 2026년 12월 10일", " 입금 - 2026년 12월 01일"}, Heads)
            Dim Lines = Enumerable.Range(0, .RowCount).Select(Function(r) .Cells(r, 1).Text & "|" & .Cells(r, 5).Text).ToList()
            Assert.Contains("00000002|1,200", Lines)
            Assert.Contains("00001|50,000", Lines)
            ' Four groups of heading, titles, lines and closing row, with no padding between them.
            Assert.Equal(17, .RowCount)
        End With
    End Sub

    <Fact>
    Public Sub J8_SaveInsertsUpdatesAndCancelsLines()
        Open()
        OpenChart(1)
        ' Row 0 is code 1 with quantity 2 (1,000); row 1 is code 3 with quantity 1 (3,000).
        Type(F.EntrySheet, 0, 0, "1")
        Type(F.EntrySheet, 0, 2, "2")
        Type(F.EntrySheet, 1, 0, "3")
        F.txtChamgo.Text = "메모"
        F.cmdSave.PerformClick()
        Pump()
        Dim Q = "SELECT gcj_num, gcj_dup, gcj_code, gcj_su, gcj_kumak, gcj_codegubun, gcj_dc, gcj_inuser FROM gcj WHERE gcj_chart = '00000002' ORDER BY gcj_dup"
        Dim Saved = Rows(Q)
        Assert.Equal(2, Saved.Rows.Count)
        ' gcj_num is 2 because number 1 is already taken for 12-14 items by chart 00000001 (see
        ' GcjmNumSeek). gcj_dup runs 1, 2 over the lines.
        Assert.Equal("2|1|00000001|2|1000|01|0|admin", String.Join("|", Saved.Rows(0).ItemArray))
        Assert.Equal("2|2|00000003|1|3000|03|0|admin", String.Join("|", Saved.Rows(1).ItemArray))
        Assert.Equal("메모|0|이영희", String.Join("|", Rows("SELECT gcjm_chamgo, gcjm_dc, gcjm_suname FROM gcjm WHERE gcjm_chart = '00000002' AND gcjm_ymd = '20261214' AND gcjm_gubun = '2' AND gcjm_num = '2'").Rows(0).ItemArray))
        Assert.Equal("", F.txtChart.Text)
        ' Once saved, the screen is cleared and the chart's list row turns blue, since it now has
        ' entries on the day.
        Assert.Equal(Color.Blue, F.sprData.Sheets(0).Rows(1).ForeColor)
        ' Reopen: change a quantity, delete the other line, save.
        OpenChart(1)
        Assert.Equal("00000001|초코파이|2|500|1,000", EntryRow(0))
        ' 4 × 500 = 2,000. The deleted line was saved before, so it stays in gcj with gcj_dc '1'
        ' instead of being removed; the row count remains 2.
        Type(F.EntrySheet, 0, 2, "4")
        F.EntrySheet.ActiveSheet.SetActiveCell(1, 0)
        Key(F.EntrySheet, Keys.Delete)
        Assert.Equal("2,000", F.txtDsum.Text)
        F.cmdSave.PerformClick()
        Pump()
        Saved = Rows(Q)
        Assert.Equal(2, Saved.Rows.Count)
        Assert.Equal("2|1|00000001|4|2000|01|0|admin", String.Join("|", Saved.Rows(0).ItemArray))
        Assert.Equal("1", Saved.Rows(1)("gcj_dc"))
    End Sub

    <Fact>
    Public Sub J9_SaveAndNextOpensTheNextResident()
        Open()
        OpenChart(0)
        Type(F.EntrySheet, 1, 0, "2")
        F.cmdNext.PerformClick()
        ' Saving with 다음 and opening the next resident take more pumping than one save.
        Pump(20)
        ' The existing 500 line plus the added code-2 line make two active item rows.
        Assert.Equal("2", Scalar("SELECT COUNT(*) FROM gcj WHERE gcj_chart = '00000001' AND gcj_ymd = '20261214' AND gcj_gubun = '2' AND gcj_dc = '0'"))
        Assert.Equal(Color.Blue, F.sprData.Sheets(0).Rows(0).ForeColor)
        Assert.Equal("00000002", F.txtChart.Text)
        ' A completed patient ("U") is not saved through 다음 either, and the message says why.
        Try
            CompletedCheckOn("00000002")
            ' After 다음, chart 00000002 is the one open, so the completed check applies to it.
            Type(F.EntrySheet, 0, 0, "2")
            Dim Said = Messages.Count
            F.cmdNext.PerformClick()
            Pump(20)
            Assert.Equal("0", Scalar("SELECT COUNT(*) FROM gcj WHERE gcj_chart = '00000002' AND gcj_ymd = '20261214'"))
            Assert.Equal(Said + 1, Messages.Count)
        Finally
            CompletedCheckOff()
        End Try
    End Sub

    <Fact>
    Public Sub J10_GroupSave()
        Open()
        ' Tick both residents, right click, 집단처리 추가.
        Click(F.sprData, 0, 0)
        Click(F.sprData, 1, 0)
        Click(F.sprData, 0, 3, MouseButtons.Right)
        F.cmdGroup.RaiseClick()
        Pump()
        Assert.Equal(1, F.tabGroup.SelectedTabIndex)
        Assert.Equal("집단저장", F.cmdSave.Text)
        Assert.Equal("00000001|00000002", Cell(F.sprGroup, 0, 0) & "|" & Cell(F.sprGroup, 1, 0))
        ' Opening a patient goes back to the single tab; a second 추가 makes the list anew from its top.
        OpenChart(0)
        Assert.Equal(0, F.tabGroup.SelectedTabIndex)
        F.cmdGroup.RaiseClick()
        Pump()
        ' Still two rows and not four, so the list is rebuilt rather than appended to.
        Assert.Equal("00000001|00000002", Cell(F.sprGroup, 0, 0) & "|" & Cell(F.sprGroup, 1, 0))
        ' 줄삭제 and 전체삭제 from the group list's menu, and the Delete key.
        Click(F.sprGroup, 1, 0, MouseButtons.Right)
        F.btnLineDel.RaiseClick()
        Assert.Equal(1, F.sprGroup.ActiveSheet.RowCount)
        F.btnLineAllDel.RaiseClick()
        Assert.Equal(0, F.sprGroup.ActiveSheet.RowCount)
        F.cmdGroup.RaiseClick()
        F.sprGroup.ActiveSheet.SetActiveCell(1, 0)
        ' Delete on row 1 removes one row; the next 추가 refills the list to two.
        Key(F.sprGroup, Keys.Delete)
        Assert.Equal(1, F.sprGroup.ActiveSheet.RowCount)
        F.cmdGroup.RaiseClick()
        Pump()
        Assert.Equal(2, F.sprGroup.ActiveSheet.RowCount)
        ' One line for the whole group: saved for each chart.
        Type(F.EntrySheet, 0, 0, "2")
        F.cmdSave.PerformClick()
        Pump()
        ' Chart 00000001 gets gcj_dup 2 because its 500 line already holds dup 1 on 12-14. Chart
        ' 00000002, with no lines yet, gets dup 1.
        Assert.Equal("00000001 2 00000002|00000002 1 00000002",
                     String.Join("|", Rows("SELECT gcj_chart, gcj_dup, gcj_code FROM gcj WHERE gcj_ymd = '20261214' AND gcj_code = '00000002' ORDER BY gcj_chart").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray))))
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM gcjm WHERE gcjm_chart = '00000002' AND gcjm_ymd = '20261214' AND gcjm_gubun = '2'"))
    End Sub

    <Fact>
    Public Sub J11_DeleteTheDay()
        Open()
        OpenChart(0)
        ' Pre-answers the delete confirmation with Yes.
        Answer = DialogResult.Yes
        F.cmdDelete.PerformClick()
        Pump()
        ' Only the 12-14 rows get gcj_dc '1'; the earlier days keep '0'.
        Assert.Equal("1 20261201 0|2 20261210 0|2 20261210 0|1 20261214 1|2 20261214 1",
                     String.Join("|", Rows("SELECT gcj_gubun, gcj_ymd, gcj_dc FROM gcj WHERE gcj_chart = '00000001' ORDER BY gcj_ymd, gcj_gubun, gcj_dup").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray))))
        ' Both 12-14 gcjm rows (deposit and items) are marked, together with the user who deleted
        ' them.
        Assert.Equal("2", Scalar("SELECT COUNT(*) FROM gcjm WHERE gcjm_ymd = '20261214' AND gcjm_dc = '1' AND gcjm_dcuser = 'admin'"))
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM gcjm WHERE gcjm_ymd < '20261214' AND gcjm_dc = '1'"))
    End Sub

    <Fact>
    Public Sub J12_ScreenSaveLoadAndReset()
        Open()
        Try
            F.Bounds = New Rectangle(30, 40, 1000, 800)
            F.chk과거력설정.Checked = True
            F.btn화면저장.RaiseClick()
            ' A new form receives the saved bounds and check state at construction, without being
            ' shown.
            Dim G As New frmFENBETRAMain
            Assert.Equal(New Rectangle(30, 40, 1000, 800), G.Bounds)
            Assert.True(G.chk과거력설정.Checked)
            G.Dispose()
        Finally
            ' Resetting in Finally keeps saved bounds from carrying into later facts; afterwards
            ' MainBounds is empty and the form has moved.
            F.btn화면초기화.RaiseClick()
        End Try
        Assert.NotEqual(New Rectangle(30, 40, 1000, 800), F.Bounds)
        Assert.True(mimeVia.My.Settings.MainBounds.IsEmpty)
    End Sub

    ' ---------- the rules the jobs rest on ----------

    <Fact>
    Public Sub Balances()
        ' Before the day: 50,000 − 2,200 = 47,800. With True the day is included: 47,800 + 10,000
        ' − 500 = 57,300. An empty chart yields 0.
        Assert.Equal(47800D, ForeJangoGaesan("00000001", "20261214"))
        Assert.Equal(57300D, ForeJangoGaesan("00000001", "20261214", True))
        Assert.Equal(0D, ForeJangoGaesan("", "20261214", True))
    End Sub

    <Fact>
    Public Sub NumbersAndSerials()
        Exec("INSERT INTO gcjm (gcjm_ymd, gcjm_gubun, gcjm_num, gcjm_chart) VALUES ('20261220', '2', '1', 'A'), ('20261220', '2', '2', 'B'), ('20261220', '2', '10', 'C')")
        Dim Num As String = ""
        ' A chart with no row that day gets False and the largest number plus one. The largest is
        ' taken numerically (1, 2, 10 gives 11), not as text, where "2" would win. An existing
        ' chart gets True and its own number. An empty day starts at 1.
        Assert.False(GcjmNumSeek("20261220", "2", "D", Num))
        Assert.Equal("11", Num)
        Assert.True(GcjmNumSeek("20261220", "2", "B", Num))
        Assert.Equal("2", Num)
        Assert.False(GcjmNumSeek("20261221", "2", "D", Num))
        Assert.Equal("1", Num)
        Exec("INSERT INTO gcj (gcj_chart, gcj_gubun, gcj_ymd, gcj_num, gcj_dup) VALUES ('A', '2', '20261220', '1', 1), ('B', '2', '20261220', '2', 1), ('C', '2', '20261220', '10', 1)")
        ' GcjNumSeek follows the same rules over gcj.
        Assert.True(GcjNumSeek("20261220", "2", "C", Num))
        Assert.Equal("10", Num)
        Assert.False(GcjNumSeek("20261220", "2", "D", Num))
        Assert.Equal("11", Num)
        Dim Dup As Integer
        ' Chart 00000001 holds dups 1 and 2 for 12-10 items, so the next is 3. There are no
        ' deposits that day, so that starts at 1.
        DupQuery(Dup, "20261210", "00000001", "2")
        Assert.Equal(3, Dup)
        DupQuery(Dup, "20261210", "00000001", "1")
        Assert.Equal(1, Dup)
    End Sub

    <Fact>
    Public Sub CodeDateRules()
        ' GsmSql(0) gives codes in use on the date, (1) those not in use and (2) all, each as the
        ' last digit of the code.
        Dim Codes = Function(i As Integer) String.Join(" ", Rows(GsmSql(i, New gsmRecord With {.Ymd = "20261214"})).Rows.Cast(Of DataRow).Select(Function(r) Right(r("gsm_code") & "", 1)))
        ' In use: started, not ended, not stopped; 5 is stopped (no end date), 6 ended, 7 starts later.
        Assert.Equal("1 8 2 4 3", Codes(0))
        Assert.Equal("5 6 7", Codes(1))
        Assert.Equal("1 5 6 7 8 2 4 3", Codes(2))
    End Sub

    <Fact>
    Public Sub SprinputResults()
        Open()
        Dim G As gsmRecord
        G = New gsmRecord With {.Code = "00000099"}
        ' Unknown gives 0; found gives 1 and fills name, price and category into G. Stopped, ended
        ' or not yet started gives 2.
        Assert.Equal(0, Sprinput(G, F.EntrySheet, "20261214"))
        G = New gsmRecord With {.Code = "00000002"}
        Assert.Equal(1, Sprinput(G, F.EntrySheet, "20261214"))
        Assert.Equal("우유|1200|02", G.Myung & "|" & G.Danga & "|" & G.Gubun)
        For Each Stopped In {"00000005", "00000006", "00000007"}
            G = New gsmRecord With {.Code = Stopped}
            Assert.Equal(2, Sprinput(G, F.EntrySheet, "20261214"))
        Next
        G = New gsmRecord With {.Code = ".초코"}
        ' A name search with several matches also gives 2 when no cell is given. With a cell it
        ' gives 3 and turns that cell into a combo.
        Assert.Equal(2, Sprinput(G, F.EntrySheet, "20261214"))
        F.EntrySheet.ActiveSheet.SetActiveCell(0, 0)
        G = New gsmRecord With {.Code = ".초코"}
        Assert.Equal(3, Sprinput(G, F.EntrySheet, "20261214", 0, 0))
        Assert.IsType(Of CellType.ComboBoxCellType)(F.EntrySheet.ActiveSheet.Cells(0, 0).CellType)
    End Sub

    <Fact>
    Public Sub EmptyChartIsRefused()
        Open()
        Type(F.EntrySheet, 0, 0, "1")
        ' With no chart open, the code is refused with one message, and saving adds a second.
        ' Nothing with an empty chart reaches gcj or gcjm.
        Assert.Equal("", Cell(F.EntrySheet, 0, 1))
        Assert.Single(Messages)
        F.cmdSave.PerformClick()
        Pump()
        Assert.Equal(2, Messages.Count)
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM gcj WHERE gcj_chart = ''"))
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM gcjm WHERE gcjm_chart = ''"))
    End Sub
End Class
