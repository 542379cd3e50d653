Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class Form46
    Inherits System.Windows.Forms.Form

    Private Sub updateRegBox(ByVal startReg As Byte, ByVal stopReg As Byte, ByVal readPart As Boolean)                                                       'This subroutine reads/updates the register boxes
        If readPart Then status = Regs6946.readRegs(startReg, stopReg, False, True)
        updateCommBox()
        For ind As Byte = startReg To stopReg
            Regs6946.AutoRead = False                                                                                                           'Disable auto read since the full register was read above
            Dim valDec As Integer = Regs6946(ind)
            Dim valHex = Hex(valDec)                                                                                                            'Convert the integer value to a hex string
            If HexButton.Checked Then                                                                                                           'Display the register value based on the current view status (hex or dec)
                regBoxes(ind).Text = valHex
            Else
                regBoxes(ind).Text = Format(valDec, "")
            End If
            updateBitBox(ind, valDec)                                                                                                           'Update the bit boxes related to the current register
        Next
    End Sub

    Private Sub updateBitBox(ByVal reg As Byte, ByVal byteVal As Byte)                                                                      'This subroutine updates all of the bit boxes related to the indicated register
        Dim rsvd(8) As Boolean
        Dim updateBox As TextBox
        Dim bitIndex As Integer
        Dim onColor As Color = Color.Ivory
        Dim offColor As Color = Color.BurlyWood
        Dim textColor As Color = Color.Black
        Dim bitMask As Byte = 1
        ' Reserved bits are only marked when not is46; with is46 every bit box keeps black text.
        If Not is46 Then
            For bit As Byte = 0 To 7                                                                                                            'Set all of the bit boxes related to the register as enabled ('rsvd' = False) (Enabled bit boxes are set with reserved bits set to disabled below)
                rsvd(bit) = False
            Next
            Select Case reg                                                                                                                     'Find the reserved bits related to the register and set the associated bit box to diabled ('rsvd' = True)
                Case 0, 1 : rsvd(4) = True : rsvd(3) = True
                Case 2 : rsvd(2) = True : rsvd(5) = True
                Case 3 : rsvd(7) = True : rsvd(6) = True : rsvd(5) = True : rsvd(4) = True
                Case 7 : For bit As Byte = 1 To 7 : rsvd(bit) = True : Next : rsvd(0) = False                                                   'Register 7 is a special case when in OBDEREN-6945 mode
                Case Else
            End Select
        End If
        For bit As Byte = 0 To 7
            bitIndex = 8 * reg + bit                                                                                                            'Find the bit box index
            updateBox = bitBoxes(bitIndex)                                                                                                      'Find the correct bit box based on bitIndex above
            Select Case byteVal And bitMask                                                                                                     'Find the 'and' of the register value and the bit mask
                Case 1 : updateBox.BackColor = onColor                                                                                          'Set the bit box color based on the 'and' value
                Case 0 : updateBox.BackColor = offColor
                Case Else
            End Select
            ' Not binds tighter than And, so this reads (Not is46) And rsvd. Matching ForeColor to
            ' BackColor hides the text, so this must follow the BackColor assignment above.
            If Not is46 And rsvd(bit) Then updateBox.ForeColor = updateBox.BackColor Else updateBox.ForeColor = textColor                     'Hide text in reserved bits setting text color equal to box color
            byteVal = byteVal >> 1
        Next
    End Sub

    Private Sub RdAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdAllButton.Click                             'This subroutine reads/updates all of the register boxes
        Call updateAllRegBoxes(True)
        Call RdButtonStatusText()
    End Sub

    Private Sub updateAllRegBoxes(ByVal readPart As Boolean)                                                                                'This sub is called to read/reload all of the register boxes, or just update the boxes with the current values
        If readPart Then
            ' The whole range is read once here, so updateRegBox is called with readPart False to
            ' avoid a second read.
            Call Regs6946.readRegs(0, 11, False, True)
            Call updateCommBox()
        End If
        Call updatePartBox(False)
        Call updateRegBox(0, 11, False)
    End Sub

    Private Sub WrAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WrAllButton.Click                              'This subroutine writes all of the register values to the OBDEREN-6946 or OBDEREN-6945
        ' Only registers 1 to 10 are written; this form never writes registers 0 or 11.
        Call writeFromRegBox(1, 10)
        Call WrButtonStatusText()
    End Sub

    Private Sub writeFromRegBox(ByVal startReg As Byte, ByVal endReg As Byte)                                                               'This subroutine writes the register box values to the part
        Regs6946.AutoWrite = False
        For ind As Byte = startReg To endReg
            Regs6946(ind) = limit(toDec(regBoxes(ind).Text, hexView), 0, 255)
        Next
        Call Regs6946.writeRegs(startReg, endReg, False, True)
        Call updateRegBox(startReg, endReg, False)
    End Sub

    Private Sub bitBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)                                                           'This subroutine toggles the clicked bit of the register box value and redraws that register's boxes
        Dim ind As Integer = bitBoxes.IndexOf(sender)
        Dim reg As Byte = ind \ 8
        Dim valDec As Integer = limit(toDec(regBoxes(reg).Text, hexView), 0, 255) Xor (1 << (ind Mod 8))
        If hexView Then regBoxes(reg).Text = Hex(valDec) Else regBoxes(reg).Text = Format(valDec, "")
        Call updateBitBox(reg, valDec)
    End Sub

    Private Sub HexButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HexButton.CheckedChanged                  'This subroutine updates the register boxes to the hex value
        If SuspendEvents Then Exit Sub
        ' Switching views fires CheckedChanged on both buttons. Comparing against hexView lets
        ' only the newly checked button redraw, and only once. The redraw uses held values
        ' (readPart False), so the part is not read.
        If HexButton.Checked And (HexButton.Checked <> hexView) Then
            hexView = HexButton.Checked
            Call updateRegBox(0, 11, False)
        End If
    End Sub

    Private Sub DecButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecButton.CheckedChanged                  'This subroutine updates the register boxes to the decimal value
        If SuspendEvents Then Exit Sub
        ' This mirrors the hex handler: DecButton.Checked equal to hexView means the view is still
        ' hex and must flip.
        If DecButton.Checked And (DecButton.Checked = hexView) Then
            hexView = Not DecButton.Checked
            Call updateRegBox(0, 11, False)
        End If
    End Sub

    Private Sub Rd00Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rd00Button.Click                                   'The following subroutines read and (where appropriate) write registers 0-A and they are also called at the conclusion of a range of processes
        Call updateRegBox(0, 0, True) : Call RdButtonStatusText()                                                                           'The following are very similar, they follow this format:
    End Sub                                                                                                                                 '1) The register is read and values updated
    '2) If applicable, the register is written from the register box
    '3) Status text is updated to reflect if the part was or was not communicated with
    Private Sub Rd01Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rd01Button.Click
        Call updateRegBox(1, 1, True) : Call RdButtonStatusText()
    End Sub

    Private Sub Wr01Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wr01Button.Click
        Call writeFromRegBox(1, 1) : Call WrButtonStatusText()
    End Sub

    Private Sub Rd02Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rd02Button.Click
        Call updateRegBox(2, 2, True) : Call RdButtonStatusText()
    End Sub

    Private Sub Wr02Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wr02Button.Click
        Call writeFromRegBox(2, 2) : Call WrButtonStatusText()
    End Sub

    Private Sub Rd03Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rd03Button.Click
        Call updateRegBox(3, 3, True) : Call RdButtonStatusText()
    End Sub

    Private Sub Wr03Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wr03Button.Click
        Call writeFromRegBox(3, 3) : Call WrButtonStatusText()
    End Sub

    Private Sub Rd04Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rd04Button.Click
        Call updateRegBox(4, 4, True) : Call RdButtonStatusText()
    End Sub

    Private Sub Wr04Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wr04Button.Click
        Call writeFromRegBox(4, 4) : Call WrButtonStatusText()
    End Sub

    Private Sub Rd05Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rd05Button.Click
        Call updateRegBox(5, 5, True) : Call RdButtonStatusText()
    End Sub

    Private Sub Wr05Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wr05Button.Click
        Call writeFromRegBox(5, 5) : Call WrButtonStatusText()
    End Sub

    Private Sub Rd06Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rd06Button.Click
        Call updateRegBox(6, 6, True) : Call RdButtonStatusText()
    End Sub

    Private Sub Wr06Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wr06Button.Click
        Call writeFromRegBox(6, 6) : Call WrButtonStatusText()
    End Sub

    Private Sub Rd07Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rd07Button.Click
        Call updateRegBox(7, 7, True) : Call RdButtonStatusText()
    End Sub

    Private Sub Wr07Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wr07Button.Click
        Call writeFromRegBox(7, 7) : Call WrButtonStatusText()
    End Sub

    Private Sub Rd08Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rd08Button.Click
        Call updateRegBox(8, 8, True) : Call RdButtonStatusText()
    End Sub

    Private Sub Wr08Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wr08Button.Click
        Call writeFromRegBox(8, 8) : Call WrButtonStatusText()
    End Sub

    Private Sub Rd09Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rd09Button.Click
        Call updateRegBox(9, 9, True) : Call RdButtonStatusText()
    End Sub

    Private Sub Wr09Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wr09Button.Click
        Call writeFromRegBox(9, 9) : Call WrButtonStatusText()
    End Sub

    Private Sub Rd0AButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rd0AButton.Click
        Call updateRegBox(10, 10, True) : Call RdButtonStatusText()
    End Sub

    Private Sub Wr0AButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wr0AButton.Click
        Call writeFromRegBox(10, 10) : Call WrButtonStatusText()
    End Sub

    Private Sub Rd0BButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rd0BButton.Click                                  'This subroutine only reads register b.  If the result is a new part number, an update for all boxes is triggered
        Dim prevPart As Byte
        With Regs6946
            .AutoRead = False
            ' AutoRead is turned off so PART returns the held value from before register 11 is
            ' read.
            prevPart = .PART
            Call updateRegBox(11, 11, True) : Call RdButtonStatusText()
            Call updatePartBox(False) : .AutoRead = False
            If .PART <> prevPart Then Call updateRegBox(0, 10, False)
        End With
    End Sub

    Private Sub WrButtonStatusText()                                                                                                                    'The following sets the status text to indicate if the part was programmed or not as well as other text
        Dim StatusString As String
        If Regs6946.EnComm Then StatusString = "Values Written to Part..." Else StatusString = "Values not written to Part.  Communication Disabled..."
        ToolStripStatusText.Text = StatusString
    End Sub

    Private Sub RdButtonStatusText()
        Dim StatusString As String
        If Regs6946.EnComm Then StatusString = "Part Read.  Values Updated..." Else StatusString = "Part not Read.  Communication Disabled..."
        ToolStripStatusText.Text = StatusString
    End Sub

    Private Function toDec(ByRef hexval As String, Optional ByVal isHex As Boolean = True) As Integer                                                   'This function converts the indicated hex string to decimal.  Returns a long type integer by default (4 bytes)
        Dim strLength As Short = Len(hexval)
        If strLength > 1 Then
            Select Case VB.Left(hexval, 1)
                ' The single-character prefixes h, x and X, and the two-character prefixes &h, &x
                ' and &X, are stripped and force hex even when isHex was passed False. Strings of
                ' one character or less are not checked for a prefix. Because hexval is ByRef, the
                ' caller's string also loses its prefix.
                Case "h", "x", "X" : hexval = VB.Right(hexval, strLength - 1) : isHex = True
                Case Else
                    Select Case VB.Left(hexval, 2)
                        Case "&h", "&x", "&X" : hexval = VB.Right(hexval, strLength - 2) : isHex = True
                        Case Else
                    End Select
            End Select
        End If
        If isHex Then toDec = VB.Int(Val("&H" & Trim(hexval))) Else toDec = VB.Int(Val(Trim(hexval)))
    End Function

    Public Function parseInt(ByRef instr As String) As Integer
        Try : parseInt = instr : Catch ex As Exception : parseInt = 0 : End Try
    End Function

    Public Function parseDbl(ByRef instr As String) As Double
        Try : parseDbl = instr : Catch ex As Exception : parseDbl = 0 : End Try
    End Function

    Public Function parseDec(ByRef instr As String) As Decimal
        Try : parseDec = instr : Catch ex As Exception : parseDec = 0 : End Try
    End Function


    Public Function limit(ByVal number As Double, ByVal lowVal As Double, ByVal highVal As Double) As Double                                            'This function limits the indicated number between the lowVal and highVal
        ' lowVal is tested first, so if lowVal exceeds highVal the result is lowVal.
        If number < lowVal Then Return lowVal Else If number > highVal Then Return highVal Else Return number
    End Function

    Public Function stringRound(ByRef number As Decimal, ByRef displayDigits As Short, Optional ByRef fracRound As Boolean = True, Optional ByRef returnNum As Boolean = True) As String               'This function is used to round a decimal number and return a string with the correct formatting.
        Dim preDigits As Short, absNumber As Double, rounded As Decimal, fracDigits As Short                                                'If 'fracRound' is true, only the decimal numbers to the right of the decimal point will be constrained to 'displayDigits'.  The number will not be rounded to reduce the displayed digits before the decimal point (i.e. 1234.5 with 2 display digits will be displayed as 1234.50).  If 'fracRound' is false, 'displayDigits' counts the digits on both sides of the decimal point and the fraction is dropped once the digits before it meet the requirement (i.e. 12.345 with 4 display digits is displayed as 12.35, 1234.5 with 2 display digits as 1235).  The formatted string is returned
        If fracRound Then                                                                                                                   'If 'returnNum' is false, then the number variable will not be updated to the rounded value, the formatted string will be returned but 'number' may return with extra, hidden digits.  If 'returnNum' is true, the 'number' variable will return with the rounded value (only after a return value is assigned to it)
            fracDigits = displayDigits
        Else
            absNumber = Math.Abs(number)
            ' Values below 10, including 0, take preDigits 0 and keep displayDigits - 1 fraction
            ' digits, which also keeps Log10 away from 0. For example 3.14159 with 4 digits gives
            ' 3.142, while 12.345 gives preDigits floor(log10 12.345 + 1) = 2, so 2 fraction
            ' digits and 12.35. displayDigits must be at least 1 here, or fracDigits goes negative
            ' and Math.Round throws.
            If absNumber < 10.0# Then preDigits = 0 : fracDigits = displayDigits - 1 Else preDigits = Math.Floor(Math.Log10(absNumber) + 1) : If preDigits >= displayDigits Then fracDigits = 0 Else fracDigits = displayDigits - preDigits
        End If
        rounded = Math.Round(number, fracDigits, MidpointRounding.AwayFromZero)
        If returnNum Then number = rounded
        If fracDigits > 0 Then Return Format(rounded, "#0." & StrDup(fracDigits, "0")) Else Return Format(rounded, "#0")
    End Function

    Public Function oobTest(ByVal number As Double, ByVal lowVal As Double, ByVal highVal As Double) As Boolean                                           'This function returns true if the value is out of band
        oobTest = (number < lowVal) Or (number > highVal)
    End Function


    Private Sub RefTextBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles RefTextBox.Leave                                                'The reference box has been updated
        If SuspendEvents Then Exit Sub
        Call updateRefTextBox(True) : Call updateFreqsVal()
    End Sub


    Private Sub RefTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RefTextBox.KeyDown                   'This sub updates the reference frequency (which is stored within a variable vs. a part register
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then Call updateRefTextBox(True) : Call updateFreqsVal()
    End Sub

    Private Sub updateRefTextBox(Optional ByVal readBox As Boolean = True)                                                                  'This sub updates the reference frequency (which is stored within a variable vs. a part register
        Dim RefFreqMHz As Double
        ' The Else branch covers both statements after it, so clamping runs only when the box is
        ' read. The lower clamp is 1.0, not FrefMin, so a value between 1.0 and FrefMin is kept
        ' and only shown in red below.
        If Not readBox Then RefFreqMHz = settings.FrefSysMHz Else RefFreqMHz = parseDbl(Trim(RefTextBox.Text)) : RefFreqMHz = limit(RefFreqMHz, 1.0#, Val(My.Resources.FrefMax))
        ' The same ByRef rounding applies here: RefFreqMHz is cut to 3 decimals before it is
        ' stored, so settings.FrefSysMHz always matches the displayed text.
        RefTextBox.Text = stringRound(RefFreqMHz, 3) : settings.FrefSysMHz = RefFreqMHz
        If RefFreqMHz < Val(My.Resources.FrefMin) Then RefTextBox.ForeColor = Color.Red : RefTextBox.Font = New Font(RefTextBox.Font, FontStyle.Bold) Else RefTextBox.ForeColor = Color.Black : RefTextBox.Font = New Font(RefTextBox.Font, FontStyle.Regular)
    End Sub


    Private Sub RTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RTextBox.KeyDown                         'This sub calls the refresh button click event, when required
        If SuspendEvents Then Exit Sub
        ' Up and Down step the divider by one and apply it at once. Any other key only marks the
        ' box as edited, so the Leave handler applies it.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            RBoxPress = False
            Select Case e.KeyCode
                Case Keys.Up : updateRTextBox(True, True, 1)
                Case Keys.Down : updateRTextBox(True, True, -1)
                Case Else : updateRTextBox(True, True)
            End Select
            updateFreqsVal()
            Call RefreshStatButton_Click(Nothing, Nothing, True)
        Else : RBoxPress = True
        End If
    End Sub

    Private Sub RTextBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles RTextBox.Leave               'This sub calls the refresh button click event, when required
        If SuspendEvents Then Exit Sub
        ' Leaving the box applies a change only when keys were typed since the last apply, so
        ' tabbing through the box does not write the part.
        If RBoxPress Then RBoxPress = False Else Exit Sub
        updateRTextBox(True, True) : updateFreqsVal() : RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updateRTextBox(ByVal readBox As Boolean, ByVal commPart As Boolean, Optional ByVal KeyUpDn As Short = 0)                               'This sub updates the reference divider
        Dim autoCalibrated As Boolean = False, divVal As Integer
        With Regs6946
            If Not readBox Then
                ' Loading from the part drops any pending typed edit.
                .AutoRead = commPart : divVal = .RD : RBoxPress = False
            Else
                ' The text is parsed as decimal unless it has a hex prefix. The step is added
                ' before clamping, so Up at Rmax stays at Rmax.
                divVal = toDec(RTextBox.Text, False) + KeyUpDn : divVal = VB.Int(limit(divVal, Val(My.Resources.Rmin), Val(My.Resources.Rmax)))
                ' Auto-calibration only runs when the part is written and is46. AutoRead is turned
                ' off so RD is compared against the held value, and only a changed divider
                ' triggers it.
                If settings.AutoCAL And commPart And is46 Then
                    .AutoRead = False
                    If .RD <> divVal Then
                        .AutoWrite = False
                        ' With AutoWrite off, ENVCO and ENABS change only in the held register
                        ' values, and only on revisions below 2.
                        If .REV < 2 Then .ENVCO = 1 : .ENABS = 1
                        autoCalibrated = True
                    End If
                End If
                ' After auto-calibration, CAL is set to 1 while AutoWrite equals commPart, then
                ' reset to 0 with AutoWrite off. In that case AutoWrite is left False on exit;
                ' otherwise it is left equal to commPart.
                .AutoWrite = commPart : .RD = divVal : If autoCalibrated Then .CAL = 1 : .AutoWrite = False : .CAL = 0
                If commPart Then showCPToolTip(False)
            End If
        End With
        ' Rewriting the box shows the clamped decimal value, replacing any hex prefix or
        ' out-of-range entry.
        RTextBox.Text = Format(divVal, "###0") : If commPart Then updateCommBox()
    End Sub

    Private Sub NTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NTextBox.KeyDown                         'This sub calls the refresh button click event, when required
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NBoxPress = False
            Select Case e.KeyCode
                Case Keys.Up : updateNTextBox(True, True, 1)
                Case Keys.Down : updateNTextBox(True, True, -1)
                Case Else : updateNTextBox(True, True)
            End Select
            updateFreqsVal()
            Call RefreshStatButton_Click(Nothing, Nothing, True)
            Call updateCommBox()
        Else
            NBoxPress = True
        End If
    End Sub

    Private Sub NTextBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles NTextBox.Leave               'This sub calls the refresh button click event, when required
        If SuspendEvents Then Exit Sub
        If NBoxPress Then NBoxPress = False Else Exit Sub
        updateNTextBox(True, True) : updateFreqsVal() : RefreshStatButton_Click(Nothing, Nothing, True) : updateCommBox()
    End Sub

    Private Sub updateNTextBox(ByVal readBox As Boolean, ByVal commPart As Boolean, Optional ByVal KeyUpDn As Short = 0)                               'This sub updates the N divider
        Dim autoCalibrated As Boolean = False, divVal As Integer
        With Regs6946
            If Not readBox Then
                .AutoRead = commPart : divVal = .ND : NBoxPress = False
            Else
                ' Same rules as the R divider, clamped to Nmin..Nmax.
                divVal = toDec(NTextBox.Text, False) + KeyUpDn : divVal = VB.Int(limit(divVal, Val(My.Resources.Nmin), Val(My.Resources.Nmax)))
                If settings.AutoCAL And commPart And is46 Then
                    .AutoRead = False
                    If .ND <> divVal Then
                        .AutoWrite = False
                        If .REV < 2 Then .ENVCO = 1 : .ENABS = 1
                        autoCalibrated = True
                    End If
                End If
                .AutoWrite = commPart : .ND = divVal : If autoCalibrated Then .CAL = 1 : .AutoWrite = False : .CAL = 0
                If commPart Then showCPToolTip(False)
            End If
        End With
        NTextBox.Text = Format(divVal, "####0") : If commPart Then updateCommBox()
    End Sub

    Private Sub OTextBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OTextBox.SelectedIndexChanged                           'This sub is triggered when ever a new O divider is selected in the combobox.
        If SuspendEvents Then Exit Sub
        Call updateOTextBox(True, True) : Call updateFreqsVal()
    End Sub

    Private Sub updateOTextBox(ByVal readBox As Boolean, ByVal commPart As Boolean)                                                                         'This sub updates the VCO/O divider
        ' The Else branch takes both statements after it. The O value is not clamped, and
        ' non-numeric text gives 0 through Val.
        If Not readBox Then Regs6946.AutoRead = commPart : OTextBox.Text = Format(Regs6946.OD, "") Else Regs6946.AutoWrite = commPart : Regs6946.OD = Val(OTextBox.Text)
        If commPart Then Call updateCommBox()
    End Sub

    Private Sub updateFreqsVal()                                                                                                            'Thus sub updates the VCO/O frequency and the RF frequency after a change in the input frequency, a divider or the current RF/VCO target
        Dim PARTnum As Short, BD As Integer, Fref As Double, Fpfd As Double, Fvco As Double, Ffb As Double, Frf As Double, unitString As String = "", normFont As Font = New Font(RefTextBox.Font, FontStyle.Regular), boldFont As Font = New Font(RefTextBox.Font, FontStyle.Bold), Ftabs As Double, RDiv As Integer, NDiv As Integer, ODiv As Integer
        ' Frequencies come from the box text, not the registers. The R, N and O boxes go through
        ' Val, so they rely on the text already being decimal.
        Fref = parseDbl(Trim(RefTextBox.Text)) : RDiv = Val(Trim(RTextBox.Text)) : NDiv = Val(Trim(NTextBox.Text)) : ODiv = Val(Trim(OTextBox.Text))
        If RDiv = 0 Then Fpfd = 0.0# Else Fpfd = Fref / RDiv 'Calculate Fpfd
        If NDiv = 0 Then Ffb = 0.0# Else Ffb = Fpfd * NDiv 'Calculate Ffb
        If ODiv = 0 Then Fvco = 0.0# Else Fvco = Ffb / ODiv 'Calculate Fvco
        Regs6946.AutoRead = False : PARTnum = Regs6946.PART
        With VCOTextBox
            ' stringRound takes its number ByRef and returnNum defaults to True, so Ffb is rounded
            ' to 3 decimals here through a Decimal copy-back. The band test below therefore uses
            ' the rounded value, not the raw product.
            .Text = stringRound(Ffb, 3)
            If oobTest(Ffb, settings.VCOparams(PARTnum).FreqMinMHz, settings.VCOparams(PARTnum).FreqMaxMHz) Then .ForeColor = Color.Red : .Font = boldFont Else .ForeColor = Color.Black : .Font = normFont
        End With
        With RFTextBox
            .Text = stringRound(Fvco, 3)
            If oobTest(Fvco, Val(My.Resources.FrfMin), Val(My.Resources.FrfMax)) Then .ForeColor = Color.Red : .Font = boldFont Else .ForeColor = Color.Black : .Font = normFont
        End With
        If is46 Then                                                                                                    'The following calculates the band select clock and time from the BD register value if in the OBDEREN-6946
            BD = Val(Trim(BDBox.Text))
            If BD = 0 Or Fpfd <= 0.0# Then Ftabs = 0.0# : Frf = 0.0# : TabsTextBox.Text = "NA" Else Ftabs = Fpfd / BD : Frf = 14.0 / Ftabs : TabsTextBox.Text = stringRound(Frf, 4, False)
            FabsTextBox.Text = selectUnits(Ftabs, 4, unitString) : FabsLabel2.Text = unitString
            ' The limit is inclusive. With BD 0, Ftabs is 0, so the boxes stay black next to "NA".
            If Ftabs <= FBTARGETMHZ(PARTnum) Then FabsTextBox.ForeColor = Color.Black : FabsTextBox.Font = normFont : TabsTextBox.ForeColor = Color.Black : TabsTextBox.Font = normFont Else FabsTextBox.ForeColor = Color.Red : FabsTextBox.Font = boldFont : TabsTextBox.ForeColor = Color.Red : TabsTextBox.Font = boldFont
        End If
        FpfdTextBox.Text = selectUnits(Fpfd, 4, unitString) : FpfdLabel.Text = unitString
        If oobTest(Fpfd, Val(My.Resources.FpfdMin), Val(My.Resources.FpfdMax)) Then FpfdTextBox.ForeColor = Color.Red : FpfdTextBox.Font = boldFont Else FpfdTextBox.ForeColor = Color.Black : FpfdTextBox.Font = normFont
    End Sub

    Private Sub BSTBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles BSTBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        ' VB True is -1, so negating Checked stores 1 for checked and 0 for unchecked. With
        ' writePart False only the held value changes and the comm box is not updated.
        Regs6946.AutoWrite = writePart : Regs6946.BST = -BSTBox.Checked : If writePart Then updateCommBox()
    End Sub

    Private Sub updateBSTBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart : BSTBox.Checked = -Regs6946.BST
    End Sub

    Private Sub FILTBox_SelectedIndexChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles FILTBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart : Regs6946.FILT = Val(FILTBox.Text) : If writePart Then updateCommBox()
    End Sub

    Private Sub updateFILTBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart : FILTBox.Text = Format(Regs6946.FILT, "")
    End Sub

    Private Sub CPINVBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPINVBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart : Regs6946.CPinv = -CPINVBox.Checked : If writePart Then Call RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updateCPINVBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart : CPINVBox.Checked = -Regs6946.CPinv
    End Sub

    Private Sub CPWIDEBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPWIDEBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart : Regs6946.CPwide = -CPWIDEBox.Checked : If writePart Then Call RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updateCPWIDEBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart : CPWIDEBox.Checked = -Regs6946.CPwide
    End Sub

    Private Sub CPRSTBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPRSTBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        If Not CPRSTBox.Checked Then ToolTipCPActive.SetToolTip(CPRSTBox, "")
        Regs6946.AutoWrite = writePart : Regs6946.CPrst = -CPRSTBox.Checked : If writePart Then Call RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updateCPRSTBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart : CPRSTBox.Checked = -Regs6946.CPrst : If Not CPRSTBox.Checked Then ToolTipCPActive.SetToolTip(CPRSTBox, "")
    End Sub

    Private Sub CPUPBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPUPBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        If Not CPUPBox.Checked Then ToolTipCPActive.SetToolTip(CPUPBox, "")
        Regs6946.AutoWrite = writePart : Regs6946.CPup = -CPUPBox.Checked : If writePart Then Call RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updateCPUPBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart : CPUPBox.Checked = -Regs6946.CPup
    End Sub

    Private Sub CPDNBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPDNBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        If Not CPDNBox.Checked Then ToolTipCPActive.SetToolTip(CPDNBox, "")
        Regs6946.AutoWrite = writePart : Regs6946.CPdn = -CPDNBox.Checked : If writePart Then Call RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updateCPDNBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart : CPDNBox.Checked = -Regs6946.CPdn
    End Sub

    Private Sub CPBox_SelectedIndexChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart : Regs6946.CP = getCPIndex(CPBox.Text) : If writePart Then Call RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    ''' <summary>
    ''' Returns the position of the first CPList entry that equals text. When nothing matches, the
    ''' For loop runs to completion and ind ends at 12, one past the last entry, so the caller gets
    ''' 12 rather than an error.
    ''' </summary>
    Private Function getCPIndex(ByRef text As String) As Byte
        Dim ind As Byte
        For ind = 0 To 11
            If CPList(ind) = text Then Exit For
        Next
        Return ind
    End Function

End Class
