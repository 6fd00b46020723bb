''' <summary>
''' 保存して起動 must save, start the game and close the form. The game copies the config.lua it reads to
''' game.log, and the loop polls for that log for up to 30 seconds.
''' </summary>
Public Class SaveAndRunTests
    <Fact>
    Public Sub SaveAndRunStartsTheGameWithTheSavedSettingsAndCloses()
        Using form = Open(LoadSaveTests.Sample)
            File.Delete("game.log")
            form.CheckFull.Checked = False
            form.bSaveAndRun.PerformClick()
            Assert.True(form.IsDisposed)
        End Using
        Dim waited = Stopwatch.StartNew()
        While Not File.Exists("game.log") AndAlso waited.Elapsed.TotalSeconds < 30
            Threading.Thread.Sleep(100)
        End While
        Assert.Contains("isfull=0", File.ReadAllLines("game.log"))
    End Sub
End Class
