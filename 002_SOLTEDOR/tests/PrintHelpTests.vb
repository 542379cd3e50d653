Imports System.Drawing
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

    ' The newest page that the PDF printer left in ~/PDF, drawn by Ghostscript at 50 dots an inch.
    Private Shared Function LastPrintedPage() As Bitmap
        Dim folder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim pdf As String = New IO.DirectoryInfo(folder).GetFiles("*.pdf").OrderBy(Function(f) f.LastWriteTime).Last().FullName
        Dim png As String = IO.Path.GetTempFileName()
        Process.Start("gs", "-q -sDEVICE=png16m -r50 -o """ & png & """ """ & pdf & """").WaitForExit()
        Using img As Image = Image.FromFile(png)
            Return New Bitmap(img)
        End Using
    End Function

    ' The largest difference in mean brightness, over squares of 16 dots, between the picture on the
    ' page (all that isn't white) and the window as the screen shows it, brought to the same size.
    Private Shared Function LargestDifference(page As Bitmap, window As Bitmap) As Double
        Dim ink = (From x In Enumerable.Range(0, page.Width) From y In Enumerable.Range(0, page.Height)
                   Where page.GetPixel(x, y).GetBrightness() < 0.95 Select New Point(x, y)).ToList()
        Dim box As Rectangle = Rectangle.FromLTRB(ink.Min(Function(p) p.X), ink.Min(Function(p) p.Y), ink.Max(Function(p) p.X) + 1, ink.Max(Function(p) p.Y) + 1)
        Dim shown As New Bitmap(box.Width, box.Height)
        Using g As Graphics = Graphics.FromImage(shown)
            g.DrawImage(window, 0, 0, box.Width, box.Height)
        End Using
        Dim largest As Double = 0
        For cx As Integer = 0 To box.Width - 16 Step 16
            For cy As Integer = 0 To box.Height - 16 Step 16
                Dim sum As Double = 0
                For x As Integer = cx To cx + 15
                    For y As Integer = cy To cy + 15
                        sum += page.GetPixel(box.X + x, box.Y + y).GetBrightness() - shown.GetPixel(x, y).GetBrightness()
                    Next
                Next
                largest = Math.Max(largest, Math.Abs(sum) / 256)
            Next
        Next
        Return largest
    End Function

    <Fact>
    Public Sub PageSetupPrintPreviewAndPrintShowTheirDialogsAndPrintTheWindow()
        Dim jobs As Integer = CompletedPrintJobs()
        Dim window As Bitmap = Nothing
        Dim texts = WithMainWindow(DialogResult.OK,
            Sub(form)
                ' New windows open further down and right each time; this one is kept on the screen.
                form.Location = Point.Empty
                form.PrintDocument1.DefaultPageSettings.Landscape = True
                form.PrintOptionsMenuItem.PerformClick()
                Assert.Same(form.PrintDocument1.PrinterSettings, form.PrintForm1.PrinterSettings)
                form.PrintPreviewToolStripMenuItem.PerformClick()
                form.FileToolStripMenuItem.ShowDropDown()
                form.PrintFormToolStripMenuItem.PerformClick()
                Application.DoEvents()
                Dim area As Rectangle = form.RectangleToScreen(form.ClientRectangle)
                window = New Bitmap(area.Width, area.Height)
                Using g As Graphics = Graphics.FromImage(window)
                    g.CopyFromScreen(area.Location, Point.Empty, area.Size)
                End Using
            End Sub)
        ' The preview window has no title.
        Assert.Equal({"Page Setup", "", "Print"}, texts.Skip(1))
        For i As Integer = 1 To 150
            If CompletedPrintJobs() > jobs Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Assert.True(CompletedPrintJobs() > jobs)
        ' A landscape page, whose picture is the window with neither the menu nor the dialog over it.
        Dim page As Bitmap = LastPrintedPage()
        Assert.True(page.Width > page.Height)
        Assert.InRange(LargestDifference(page, window), 0, 0.05)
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
