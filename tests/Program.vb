''' <summary>
''' The entry of a child process that the settings tests start: closing the form can end the
''' process (End), which must not end the test run.
''' </summary>
Module Program
    Function Main(ByVal args() As String) As Integer
        Dim f As Main = OpenMain()
        Select Case args(0)
            Case "exit"
                f.mu_confirm.Checked = False
                f.mu_mini.Checked = False
                f.mu_Exi.PerformClick()
                Console.WriteLine("still running")
                Return 3
            Case "state"
                Console.WriteLine("confirm=" & f.mu_confirm.Checked & " mini=" & f.mu_mini.Checked)
            Case "close"
                f.mu_confirm.Checked = True
                Console.WriteLine(String.Join("|", Answering(AddressOf f.Close, DialogResult.No)))
                Console.WriteLine(String.Join("|", Answering(AddressOf f.mu_Exi.PerformClick, DialogResult.Yes, DialogResult.No)))
                Console.WriteLine("open=" & f.Visible)
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Runs this assembly as a child process on the same display, with its settings in folder.
    ''' </summary>
    Function Child(ByVal mode As String, ByVal folder As String, ByRef output As String) As Integer
        Dim info As New ProcessStartInfo("mono", """" & GetType(Program).Assembly.Location & """ " & mode)
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        info.EnvironmentVariables("XDG_CONFIG_HOME") = folder
        info.EnvironmentVariables("XDG_DATA_HOME") = folder
        Using p As Process = Process.Start(info)
            output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function
End Module
