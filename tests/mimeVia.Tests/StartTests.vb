Imports pelnodexModCommon.modCommon

''' <summary>J1 (the start, sign-in and the right "s") and J2 (old-data conversion at the start).</summary>
Public Class StartTests
    Inherits TestDb

    ''' <summary>
    ''' Runs Sub Main as the program does, on a thread of its own as a new process would have,
    ''' answering its messages and closing the main form once it is up.
    ''' </summary>
    Private Function Start(User As String, Optional OnShown As Action(Of mimeVia.frmFENBETRAMain) = Nothing) As Boolean
        ' Shown is written on the started thread and read only after Join, so it reports whether a
        ' visible main form was reached before Sub Main returned.
        Dim Shown As Boolean = False
        mimeVia.My.Settings.DBConnection = Connection
        ' The timer is created inside the thread, so its ticks run on that thread's message loop,
        ' the one the program's forms use.
        Dim Run As New Threading.Thread(Sub()
                                            Dim Watch As New Timer With {.Interval = 300, .Enabled = True}
                                            AddHandler Watch.Tick, Sub(s, e)
                                                                       ' While any modal form is up, the tick only lets
                                                                       ' Closer_Tick answer message boxes with Answer and
                                                                       ' leaves the main form for a later tick.
                                                                       If Application.OpenForms.Cast(Of Form).Any(Function(f) f.Modal) Then Closer_Tick(s, e) : Exit Sub
                                                                       For Each f In Application.OpenForms.OfType(Of mimeVia.frmFENBETRAMain).ToList()
                                                                           ' Hidden main forms are passed over, so OnShown and
                                                                           ' the close happen only once the form is on screen.
                                                                           If Not f.Visible Then Continue For
                                                                           If OnShown IsNot Nothing Then OnShown(f)
                                                                           Shown = True : f.Close()
                                                                       Next
                                                                   End Sub
                                            ' The user name goes in as the only argument, as a
                                            ' command line would give it.
                                            mimeVia.modFENBETRA.Main({User})
                                            Watch.Dispose()
                                        End Sub)
        ' The apartment is set before Start because WinForms needs a single-threaded apartment,
        ' and it cannot be changed once the thread runs.
        Run.SetApartmentState(Threading.ApartmentState.STA)
        Run.Start()
        Run.Join()
        Return Shown
    End Function

    <Fact>
    Public Sub J1_StartSignsInOpensMainAndLogsOut()
        Exec("INSERT INTO gcjm (gcjm_ymd, gcjm_gubun, gcjm_num, gcjm_chart) VALUES ('20260301', '2', '1', '00000001')")
        Assert.True(Start("admin"))
        Assert.Equal("admin", mimeVia.modFENBETRA.CurrentUser.ID)
        ' The log row is found by the id that sign-in left in CurrentUser.plogAuto; a set log_out
        ' shows the sign-out was written when the main form closed.
        Dim Log = Rows("SELECT log_user, log_out FROM pel_loginlog WHERE log_auto = " & mimeVia.modFENBETRA.CurrentUser.plogAuto)
        Assert.Equal("admin", Log.Rows(0)(0))
        Assert.False(IsDBNull(Log.Rows(0)(1)))
    End Sub

    <Fact>
    Public Sub J1_UserWithoutRightOrUnknownIsRefused()
        Exec("INSERT INTO gcjm (gcjm_ymd, gcjm_gubun, gcjm_num, gcjm_chart) VALUES ('20260301', '2', '1', '00000001')")
        ' Both users leave Start false, so no main form became visible; only the unknown user is
        ' also checked for having no log row.
        Assert.False(Start("guest"))
        Assert.False(Start("nobody"))
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM pel_loginlog WHERE log_user = 'nobody'"))
    End Sub

    <Fact>
    Public Sub J12_ScreenSaveOfNewUserKeepsDefaultSettings()
        ' A new user has no settings file yet (the test host's, in a folder named after this assembly).
        For Each Config In IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", IO.SearchOption.AllDirectories)
            ' Only config files whose path holds this assembly's name followed by an underscore
            ' are deleted, and Reload then drops values read from them.
            If Config.Contains(GetType(StartTests).Assembly.GetName().Name & "_") Then IO.File.Delete(Config)
        Next
        mimeVia.My.Settings.Reload()
        ' OnShown clicks the screen-save button before Start closes the form, and the second
        ' Reload reads what that click saved.
        Assert.True(Start("admin", Sub(f) f.btn화면저장.RaiseClick()))
        mimeVia.My.Settings.Reload()
        Assert.Equal("admin", mimeVia.My.Settings.UserID)
    End Sub

    <Fact>
    Public Sub J2_StartConvertsOldRows()
        ' Three old lines: two of chart 00000001 and one of 00000002 of another kind, with gcj_num
        ' empty or '1' and gcj_indate not given.
        Exec("INSERT INTO gcj (gcj_chart, gcj_ibymd, gcj_gubun, gcj_ymd, gcj_dup, gcj_code, gcj_myung, gcj_su, gcj_danga, gcj_kumak, gcj_suname, gcj_etc3, gcj_num) VALUES " &
             "('00000001', '20260101', '2', '20260305', 1, '00000001', '초코파이', 2, 500, 1000, '김철수', '01', '')," &
             "('00000001', '20260101', '2', '20260305', 2, '00000002', '우유', 1, 1200, 1200, '김철수', '02', '1')," &
             "('00000002', '20260201', '1', '20260305', 1, '', '', 0, 0, 30000, '이영희', '', '')")
        Assert.True(Start("admin"))
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM gcj WHERE gcj_indate = ''"))
        ' The backup table in schema test is named with today's date as yyyyMMdd and holds all
        ' three lines.
        Assert.Equal("3", Scalar("SELECT COUNT(*) FROM test.gcj_backup" & Format(Date.Now, "yyyyMMdd")))
        Dim Heads = Rows("SELECT gcjm_chart, gcjm_gubun FROM gcjm ORDER BY gcjm_chart, gcjm_gubun")
        ' The three lines end up under two header rows in gcjm.
        Assert.Equal(2, Heads.Rows.Count)
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM gcjm WHERE gcjm_indate = ''"))
        ' The left join finds lines with no header on the same day, kind and number; zero means
        ' every line has one.
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM gcj g LEFT JOIN gcjm m ON m.gcjm_ymd = g.gcj_ymd AND m.gcjm_gubun = g.gcj_gubun AND m.gcjm_num = g.gcj_num WHERE m.gcjm_chart IS NULL"))
    End Sub

    <Fact>
    Public Sub J2_RenumberedRowFollowsTheDaysHighestNumber()
        ' Charts 11-20 hold the numbers 1-10 on the 6th, so the old row of chart 3 takes 11.
        Exec("INSERT INTO gcj (gcj_chart, gcj_ibymd, gcj_gubun, gcj_ymd, gcj_dup, gcj_num, gcj_indate) VALUES " &
             String.Join(",", Enumerable.Range(1, 10).Select(Function(n) $"('{10 + n:00000000}', '20260101', '2', '20260306', 1, '{n}', '20260306090000')")) &
             ", ('00000003', '20260101', '2', '20260306', 1, '', '')")
        ' A header row already in gcjm does not stop the conversion.
        Exec("INSERT INTO gcjm (gcjm_ymd, gcjm_gubun, gcjm_num, gcjm_chart) VALUES ('20260301', '2', '1', '00000001')")
        Assert.True(Start("admin"))
        Assert.Equal("11", Scalar("SELECT gcj_num FROM gcj WHERE gcj_chart = '00000003'"))
    End Sub
End Class
