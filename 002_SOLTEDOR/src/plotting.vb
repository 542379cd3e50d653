''' <summary>
''' Computes and charts the frequency-domain behaviour of a charge-pump phase-locked loop: reference
''' and VCO phase-noise curves, open- and closed-loop transfer functions, and a combined noise
''' summary with integrated jitter. Each plot routine follows the same path. plotFuncs.genXVals
''' sizes the shared values array and fills it with offset frequencies. Further plotFuncs calls
''' write Y columns into it, often through xFunc transfer functions evaluated with complex
''' arithmetic. initFreqPlot then hands the array and titles to the chart control. Column 2k always
''' holds frequency in Hz and column 2k+1 holds series k, so genXVals must run before any Y
''' generator.
''' </summary>
Public Module plotting

    ' Common powers of 10
    Public Const PICO As Double = 0.000000000001
    Public Const NANO As Double = 0.000000001
    Public Const MICRO As Double = 0.000001
    Public Const MILLI As Double = 0.001
    Public Const KILO As Double = 1000
    Public Const MEGA As Double = 1000000
    Public Const test As Double = 0.000000000011
    ''' <summary>
    ''' Boltzmann constant in J/K, used for the loop-filter resistor's thermal noise.
    ''' </summary>
    Public Const BOLTZ As Double = 1.3806505E-23

    ''' <summary>
    ''' Plots the reference oscillator's phase-noise model from its saved level, offset, flicker
    ''' corner and floor.
    ''' </summary>
    Public Sub plotRefNoise(ByRef plotChart As AxMSChart20Lib.AxMSChart, ByRef settings As settingsClass)
        Dim funcs As New plotFuncs
        Dim Titles(9) As String
        Dim values(1, 1) As Object

        ' The start setting is scaled by KILO and the stop setting by MEGA, so the sweep is built
        ' in Hz. values is only a 2x2 placeholder here and is passed ByRef because genXVals
        ' redimensions it.
        funcs.genXVals(values, settings.GraphStart * KILO, settings.GraphStop * MEGA, settings.GraphPoints, settings.GraphLogX)
        funcs.genYNoise(values, settings.REFparams.LmDBc, settings.REFparams.LmOffsetKHz * KILO, settings.REFparams.Freq1fKHz * KILO, settings.REFparams.LmFloorDBc, settings.GraphPoints)

        Titles(0) = "  Reference Source Noise  "
        Titles(1) = "( dBc )"
        Titles(2) = "Lm"
        ' One series means two chart columns: frequency in column 0 and dBc in column 1.
        initFreqPlot(plotChart, settings, 1, values, Titles)
    End Sub

    Public Sub plotVCONoise(ByRef plotChart As AxMSChart20Lib.AxMSChart, ByRef settings As settingsClass, ByVal part As Byte)
        Dim funcs As New plotFuncs
        Dim Titles(9) As String
        Dim values(1, 1) As Object
        Dim VCONormLm As Double

        VCONormLm = settings.CalcVCOLm(part)
        funcs.genXVals(values, settings.GraphStart * KILO, settings.GraphStop * MEGA, settings.GraphPoints, settings.GraphLogX)
        funcs.genYNoise(values, VCONormLm, settings.VCOparams(part).LmOffsetKHz * KILO, settings.VCOparams(part).Freq1fKHz * KILO, settings.VCOparams(part).LmFloorDBc, settings.GraphPoints)

        Titles(0) = "  VCO Output Noise  "
        Titles(1) = "( dBc )"
        Titles(2) = "Lm"
        initFreqPlot(plotChart, settings, 1, values, Titles)
    End Sub

    Public Sub plotOpenLoop(ByRef plotChart As AxMSChart20Lib.AxMSChart, ByRef settings As settingsClass, ByVal part As Byte)
        Dim funcs As New plotFuncs
        Dim Titles(9) As String
        Dim values(1, 1) As Object
        Dim Afunc As New xFunc
        Dim Nval As New complex

        ' Two series make genXVals copy the frequencies into column 2, giving the phase curve in
        ' column 3 its own X column.
        funcs.genXVals(values, settings.GraphStart * KILO, settings.GraphStop * MEGA, settings.GraphPoints, settings.GraphLogX, 2)
        ' Loop gain is built from charge-pump current, loop filter Rz, Ci and Cp, and VCO gain,
        ' with every value converted to SI units first.
        funcs.genCP_LF_VCOFunc(Afunc, settings.ICPmA * MILLI, settings.RzOhms, settings.CiNF * NANO, settings.CpNF * NANO, settings.CalcKvcoMHzV(part) * MEGA)
        funcs.genNdivComplex(Nval, settings.N)
        ' The magnitude of A/N goes to column 1 in dB and the phase to column 3 in degrees.
        funcs.genOloopPoints(values, Afunc, Nval, settings.GraphPoints)


        Titles(0) = "  Open Loop Transfer Function  "
        Titles(1) = "( dB , degrees )"
        Titles(2) = "Mag"
        Titles(3) = "Phase"
        initFreqPlot(plotChart, settings, 2, values, Titles)
    End Sub

    Public Sub plotClosedLoop(ByRef plotChart As AxMSChart20Lib.AxMSChart, ByRef settings As settingsClass, ByVal part As Byte)
        Dim funcs As New plotFuncs
        Dim Titles(9) As String
        Dim values(1, 1) As Object
        Dim Afunc As New xFunc
        Dim Nval As New complex

        funcs.genXVals(values, settings.GraphStart * KILO, settings.GraphStop * MEGA, settings.GraphPoints, settings.GraphLogX, 1)
        funcs.genCP_LF_VCOFunc(Afunc, settings.ICPmA * MILLI, settings.RzOhms, settings.CiNF * NANO, settings.CpNF * NANO, settings.CalcKvcoMHzV(part) * MEGA)
        funcs.genNdivComplex(Nval, settings.N)
        ' Inverts Afunc in place and writes the closed-loop gain normalised to 0 dB at DC.
        funcs.genCloopPoints(values, Afunc, Nval, settings.GraphPoints)

        Titles(0) = "  Closed Loop Transfer Function  "
        Titles(1) = "( dB )"
        Titles(2) = "Mag"
        initFreqPlot(plotChart, settings, 1, values, Titles)
    End Sub

    ''' <summary>
    ''' Plots all four noise curves and fills statStr with the integrated DSB noise in dBc, the rms
    ''' phase in degrees and the jitter in ps.
    ''' </summary>
    Public Sub plotTotalNoise(ByRef plotChart As AxMSChart20Lib.AxMSChart, ByRef settings As settingsClass, ByVal part As Byte, ByRef statStr As String)
        Dim funcs As New plotFuncs
        Dim Titles(9) As String
        Dim values(1, 1) As Object
        Dim Afunc As New xFunc
        Dim iNoise As New xFunc
        Dim Nval As New complex
        Dim VCONormLm As Double
        Dim RefNormLm As Double
        Dim VNsum As Double
        Dim phiN As Double
        Dim timeJit As Double
        Dim Kvco As Double

        Kvco = settings.CalcKvcoMHzV(part) * MEGA
        VCONormLm = settings.CalcVCOLm(part)
        ' Four series: column 1 is reference noise, 3 is VCO noise, 5 is reference noise at the
        ' output and 7 is the total; genXVals copies X into columns 2, 4 and 6.
        funcs.genXVals(values, settings.GraphStart * KILO, settings.GraphStop * MEGA, settings.GraphPoints, settings.GraphLogX, 4)
        funcs.genYNoise(values, settings.REFparams.LmDBc, settings.REFparams.LmOffsetKHz * KILO, settings.REFparams.Freq1fKHz * KILO, settings.REFparams.LmFloorDBc, settings.GraphPoints)
        ' series 2 puts the VCO curve in column 3 instead of overwriting the reference curve in
        ' column 1.
        funcs.genYNoise(values, VCONormLm, settings.VCOparams(part).LmOffsetKHz * KILO, settings.VCOparams(part).Freq1fKHz * KILO, settings.VCOparams(part).LmFloorDBc, settings.GraphPoints, 2)

        funcs.genCP_LF_VCOFunc(Afunc, settings.ICPmA * MILLI, settings.RzOhms, settings.CiNF * NANO, settings.CpNF * NANO, Kvco)
        ' This is the Rz thermal-noise path to the VCO; if RzOhms is not positive, iNoise keeps
        ' its default zero numerator and contributes nothing.
        funcs.genInoiseLFzVCOFunc(iNoise, settings.RzOhms, settings.CiNF * NANO, settings.CpNF * NANO, Kvco)
        funcs.genNdivComplex(Nval, settings.N)
        ' Must follow both genYNoise calls: it reads columns 1 and 3, rewrites column 3, fills
        ' columns 5 and 7, and returns the single-sided trapezoid integral of the linear total in
        ' VNsum.
        funcs.genNoiseCloopPoints(values, iNoise, Afunc, Nval, settings.O, settings.R, settings.CalcFpfdMHz * MEGA, settings.GraphPoints, VNsum)

        Titles(0) = "  Phase Noise Summary  "
        Titles(1) = "( dBc )"
        Titles(2) = "Ref"
        Titles(3) = "VCO @ RF"
        Titles(4) = "Ref @ RF"
        Titles(5) = "Total"
        initFreqPlot(plotChart, settings, 4, values, Titles)

        ' Summary statistics on total noise
        If VNsum > 0 Then
            VNsum = 2 * VNsum  ' Double Sideband integral as numerator (from integral -fA to +fA )
            ' RefNormLm is reused here for the integrated DSB noise in dBc; for example, a
            ' single-sided sum of 5e-7 doubles to 1e-6, giving -60 dBc.
            RefNormLm = funcs.dB10(VNsum)
            ' The square root gives rms phase in radians (1e-6 becomes 1e-3 rad), which the next
            ' statement converts to about 0.057 degrees.
            VNsum = Math.Sqrt(VNsum)
            phiN = (180 / Math.PI) * VNsum
            ' MHz times MICRO equals Hz times 1e-12, so dividing radians by 2*pi*f lands directly
            ' in picoseconds: 1e-3 rad at 1000 MHz gives 1e-3/(2*pi*1e-3), about 0.159 ps.
            timeJit = VNsum / (2 * Math.PI * settings.CalcFrfMHz * MICRO)
        End If
        ' When VNsum was not positive, all three figures are still formatted and show zero.
        statStr = "DSB Noise:" & vbCrLf & Format(RefNormLm, "###0.00") & " dBc" & vbCrLf
        statStr = statStr & Format(phiN, "##0.00") & " deg" & vbCrLf
        statStr = statStr & Format(timeJit, "###0.000") & " ps"
    End Sub

    ''' <summary>
    ''' Finds the first offset frequency, scanning upwards, where the reference-side noise raised by
    ''' 20*log10(N) less 2.2 dB exceeds the VCO noise, and returns it in kHz, or -1 if no point
    ''' qualifies. It builds its own fixed 701-point log sweep from 10 Hz to 100 MHz (100 points per
    ''' decade) instead of using the graph settings, and draws nothing.
    ''' </summary>
    Public Function findOptNoiseBWkHz(ByRef settings As settingsClass, ByVal part As Byte) As Double
        Dim funcs As New plotFuncs
        Dim ptsPerPlot As Integer = 701
        Dim values(1, 1) As Object
        Dim phaseFlatness As Double
        Dim VCONormLm As Double
        Dim FpfdHz As Double
        Dim LmNormVCO As Double
        Dim refDiv As Double

        ' Setup constant values
        VCONormLm = settings.CalcVCOLm(part)
        FpfdHz = settings.CalcFpfdMHz * MEGA
        ' The LmNorm level from Form46 plus 10*log10(Fpfd), in dBc; genNoiseCloopPoints forms the
        ' same term.
        LmNormVCO = My.Forms.Form46.LmNorm + funcs.dB10(FpfdHz)
        ' The reference divider expressed in dB; it is subtracted from the reference curve so that
        ' curve is referred to the phase detector.
        refDiv = funcs.dB10(settings.R)
        ' For example, N = 1000 gives 60 - 2.2 = 57.8 dB.
        phaseFlatness = funcs.dB20(settings.N) - 2.2
        ' sumPowDB adds the two floors as powers, so two equal floors of -150 dBc give about -147
        ' dBc.
        Dim RefNormInterFlat As Double = funcs.sumPowDB(settings.REFparams.LmFloorDBc - refDiv, LmNormVCO) ' "inter-edge" floor, plus const slope flatten at correct offset.

        ' Setup noise @ bandwith edge
        funcs.genXVals(values, 10, 100000000, ptsPerPlot, True, 2)
        funcs.genYNoise(values, settings.REFparams.LmDBc - refDiv, settings.REFparams.LmOffsetKHz * KILO, settings.REFparams.Freq1fKHz * KILO, RefNormInterFlat, ptsPerPlot)
        funcs.genYNoise(values, VCONormLm, settings.VCOparams(part).LmOffsetKHz * KILO, settings.VCOparams(part).Freq1fKHz * KILO, settings.VCOparams(part).LmFloorDBc, ptsPerPlot, 2)

        Dim i As Integer
        For i = 0 To ptsPerPlot - 1
            ' values holds Objects, so this comparison is late-bound; the loop stops at the first
            ' crossing from low to high offset.
            If (values(i, 1) + phaseFlatness) > values(i, 3) Then Exit For
        Next i
        ' A For loop that finishes without Exit For leaves i equal to ptsPerPlot, so this branch
        ' means no crossing was found.
        If i = ptsPerPlot Then
            findOptNoiseBWkHz = -1
        Else
            ' The frequency column is in Hz, and dividing by KILO returns kHz.
            findOptNoiseBWkHz = values(i, 0) / KILO
        End If
    End Function

    ' Common Functions
    Public Sub initFreqPlot(ByRef plotChart As AxMSChart20Lib.AxMSChart, ByRef settings As settingsClass, ByVal series As Short, ByRef values(,) As Object, ByRef titles() As String)
        ' Loads values into the chart and formats axes, title, legend and series labels. series is
        ' the number of X/Y column pairs; titles(0) is the chart title, titles(1) the Y axis title
        ' and titles(2) to titles(5) the series labels.
        Dim i As Short
        Dim x As Integer, Y As Integer, Width As Integer, height As Integer
        Dim serie As MSChart20Lib.Series
        Dim columns As Short
        Dim xDPI As Short
        Dim ydpi As Short
        Dim widthConst As Double
        Dim heightConst As Double
        Dim WasOverlaid As Boolean


        With plotChart

            ' Redrawing is suspended while data and layout change, and re-enabled at the end.
            .Repaint = False
            ' The row count comes from settings, so values must have GraphPoints rows to match.
            .RowCount = settings.GraphPoints
            .ColumnCount = 2 * series
            .ChartData = values

            ' Get rescaling factors
            With plotChart.CreateGraphics
                xDPI = .DpiX
                ydpi = .DpiY
                .Dispose()
            End With
            ' These factors scale sizes to a 96 DPI baseline; at 120 DPI each is 0.8.
            widthConst = 96 / xDPI
            heightConst = 96 / ydpi

            ' If first time drawing, change axis scale etc.
            If .TitleText = "" Then

                ' Chart Size
                .DrawMode = MSChart20Lib.VtChDrawMode.VtChDrawModeBlit
                ' The title is only set after this block, so the resizing here happens once per
                ' chart, on the first plot; repeating it would shrink the chart again on every
                ' redraw.
                .Height = Int(.Height * heightConst)             ' Chart height
                .Width = Int(.Width * widthConst)                    ' Chart width
                ' The right edge of the resized chart, used to pin the statistics box.
                x = .Location.X + .Width

                ' Replot area size
                With .Plot.LocationRect
                    ' At 120 DPI the plot area extends to 6160 by 4140 chart units.
                    .Max.X = Int(widthConst * 7700)
                    .Max.Y = Int(heightConst * 5175)
                    .Min.X = 10
                    .Min.Y = 5
                End With

                ' Statistics Box location
                With My.Forms.Form46.StatisticsBox
                    ' The box is divided by the factors, so it grows while the chart shrinks, for
                    ' example 1.25 times at 120 DPI.
                    .Width = Int(.Width / widthConst)
                    .Height = Int(.Height / heightConst)
                    With .Location
                        Y = .Y
                    End With
                    ' Keeps the box's vertical position and places its right side 8 pixels inside
                    ' the chart's right edge.
                    .Location = New System.Drawing.Point(x - My.Forms.Form46.StatisticsBox.Width - 8, Y)
                End With
            End If  ' Only setup these changes once


            ' Configure legend location if modified
            .TitleText = titles(0)
            With .Legend.Location
                ' A legend dragged to a custom place is docked right for now so Layout can size it
                ' for the new labels; its Max corner is saved in x and Y.
                If .LocationType = MSChart20Lib.VtChLocationType.VtChLocationTypeCustom Then
                    WasOverlaid = True
                    x = .Rect.Max.X
                    Y = .Rect.Max.Y
                    Width = .Rect.Max.X - .Rect.Min.X
                    height = .Rect.Max.Y - .Rect.Min.Y
                    .LocationType = MSChart20Lib.VtChLocationType.VtChLocationTypeRight
                End If
            End With

            ' Generic graph layout
            With .Plot
                .DataSeriesInRow = False
                .UniformAxis = False

                ' Y Axis Config
                With .Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY)
                    .AxisScale.type = MSChart20Lib.VtChScaleType.VtChScaleTypeLinear
                    ' With auto scaling off, the saved maximum, minimum and division count fix the
                    ' Y range.
                    .ValueScale.Auto = settings.GraphYAuto
                    If Not settings.GraphYAuto Then
                        .ValueScale.Maximum = settings.GraphYMax
                        .ValueScale.Minimum = settings.GraphYMin
                        .ValueScale.MajorDivision = settings.GraphYDivisions
                    End If
                    .Intersection.Auto = True
                    .AxisTitle.Text = titles(1)
                    .AxisTitle.Visible = True
                End With

                ' X Axis Config
                With .Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX)
                    If settings.GraphLogX Then
                        .AxisScale.type = MSChart20Lib.VtChScaleType.VtChScaleTypeLogarithmic
                    Else
                        .AxisScale.type = MSChart20Lib.VtChScaleType.VtChScaleTypeLinear
                    End If
                    .CategoryScale.Auto = True
                    ' Automatic intersection is turned off because the crossing point is set
                    ' explicitly after Layout.
                    .Intersection.Auto = False
                    .AxisTitle.Text = "Offset Frequency (Hz)"
                    .AxisTitle.Visible = True
                End With

                ' Thick lines
                For Each serie In .SeriesCollection
                    ' Pen width scales with the DPI factor, giving 55 units at 96 DPI.
                    serie.Pen.Width = Int(heightConst * 55)
                Next serie

            End With ' .Plot config

            ' Setup Lines
            For i = 2 To 5
                ' Title index i labels Y column 2i-3, so titles 2 to 5 map to columns 1, 3, 5 and
                ' 7; the first empty title ends the loop, so unused slots must stay empty.
                columns = (2 * i) - 3
                If titles(i) = "" Then Exit For
                .DataGrid.ColumnLabel(columns, 1) = titles(i)
            Next i

            .Layout()
            ' After Layout, the X axis is set to cross the Y axis at its minimum, keeping it along
            ' the bottom of the plot.
            .Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).Intersection.Point = .Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).ValueScale.Minimum

            ' Restores the custom legend at its new size while keeping the saved Max corner fixed,
            ' so the legend grows or shrinks away from that corner.
            If WasOverlaid Then
                .Repaint = False
                With .Legend.Location
                    Width = (.Rect.Max.X - .Rect.Min.X)
                    height = (.Rect.Max.Y - .Rect.Min.Y)
                    .LocationType = MSChart20Lib.VtChLocationType.VtChLocationTypeCustom
                    .Rect.Max.X = x
                    .Rect.Min.X = x - Width
                    .Rect.Max.Y = Y
                    .Rect.Min.Y = Y - height
                End With
            End If
            .Repaint = True
            .Update()
        End With
    End Sub

    ' Container class for all functions to generate curves
    Public Class plotFuncs

        ' Generate two X arrays (=X1 with X2=log(X1))
        Public Sub genXVals(ByRef values(,) As Object, ByVal startX As Double, ByVal stopX As Double, ByVal points As Integer, ByVal logX As Boolean, Optional ByVal series As Short = 1)
            ' Setup variables
            Dim a, b As Integer
            Dim slope, interval As Double

            ' Each series gets an X column and a Y column, so series 4 gives 8 columns; ReDim
            ' discards any previous contents.
            ReDim values(points - 1, (2 * series) - 1)
            If logX Then
                ' For log spacing, interval is points per decade: 10 Hz to 100 MHz with 701 points
                ' spans 7 decades at 100 points each, so point 100 is 100 Hz. startX must be
                ' positive and points must be greater than 1.
                slope = Math.Log10(stopX / startX)
                interval = (points - 1) / slope
            Else
                ' For linear spacing, interval is the step in Hz between neighbouring points.
                interval = (stopX - startX) / (points - 1)
            End If

            ' Build X array
            For a = 0 To points - 1
                If logX Then
                    values(a, 0) = startX * 10 ^ (a / interval)
                Else
                    values(a, 0) = startX + (interval * a)
                End If
                If series > 1 Then
                    For b = 2 To series
                        ' Copies the frequency into columns 2, 4 and so on, so every series has
                        ' its own X column.
                        values(a, (2 * b) - 2) = values(a, 0)
                    Next b
                End If
            Next a
        End Sub

        ' Generate Y values using calculation from PLL noise spreadsheet
        Public Sub genYNoise(ByRef values(,) As Object, ByVal Pn As Double, _
        ByVal Foffset As Double, ByVal F1f As Double, ByVal Pfloor As Double, _
        ByVal points As Integer, Optional ByVal series As Short = 1)
            Dim a As Integer
            Dim pFloorPwr As Double
            Dim PnPwr As Double
            Dim f1fPwr As Double
            Dim f1fTitle As Double

            ' Inputs in dBc are converted to linear power. The 1/f^2 level is chosen so the curve
            ' passes through Pn at Foffset, where the curve equals f1fPwr*(1+F1f/Foffset) plus the
            ' floor, which is Pn when the clamp does not apply.
            pFloorPwr = aLog10(Pfloor)
            PnPwr = aLog10(Pn)
            f1fPwr = (PnPwr - pFloorPwr) / (1 + (F1f / Foffset))
            ' The clamp only engages when F1f exceeds roughly Foffset; after clamping, the curve
            ' no longer meets Pn exactly at Foffset.
            If f1fPwr < 0.5 * PnPwr Then f1fPwr = 0.5 * PnPwr ' Cut off if F1f dropped to 3dB of noise for debug
            ' Example: Pn of -100 dBc at 10 kHz with F1f of 0 and a negligible floor gives
            ' f1fTitle = 1e8*1e-10 = 1e-2, so at 100 kHz the curve is 1e-2/1e10, about -120 dBc.
            f1fTitle = Foffset * Foffset * f1fPwr

            For a = 0 To points - 1
                ' Each point is the 1/f^2 term times (1 + F1f/f), which gives a 1/f^3 slope below
                ' F1f, plus the flat floor. X is read from column 0 and the result is written to
                ' column 2*series-1.
                values(a, (2 * series) - 1) = dB10(((f1fTitle / (values(a, 0) ^ 2)) * (1 + (F1f / values(a, 0)))) + pFloorPwr)
            Next a
        End Sub

        ' Build complex function representing In^2 * (Rz / (1+s*Rz*Cp)(1 + s/(Ci/Cp+1))) BOTH single-sided
        Public Sub genInoiseLFzVCOFunc(ByRef func As xFunc, ByVal Rz As Double, _
                                      ByVal Ci As Double, ByVal Cp As Double, ByVal Kvco As Double)
            ' Builds sqrt(4kT*Rz) over (Rz*Cp*s^2 + (Cp/Ci+1)*s), scaled by 2*pi*Kvco; MagSquared
            ' of this function is the resistor's noise power at the VCO. If Rz is not positive,
            ' func is left untouched.
            Dim InCoeff As Double

            If Rz > 0 Then

                ' Rz Thermal Noise Source (T = 300 K)
                InCoeff = Math.Sqrt(4 * BOLTZ * 300 * Rz)
                ' Example: Rz = 1000 ohms gives sqrt(4*1.38e-23*300*1000), about 4.07e-9 V per
                ' root Hz.
                func.setNumCoeffs(0.0#, 0.0#, 0.0#, InCoeff) ' Complex noise numerator (in V, single-sided)
                func.setDenomCoeffs(0.0#, Rz * Cp, Cp / Ci + 1, 0.0#)
                func.scaleNum(2 * Math.PI * Kvco) ' convert In^2 to noise power * Kvco -> vco phase noise

            End If
        End Sub

        ''' <summary>
        ''' A pure integrator, 2*pi*Kvco/s; coefficient arguments run from s^3 down to s^0.
        ''' </summary>
        Public Sub genVCOFunc(ByRef func As xFunc, ByVal Kvco As Double)

            func.setNumCoeffs(0, 0, 0, Kvco * 2 * Math.PI)
            func.setDenomCoeffs(0, 0, 1, 0)

        End Sub

        ''' <summary>
        ''' Forms Icp*Kvco*(1 + s*Rz*Ci) / (s^2*(Ci+Cp) + s^3*Rz*Ci*Cp). This has a double pole at s
        ''' = 0, so evaluating it at zero frequency divides by zero.
        ''' </summary>
        Public Sub genCP_LF_VCOFunc(ByRef func As xFunc, ByVal Icp As Double, ByVal Rz As Double, _
                                        ByVal Ci As Double, ByVal Cp As Double, ByVal Kvco As Double)

            ' Rz||Ci CP LF Phase/Current (simplified for pole-dominated op-amp)
            func.setNumCoeffs(0, 0, Rz * Ci, 1)
            func.setDenomCoeffs(Rz * Ci * Cp, Ci + Cp, 0, 0)
            func.scaleNum(Icp * Kvco)
        End Sub

        ' Generate value of 1/N as a complex number
        Public Sub genNdivComplex(ByRef Nx As complex, ByVal Nval As Integer)
            ' Stored as the real value 1/N; genNoiseCloopPoints recovers Fpfd*N from it.
            Nx.put(1 / Nval, 0)
        End Sub

        ' Closed Loop Function Form
        Public Sub genClosedLoopFunc(ByRef func As xFunc, ByVal Icp As Double, ByVal Rz As Double, _
                                        ByVal Ci As Double, ByVal Cp As Double, ByVal Kvco As Double, _
                                        ByVal Nval As Integer, ByVal Oval As Integer)
            ' Uses the same numerator and denominator as genCP_LF_VCOFunc, then multiplies the
            ' whole denominator by Nval, giving the loop gain divided by N.
            func.setNumCoeffs(0, 0, Rz * Ci, 1)
            func.setDenomCoeffs(Rz * Ci * Cp, Ci + Cp, 0, 0)
            func.scaleNum(Kvco * Icp)
            func.scaleDenom(Nval)
        End Sub

        ''' <summary>
        ''' Computes 1/(1/A + 1/N), which equals A/(1 + A/N), at each frequency and writes its dB
        ''' magnitude relative to the zero-frequency value into column 1.
        ''' </summary>
        Public Sub genCloopPoints(ByRef values(,) As Object, ByRef Afunc As xFunc, _
        ByRef Bx As complex, ByVal points As Integer)
            Dim i As Integer
            Dim valDivN As New complex
            Dim refFunc As New complex
            Dim tempComplex As New complex

            ' Swaps Afunc's numerator and denominator in place so 1/A can be evaluated at 0 Hz
            ' without hitting the double pole; Afunc stays inverted after this call.
            Afunc.invertFunc()
            ' At 0 Hz, 1/A is 0, so the reference value is 1/(1/N) = N; for example, N = 100 gives
            ' normVal = 40 dB and the curve starts at 0 dB.
            valDivN = Afunc.eval(0)
            valDivN.add(Bx)
            valDivN.invert()
            Dim normVal As Double = dB20(valDivN.Mag)

            For i = 0 To points - 1
                ' eval returns Afunc's internal complex object, so add and invert modify that
                ' shared object, which the next eval overwrites.
                valDivN = Afunc.eval(values(i, 0))
                valDivN.add(Bx)
                valDivN.invert()
                values(i, 1) = dB20(valDivN.Mag) - normVal
            Next i
        End Sub

        ''' <summary>
        ''' For each offset, combines reference, PFD floor, flicker, resistor and VCO noise through
        ''' the closed loop. It writes reference-at-output noise to column 5 and the total to column
        ''' 7 in dBc, lowers column 3 by the output divider, and returns the trapezoidal integral of
        ''' the linear total.
        ''' </summary>
        Public Sub genNoiseCloopPoints(ByRef values(,) As Object, ByRef Inoise As xFunc, _
            ByRef fCPLFVCO As xFunc, ByRef Nx As complex, ByVal Oval As Integer, ByVal Rval As Integer, _
            ByVal Fpfd As Double, ByVal points As Integer, ByRef VN2sum As Double)
            Dim i As Integer

            Dim denomFuncC As New complex
            Dim closedLoopV As New complex
            Dim FreqMagSqr As New complex
            Dim RefN As Double
            Dim Fin As Double, denomMagSqr As Double
            Dim VN2integ As Double = 0

            ' Setup base noise values
            Dim m As Double 'Global normalized ref osc. noise.
            Dim O2 As Double 'Output divider ratio squared.
            Dim O2dB As Double 'Output divider ratio squared in dB.
            Dim R As Double 'Ref. clock divider in dB.
            ' m is Form46's LmNorm plus 10*log10(Fpfd) in dBc, and Lmdb below is the same level as
            ' linear power.
            m = My.Forms.Form46.LmNorm + dB10(Fpfd)
            R = dB10(Rval)
            O2 = Oval * Oval
            ' Output division by O lowers noise power by O^2; for example, O = 4 gives 12.04 dB.
            O2dB = dB10(O2)
            Dim Lmdb As Double = aLog10(m), LmTot As Double

            ' Setup for VCO Calcs
            Dim Fvcox As Double, LmVco As Double, LmVCOn2 As Double
            Dim LmVCOn As Double, RefNin As Double, RefRout As Double, LmRef As Double
            ' The output divider's own noise for this ratio, taken from Form46 and added as linear
            ' power at every point.
            Dim ODiv As Double = aLog10(My.Forms.Form46.LmOD(Oval))
            ' Nx.Re is 1/N, so this value equals Fpfd*N.
            Dim Kvco As Double = Fpfd / Nx.Re
            ' Squaring Fpfd*N through dB20 and multiplying by (1/N)^2 cancels N, leaving
            ' 10^(LmNorm1f/10)*Fpfd^2; dividing by Fin in the loop gives the 1/f term.
            Dim VcoLmSlope1f As Double = (10 ^ ((My.Forms.Form46.LmNorm1f + dB20(Kvco)) / 10)) * Nx.Re * Nx.Re
            Dim VcoLmSlope As Double
            LmRef = 0

            ' Calc Noise constants:
            For i = 0 To points - 1
                Fin = values(i, 0)

                ' grab closed loop response values
                closedLoopV = fCPLFVCO.eval(Fin)  ' Grab VCO mag normalized.
                ' The copies let the open-loop and closed-loop terms be formed separately without
                ' changing the evaluated gain.
                denomFuncC.copy(closedLoopV)
                FreqMagSqr.copy(closedLoopV)         ' and a copy.
                denomFuncC.multiply(Nx)        ' Open loop XFER (normalized).
                ' Adding 1 gives 1 + G/N; dividing G by this yields the closed-loop response
                ' G/(1+G/N), which tends to N inside the loop bandwidth.
                denomFuncC.Re = denomFuncC.Re + 1   ' G/(1+G)
                FreqMagSqr.divide(denomFuncC)        ' Freq normalized closed loop transfer function.

                ' Squared Closed Loop reference transfer (normalized now)
                RefN = FreqMagSqr.MagSquared ' Normalized closed loop response to ref.
                ' |1+G/N|^2 is large inside the bandwidth, so dividing VCO-side noise by it
                ' suppresses that noise there and passes it beyond the bandwidth.
                denomMagSqr = denomFuncC.MagSquared

                ' The reference curve is lowered by 10*log10(R) before it is converted to linear
                ' power.
                RefNin = aLog10(values(i, 1) - R) ' Inputted Reference Noise, normalized

                LmRef = Inoise.MagSquared(Fin)  ' Loop filter + VCO at output frequency
                ' Column 3 is read before the next statement subtracts the output-divider term, so
                ' this is VCO noise at the VCO itself; swapping the two statements would apply O^2
                ' twice.
                LmTot = (LmRef + aLog10(values(i, 3))) / denomMagSqr

                values(i, 3) = values(i, 3) - O2dB
                ' Reference noise is multiplied by the closed-loop power gain, then divided by O^2
                ' to refer it to the output.
                RefRout = RefNin * RefN / O2
                values(i, 5) = dB10(RefRout)

                ' VCO Component
                VcoLmSlope = VcoLmSlope1f / Fin
                ' The PFD floor plus the 1/f term, shaped by the same closed-loop gain and output
                ' division.
                LmVCOn = (Lmdb + VcoLmSlope) * RefN / O2
                ' The linear total: loop-shaped floor, reference noise, VCO plus resistor noise,
                ' and output divider noise.
                LmVco = LmVCOn + RefRout + LmTot / O2 + ODiv
                If i > 0 Then
                    ' Trapezoid rule between this point and the previous one; the first point only
                    ' seeds Fvcox and LmVCOn2. For example, -100 dBc at both ends over 1 kHz adds
                    ' 1e-10*1000 = 1e-7.
                    VN2integ += 0.5 * (LmVco + LmVCOn2) * (Fin - Fvcox)
                End If
                values(i, 7) = dB10(LmVco)
                Fvcox = Fin
                LmVCOn2 = LmVco
            Next i

            ' Returned single-sided; plotTotalNoise doubles it for DSB.
            VN2sum = VN2integ
        End Sub

        ''' <summary>
        ''' Evaluates A*(1/N) at each point. Degrees uses Atan of Im/Re, so the plotted phase is the
        ''' principal value between -90 and +90 degrees.
        ''' </summary>
        Public Sub genOloopPoints(ByRef values(,) As Object, ByRef Afunc As xFunc, _
            ByRef Bx As complex, ByVal points As Integer)
            Dim i As Integer
            ' Atmp refers to Afunc's internal result object, so multiply works on that object
            ' while Afunc's coefficients stay unchanged.
            Dim Atmp As complex

            For i = 0 To points - 1
                Atmp = Afunc.eval(values(i, 0))
                Atmp.multiply(Bx)
                values(i, 1) = dB20(Atmp.Mag)
                values(i, 3) = Atmp.Degrees
            Next i
        End Sub

        ' Generic Commom Formulae
        Public Function dB20(ByVal value As Double) As Double
            ' Converts an amplitude ratio to dB, so 10 gives 20 dB; zero gives negative infinity.
            dB20 = 20 * Math.Log10(value)
        End Function

        Public Function dB10(ByVal value As Double) As Double
            ' Converts a power ratio to dB, so 1e-10 gives -100.
            dB10 = 10 * Math.Log10(value)
        End Function

        Public Function aLog10(ByVal value As Double) As Double
            ' Inverse of dB10: -100 dB gives 1e-10.
            aLog10 = 10 ^ (value / 10)
        End Function

        Public Function aLog20(ByVal value As Double) As Double
            ' Inverse of dB20: 40 dB gives 100.
            aLog20 = 10 ^ (value / 20)
        End Function

        Public Function sumPowDB(ByVal dB1 As Double, ByVal dB2 As Double) As Double
            ' Adds two dB levels as powers: -150 and -150 dBc give about -146.99 dBc, and levels
            ' 10 dB apart add about 0.41 dB to the larger one.
            sumPowDB = dB10(aLog10(dB1) + aLog10(dB2))
        End Function
    End Class

    ' Simple container for complex number
    Public Class complex

        ''' <summary>
        ''' Rectangular form; every arithmetic method changes this instance in place instead of
        ''' returning a new one.
        ''' </summary>
        Private pReal As Double
        Private pImag As Double

        Public Sub put(ByVal Re As Double, ByVal Im As Double)
            pReal = Re
            pImag = Im
        End Sub

        ''' <summary>
        ''' Copies the two parts, so later changes to either object do not affect the other.
        ''' </summary>
        Public Sub copy(ByVal value As complex)
            pReal = value.Re
            pImag = value.Im
        End Sub

        ' Properties
        Public Property Re() As Double
            Get
                Re = pReal
            End Get
            Set(ByVal value As Double)
                pReal = value
            End Set
        End Property

        Public Property Im() As Double
            Get
                Im = pImag
            End Get
            Set(ByVal value As Double)
                pImag = value
            End Set
        End Property

        ' Get useful terms
        Public ReadOnly Property Mag() As Double
            Get
                Mag = Math.Sqrt(pImag * pImag + pReal * pReal)
            End Get
        End Property

        Public ReadOnly Property MagSquared() As Double
            Get
                MagSquared = pImag * pImag + pReal * pReal
            End Get
        End Property

        Public ReadOnly Property Rads() As Double
            Get
                ' Atan of Im/Re gives the principal angle only, so a negative real part still maps
                ' into -pi/2 to pi/2.
                Rads = Math.Atan(pImag / pReal)
            End Get
        End Property

        Public ReadOnly Property Degrees() As Double
            Get
                Degrees = (180 / Math.PI) * Math.Atan(pImag / pReal)
            End Get
        End Property


        ' Methods
        Public Sub add(ByVal value As complex)
            pReal += value.Re
            pImag += value.Im
        End Sub

        Public Sub subtract(ByVal value As complex)
            pReal -= value.Re
            pImag -= value.Im
        End Sub

        Public Sub negate()
            pReal = -pReal
            pImag = -pImag
        End Sub


        Public Sub multiply(ByVal value As complex)
            Dim Re As Double
            ' The new real part is held in a temporary because the imaginary part still needs the
            ' old pReal: (a+bi)(c+di) = (ac-bd) + (ad+bc)i.
            Re = (pReal * value.Re) - (pImag * value.Im)
            pImag = (pReal * value.Im) + (pImag * value.Re)
            pReal = Re
        End Sub

        Public Sub divide(ByVal value As complex)
            Dim den As Double
            Dim Re As Double
            ' (a+bi)/(c+di) = ((ac+bd) + (bc-ad)i)/(c^2+d^2); a zero divisor makes den 0 and the
            ' parts non-finite.
            den = value.MagSquared
            Re = ((pReal * value.Re) + (pImag * value.Im)) / den
            pImag = ((pImag * value.Re) - (pReal * value.Im)) / den
            pReal = Re
        End Sub

        Public Sub invert()
            Dim den As Double
            ' 1/z is the conjugate divided by |z|^2, so 0+2i becomes 0-0.5i.
            den = Me.MagSquared
            pReal = pReal / den
            pImag = -pImag / den
        End Sub

        Public Sub scale(ByVal value As Double)
            pReal = pReal * value
            pImag = pImag * value
        End Sub
    End Class

    ' Complex XFER function sructure: (num(s^3->s^0)) / (denom (s^3->s^0))
    Public Class xFunc

        ''' <summary>
        ''' The index of the highest nonzero coefficient, updated only by the private order scans.
        ''' </summary>
        Private pNumOrder As Int16
        Private pDenomOrder As Int16
        ''' <summary>
        ''' Coefficients are indexed by power of s, from index 0 for the constant term up to s^3.
        ''' </summary>
        Private pNumC(3) As Double
        Private pDenomC(3) As Double
        ''' <summary>
        ''' eval fills and returns these two shared objects, so each result is overwritten by the
        ''' next eval on the same instance.
        ''' </summary>
        Private num As New complex
        Private denom As New complex
        Private twoPi As Double = 2 * Math.PI

        ' Default Values
        Public Sub New()
            ' A default denominator of 1 with a zero numerator makes a new function evaluate to 0
            ' at every frequency.
            pDenomC(0) = 1.0#
            pDenomOrder = 0
            pNumOrder = 0
        End Sub

        ' Get Function Order
        Private Function getNumOrder() As Int16
            ' Scans down from s^3; if every coefficient is zero, the loop runs out and leaves -1.
            For getNumOrder = 3 To 0 Step -1
                If Not pNumC(getNumOrder) = 0 Then Exit For
            Next getNumOrder
            pNumOrder = getNumOrder
        End Function
        Private Function getDenomOrder() As Int16
            For getDenomOrder = 3 To 0 Step -1
                If Not pDenomC(getDenomOrder) = 0 Then Exit For
            Next getDenomOrder
            pDenomOrder = getDenomOrder
        End Function

        ' Properties:
        Public Property NumCoeffs() As Double()
            Get
                ' Return the array containing this polynomial's 
                ' internal data values. 
                NumCoeffs = pNumC
            End Get
            Set(ByVal Value() As Double)
                ' Getter and setter share the array itself, so the caller's later edits change
                ' this function; setNumCoeffs needs at least four entries.
                pNumC = Value
            End Set
        End Property

        Public Sub setNumCoeffs(ByVal N3 As Double, ByVal N2 As Double, ByVal N1 As Double, ByVal N0 As Double)
            pNumC(3) = N3
            pNumC(2) = N2
            pNumC(1) = N1
            pNumC(0) = N0
        End Sub
        Public Sub getNumCoeffs(ByRef N3 As Double, ByRef N2 As Double, ByRef N1 As Double, ByRef N0 As Double)
            N3 = pNumC(3)
            N2 = pNumC(2)
            N1 = pNumC(1)
            N0 = pNumC(0)
        End Sub

        Public Property DenomCoeffs() As Double()
            Get
                ' Return the array containing this polynomial's 
                ' internal data values. 
                Return pDenomC
            End Get
            Set(ByVal Value() As Double)
                pDenomC = Value
            End Set
        End Property
        Public Sub setDenomCoeffs(ByVal D3 As Double, ByVal D2 As Double, ByVal D1 As Double, ByVal D0 As Double)
            pDenomC(3) = D3
            pDenomC(2) = D2
            pDenomC(1) = D1
            pDenomC(0) = D0
        End Sub
        Public Sub getDenomCoeffs(ByRef D3 As Double, ByRef D2 As Double, ByRef D1 As Double, ByRef D0 As Double)
            D3 = pDenomC(3)
            D2 = pDenomC(2)
            D1 = pDenomC(1)
            D0 = pDenomC(0)
        End Sub

        ' Methods
        Public Sub invertFunc()
            ' Swapping all four coefficient pairs turns A into 1/A.
            For i As Int16 = 0 To 3
                Dim temp As Double = pDenomC(i)
                pDenomC(i) = pNumC(i)
                pNumC(i) = temp
            Next i
        End Sub

        Public Sub scaleNum(ByVal value As Double)
            For i As Int16 = 0 To 3
                pNumC(i) = value * pNumC(i)
            Next i
        End Sub

        Public Sub scaleDenom(ByVal value As Double)
            For i As Int16 = 0 To 3
                pDenomC(i) = value * pDenomC(i)
            Next i
        End Sub

        Public Function eval(ByVal frequency As Double) As complex
            Dim omega As Double = twoPi * frequency
            Dim omega2 As Double = omega * omega
            Dim omega3 As Double = omega * omega2

            ' With s = j*omega, s^2 = -omega^2 and s^3 = -j*omega^3, so even powers form the real
            ' part and odd powers the imaginary part, with alternating signs.
            num.Re = pNumC(0) - (pNumC(2) * omega2)
            num.Im = (pNumC(1) * omega) - (pNumC(3) * omega3)
            denom.Re = pDenomC(0) - (pDenomC(2) * omega2)
            denom.Im = (pDenomC(1) * omega) - (pDenomC(3) * omega3)

            ' The quotient is written into num itself, and num is returned, so callers receive
            ' this instance's internal object.
            num.divide(denom)
            Return num

        End Function

        Public Function Mag(ByVal frequency As Double) As Double
            Mag = eval(frequency).Mag
        End Function
        ''' <summary>
        ''' Evaluates afresh at each call; genNoiseCloopPoints uses this for the resistor-noise
        ''' power.
        ''' </summary>
        Public Function MagSquared(ByVal frequency As Double) As Double
            MagSquared = eval(frequency).MagSquared
        End Function
        Public Function Degrees(ByVal frequency As Double) As Double
            Degrees = eval(frequency).Degrees
        End Function
        Public Function Rads(ByVal frequency As Double) As Double
            Rads = eval(frequency).Rads
        End Function

    End Class

End Module
