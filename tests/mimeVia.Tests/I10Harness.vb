' TEMPORARY harness for interactive runs (not to be committed).
Public Class I10Harness
    Inherits TestDb
    <Fact>
    Public Sub Run()
        If Environment.GetEnvironmentVariable("I10_HARNESS") <> "1" Then Return
        Exec(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "reports.sql")))
        Dim Watch As New Timer With {.Interval = 500, .Enabled = True}
        AddHandler Watch.Tick, Sub()
                                   IO.File.WriteAllText("/tmp/i10-msgs.txt", String.Join(vbLf, Messages))
                                   If IO.File.Exists("/tmp/i10-stop") Then
                                       IO.File.Delete("/tmp/i10-stop")
                                       For Each f In Application.OpenForms.OfType(Of mimeVia.frmFENBETRAMain).ToList()
                                           f.Close()
                                       Next
                                   End If
                               End Sub
        pelnodexModCommon.modCommon.BasePath = AppDomain.CurrentDomain.BaseDirectory
        mimeVia.My.Settings.DBConnection = Connection & ";Allow User Variables=True"
        mimeVia.modFENBETRA.Main({"admin"})
        Watch.Dispose()
    End Sub
End Class
