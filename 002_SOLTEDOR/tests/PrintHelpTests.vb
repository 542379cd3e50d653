Imports System.Windows.Forms
Imports Xunit

Public Class PrintHelpTests

    Private Shared Function CompletedPrintJobs() As Integer
        Dim info As New ProcessStartInfo("lpstat", "-W completed -o") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(info)
            Dim jobs As Integer = p.StandardOutput.ReadToEnd().Split({ChrW(10)}, StringSplitOptions.RemoveEmptyEntries).Length
            p.WaitForExit()
            Return jobs
        End Using
    End Function

    <Fact>
    Public Sub PageSetupPrintPreviewAndPrintShowTheirDialogsAndPrintTheWindow()
        Dim jobs As Integer = CompletedPrintJobs()
        Dim texts = WithMainWindow(DialogResult.OK,
            Sub(form)
                form.PrintOptionsMenuItem.PerformClick()
                Assert.Same(form.PrintDocument1.PrinterSettings, form.PrintForm1.PrinterSettings)
                form.PrintPreviewToolStripMenuItem.PerformClick()
                form.PrintFormToolStripMenuItem.PerformClick()
            End Sub)
        ' The preview window has no title.
        Assert.Equal({"Page Setup", "", "Print"}, texts.Skip(1))
        For i As Integer = 1 To 150
            If CompletedPrintJobs() > jobs Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Assert.True(CompletedPrintJobs() > jobs)
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersionAndHelpAndGuidesTellWhatIsMissing()
        Dim about As String = ""
        Dim texts = WithMainWindow(DialogResult.OK,
            Sub(form)
                form.AboutToolStripMenuItem.PerformClick()
                Application.DoEvents()
                Dim box As AboutBox1 = Application.OpenForms.OfType(Of AboutBox1).Single()
                about = box.InfoLabel.Text
                box.OKButton.PerformClick()
                form.HelpMenuItem.PerformClick()
                form.OBDEREN6945QSGToolStripMenuItem.PerformClick()
                form.SOLTEDORQSGToolStripMenuItem.PerformClick()
            End Sub)
        Assert.StartsWith("SOLTEDOR" & vbCrLf & "Version 1.0.0.0", about)
        ' Mono hands the help file to its help viewer and tells when that can't be started.
        Assert.Contains("PLLWizard.chm", texts(1))
        Assert.StartsWith("dc1649.pdf not found in", texts(2))
        Assert.StartsWith("dc1705.pdf not found in", texts(3))
    End Sub

End Class
