''' <summary>
''' Runs the program in child processes that use a fresh settings folder for each test, so Exit's
''' End cannot stop the test run. Each test also starts from empty settings. One test exits with
''' confirm and mini unchecked and reads both back in a second process; the other reads the close
''' prompts that the child prints.
''' </summary>
Public Class SettingsTests
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "classic-player-settings-" & Guid.NewGuid().ToString("N"))

    <Fact>
    Public Sub ConfirmAndMiniSurviveARestartAfterExit()
        Dim output As String = Nothing
        Assert.Equal(0, Child("exit", Folder, output))
        ' That text would only be printed if Exit returned instead of ending the child process.
        Assert.DoesNotContain("still running", output)
        Child("state", Folder, output)
        Assert.Contains("confirm=False mini=False", output)
    End Sub

    <Fact>
    Public Sub ClosingAsksWhenConfirmIsOnAndNoKeepsTheWindow()
        Dim output As String = Nothing
        Assert.Equal(0, Child("close", Folder, output))
        Dim lines() As String = output.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal("Close?: Are you sure you want to close Classic Player?", lines(0))
        ' Exit asks first, then the closing asks again.
        Assert.Equal("Exit?: Are You Sure You Want To Exit?|Close?: Are you sure you want to close Classic Player?", lines(1))
        Assert.Equal("open=True", lines(2))
    End Sub
End Class
