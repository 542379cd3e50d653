Imports System.Windows.Forms
Imports MSChart20Lib
Imports Xunit

Public Class PlotTests

    ' Job S7: the five plots, the graph settings, a clicked point and Copy Plot.
    <Fact>
    Public Sub PlotsFollowTheGraphSettings()
        WithMainWindow(DialogResult.OK,
            Sub(f)
                f.MainTabControl.SelectedTab = f.LoopTabPage
                Dim drawn As New List(Of String)
                For Each b In {f.RefNoiseButton, f.VCONoiseButton, f.OpenLoopButton, f.ClosedLoopButton, f.TotalNoiseButton}
                    b.Checked = True
                    f.PlotButton.PerformClick()
                    drawn.Add(f.PlotChart.TitleText.Trim & " " & f.PlotChart.ColumnCount)
                Next
                Assert.Equal({"Reference Source Noise 2", "VCO Output Noise 2", "Open Loop Transfer Function 4", "Closed Loop Transfer Function 2", "Phase Noise Summary 8"}, drawn)
                Assert.True(f.StatisticsBox.Visible)
                Assert.StartsWith("DSB Noise:", f.StatisticsBox.Text)

                TypeIn(f, f.StartGraphBox, "1")
                TypeIn(f, f.StopGraphBox, "10")
                TypeIn(f, f.PointsGraphBox, "11")
                f.XscaleGraphBox.SelectedIndex = 0
                f.YScaleGraphBox.SelectedIndex = 1
                TypeIn(f, f.YMaxGraphBox, "-50")
                TypeIn(f, f.YMinGraphBox, "-150")
                f.RefNoiseButton.Checked = True
                f.PlotButton.PerformClick()
                Dim data(,) As Object = f.PlotChart.ChartData
                Assert.Equal({1000.0, 1000900.0, 10000000.0}, {data(0, 0), data(1, 0), data(10, 0)})
                Dim y As Axis = f.PlotChart.Plot.Axis(VtChAxisId.VtChAxisIdY)
                Assert.Equal({-150.0, -50.0}, {y.ValueScale.Minimum, y.ValueScale.Maximum})
                Assert.False(f.StatisticsBox.Visible)

                Run(f.PlotChart, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, Run(f.PlotChart, "PX", data(0, 0)), Run(f.PlotChart, "PY", data(0, 1)), 0))
                Assert.Equal("(1000.0, " & Format(data(0, 1), "######0.0") & ")", f.PointBox.Text)

                f.YScaleGraphBox.SelectedIndex = 0
                f.PlotButton.PerformClick()
                Assert.NotEqual(-150.0, y.ValueScale.Minimum)

                f.CopyPlotMenuItem.PerformClick()
                Assert.True(Clipboard.ContainsImage())
            End Sub)
    End Sub

    ' genXVals: equal ratios on a log scale, equal steps on a linear one, X copied to each series.
    <Fact>
    Public Sub XValuesAreSpacedOnTheChosenScale()
        Dim p As New plotting.plotFuncs, v(,) As Object = Nothing
        p.genXVals(v, 10, 100000000.0, 701, True, 2)
        Assert.Equal({701, 4}, {v.GetLength(0), v.GetLength(1)})
        For i As Integer = 1 To 700
            Assert.Equal(10 ^ 0.01, v(i, 0) / v(i - 1, 0), 12)
            Assert.Equal(v(i, 0), v(i, 2))
        Next
        Assert.Equal(100000000.0, v(700, 0), 6)
        p.genXVals(v, 1000, 2000, 11, False)
        For i As Integer = 0 To 10
            Assert.Equal(1000 + 100 * i, v(i, 0), 9)
        Next
    End Sub

    ' genYNoise: the curve is Pn at the offset and falls to the floor far out.
    <Fact>
    Public Sub NoiseCurveMeetsPnAtTheOffset()
        Dim p As New plotting.plotFuncs, v(,) As Object = Nothing
        p.genXVals(v, 1000, 1000000000.0, 7, True, 2)
        p.genYNoise(v, -100, 10000, 1000, -160, 7, 2)
        Assert.Equal(-100, v(1, 3), 9)
        Assert.Equal(-160, v(6, 3), 2)
    End Sub

    ' Closed loop of the start-up design: 0 dB at DC, falling far above the bandwidth.
    <Fact>
    Public Sub ClosedLoopIsUnityAtDC()
        Dim p As New plotting.plotFuncs, a As New plotting.xFunc, n As New plotting.complex, v(,) As Object = Nothing
        p.genXVals(v, 0.01, 100000000.0, 11, True)
        p.genCP_LF_VCOFunc(a, 0.004, 406, 0.0000000118, 0.00000000131, 116190000.0)
        p.genNdivComplex(n, 300)
        p.genCloopPoints(v, a, n, 11)
        Assert.Equal(0, v(0, 1), 6)
        Assert.True(v(10, 1) < -40)
    End Sub

    ' Total noise: DSB noise is twice the integral of the total curve (trapezoids over linear
    ' power), the rms phase its root in degrees and the jitter that root over 2 pi Frf.
    <Fact>
    Public Sub TotalNoiseStatisticsIntegrateTheTotalCurve()
        WithMainWindow(DialogResult.OK,
            Sub(f)
                f.MainTabControl.SelectedTab = f.LoopTabPage
                f.TotalNoiseButton.Checked = True
                f.PlotButton.PerformClick()
                Dim v(,) As Object = f.PlotChart.ChartData, sum As Double = 0
                For i As Integer = 1 To v.GetUpperBound(0)
                    sum += (10 ^ (v(i, 7) / 10) + 10 ^ (v(i - 1, 7) / 10)) / 2 * (v(i, 6) - v(i - 1, 6))
                Next
                Dim rad As Double = Math.Sqrt(2 * sum)
                Assert.Equal("DSB Noise:" & vbCrLf & Format(10 * Math.Log10(2 * sum), "###0.00") & " dBc" & vbCrLf &
                             Format(rad * 180 / Math.PI, "##0.00") & " deg" & vbCrLf &
                             Format(rad / (2 * Math.PI * 1500000000.0) * 1.0E+12, "###0.000") & " ps", f.StatisticsBox.Text)
            End Sub)
    End Sub

    ' The VCO's gain: MHz/V for part 0, %/V of Fvco for parts 1..4; its noise moves with
    ' 20 log Fvco from the middle of part 0's range or from a part's F0Lm.
    <Fact>
    Public Sub VcoGainAndNoiseFollowThePart()
        Dim s As New settings.settingsClass With {.FrefMHz = 100, .R = 10, .N = 300}
        s.VCOparams(0) = New settings.oscSettings With {.FreqMinMHz = 1000, .FreqMaxMHz = 4000, .KvcoMin = 20, .KvcoMax = 80, .LmDBc = -110}
        s.VCOparams(2) = New settings.oscSettings With {.Freq0Lm = 1500, .KvcoMin = 3, .KvcoMax = 12, .LmDBc = -112}
        Assert.Equal({40.0, 180.0}, {s.CalcKvcoMHzV(0), s.CalcKvcoMHzV(2)})
        Assert.Equal(-110 + 20 * Math.Log10(1.5), s.CalcVCOLm(0), 9)
        Assert.Equal(-112 + 20 * Math.Log10(2), s.CalcVCOLm(2), 9)
    End Sub

End Class
