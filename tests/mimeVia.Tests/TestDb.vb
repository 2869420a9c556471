Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The test database gansik_test (loaded by run.sh from db/), reset to the test ward before each
''' test, with the seeded user signed in the way the start does it. Message boxes that the program
''' opens are answered and kept in Messages.
''' </summary>
Public MustInherit Class TestDb
    Implements IDisposable

    Public Shared ReadOnly Connection As String = "server=127.0.0.1;port=3306;user id=gansik;password=gansik;charset=utf8mb4;SslMode=None;Allow User Variables=True;database=" &
                                                  If(Environment.GetEnvironmentVariable("GANSIK_TEST_DB"), "gansik_test")
    Public Shared ReadOnly Messages As New List(Of String)
    Public Shared Answer As DialogResult = DialogResult.OK
    Private Shared WithEvents Closer As Timer

    Protected Sub New()
        If Closer Is Nothing Then Closer = New Timer With {.Interval = 200, .Enabled = True}
        myCon = New MySqlConnection(Connection)
        WSREC.DBDir = myCon.Database
        For Each Table In {"gcj", "gcjm", "gsm", "kt", "it", "ich", "wj", "gh", "bsbase", "bsh", "pel_pstatus", "pel_loginlog"}
            Exec("TRUNCATE TABLE " & Table)
        Next
        Exec("DELETE FROM pel_user WHERE user_id <> 'admin'")
        Exec(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "ward.sql")))
        Messages.Clear()
        Answer = DialogResult.OK
        Assert.True(UserLogin("admin", mimeVia.modFENBETRA.CurrentUser))
        BaseListR.Load()
    End Sub

    Public Shared Sub Exec(Sql As String)
        Using Command As New MySqlCommand(Sql, myCon)
            myCon.Open()
            Try
                Command.ExecuteNonQuery()
            Finally
                myCon.Close()
            End Try
        End Using
    End Sub

    Public Shared Function Rows(Sql As String) As DataTable
        Return mimeVia.modFENBETRA.ParamSelect(Sql)
    End Function

    Public Shared Function Scalar(Sql As String) As String
        Dim dt = Rows(Sql)
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0) & "")
    End Function

    ''' <summary>Clicks a left-bar item of the main form and returns the form it opened.</summary>
    Public Shared Function Open(Of T As Form)(Item As DevComponents.DotNetBar.ButtonItem) As T
        Item.RaiseClick()
        Pump()
        Return Application.OpenForms.OfType(Of T).Single()
    End Function

    ''' <summary>Does what the user does in the next dialog that opens (the one Ready picks), as soon as it shows.</summary>
    Public Shared Sub InDialog(Ready As Func(Of Form, Boolean), Act As Action(Of Form))
        Dim Watch As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler Watch.Tick, Sub()
                                   Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso Ready(x))
                                   If f Is Nothing Then Return
                                   Watch.Dispose()
                                   Act(f)
                               End Sub
    End Sub

    ''' <summary>Lets the forms handle what is waiting, as a user's pause would.</summary>
    Public Shared Sub Pump(Optional Times As Integer = 5)
        For i As Integer = 1 To Times
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    Protected Shared Sub Closer_Tick(sender As Object, e As EventArgs) Handles Closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.GetType().Name.Contains("MessageBox") Then
                Messages.Add(String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)) & " " & f.Text)
                f.DialogResult = Answer
            End If
        Next
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub
End Class
