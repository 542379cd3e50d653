Imports System.IO
Imports Xunit

' Runs PLLWizardInstallClean.exe as the installer does, as a child process under the display, and
' answers its windows through xdotool.
Public Class InstallCleanTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a fresh instance and so its own folder under the temp path. The constructor
    ''' creates it together with Set Files, and Dispose removes the whole tree.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "installclean" & Guid.NewGuid().ToString("N"))
    Private ReadOnly setFolder As String = Path.Combine(folder, "Set Files")
    Private ReadOnly msiLog As String = Path.Combine(folder, "msiexec.log")
    Private ReadOnly ax As String = Path.Combine(folder, "AxInterop.MSChart20Lib.dll")
    Private ReadOnly interop As String = Path.Combine(folder, "Interop.MSChart20Lib.dll")

    Public Sub New()
        Directory.CreateDirectory(setFolder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(folder, True)
    End Sub

    Private Function Start(ParamArray args() As String) As Process
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PLLWizardInstallClean.exe")
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        ' Walks up from the output folder to the first ancestor that holds a stubs folder. The
        ' trailing slash is trimmed first because GetDirectoryName of "/a/b/" is "/a/b", which
        ' would not move up.
        Do Until Directory.Exists(Path.Combine(root, "stubs"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        Loop
        ' Every argument is wrapped in double quotes, so a folder path with spaces reaches the
        ' program as one argument.
        Dim info As New ProcessStartInfo("mono", """" & exe & """ " & String.Join(" ", Array.ConvertAll(args, Function(a) """" & a & """")))
        info.UseShellExecute = False
        ' The stub folder goes first on PATH so that the program's msiexec call finds the stub,
        ' and MSIEXEC_LOG passes the log path that the last test checks.
        info.EnvironmentVariables("PATH") = Path.Combine(root, "stubs", "msiexec") & ":" & Environment.GetEnvironmentVariable("PATH")
        info.EnvironmentVariables("MSIEXEC_LOG") = msiLog
        Return Process.Start(info)
    End Function

    ' Waits for a visible window of the process with the given title and sends it keys.
    Private Shared Sub Answer(title As String, ParamArray keys() As String)
        Dim window As String = WaitForWindow(title)
        Assert.NotEqual("", window)
        Xdotool("key --window " & window & " " & String.Join(" ", keys))
    End Sub

    Private Shared Sub AssertExits(p As Process)
        ' Fails if the process has not ended within 20 seconds.
        Assert.True(p.WaitForExit(20000), "the program is still running")
    End Sub

    Private Sub MakeSetFiles()
        File.WriteAllText(Path.Combine(setFolder, "DC1649A-10MHz.pllset"), "")
        File.WriteAllText(Path.Combine(setFolder, "DC1705A-C (SOLTEDOR-3) 100MHz Ref.pllset"), "")
    End Sub

    Private Sub MakeDll(name As String, written As Date)
        File.WriteAllText(name, "")
        ' The tests set the last-write time to place a DLL on either side of the 1 July 2011
        ' boundary.
        File.SetLastWriteTime(name, written)
    End Sub

    <Fact>
    Public Sub NoArgumentsExitsAtOnce()
        AssertExits(Start())
    End Sub

    <Fact>
    Public Sub DeletesFtd2xxInTheInstallFolder()
        File.WriteAllText(Path.Combine(folder, "ftd2xx.dll"), "")
        AssertExits(Start(folder))
        Assert.False(File.Exists(Path.Combine(folder, "ftd2xx.dll")))
    End Sub

    <Fact>
    Public Sub SetFilesAskedOnceYesDeletesThem()
        MakeSetFiles()
        Dim p As Process = Start(folder)
        Answer("PLLWizardInstallClean", "Return")
        AssertExits(p)
        Assert.Empty(Directory.GetFiles(setFolder))
    End Sub

    <Fact>
    Public Sub SetFilesAskedOnceNoKeepsThem()
        MakeSetFiles()
        Dim p As Process = Start(folder)
        ' Tab moves focus off the default button to the next one, so Return answers No.
        Answer("PLLWizardInstallClean", "Tab", "Return")
        AssertExits(p)
        Assert.Equal(2, Directory.GetFiles(setFolder).Length)
    End Sub

    <Fact>
    Public Sub ChartDllFromJuly2011IsNotStale()
        MakeDll(ax, New Date(2011, 7, 1))
        MakeDll(interop, New Date(2011, 7, 1))
        AssertExits(Start(folder))
        Assert.True(File.Exists(ax))
    End Sub

    <Fact>
    Public Sub StaleDllShowsDialog1WhoseOkDeletesItThenDialog2OkStartsUninstall()
        ' Only the AxInterop copy is a day older than 1 July 2011, and only it is expected to be
        ' removed.
        MakeDll(ax, New Date(2011, 6, 30))
        MakeDll(interop, New Date(2011, 7, 1))
        Dim p As Process = Start(folder, "{1234-ABCD}")
        Answer("PLLWizard Installation", "Return")
        ' Polls for up to 5 seconds, 50 tries of 100 ms, because the deletion happens in the child
        ' process after the key is sent.
        For i As Integer = 1 To 50
            If Not File.Exists(ax) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.False(File.Exists(ax))
        Assert.True(File.Exists(interop))
        ' No msiexec run may happen before the second dialog is answered.
        Assert.False(File.Exists(msiLog))
        Answer("PLLWizard Installation", "Return")
        AssertExits(p)
        ' The log is expected to hold the uninstall arguments one per line, followed by an empty
        ' line.
        Assert.Equal({"/x", "{1234-ABCD}", "/qn", ""}, File.ReadAllLines(msiLog))
    End Sub
End Class
