' Stand-in for the maker's basic-code library pelnodexKicho.dll (loaded by DllReflection), written
' from the calls in src/, not from the maker's code.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' Loads the group's kt rows into a modal grid and keeps the loaded sub-codes in Original, so a
''' save can tell which rows the user removed. Saving pads a lone digit such as "5" to "05" and
''' rejects any code that is not two characters or is repeated. It then checks rights with AuthChk,
''' writes each row with REPLACE INTO and deletes the removed codes, opening the connection only if
''' it was closed. It then reloads the grid from the table.
''' </summary>
Public Class clsKicho
    Private Const Program As String = "기타코드등록"

    ''' <summary>
    ''' Edits the kt rows of Group (kt_code = 2-digit group + 2-digit sub-code, sub-code "00" names
    ''' the group). With Editable "Y" the rows can be changed; saving needs the user's insert and
    ''' update rights, removing rows the delete right, on "기타코드등록".
    ''' </summary>
    Public Sub Kt(WSREC As WSRecord, Con As MySqlConnection, Group As String, Editable As String, User As userRecord)
        Dim CanEdit As Boolean = (UCase(Trim(Editable & "")) = "Y")
        Dim Original As New List(Of String)
        Using f As New Form With {.Text = "기타코드등록 - " & Group, .Size = New Size(420, 480), .StartPosition = FormStartPosition.CenterParent,
                                 .MinimizeBox = False, .MaximizeBox = False}
            Dim grid As New DataGridView With {.Location = New Point(8, 8), .Size = New Size(388, 390),
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right,
                .ReadOnly = Not CanEdit, .AllowUserToAddRows = CanEdit, .AllowUserToDeleteRows = CanEdit,
                .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
            grid.Columns.Add("code", "코드")
            grid.Columns.Add("myung", "명칭")
            grid.Columns(0).FillWeight = 30
            Dim btnSave As New Button With {.Text = "저장", .Location = New Point(236, 406), .Width = 76, .Enabled = CanEdit,
                .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
            Dim btnClose As New Button With {.Text = "닫기", .Location = New Point(320, 406), .Width = 76, .DialogResult = DialogResult.Cancel,
                .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
            f.Controls.AddRange({grid, btnSave, btnClose})
            f.CancelButton = btnClose

            Dim Load = Sub()
                           grid.Rows.Clear() : Original.Clear()
                           Using Command As New MySqlCommand("SELECT MID(kt_code, 3), kt_myung FROM kt WHERE LEFT(kt_code, 2) = @g ORDER BY kt_code", Con),
                                 da As New MySqlDataAdapter(Command)
                               Command.Parameters.AddWithValue("@g", Group)
                               Dim dt As New DataTable
                               da.Fill(dt)
                               For Each r As DataRow In dt.Rows
                                   grid.Rows.Add(r(0) & "", r(1) & "")
                                   Original.Add(r(0) & "")
                               Next
                           End Using
                       End Sub

            AddHandler btnSave.Click,
                Sub()
                    grid.EndEdit()
                    Dim Rows As New List(Of String())
                    For Each gr As DataGridViewRow In grid.Rows
                        If gr.IsNewRow Then Continue For
                        Dim c As String = Trim(gr.Cells(0).Value & ""), m As String = Trim(gr.Cells(1).Value & "")
                        If c = "" AndAlso m = "" Then Continue For
                        If IsNumeric(c) AndAlso c.Length < 2 Then c = c.PadLeft(2, "0"c)
                        If c.Length <> 2 OrElse Rows.Any(Function(x) x(0) = c) Then
                            Msg("코드는 서로 다른 두 글자여야 합니다. (" & c & ")", MessageBoxButtons.OK, 3, "")
                            Exit Sub
                        End If
                        Rows.Add({c, m})
                    Next
                    Dim Removed As List(Of String) = Original.Where(Function(c) Not Rows.Any(Function(x) x(0) = c)).ToList()
                    If Not AuthChk(User, Program, "iu", True) Then Exit Sub
                    If Removed.Count > 0 AndAlso Not AuthChk(User, Program, "d", True) Then Exit Sub
                    Dim Opened As Boolean = (Con.State <> ConnectionState.Open)
                    If Opened Then Con.Open()
                    Try
                        For Each Pair As String() In Rows
                            Using Command As New MySqlCommand("REPLACE INTO kt (kt_code, kt_myung) VALUES (@code, @myung)", Con)
                                Command.Parameters.AddWithValue("@code", Group & Pair(0))
                                Command.Parameters.AddWithValue("@myung", Pair(1))
                                Command.ExecuteNonQuery()
                            End Using
                        Next
                        For Each c As String In Removed
                            Using Command As New MySqlCommand("DELETE FROM kt WHERE kt_code = @code", Con)
                                Command.Parameters.AddWithValue("@code", Group & c)
                                Command.ExecuteNonQuery()
                            End Using
                        Next
                    Catch ex As Exception
                        ErrLog2("기타코드 저장 - " & ex.Message, True)
                    Finally
                        If Opened Then Con.Close()
                    End Try
                    Load()
                End Sub

            Load()
            f.ShowDialog()
        End Using
    End Sub
End Class
