Imports System.IO
Imports System.Windows.Forms
Imports Xunit

Public Class StartTests

    <Fact>
    Public Sub WithoutTheDriverTheMainWindowOpensAfterTheMessage()
        ' Run as the README starts it, from the program's own folder where no ftd2xx.dll is found.
        Dim exe As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src", "bin", "Debug", "net48", "SOLTEDOR.exe"))
        Dim info As New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False}
        ' Dropping LD_LIBRARY_PATH keeps the child's library search from reaching a driver that
        ' the test run's own environment points to.
        info.EnvironmentVariables.Remove("LD_LIBRARY_PATH")
        Using p As Process = Process.Start(info)
            Try
                ' The first window titled SOLTEDOR is the message, and the main window must not
                ' show until it is answered.
                Dim box As String = X.WaitForWindow("SOLTEDOR")
                Assert.Equal("", X.FindWindow("PLLWizard"))
                X.Xdotool("key --window " & box & " Return")
                Assert.NotEqual("", X.WaitForWindow("PLLWizard"))
                Assert.False(p.HasExited)
            Finally
                ' Killed so the program does not stay running after a failure.
                If Not p.HasExited Then p.Kill()
            End Try
        End Using
    End Sub

End Class
