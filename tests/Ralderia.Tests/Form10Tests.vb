Imports System.IO
Imports System.Threading.Tasks
Imports Xunit

Public Class Form10Tests
    ''' <summary>
    ''' Mono's settings provider reads the config of the entry assembly, which a test has none of,
    ''' so the program runs as itself, with this project's config as Ralderia.exe.config.
    ''' </summary>
    <Fact>
    Public Sub TheProgramPrintsTheChartHistoryOfLatestTokenFromTheStartDateOn()
        ' Builds a private folder laid out as the stub broker expects: history/1001.json holds the
        ' candles its ChartHistory serves for token 1001.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(folder, "history"))
        ' The stub keeps only candles dated on or after the requested start date, so the
        ' assertions expect the 27 November candle dropped and the other two printed.
        File.WriteAllText(Path.Combine(folder, "history", "1001.json"),
            "[{""time"":""2025-11-27 15:29:00"",""close"":90.5},{""time"":""2025-11-28 09:15:00"",""close"":91.5},{""time"":""2025-12-01 09:15:00"",""close"":92.5}]")
        Dim bin As String = AppDomain.CurrentDomain.BaseDirectory
        ' The program and every DLL are copied so that its config can sit beside it as
        ' Ralderia.exe.config.
        For Each file As String In Directory.GetFiles(bin, "*.dll").Concat({Path.Combine(bin, "Ralderia.exe")})
            IO.File.Copy(file, Path.Combine(folder, Path.GetFileName(file)))
        Next
        IO.File.Copy(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile, Path.Combine(folder, "Ralderia.exe.config"))
        Dim start As New ProcessStartInfo("mono", Path.Combine(folder, "Ralderia.exe")) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        ' The stub reads this variable when it is constructed, so the child process must inherit
        ' it.
        start.EnvironmentVariables("ALICEBLUE_DATA") = folder

        Using program As Process = Process.Start(start)
            ' ReadLine blocks, so the login line and the chart reply are read on a task that Wait
            ' can abandon.
            Dim reading As Task(Of String) = Task.Run(Function() program.StandardOutput.ReadLine() & vbLf & program.StandardOutput.ReadLine())
            Dim finished As Boolean = reading.Wait(TimeSpan.FromSeconds(60))
            ' Killed whether or not it printed, before any assertion can throw.
            program.Kill()
            program.WaitForExit()
            Assert.True(finished, "the program printed no chart history within a minute")
            Dim printed As String = reading.Result
            Assert.StartsWith("I am here in login sub" & vbLf & "{""stat"":""Ok""", printed)
            Assert.Contains("2025-11-28 09:15:00", printed)
            Assert.Contains("2025-12-01 09:15:00", printed)
            Assert.DoesNotContain("2025-11-27", printed)
        End Using
        Directory.Delete(folder, True)
    End Sub
End Class
