Imports System.Windows.Forms
Imports Xunit

Public Class LoopDesignTests

    ' Job S6: design entries, Suggest, Loop Design, Update all, the bandwidth report and the RF-vs-O table.
    <Fact>
    Public Sub LoopDesignTabDesignsDividersAndFilter()
        Dim texts = WithMainWindow(DialogResult.OK,
            Sub(f)
                f.MainTabControl.SelectedTab = f.LoopTabPage
                ' R typed as 20 gives an Fpfd of 5.000000 MHz, which is the start-up 100 MHz
                ' reference divided by 20.
                TypeIn(f, f.RDsgnBox, "20")
                Assert.Equal(20, f.settings.R)
                Assert.Equal("5.000000", f.FpfdCalcBox.Text)
                Assert.True(f.VCOPnBox.ReadOnly)
                ' Suggest picks R = 10, N = 300 and O = 2. Fvco is then 100 / 10 × 300 = 3000 MHz.
                f.SuggestButton.PerformClick()
                Assert.Equal({10, 300, 2}, {f.settings.R, f.settings.N, CInt(f.settings.O)})
                Assert.Equal("3000.000000", f.FvcoCalcBox.Text)
                TypeIn(f, f.BWDsgnBox, "50")
                f.LoopDesignButton.PerformClick()
                Assert.Equal("203.000", f.RzDsgnBox.Text)
                Assert.Equal("50.05", f.BWCalcBox.Text)
                ' List index 6 stores O = 2, so the list index is not the O value itself.
                f.ODsgnBox.SelectedIndex = 6
                Assert.Equal(2, f.settings.O)
                TypeIn(f, f.FrfDsgnBox, "1000")
                ' Update all searches again for Frf = 1000 MHz. With R = 20, Fpfd is 5 MHz, so N =
                ' 600 gives Fvco = 3000 MHz, and 3000 / 3 = 1000.
                f.CalcFreqUpdateButton.PerformClick()
                Assert.Equal({20, 600, 3}, {f.settings.R, f.settings.N, CInt(f.settings.O)})
                ' Fvco is still 3000 MHz and the goal is still 50 kHz, so doubling N from 300 to
                ' 600 doubles Rz from 203 to 406.
                Assert.Equal("406.000", f.RzDsgnBox.Text)
                Assert.Equal("  Open Loop Transfer Function  ", f.PlotChart.TitleText)
            End Sub)
        ' Loop Design's report and a list of valid Frf ranges for each O both show up among the
        ' run's messages.
        Assert.Contains(texts, Function(t) t.Contains("Loop Bandwidth Report"))
        Assert.Contains(texts, Function(t) t.StartsWith("Valid Frf values are") AndAlso t.Contains("SOLTEDOR-4:" & vbCrLf & "O = 1:  4300.0 MHz to 5900.0 MHz"))
    End Sub

    ' Job S8: Options > copy the loop design to the system (the part) and back; the AutoCAL,
    ' Recommend BW and Enable Alerts toggles.
    <Fact>
    Public Sub OptionsCopyTheDesignBothWaysAndToggle()
        Dim texts = WithMainWindow(DialogResult.OK,
            Sub(f)
                f.MainTabControl.SelectedTab = f.LoopTabPage
                f.RecommendBWToolStripMenuItem.PerformClick()
                TypeIn(f, f.FrfDsgnBox, "1000")
                f.SuggestButton.PerformClick()
                Dim board As Func(Of Integer()) =
                    Function()
                        ' Registers 0 to 11 are read back first, so the fields show what the copy
                        ' sent to the part.
                        f.Regs6946.readRegs(0, 11, False, True)
                        With f.Regs6946
                            Return {.RD, .ND, .OD, .BD, .CP, .LKWIN, .FILT, .CAL}
                        End With
                    End Function
                f.CopyLoopToSysMenuItem.PerformClick()
                ' AutoCAL starts on, so the copy sends CAL = 1 along with Suggest's R = 20, N =
                ' 600 and O = 3.
                Assert.Equal({20, 600, 3, 0, 8, 1, 0, 1}, board())
                f.AutoCALToolStripMenuItem.PerformClick()
                f.CopyLoopToSysMenuItem.PerformClick()
                ' After AutoCAL is toggled off, the same copy sends CAL = 0.
                Assert.Equal(0, board()(7))
                f.Regs6946.CP = 11
                f.Regs6946.BD = 5
                f.CopySysToLoopMenuItem.PerformClick()
                ' CP = 11 and BD = 5 copied back give ICPmA 11.2 and Bcount 48, which is why the
                ' bandwidth is recalculated.
                Assert.Equal({11.2, 48}, {f.settings.ICPmA, f.settings.Bcount})
                Assert.Equal("140.1", f.BWCalcBox.Text)
                f.EnableAlertsToolStripMenuItem.PerformClick()
                ' RecommendBW, AutoCAL and Enable Alerts were each clicked once from on, so all
                ' three end off.
                Assert.Equal({False, False, False}, {f.settings.AutoCAL, f.settings.RecBW, f.settings.EnAlerts})
            End Sub)
        Assert.DoesNotContain(texts, Function(t) t.Contains("Loop Bandwidth Report"))
    End Sub

    ' Suggest's divider search for part 1 (VCO 2200..3700 MHz): locks names the locked settings
    ' (R, N, O, B, FILT, LKWIN), preset their values before; found are R N O B FILT LKWIN after,
    ' or only R N O (kept) when no solution exists.
    <Theory>
    <InlineData("", "10 300 2 1 0 0", 100, 5, 1000, "20 600 3 0 0 1", Nothing)>
    <InlineData("O", "10 300 4 1 0 0", 10, 5, 800, "1 320 4 1 3 0", Nothing)>
    <InlineData("R", "25 300 2 1 0 0", 100, 5, 1500, "25 750 2 0 0 1", "Fstep Error = 3000.000 kHz")>
    <InlineData("N", "10 480 2 1 0 0", 40, 5, 1200, "8 480 2 0 1 1", Nothing)>
    <InlineData("RN", "20 600 2 1 0 0", 100, 5, 1000, "20 600 3 0 0 1", Nothing)>
    <InlineData("", "10 300 2 1 0 0", 102.3, 0.1, 1800, "1023 36000 2", Nothing)>
    <InlineData("BFL", "10 300 2 5 2 3", 100, 5, 1500, "10 300 2 5 2 3", Nothing)>
    <InlineData("", "10 300 2 1 0 0", 100, 5, 4000, "10 300 2", "Solution for VCO frequency and O divider not found.")>
    <InlineData("", "10 300 2 1 0 0", 100, 0.001, 1500, "10 300 2", "Solution for R not found (R = 50000 not allowed).")>
    <InlineData("R", "1 300 2 1 0 0", 250, 5, 1500, "1 300 2", "Solution for N not found (N = 12 not allowed).")>
    Public Sub SuggestSearchesTheDividers(locks As String, preset As String, fref As Double, fstep As Double, frf As Double, found As String, message As String)
        Dim texts = WithMainWindow(DialogResult.OK,
            Sub(f)
                ' preset holds six integers separated by spaces, in the order R N O B FILT LKWIN.
                Dim v() As Integer = preset.Split(" "c).Select(AddressOf Integer.Parse).ToArray()
                With f.settings
                    .R = v(0) : .N = v(1) : .O = v(2) : .B = v(3) : .FILT = v(4) : .LKWIN = v(5)
                    ' Each letter in locks sets one flag: R, N, O and B by name, F for FILT and L
                    ' for LKWIN.
                    .R_Lock = locks.Contains("R") : .N_Lock = locks.Contains("N") : .O_Lock = locks.Contains("O")
                    .B_Lock = locks.Contains("B") : .FILT_Lock = locks.Contains("F") : .LKWIN_Lock = locks.Contains("L")
                    .FrefMHz = fref : .FstepMHz = fstep : .FrfMHz = frf : .RecBW = False
                    ' Tracing the first row: Fref 100 and Fstep 5 give R = 20 and Fpfd 5 MHz. Frf
                    ' 1000 with O = 3 puts Fvco at 3000 MHz, inside 2200..3700, so N = 600. In the
                    ' last row R is locked at 1, so Fpfd is 250 MHz and Fvco 3000 MHz would need N
                    ' = 12, which is refused.
                    Run(f, "SuggestButton_Click")
                    ' StartsWith lets a shorter expected string, such as 10 300 2 when no solution
                    ' exists, check only R N O.
                    Assert.StartsWith(found, String.Join(" ", .R, .N, .O, .B, .FILT, .LKWIN))
                End With
            End Sub)
        ' Matching olution catches both Solution and solution, so no such message may appear in a
        ' row without one.
        If message Is Nothing Then Assert.DoesNotContain(texts, Function(t) t.Contains("olution")) Else Assert.Contains(texts, Function(t) t.Contains(message))
    End Sub

    ' Loop Design: Rz = 2pi BW N/(Icp Kvco), Ci = LoopFact/(2pi BW Rz), Cp = Ci/LoopFact^2, so the
    ' calculated bandwidth and the open loop's 0 dB crossing meet the goal; a goal above
    ' Fpfd/10.05 is warned of.
    <Fact>
    Public Sub LoopDesignMeetsTheBandwidthGoal()
        Dim texts = WithMainWindow(DialogResult.OK,
            Sub(f)
                f.MainTabControl.SelectedTab = f.LoopTabPage
                Dim s = f.settings, bw As Double = 25000.0, w As Double = 2 * Math.PI * bw
                f.BWDsgnBox.Text = "25"
                f.LoopDesignButton.PerformClick()
                ' ICPmA × 0.001 gives amperes and the 1e6 factor scales the other term by a
                ' million. Precision 0 compares Rz to the nearest ohm.
                Assert.Equal(w * s.N / (s.ICPmA * 0.001 * s(1) * 1000000.0), s.RzOhms, 0)
                Assert.Equal(s.LoopFact / (w * s.RzOhms * 0.000000001), s.CiNF, 0.001)
                Assert.Equal(s.LoopFact ^ 2, s.CiNF / s.CpNF, 0.001)
                ' The bandwidth recalculated from the designed parts must round to the 25 kHz
                ' goal.
                Assert.Equal(25, s.CalcBWkHz(1), 0)
                f.OpenLoopButton.Checked = True
                f.PlotButton.PerformClick()
                Dim data(,) As Object = f.PlotChart.ChartData, i As Integer = 0
                ' Walks down the open-loop gain column to the first point at 0 dB or below. That
                ' frequency must lie within 15% below the goal.
                While data(i, 1) > 0
                    i += 1
                End While
                Assert.InRange(CDbl(data(i, 0)), 0.85 * bw, bw)
                f.BWDsgnBox.Text = "2000"
                ' 995.02 kHz is 10 MHz of Fpfd divided by 10.05, so a 2000 kHz goal draws the Too
                ' High warning.
                f.LoopDesignButton.PerformClick()
            End Sub)
        ' Only this second design warns, since the 25 kHz goal was below the limit.
        Assert.Single(texts, Function(t) t.Contains("Too High"))
        Assert.EndsWith("Lower Loop Bandwidth to less than 995.02 kHz", texts.Last())
    End Sub

End Class
