''' <summary>
''' Checks the start-up state (title, the four top-level menus in order, idle status), then runs the
''' built assembly under mono as a separate process and expects it still alive after four seconds
''' with no exception text on standard error.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub TheMainWindowOpensWithItsTitleMenusAndIdleStatus()
        Assert.Equal("Classic Player v1.5", f.Text)
        Assert.Equal({"File", "View", "Playback", "Tools"}, f.MenuStrip1.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text))
        ' The label holds "Status:" and Status holds "Idle", so the joined text reads "Status:
        ' Idle".
        Assert.Equal("Status: Idle", f.ToolStripStatusLabel1.Text & " " & Status)
    End Sub

    <Fact>
    Public Sub TheProgramStartsAndRunsWithoutAnException()
        Dim info As New ProcessStartInfo("mono", """" & GetType(Main).Assembly.Location & """")
        info.UseShellExecute = False
        info.RedirectStandardError = True
        info.EnvironmentVariables("XDG_CONFIG_HOME") = Path.GetTempPath()
        Using p As Process = Process.Start(info)
            ' Reading starts before the wait so that a full error pipe cannot stall the child, and
            ' Result is only taken after Kill, once the stream has ended.
            Dim errors As Threading.Tasks.Task(Of String) = p.StandardError.ReadToEndAsync()
            Assert.False(p.WaitForExit(4000), "the program ended by itself")
            p.Kill()
            Assert.DoesNotContain("Exception", errors.Result)
        End Using
    End Sub
End Class
