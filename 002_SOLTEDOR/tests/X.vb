' Finds the program's windows on the X display and sends them keys through xdotool.
Public Module X

    Public Function Xdotool(args As String) As String
        Dim info As New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Using p As Process = Process.Start(info)
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output
        End Using
    End Function

    Public Function FindWindow(title As String) As String
        ' The title is anchored at both ends, so only an exact match counts. The first id is
        ' returned, or "" if none is found.
        Return Xdotool("search --onlyvisible --name ""^" & title & "$""").Split(ChrW(10))(0).Trim()
    End Function

    Public Function WaitForWindow(title As String) As String
        Dim window As String = ""
        ' Up to 150 tries 200 ms apart, about 30 s. The 300 ms wait after runs even when a window
        ' is found, and "" means none appeared.
        For i As Integer = 1 To 150
            window = FindWindow(title)
            If window <> "" Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Threading.Thread.Sleep(300)
        Return window
    End Function

End Module
