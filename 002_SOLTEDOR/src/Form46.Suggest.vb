' Fills and validates the form's calculated-frequency and graph-setting controls, and picks
' divider values O, R, N and B, plus FILT and LKWIN, for the selected part from the RF, reference
' and step frequencies. The graph text boxes commit on Return or when focus leaves them. Their
' update methods also act as loaders when passed True, which stuffGraphParams and
' updateAllLoopBoxes use to push settings into the controls. SuggestButton_Click finds O through
' findO, R through findR (which uses factors and reports through displayRError) and N through
' findN, honouring each lock flag, then writes the results to settings and refreshes the displays.
' The shared SuspendEvents flag is raised around programmatic refreshes so the KeyDown and Leave
' handlers do nothing while controls are being filled.
Imports System.Math

Partial Public Class Form46

    Inherits Form

#Region "State updates"

    ''' <summary>
    ''' Refreshes the read-only calculated boxes from settings, drawing each value that lies outside
    ''' its allowed range in red; the Fcal row applies only when part is not 0 and is hidden
    ''' otherwise.
    ''' </summary>
    Private Sub updateCalcFreqs()
        Regs6946.AutoRead = False
        Dim part As Byte = Regs6946.PART

        Dim FpfdMHz As Double
        Dim FvcoMHz As Double
        Dim FrfMHz As Double
        Dim FcalMHz As Double
        Dim FstepMHz As Double
        Dim unitsStr As String = ""

        Dim normFont As New System.Drawing.Font(FpfdCalcBox.Font,
                                                System.Drawing.FontStyle.Regular)
        Dim redFont As New System.Drawing.Font(FpfdCalcBox.Font,
                                               System.Drawing.FontStyle.Regular)

        ' Layout is suspended so the text, font and visibility changes below are laid out once, at
        ' ResumeLayout.
        Me.SuspendLayout()

        FpfdMHz = settings.CalcFpfdMHz
        With FpfdCalcBox
            ' selectUnits also fills unitsStr, which is copied to the label right after, so the
            ' label always matches the scaling used in this box.
            .Text = selectUnits(FpfdMHz, 6, unitsStr)
            ' Fpfd is flagged when it falls outside 0 to the FpfdMax resource value.
            If oobTest(FpfdMHz, 0, Val(My.Resources.FpfdMax)) Then
                .Font = redFont
                .ForeColor = Drawing.Color.Red
            Else
                .Font = normFont
                .ForeColor = Drawing.Color.Black
            End If
        End With
        FpfdDsgnLabel.Text = unitsStr

        FstepMHz = settings.CalcFstepMHz
        FstepCalcBox.Text = selectUnits(FstepMHz, 6, unitsStr)
        FstepDsgnLabel.Text = unitsStr

        FvcoMHz = settings.CalcFvcoMHz
        With FvcoCalcBox
            .Text = stringRound(FvcoMHz, 6)
            ' The VCO range depends on the part, so switching part can turn an unchanged Fvco red.
            If oobTest(FvcoMHz, settings.VCOparams(part).FreqMinMHz,
                       settings.VCOparams(part).FreqMaxMHz) Then
                .Font = redFont
                .ForeColor = Drawing.Color.Red
            Else
                .Font = normFont
                .ForeColor = Drawing.Color.Black
            End If
        End With

        FrfMHz = settings.CalcFrfMHz
        With FrfCalcBox
            .Text = stringRound(FrfMHz, 6)
            If oobTest(FrfMHz, Val(My.Resources.FrfMin), Val(My.Resources.FrfMax)) Then
                .Font = redFont
                .ForeColor = Drawing.Color.Red
            Else
                .Font = normFont
                .ForeColor = Drawing.Color.Black
            End If
        End With

        With FcalCalcBox
            ' Visibility is switched only when it differs from the target, and the two labels
            ' follow the box.
            If part = 0 Then
                If .Visible Then
                    .Visible = False
                    FcalCalcLabel.Visible = False
                    FcalCalcUnitsLabel.Visible = False
                End If
            Else
                FcalMHz = settings.CalcFcalMHz
                ' Fcal is shown multiplied by KILO with 4 digits, and turns red when it is above
                ' FBTARGETMHZ for the part.
                .Text = stringRound(FcalMHz * KILO, 4)
                If FcalMHz > FBTARGETMHZ(part) Then
                    .Font = redFont
                    .ForeColor = Drawing.Color.Red
                Else
                    .Font = normFont
                    .ForeColor = Drawing.Color.Black
                End If
                If Not .Visible Then
                    .Visible = True
                    FcalCalcLabel.Visible = True
                    FcalCalcUnitsLabel.Visible = True
                End If
            End If
        End With

        ' updateKvcoCalcBox runs while layout is still suspended, so its changes are laid out
        ' together with the rest.
        updateKvcoCalcBox()
        Me.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Below 1 MHz the value is multiplied by KILO and labelled kHz; otherwise it stays in MHz. For
    ''' example, 0.25 is returned as 0.25*KILO with the label kHz, while 1.0 stays in MHz. The label
    ''' comes back through labelStr and the formatted number through the return value.
    ''' </summary>
    Private Function selectUnits(ByVal freqMHz As Decimal, ByVal displayDigits As Short,
                                 ByRef labelStr As String) As String
        Dim F As Decimal
        If freqMHz < 1.0 Then
            labelStr = "kHz"
            F = KILO

        Else
            labelStr = "MHz"
            F = 1I
        End If
        Return stringRound(freqMHz * F, displayDigits)
    End Function

    ''' <summary>
    ''' Writes the calculated loop bandwidth to BWCalcBox and passes it back through BWkHz; FpfdKHz
    ''' is left untouched and the return value is always False.
    ''' </summary>
    Private Function updateBWFreq(Optional ByRef BWkHz As Double = Nothing,
                                  Optional ByRef FpfdKHz As Double = Nothing) As Boolean
        Regs6946.AutoRead = False
        Dim Bstr As String
        Dim newStr As String
        Dim part As Short = Regs6946.PART

        BWkHz = settings.CalcBWkHz(part)
        Bstr = BWCalcBox.Text
        newStr = stringRound(BWkHz, 4, False, True)
        ' Text is assigned only when it differs, so an unchanged value raises no TextChanged on
        ' the box.
        If Bstr <> newStr Then
            BWCalcBox.Text = newStr
        End If
        Return False
    End Function

    ''' <summary>
    ''' Shows a message and returns False when Fpfd is less than 10.05 times the loop bandwidth.
    ''' Example: an Fpfd of 1000 kHz with a bandwidth of 100 kHz gives a ratio of 10, which fails,
    ''' and the message suggests a bandwidth below 1000/10.05 = 99.50 kHz. Both values are passed
    ''' back through the ByRef arguments.
    ''' </summary>
    Private Function checkBWFreq(Optional ByRef BWkHz As Double = Nothing,
                                 Optional ByRef FpfdKHz As Double = Nothing) As Boolean
        Regs6946.AutoRead = False
        Dim tempStr As String
        Dim part As Short = Regs6946.PART
        BWkHz = settings.CalcBWkHz(part)
        FpfdKHz = settings.CalcFpfdMHz * KILO
        If FpfdKHz / BWkHz < 10.05 Then
            tempStr = "    Calculated Loop Bandwidth Too High!!!" & _
                            StrDup(2, vbCrLf) & "Lower Loop Bandwidth to less than " & _
                            Format(FpfdKHz / 10.05, "####0.00' kHz'")
            MsgBox(tempStr)
            Return False
        End If
        Return True
    End Function

#End Region ' State updates

#Region "UI Event Handlers"

#Region "Graph UI"
    ''' <summary>
    ''' Return commits the entry at once; otherwise the same update runs when focus leaves the box.
    ''' </summary>
    Private Sub StopGraphBox_KeyDown(ByVal sender As System.Object,
                                     ByVal e As System.Windows.Forms.KeyEventArgs) _
                                     Handles StopGraphBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then updateStopGraphBox()
    End Sub

    ''' <summary>
    ''' The parameters are optional so the handler can also be called directly from code.
    ''' </summary>
    Private Sub StopGraphBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles StopGraphBox.Leave
        If SuspendEvents Then Exit Sub

        updateStopGraphBox()
    End Sub

    ''' <summary>
    ''' With getSettings True, the stored GraphStop is shown unchanged. Otherwise the typed text is
    ''' parsed, checked against GraphStart and clamped. In both cases the box text is rewritten in
    ''' normalized form and the value is stored back.
    ''' </summary>
    Private Sub updateStopGraphBox(Optional ByVal getSettings As Boolean = False)
        Dim dbl As Double

        With StopGraphBox
            If getSettings Then
                dbl = settings.GraphStop
            Else
                dbl = parseDbl(Trim(.Text))
                ' Stop is compared after multiplying by KILO, so Stop is held in units KILO times
                ' larger than Start. A stop that is not above start is rejected and the previous
                ' stop is restored.
                If dbl * KILO <= settings.GraphStart Then
                    MsgBox("Stop value must be greater than Start value")
                    dbl = settings.GraphStop
                Else
                    ' Accepted stops are clamped to the range MILLI through 999999.
                    dbl = limit(dbl, MILLI, 999999.0)
                End If
            End If
            .Text = stringRound(dbl, 4, False, True)
            settings.GraphStop = dbl
        End With ' StopGraphBox
    End Sub

    Private Sub StartGraphBox_KeyDown(ByVal sender As System.Object,
                                      ByVal e As System.Windows.Forms.KeyEventArgs) _
                                      Handles StartGraphBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then updateStartGraphBox()
    End Sub

    Private Sub StartGraphBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles StartGraphBox.Leave
        If SuspendEvents Then Exit Sub

        updateStartGraphBox()
    End Sub

    Private Sub updateStartGraphBox(Optional ByVal getSettings As Boolean = False)
        Dim dbl As Double

        With StartGraphBox
            If getSettings Then
                dbl = settings.GraphStart
            Else
                dbl = parseDbl(Trim(.Text))
                ' Mirror of the Stop check: Start must stay below Stop scaled by KILO, or the
                ' previous Start is kept. Accepted values are clamped to MILLI through 99999.9.
                If dbl >= settings.GraphStop * KILO Then
                    MsgBox("Start value must be less than Stop value")
                    dbl = settings.GraphStart
                Else
                    dbl = limit(dbl, MILLI, 99999.9)
                End If
            End If
            .Text = stringRound(dbl, 4, False, True)
            settings.GraphStart = dbl
        End With ' StartGraphBox
    End Sub

    Private Sub PointsGraphBox_KeyDown(ByVal sender As System.Object,
                                       ByVal e As System.Windows.Forms.KeyEventArgs) _
                                       Handles PointsGraphBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then updatePointsGraphBox()
    End Sub

    Private Sub PointsGraphBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles PointsGraphBox.Leave
        If SuspendEvents Then Exit Sub

        updatePointsGraphBox()
    End Sub

    Private Sub updatePointsGraphBox(Optional ByVal getSettings As Boolean = False)
        Dim i As Integer

        With PointsGraphBox
            If getSettings Then
                i = settings.GraphPoints
            Else
                ' Val returns 0 for non-numeric text, which limit raises to the minimum of 10
                ' points; the result is truncated to a whole count of at most 999.
                i = Val(Trim(.Text))
                i = Int(limit(i, 10, 999))
            End If
            .Text = Format(i, "#0")
            settings.GraphPoints = i
        End With ' PointsGraphBox
    End Sub

    Private Sub XscaleGraphBox_SelectedIndexChanged(ByVal sender As System.Object,
                                                   ByVal e As System.EventArgs) _
                                                   Handles XscaleGraphBox.SelectedIndexChanged
        ' This handler has no SuspendEvents check, so it also runs when updateXscaleGraphBox(True)
        ' sets SelectedIndex; that pass writes back the value that was just loaded.
        updateXscaleGraphBox()
    End Sub

    ''' <summary>
    ''' Index 1 of the combo means a logarithmic X axis and index 0 a linear one. getSetting True
    ''' copies the setting to the combo; False copies the combo to the setting.
    ''' </summary>
    Private Sub updateXscaleGraphBox(Optional ByVal getSetting As Boolean = False)

        If getSetting Then
            If settings.GraphLogX Then
                XscaleGraphBox.SelectedIndex = 1
            Else
                XscaleGraphBox.SelectedIndex = 0
            End If
        Else
            settings.GraphLogX = (XscaleGraphBox.SelectedIndex = 1)
        End If
    End Sub

    Private Sub YScaleGraphBox_SelectedIndexChanged(ByVal sender As System.Object,
                                                    ByVal e As System.EventArgs) _
                                                    Handles YScaleGraphBox.SelectedIndexChanged
        updateYscaleGraphBox()
    End Sub

    ''' <summary>
    ''' Index 0 means automatic Y scaling. In either direction, the Y max, min and divisions boxes
    ''' then become read-only under auto scaling and editable otherwise. The three boxes are always
    ''' switched together, so YMaxGraphBox alone stands for their state.
    ''' </summary>
    Private Sub updateYscaleGraphBox(Optional ByVal getSetting As Boolean = False)

        With YScaleGraphBox
            If getSetting Then
                If settings.GraphYAuto Then
                    .SelectedIndex = 0
                Else
                    .SelectedIndex = 1
                End If
            Else
                settings.GraphYAuto = (YScaleGraphBox.SelectedIndex = 0)
            End If
        End With
        If settings.GraphYAuto Then 'selected index 0 and Y is auto scaled
            If YMaxGraphBox.ReadOnly = False Then
                YMaxGraphBox.ReadOnly = True
                YMinGraphBox.ReadOnly = True
                DivisionsGraphBox.ReadOnly = True
            End If
        Else 'selected index <> 0 and Y isn't auto scaled
            If YMaxGraphBox.ReadOnly = True Then
                YMaxGraphBox.ReadOnly = False
                YMinGraphBox.ReadOnly = False
                DivisionsGraphBox.ReadOnly = False
            End If
        End If


    End Sub

    Private Sub YMaxGraphBox_KeyDown(ByVal sender As System.Object,
                                     ByVal e As System.Windows.Forms.KeyEventArgs) _
                                     Handles YMaxGraphBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then updateYMaxGraphBox()
    End Sub

    Private Sub YMaxGraphBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles YMaxGraphBox.Leave
        If SuspendEvents Then Exit Sub

        updateYMaxGraphBox()
    End Sub

    Private Sub updateYMaxGraphBox(Optional ByVal getSettings As Boolean = False)
        Dim dbl As Double

        With YMaxGraphBox
            If getSettings Then
                dbl = settings.GraphYMax
            Else
                dbl = parseDbl(Trim(.Text))

                ' Max must exceed the stored Min, or the old Max is restored. Accepted values are
                ' clamped to -200 through 200 and shown with one decimal.
                If dbl <= settings.GraphYMin Then
                    MsgBox("Max value must be greater than Min value")
                    dbl = settings.GraphYMax
                Else
                    dbl = limit(dbl, -200, 200)
                End If ' constrain current entered value
            End If ' get or set
            .Text = stringRound(dbl, 1, True, True)
            settings.GraphYMax = dbl
        End With ' YMaxGraphBox
    End Sub

    Private Sub YMinGraphBox_KeyDown(ByVal sender As System.Object,
                                     ByVal e As System.Windows.Forms.KeyEventArgs) _
                                     Handles YMinGraphBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then updateYMinGraphBox()
    End Sub

    Private Sub YMinGraphBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles YMinGraphBox.Leave
        If SuspendEvents Then Exit Sub

        updateYMinGraphBox()
    End Sub

    Private Sub updateYMinGraphBox(Optional ByVal getSettings As Boolean = False)
        Dim dbl As Double

        With YMinGraphBox
            If getSettings Then
                dbl = settings.GraphYMin
            Else
                dbl = parseDbl(Trim(.Text))
                ' Min must stay below the stored Max; an out-of-order entry reverts to the old
                ' Min.
                If dbl >= settings.GraphYMax Then
                    MsgBox("Min value must be less than Max value")
                    dbl = settings.GraphYMin
                Else
                    dbl = limit(dbl, -200, 200)
                End If
            End If
            .Text = stringRound(dbl, 1, True, True)
            settings.GraphYMin = dbl
        End With ' YMinGraphBox
    End Sub

    Private Sub DivisionsGraphBox_KeyDown(ByVal sender As System.Object,
                                          ByVal e As System.Windows.Forms.KeyEventArgs) _
                                          Handles DivisionsGraphBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then updateDivisionsGraphBox()
    End Sub

    Private Sub DivisionsGraphBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles DivisionsGraphBox.Leave

        If SuspendEvents Then Exit Sub

        updateDivisionsGraphBox()
    End Sub

    Private Sub updateDivisionsGraphBox(Optional ByVal getSettings As Boolean = False)
        Dim dbl As Double

        With DivisionsGraphBox
            If getSettings Then
                dbl = settings.GraphYDivisions
            Else
                ' Val gives 0 for non-numeric text, which is raised to 1; the count is truncated
                ' to a whole number from 1 to 16.
                dbl = Val(Trim(.Text))
                dbl = Int(limit(dbl, 1, 16))
            End If
            .Text = Format(dbl, "#0")
            settings.GraphYDivisions = dbl
        End With ' DivisionsGraphBox
    End Sub

#End Region ' graph UI and stuff

#End Region ' UI Event Handlers

#Region "Update UI and State"

    ''' <summary>
    ''' Loads every graph setting into its control. In loading mode no cross-checks between Start,
    ''' Stop, Max and Min run, so the call order does not matter.
    ''' </summary>
    Private Sub stuffGraphParams()
        updateStartGraphBox(True)
        updateStopGraphBox(True)
        updatePointsGraphBox(True)
        updateXscaleGraphBox(True)
        updateYscaleGraphBox(True)
        updateYMaxGraphBox(True)
        updateYMinGraphBox(True)
        updateDivisionsGraphBox(True)
    End Sub

    ''' <summary>
    ''' Repopulates every loop control from settings with SuspendEvents raised, so the Leave and
    ''' KeyDown handlers write no partial values back while the boxes are filled. With readPart
    ''' True, Regs6946.readRegs runs first. The calculated frequencies and bandwidth are refreshed
    ''' after all parameter boxes.
    ''' </summary>
    Private Sub updateAllLoopBoxes(ByVal readPart As Boolean)

        SuspendEvents = True
        If readPart Then
            Regs6946.readRegs(11, 11, False, True)
        End If
        updatePartBox(False)
        stuffFreqsParams()
        stuffVCOParams()
        stuffRefParams()
        stuffPartParams()
        stuffLFParams()
        stuffGraphParams()

        updateCalcFreqs()
        updateBWFreq()
        SuspendEvents = False

    End Sub
#End Region ' Update UI and State

#Region "Automatic Part Configuration"


    ''' <summary>
    ''' Chooses O, R, N and, for parts other than 0, B from Frf, Fref and Fstep, honouring O_Lock,
    ''' N_Lock, R_Lock and B_Lock. Any stage that fails sets solutionNotFound and falls back to the
    ''' stored setting, so settings always receive a value. doBW False skips the bandwidth refresh
    ''' and check.
    ''' </summary>
    Private Sub SuggestButton_Click(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing, Optional doBW As Boolean = True) Handles SuggestButton.Click
        Dim Fref As Double
        Dim Freq As Double
        Dim Ferr As Double
        Dim R As Integer
        Dim minR As Integer
        Dim lowerRerr As Double

        Dim Fpfd As Double
        Dim Frf As Double
        Dim Fstep As Double
        Dim Oval As Byte
        Dim B As Integer
        Dim S As Short
        Dim Nval As Integer
        Dim O As Byte
        Dim part As Byte
        Dim solutionNotFound As Boolean
        Dim FminMHz As Double
        Dim FmaxMHz As Double

        ' handle the same O divider in both banks in case we ever get that
        Dim OList As New List(Of Byte)

        Regs6946.AutoRead = False
        part = Regs6946.PART

        solutionNotFound = False

        FmaxMHz = settings.VCOparams(part).FreqMaxMHz
        FminMHz = settings.VCOparams(part).FreqMinMHz

        Frf = settings.FrfMHz
        Fref = settings.FrefMHz
        Fpfd = 0.0
        Fstep = settings.FstepMHz

        Oval = settings.O
        Nval = settings.N
        R = settings.R
        B = settings.B

        ToolStripStatusText.Text = "Suggesting Part Parameters..."

        ' A locked O is kept only while Frf*O falls in the part's VCO range. Oval = 0 marks failure
        ' for the test below.
        If settings.O_Lock Then
            If oobTest(Frf * Oval, FminMHz, FmaxMHz) Then
                Oval = 0
            End If
        Else
            Oval = findO(Frf, FminMHz, FmaxMHz, 1, OList)
        End If

        O = 0
        If Oval = 0 Then
            displayRFvsO("Solution for VCO frequency and O divider not found.", part)
            Oval = settings.O
            solutionNotFound = True
        End If

        ' Three cases follow: N locked with R free, N and R both locked, and N free with R either
        ' locked or free.
        If Not solutionNotFound Then
            If settings.N_Lock And Not settings.R_Lock Then
                ' Fpfd is known here but need to set Frf to get R and Nval
                Fpfd = Frf * Oval / Nval
                Freq = Fpfd
                R = findR(Fref, Fpfd, Fstep, Ferr, Oval)
                displayRError(Fref, Fpfd, Fstep, Ferr, Oval, R)
                If R <= 0 Then
                    solutionNotFound = True
                    R = settings.R
                End If

            ElseIf settings.N_Lock And settings.R_Lock Then
                ' Fpfd is known here but need to set Frf to get N and O
                Fpfd = Fref / settings.R
                If Not settings.O_Lock Then
                    ' look for exact freq solution allowing for all Os
                    Freq = 1.0E+9
                    ' Each O from findO is tried with the fixed Fpfd and N, keeping the O whose
                    ' output Fpfd*N/O lands nearest to Frf. Because the test is <=, a later O wins
                    ' a tie.
                    For Each O In OList
                        Ferr = Abs(Fpfd * Nval / O - Frf)
                        If Ferr <= Freq Then
                            Freq = Ferr
                            Oval = O
                        End If
                    Next
                End If
                R = findR(Fref, Fpfd, Fstep, Ferr, Oval)
                displayRError(Fref, Fpfd, Fstep, Ferr, Oval, R)
            Else
                If settings.R_Lock Then
                    Fpfd = Fref / settings.R
                    R = findR(Fref, Fpfd, Fstep, Ferr, Oval)
                    displayRError(Fref, Fpfd, Fstep, Ferr, Oval, R)
                    ' With R locked, findR runs only to report the step error; its result is then
                    ' replaced by settings.R.
                    R = settings.R
                Else
                    ' O has been set or looked for, Fpfd hasn't
                    ' and no-one's looked for R yet
                    If OList.Count = 0 Then OList.Add(Oval)
                    ' Int converts the resource string to a number; minR starts one above Rmax so
                    ' that any in-range R can beat it.
                    minR = Int(My.Resources.Rmax) + 1
                    lowerRerr = 1.0E+9
                    ' OList is empty when O is locked; it then holds only Oval.
                    For Each O In OList
                        ' Passing Nothing makes Fpfd 0, so findR searches for R over the divisors
                        ' of this O.
                        R = findR(Fref, Nothing, Fstep, Ferr, O)
                        ' A candidate is taken only if its R is in range and smaller than the best
                        ' so far, so a lower error with a larger R is passed over. minR starts just
                        ' above Rmax.
                        If Ferr <= lowerRerr And R > 0 And R < minR Then
                            lowerRerr = Ferr
                            Oval = O
                            minR = R
                        End If
                    Next
                    ' If no candidate was taken, R keeps the last findR result instead of minR.
                    If lowerRerr < 1.0E+9 Then R = minR
                    Ferr = lowerRerr
                    displayRError(Fref, Fpfd, Fstep, Ferr, Oval, R)
                    If R <= 0 Then
                        solutionNotFound = True
                        R = settings.R
                    End If
                End If
                ' Fpfd is recomputed from the final R, which is settings.R when the R search
                ' failed.
                Fpfd = Fref / R
                If Not settings.N_Lock Then
                    ' get N for given O and R
                    Nval = findN(Frf, Fpfd, Oval)
                    ' findN signals failure with -1, and N then reverts to the stored setting.
                    If Nval = -1 Then
                        solutionNotFound = True
                        Nval = settings.N
                    End If
                End If
            End If
        End If

        If part <> 0 Then
            If settings.B_Lock Then
                B = settings.B
            Else
                ' B is the first index whose BDList entry is at least Fpfd / FBTARGETMHZ. Example:
                ' if the ratio exceeds every entry, the loop ends with S = 12 and the cap below
                ' sets it to 11.
                Freq = Fpfd / FBTARGETMHZ(part)
                For S = 0 To 11
                    If Val(BDList(S)) >= Freq Then Exit For
                Next
                If S > 11 Then S = 11
                settings.B = S
                settings.Bcount = Val(BDList(S))
                B = S
            End If
        End If

        With settings
            ' FILT is 0 above FILTList(0), 1 from FILTList(1) up to FILTList(0), and 3 below
            ' FILTList(1); this branch never selects 2.
            If Not settings.FILT_Lock Then
                ' Determine FILT and FSET
                If Fref > FILTList(0) Then
                    .FILT = 0
                ElseIf Fref >= FILTList(1) Then
                    .FILT = 1
                Else
                    .FILT = 3
                End If
            End If
            ' LKWIN is chosen from the Fpfd band, 0 for the highest and 3 for the lowest. It is
            ' left unchanged without a full solution, because Fpfd is still 0 when O was not
            ' found.
            If Not settings.LKWIN_Lock And Not solutionNotFound Then
                If Fpfd > FpfdList(0) Then
                    .LKWIN = 0
                ElseIf Fpfd > FpfdList(1) Then
                    .LKWIN = 1
                ElseIf Fpfd > FpfdList(2) Then
                    .LKWIN = 2
                Else
                    .LKWIN = 3
                End If
            End If
            ' Results are written even after a failure, since each failed stage has already fallen
            ' back to its stored value.
            .O = Oval
            .R = R
            .N = Nval
            If part <> 0 Then
                .B = B
            End If
        End With ' settings

        ' Events are suspended while the controls are refilled from the new settings.
        SuspendEvents = True
        stuffPartParams()
        updateCalcFreqs()
        If doBW Then
            updateBWFreq()
            checkBWFreq()
        End If

        SuspendEvents = False

        ' The recommended-bandwidth box opens only after a full solution and only when RecBW is
        ' set.
        If Not solutionNotFound And settings.RecBW Then
            displayBWBox()
        End If
    End Sub

    ''' <summary>
    ''' Builds one message listing, for each part and for O from 1 to 6, the Frf span from VCO
    ''' minimum/O to VCO maximum/O, clamped to the FrfMin and FrfMax resources. A negative part
    ''' lists parts 0 through MAXPART, and an empty title omits the heading. Example: a VCO range of
    ''' 3000 to 6000 MHz gives 1500.0 to 3000.0 MHz for O = 2 before clamping.
    ''' </summary>
    Private Sub displayRFvsO(ByRef title As String, ByVal part As Short)
        Dim FmaxMHz As Double
        Dim FminMHz As Double
        Dim FrfMinMHz As Double
        Dim FrfMaxMHz As Double

        Dim tempStr As String

        Dim s As Short
        Dim partHigh As Byte
        Dim partLow As Byte
        Dim p As Byte

        If part < 0 Then ' display all parts
            partLow = 0
            partHigh = Int(Val(My.Resources.MAXPART))
        Else ' display specified part
            partLow = part
            partHigh = part
        End If

        FrfMinMHz = Val(My.Resources.FrfMin)
        FrfMaxMHz = Val(My.Resources.FrfMax)

        If title <> "" Then
            tempStr = title & StrDup(2, vbCrLf)
        Else
            tempStr = ""
        End If
        tempStr = tempStr & "Valid Frf values are" & StrDup(1, vbCrLf)
        For p = partLow To partHigh
            FmaxMHz = settings.VCOparams(p).FreqMaxMHz
            FminMHz = settings.VCOparams(p).FreqMinMHz
            tempStr = tempStr & vbCrLf & PARTID(p) & ":"
            For s = 1 To 6
                tempStr = tempStr & vbCrLf & "O = " & Format(s, "#") & ":  " &
                    Format(limit(FminMHz / s, FrfMinMHz, FrfMaxMHz), "###0.0' MHz to '") &
                     Format(limit(FmaxMHz / s, FrfMinMHz, FrfMaxMHz), "###0.0' MHz'")
            Next s
            tempStr = tempStr & StrDup(1, vbCrLf)
        Next p
        MsgBox(tempStr)
    End Sub

    ''' <summary>
    ''' Returns an R divider and passes the step error back through FstepErr. An out-of-range R is
    ''' returned negated, so callers test R &lt;= 0 for failure and displayRError shows -R.
    ''' </summary>
    Private Function findR(ByRef Fref As Double, ByRef Fpfd As Double,
                           ByRef Fstep As Double, ByRef FstepErr As Double,
                           ByRef O As Byte) As Integer
        Const MinError As Double = MICRO
        Dim lowerError As Double
        Dim lowerR As Integer

        Dim R As Integer
        Dim lowF As Double
        Dim i As Integer
        Dim RList As New List(Of Integer)
        ' find R given Frfstep

        ' First find the R that meets the Fstep with Fpfd_MIN and a given O divider
        ' Save the Fstep error. If the error is minimal, 
        '   then return that R value for the given O divider
        ' Else save that R value. That's the initial lowest R divider.
        '   Save the Fstep error. 
        ' Find the R divider that meets the Frfstep with a larger value of Fpfd with the O divider
        ' Save the Fstep Error
        ' If the saved Fstep Error is less than the lower Fstep error
        '   then the lowest Fstep error is zero
        '   or the lowest Fstep error candidate move up one
        ' Repeat until an exact solution is obtained (zero Fstep error) 
        '    or until the lowest R divider is equal to the new R

        lowerError = 1.0E+9
        lowerR = 0

        ' Fpfd 0 means Fpfd is unknown. Each divisor i of O is tried, largest first, with R =
        ' round(Fref/Fstep/i), and the first one with an error below MinError is returned.
        ' Example: Fref 10, Fstep 0.1 and O 4 try i = 4 first, giving R = Int(25 + 0.5) = 25 and a
        ' step of 10/(25*4) = 0.1, so the error is 0 and R 25 is taken.
        If Fpfd = 0 Then
            RList = factors(O, False)
            For Each i In RList
                R = Int(Fref / Fstep / i + 0.5)
                lowF = Fref / (R * i)
                FstepErr = Abs(Fstep - lowF)
                If FstepErr < MinError Then
                    ' solution found where one R divider works for all Fpfd
                    lowerR = R
                    lowerError = 0.0
                    Exit For
                End If
                ' Without an exact match, the R with the smallest error wins; on equal errors the
                ' earlier, larger divisor is kept because the test is a strict <.
                If FstepErr < lowerError Then
                    lowerError = FstepErr
                    lowerR = R
                End If
            Next i
            R = lowerR
            FstepErr = lowerError
        Else ' Fpfd is known
            ' With Fpfd known, R is Fref/Fpfd rounded, and the step counts as exact when Fstep is
            ' a whole multiple of Fref/(R*O) within MinError. Example: Fref 10, Fpfd 1 and O 2
            ' give R 10 and a base step of 0.5, so Fstep 1 is exact. MinError is added before Mod
            ' so that a value just under a multiple is not read as almost a full step off.
            R = Int(Fref / Fpfd + 0.5)
            lowF = Fref / (R * O)
            If (Fstep + MinError) Mod lowF < 2 * MinError Then
                FstepErr = 0.0
            Else
                FstepErr = Abs(Fstep - lowF)
            End If
        End If

        If oobTest(R, Val(My.Resources.Rmin), Val(My.Resources.Rmax)) Then R = -R
        Return R
    End Function

    ''' <summary>
    ''' Lists every divisor of num, 1 included: ascending order puts 1 first, and descending order
    ''' runs from num down to 1. Example: 6 in descending order gives 6, 3, 2, 1. A num of 1 or less
    ''' returns only 1.
    ''' </summary>
    Private Function factors(ByVal num As Integer, Optional ByVal ascending As Boolean = True) _
            As List(Of Integer)
        Dim count As Integer
        Dim result As New List(Of Integer)

        If num <= 1 Then
            result.Add(1)
            Return result
        End If

        If ascending Then
            result.Add(1)
            For count = 2 To num
                If num Mod count = 0 Then
                    result.Add(count)
                End If
            Next count
        Else
            For count = num To 2 Step -1
                If num Mod count = 0 Then
                    result.Add(count)
                End If
            Next count
            result.Add(1)
        End If
        Return result
    End Function

    ''' <summary>
    ''' Shows at most one message. For a rejected R (R &lt;= 0), it shows -R as the refused value
    ''' and the Fstep range reachable with Rmax and Rmin at the current O, with the lower end scaled
    ''' by KILO into kHz. Otherwise it reports any non-zero step error in kHz, and a zero error
    ''' shows nothing.
    ''' </summary>
    Private Sub displayRError(ByRef Fref As Double, ByRef Fpfd As Double,
                              ByRef Fstep As Double, ByRef FstepErr As Double,
                              ByRef O As Byte, ByRef R As Integer)
        Dim tempStr As String
        If R <= 0 Then
            tempStr = "Solution for R not found (R = " & Format(-R, "") & " not allowed)." &
                       StrDup(2, vbCrLf) &
                       "Try manually setting O or N." &
                       StrDup(2, vbCrLf) &
                       "Valid Fstep values with current O and N are from " & vbCrLf &
                       Format(KILO * Fref / (Val(My.Resources.Rmax) * O),
                               "####0.0' kHz to '") &
                       Format(Fref / (Val(My.Resources.Rmin) * O), "##0.000' MHz'")
            MsgBox(tempStr)
        ElseIf FstepErr > 0 Then
            tempStr = "Exact solution for Fstep not found." &
                       StrDup(2, vbCrLf) &
                       "Solution with smallest error used (Fstep Error = " &
                       Format(KILO * FstepErr, "0.000 'kHz'") & ")."
            MsgBox(tempStr)
        End If
    End Sub

#End Region ' Automatic Part Configuration

End Class
