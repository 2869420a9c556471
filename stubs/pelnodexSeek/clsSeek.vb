' Stand-in for the maker's patient-search library pelnodexSeek.dll (loaded by DllReflection), written
' from the calls in src/, not from the maker's code.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon

''' <summary>
''' Searches when the dialog opens, and again on a button click, on Enter in the text box or when
''' the checkbox changes. It lists up to 500 patients, each joined to their latest admission in it.
''' Unless the checkbox is ticked, only admitted rows whose it_gubun is not "2" are kept. A
''' double-click or Enter on a row builds the result: chart "123" with name N gives "00000123", two
''' spaces, then N.
''' </summary>
Public Class clsSeek
    ''' <summary>
    ''' Shows a patient search over wj and it (by name, or by chart when Mode is "차트"). The chosen
    ''' patient comes back in Result as the chart in characters 1-8 and the name from character 11;
    ''' Result is left as it was when the dialog is closed without a choice.
    ''' </summary>
    Public Sub InjukSearch(WSREC As WSRecord, Con As MySqlConnection, Mode As String, ByRef Result As String)
        Using f As New Form With {.Text = "환자 검색", .Size = New Size(620, 460), .StartPosition = FormStartPosition.CenterParent,
                                 .KeyPreview = True, .MinimizeBox = False, .MaximizeBox = False}
            Dim cmb As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(8, 8), .Width = 80}
            cmb.Items.AddRange({"이름", "차트"})
            cmb.SelectedIndex = If(Trim(Mode & "") = "차트", 1, 0)
            Dim txt As New TextBox With {.Location = New Point(96, 8), .Width = 300}
            Dim btn As New Button With {.Text = "검색", .Location = New Point(404, 7), .Width = 80}
            Dim chkAll As New CheckBox With {.Text = "퇴원 포함", .Location = New Point(494, 9), .AutoSize = True}
            Dim grid As New DataGridView With {.Location = New Point(8, 40), .Size = New Size(588, 372),
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right,
                .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False,
                .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
            f.Controls.AddRange({cmb, txt, btn, chkAll, grid})
            Dim Chosen As String = Nothing

            Dim Search = Sub()
                             Dim Q As String = "SELECT wj_chart AS 차트, wj_suname AS 이름, wj_sex AS 성별, wj_birthday AS 생년월일, " &
                                 "it_ibymd AS 입원일, it_teymd AS 퇴원일, it_bscode AS 병실 FROM wj " &
                                 "LEFT JOIN it ON it_chart = wj_chart AND it_ibymd = (SELECT MAX(i2.it_ibymd) FROM it i2 WHERE i2.it_chart = wj_chart) " &
                                 "WHERE " & If(cmb.SelectedIndex = 1, "wj_chart LIKE CONCAT('%', @t, '%')", "wj_suname LIKE CONCAT('%', @t, '%')")
                             If Not chkAll.Checked Then Q &= " AND it_ibymd IS NOT NULL AND it_gubun <> '2'"
                             Q &= " ORDER BY " & If(cmb.SelectedIndex = 1, "wj_chart", "wj_suname, wj_chart") & " LIMIT 500"
                             Dim dt As New DataTable
                             Using Command As New MySqlCommand(Q, Con), da As New MySqlDataAdapter(Command)
                                 Command.Parameters.AddWithValue("@t", Trim(txt.Text))
                                 da.Fill(dt)
                             End Using
                             grid.DataSource = dt
                         End Sub
            Dim Choose = Sub()
                             If grid.CurrentRow Is Nothing Then Exit Sub
                             Dim Chart As String = grid.CurrentRow.Cells(0).Value & ""
                             Chosen = Chart.PadLeft(8, "0"c).PadRight(10) & (grid.CurrentRow.Cells(1).Value & "")
                             f.DialogResult = DialogResult.OK
                         End Sub

            AddHandler btn.Click, Sub() Search()
            AddHandler chkAll.CheckedChanged, Sub() Search()
            AddHandler txt.KeyDown, Sub(s, e)
                                        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : Search() : grid.Focus()
                                    End Sub
            AddHandler grid.CellDoubleClick, Sub(s, e)
                                                 If e.RowIndex >= 0 Then Choose()
                                             End Sub
            AddHandler grid.KeyDown, Sub(s, e)
                                         If e.KeyCode = Keys.Enter Then e.Handled = True : Choose()
                                     End Sub
            AddHandler f.KeyDown, Sub(s, e)
                                      If e.KeyCode = Keys.Escape Then f.DialogResult = DialogResult.Cancel
                                  End Sub
            AddHandler f.Shown, Sub() txt.Focus()

            Search()
            If f.ShowDialog() = DialogResult.OK AndAlso Chosen IsNot Nothing Then Result = Chosen
        End Using
    End Sub
End Class
