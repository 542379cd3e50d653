Imports VB = Microsoft.VisualBasic

Public Class TroubleshootDialog
    Dim commBoxes As New List(Of TextBox)
    Dim freqBoxes As New List(Of TextBox)
    Dim pdBoxes As New List(Of TextBox)
    Dim pllBoxes As New List(Of TextBox)
    Dim rfBoxes As New List(Of TextBox)
    Dim lockBoxes As New List(Of TextBox)
    Dim vcoBoxes As New List(Of TextBox)
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        initBoxes()
    End Sub
    ''' <summary>
    ''' The order of each list is the index that fillText uses for both the box and its message row.
    ''' </summary>
    Private Sub initBoxes()
        With commBoxes
            .Add(commBox1)
            .Add(commBox2)
            .Add(commBox3)
            .Add(commBox4)
            .Add(commBox5)
        End With
        With freqBoxes
            .Add(freqBox1)
            .Add(freqBox2)
        End With
        pdBoxes.Add(pdBox1)
        With pllBoxes
            .Add(pllBox1)
            .Add(pllBox2)
            .Add(pllBox3)
        End With
        With rfBoxes
            .Add(rfBox1)
            .Add(rfBox2)
        End With
        With lockBoxes
            .Add(lockBox1)
            .Add(lockBox2)
        End With
        With vcoBoxes
            .Add(vcoBox1)
            .Add(vcoBox2)
            .Add(vcoBox3)
            .Add(vcoBox4)
        End With
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' Comm, frequency plan and power down are gates, so a failure in any of them stops the run.
    ''' The later four checks always run and their results are not used here.
    ''' </summary>
    Private Sub StartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartButton.Click
        'clear the boxes
        clearBoxes()
        ' Refresh repaints the cleared boxes before the checks block the UI thread.
        Me.Refresh()
        System.Threading.Thread.Sleep(100)

        'COMMUNICATION CHECK
        'don't proceed if communication fails
        If Not commCheck() Then
            Exit Sub
        End If

        'FREQUENCY PLAN CHECK (att_FreqPlan). Use "System" settings defined in Form46.vb.
        'don't proceed if the frequencies are wrong
        If Not freqPlanCheck() Then
            Exit Sub
        End If

        'POWER DOWN CHECK (att_PD)
        If Not pdCheck() Then
            Exit Sub
        End If

        'PLL CHECK (att_PLL)
        pllCheck()

        'RF CHECK
        rfCheck()

        'LOCK CHECK
        lockCheck()

        'VCO CHECK
        vcoCheck()
    End Sub
    ''' <summary>
    ''' These loop bounds must match the list sizes built in initBoxes. Adding a box means changing
    ''' both places.
    ''' </summary>
    Private Sub clearBoxes()
        Dim h As Int16
        For h = 0 To 4
            commBoxes.Item(h).Text = ""
        Next
        For h = 0 To 1
            freqBoxes.Item(h).Text = ""
        Next
        pdBoxes.Item(0).Text = ""
        For h = 0 To 2
            pllBoxes.Item(h).Text = ""
        Next
        For h = 0 To 1
            rfBoxes.Item(h).Text = ""
        Next
        For h = 0 To 1
            lockBoxes.Item(h).Text = ""
        Next
        For h = 0 To 3
            vcoBoxes.Item(h).Text = ""
        Next
    End Sub
    ''' <summary>
    ''' The index picks both the text box and the message row. A pass always shows column 0; a fail
    ''' shows column falseIndex (1 by default). Every message array needs at least that many rows
    ''' and columns. The result equals TF so callers can branch on it directly.
    ''' </summary>
    Private Function fillText(ByRef msgStr As String(,), ByRef txtBoxes As List(Of TextBox), ByVal index As Int16, ByVal TF As Boolean, Optional ByVal falseIndex As Int16 = 1) As Boolean
        Dim boxStyle As System.Drawing.FontStyle
        If TF Then
            txtBoxes.Item(index).ForeColor = Color.Green
            boxStyle = System.Drawing.FontStyle.Regular
            txtBoxes.Item(index).Font = New System.Drawing.Font(txtBoxes.Item(index).Font, boxStyle)
            txtBoxes.Item(index).Text = msgStr(index, 0)
        Else
            txtBoxes.Item(index).ForeColor = Color.Red
            boxStyle = System.Drawing.FontStyle.Bold
            txtBoxes.Item(index).Font = New System.Drawing.Font(txtBoxes.Item(index).Font, boxStyle)
            txtBoxes.Item(index).Text = msgStr(index, falseIndex)
        End If

        Return TF
    End Function
    Private Function commCheck() As Boolean
        'comm Box 1: "Install QSDCxxx.dll file from QS DC590 install. Also insure that it is in path and up-to-date"
        'comm Box 2: "DC590 communication enabled. Use Globals > Miscellaneous > Comm Enabled checkbox"
        'comm Box 3: "Connect DC590, start new OBDEREN6945 project, press Write All."
        'comm Box 4: "Insure LED on DC590 in nearly continuously on."
        Dim msgStr(4, 1) As String
        Dim commOK As Boolean = False
        Dim mpart As String
        Dim rtn As Int32
        Dim doubleCheck As Boolean
        Dim reg0 As Byte
        With Form46.Regs6946
            msgStr(0, 0) = "OK. DC590 drivers found."
            msgStr(0, 1) = "DC590 drivers not found. Install QuickEval and connect DC590."
            msgStr(1, 0) = "OK. Comm enabled."
            msgStr(1, 1) = "Comm not enabled. Enable Comm and Write All."
            msgStr(2, 0) = "OK. DC590 found."
            msgStr(2, 1) = "DC590 not found. Check USB cable. Close QuikEval."
            msgStr(3, 0) = "OK. OBDEREN694x board found."
            msgStr(3, 1) = "OBDEREN694x board not found. Check ribbon cable."
            msgStr(4, 0) = "OK. OBDEREN694x board has power."
            msgStr(4, 1) = "OBDEREN694x not powered. Check power."
            ' Each failed step jumps to Memset and returns False, leaving the later comm boxes
            ' blank. StartButton_Click then stops all further checks.
            If Not fillText(msgStr, commBoxes, 0, .detectDLL()) Then
                GoTo Memset
            End If
            If Not fillText(msgStr, commBoxes, 1, .EnComm) Then
                GoTo Memset
            End If
            'Check lots of ways to test communication.
            rtn = Form46.Regs6946.readRegs(0, 11, False, False)
            If rtn = 0 Then
                'careful with this next line. EE_590 references mpart.partsPN using PART index read from buffer at device's I2C address. Make sure Regs.dat struct is set up properly.
                'Refer to check40HdrStr in Regs.vb
                .find590()
                mpart = .EE590(.addr590)
                'test if the buffer really holds 6945 or 6946 data
                doubleCheck = VB.Left(mpart, Len("OBDEREN6945")) = "OBDEREN6945" Or VB.Left(mpart, Len("OBDEREN6945")) = "SOLTEDOR"
                ' A name mismatch is recorded as -3 so it is reported as a missing board rather
                ' than a missing DC590.
                If Not doubleCheck Then
                    rtn = -3
                End If
            End If
            ' This box fails only when readRegs returns -1 or -2. A -3 from the part-name test
            ' above fails the next box instead, and any other nonzero return passes both.
            If Not fillText(msgStr, commBoxes, 2, rtn <> -1 And rtn <> -2) Then
                GoTo Memset
            End If
            If Not fillText(msgStr, commBoxes, 3, rtn <> -3) Then
                GoTo Memset
            End If
            doubleCheck = False
            .AutoRead = False
            ' This byte is the first register from the readRegs(0, 11) call above, used as the
            ' reference value for the other eleven.
            reg0 = Form46.Regs6946(0)
            ' Twelve registers that all read 0xFF or all read 0x00 count as an unpowered board.
            ' Any other value in register 0, or any register differing from register 0, counts as
            ' powered.
            If reg0 = &HFF Or reg0 = &H0 Then
                For i As Byte = 1 To 11
                    If Form46.Regs6946(i) <> reg0 Then
                        doubleCheck = True
                        Exit For
                    End If
                Next
            Else
                doubleCheck = True
            End If

            If Not fillText(msgStr, commBoxes, 4, doubleCheck) Then
                GoTo Memset
            End If
            commOK = True
        End With
Memset:
        Return commOK
    End Function
    Private Function freqPlanCheck() As Boolean
        'freq Box 1: "Fref is in range (Fref given in global settings). Clock generator or crystal oscillator outputting correct Fref.
        'freq Box 2: "Fpfd is in range. Use "Options > Calculators > Divider Values" to set integer N and R values."
        'freq Box 3: "Fvco is in range (vco selected in VCO box). Use "Options > Calculators > Divider Values" to set integer N value. Fvco changes with N value."
        'freq Box 4: "Frf is in range. Insure OBDEREN694x chip has frequency and phase lock current state."
        Dim Fref As Double
        Dim Fvco As Double
        Dim freqCheck As Boolean
        Dim msgstr(1, 2) As String
        Dim RDval As Double
        Dim NDval As Double
        Dim ODval As Double
        Dim part As Int16
        Dim mstr As String
        Dim sysSettings As New settings.settingsClass()
        With Form46
            .initSettings(sysSettings)
            'set boolean flags
            freqCheck = False
            'initialize the message strings
            msgstr(0, 0) = "OK. Fref and Fpfd in range (Fref given in System Tab)."
            msgstr(0, 1) = "Fref out of range."
            msgstr(0, 2) = "Fpfd out of range. Change Fref or R divider."
            msgstr(1, 0) = "OK. Fvco and Frf in range (Fref given in System Tab)."
            msgstr(1, 1) = "Fvco out of range. Change N divider."
            msgstr(1, 2) = "Frf out of range. Change N or O divider."

            'These next two lines could be place between .AutoRead settings.
            mstr = Trim(.RefTextBox.Text)
            Fref = .parseDbl(mstr)
            'get pieces that change the answer
            .Regs6946.AutoRead = False
            RDval = .Regs6946.RD

            'FREQ 1: test if Fref in range. If not, stop here
            If .oobTest(Fref, Val(My.Resources.FrefMin), Val(My.Resources.FrefMax)) Then
                ' When Fref or Fpfd fails, freqBox2 stays blank because Fvco is never computed.
                fillText(msgstr, freqBoxes, 0, False, 1)

                'FREQ 2: test if Fpfd in range. If not, stop here. Loop won't lock (or at least slow to begin) if this part fails.
            ElseIf RDval = 0 Then
                'be nice
                fillText(msgstr, freqBoxes, 0, False, 2)
            ' oobTest returning True is treated as a failure here. R = 0 was caught just above, so
            ' this division is never by zero.
            ElseIf .oobTest(Fref / RDval, Val(My.Resources.FpfdMin), Val(My.Resources.FpfdMax)) Then
                fillText(msgstr, freqBoxes, 0, False, 2)
            Else
                fillText(msgstr, freqBoxes, 0, True, 1)

                'get pieces that change the answer
                NDval = .Regs6946.ND
                ODval = .Regs6946.OD
                ' Fpfd = Fref / R, Fvco = Fpfd * N and Frf = Fvco / O. For example, Fref 100, R 2,
                ' N 40 and O 4 give Fpfd 50, Fvco 2000 and Frf 500.
                Fvco = Fref / RDval * NDval
                part = .Regs6946.PART

                'FREQ 3: test if Fvco in range. The code here could break into: 1) fail range test, 2) avoiding a divide by zero error.
                If .oobTest(Fvco, sysSettings.VCOparams(part).FreqMinMHz, sysSettings.VCOparams(part).FreqMaxMHz) Then
                    fillText(msgstr, freqBoxes, 1, False, 1)
                ElseIf ODval = 0 Then
                    ' O = 0 is reported with the Frf message so the division below is never by
                    ' zero.
                    fillText(msgstr, freqBoxes, 1, False, 2)

                    'FREQ 4: test if Frf in range. 
                ElseIf .oobTest(Fvco / ODval, Val(My.Resources.FrfMin), Val(My.Resources.FrfMax)) Then
                    fillText(msgstr, freqBoxes, 1, False, 2)
                Else
                    fillText(msgstr, freqBoxes, 1, True, 1)
                    freqCheck = True
                End If
            End If
        End With
        Return freqCheck
    End Function
    Private Function pdCheck() As Boolean
        'power down 1: "All chip sections powered up (REFO optional).
        Dim msgStr(1, 5) As String
        Dim pdOK As Boolean = False
        Dim errInd As Int16 = -1
        With Form46.Regs6946
            msgStr(0, 0) = "OK. All chip sections powered up (REFO optional)."
            msgStr(0, 1) = "Chip powered down. Clear PDALL bit."
            msgStr(0, 2) = "PLL powered down. Clear PDPLL bit."
            msgStr(0, 3) = "Output powered down. Clear PDOUT bit."
            msgStr(0, 4) = "VCO powered down. Clear PDVCO bit."

            .AutoRead = False
            If .PDALL = 1 Then
                errInd = 1
            ElseIf .PDPLL = 1 Then
                errInd = 2
            ElseIf .PDOUT = 1 Then
                errInd = 3
            ElseIf .PDVCO = 1 Then
                errInd = 4
            End If
        End With
        If errInd = -1 Then
            fillText(msgStr, pdBoxes, 0, True)
            pdOK = True
        Else
            fillText(msgStr, pdBoxes, 0, False, errInd)
        End If
        Return pdOK
    End Function
    Private Function pllCheck() As Boolean
        'pll box 1: "Charge pump currents are enabled. Set CPRST and CPMID (under PLL Tab) to enable charge pump currents.
        'pll box 2: "Charge pump currents controlled. Set CPUP and CPDN (under PLL Tab) to control up and down currents independently."
        'pll box 3: "Use CPINV for inverting OPAMP filter. Clear CPINV otherwise."
        Dim msgStr(2, 5) As String
        Dim pllOK As Boolean = True
        Dim errInd As Int16 = -1
        With Form46.Regs6946
            msgStr(0, 0) = "OK. Charge pump currents are enabled."
            msgStr(0, 1) = "Charge pump reset. Clear CPRST bit."
            msgStr(0, 2) = "Charge pump Vmid forced. Clear CPMID bit."
            msgStr(1, 0) = "OK. Charge pump currents controlled."
            msgStr(1, 1) = "Charge pump UP current forced. Clear CPUP bit."
            msgStr(1, 2) = "Charge pump DOWN current forced. Clear CPDN bit."
            msgStr(2, 0) = "OK. Charge pump inversion not needed for SOLTEDOR."
            msgStr(2, 1) = "INFO: Set CPINV bit if using inverting OPAMP loop filter."
            msgStr(2, 2) = "INFO: Clear CPINV bit if not using inverting OPAMP loop filter."

            .AutoRead = False
            If .CPrst = 1 Then
                fillText(msgStr, pllBoxes, 0, False, 1)
                pllOK = False
            ElseIf .CPmid = 1 Then
                fillText(msgStr, pllBoxes, 0, False, 2)
                pllOK = False
            Else
                fillText(msgStr, pllBoxes, 0, True)
            End If
            If .CPup = 1 Then
                fillText(msgStr, pllBoxes, 1, False, 1)
                pllOK = False
            ElseIf .CPdn = 1 Then
                fillText(msgStr, pllBoxes, 1, False, 2)
                pllOK = False
            Else
                fillText(msgStr, pllBoxes, 1, True)
            End If
            ' The CPINV row never changes pllOK. For PART 0 it is always shown red as information,
            ' with the set or clear hint chosen by the current bit.
            If .PART > 0 Then
                If .CPinv = 0 Then
                    fillText(msgStr, pllBoxes, 2, True, 1)
                Else
                    fillText(msgStr, pllBoxes, 2, False, 2)
                End If
            Else
                If .CPinv = 0 Then
                    fillText(msgStr, pllBoxes, 2, False, 1)
                Else
                    fillText(msgStr, pllBoxes, 2, False, 2)
                End If
            End If
        End With
        Return pllOK
    End Function
    Private Function rfCheck() As Boolean
        Dim msgStr(1, 1) As String
        Dim rfOK As Boolean = True
        'rf box 1: "OBDEREN694x not muted. Externally pulling Mute\ pin high mutes chip. Set OMUTE bit to override."
        'rf box2: "RF output at maximum power. Set RFO to 3 for maximum output power."
        With Form46.Regs6946
            msgStr(0, 0) = "OK. OBDEREN694x not muted (Check MUTE\ input)."
            msgStr(0, 1) = "OBDEREN694x muted. Clear OMUTE bit."
            msgStr(1, 0) = "OK. RF output at maximum power."
            msgStr(1, 1) = "Set RFO to 3 for maximum output power."
            .AutoRead = False
            If Not fillText(msgStr, rfBoxes, 0, .OMUTE = 0) Then
                rfOK = False
            End If
            If Not fillText(msgStr, rfBoxes, 1, .RFO = 3) Then
                rfOK = False
            End If
        End With
        Return rfOK
    End Function
    Private Function lockCheck() As Boolean
        ' lock box 1: "LKEN. Set this bit to enable lock detector."
        ' lock box 2: "Locked. To be locked, Fref must be valid (check freq) and TUNE voltage must be at safe voltage that allows loop to settle at right frequency."
        Dim msgstr(1, 2) As String
        Dim lockOK As Boolean = True
        msgstr(0, 0) = "OK. Lock detector enabled."
        msgstr(0, 1) = "Lock detector disabled. Set LKEN bit"
        msgstr(1, 0) = "OK. Loop is locked."
        msgstr(1, 1) = "Loop not locked. Check Fref power and TUNE voltage."
        msgstr(1, 2) = "Unknown. Set LKEN bit."
        If Not fillText(msgstr, lockBoxes, 0, Form46.Regs6946.LKEN = 1) Then
            lockOK = False
            fillText(msgstr, lockBoxes, 1, False, 2)
        ElseIf Not fillText(msgstr, lockBoxes, 1, Form46.Regs6946.LOK = 1) Then
            lockOK = False
        End If
        Return lockOK
    End Function
    Private Function vcoCheck() As Boolean
        ' vco box 1: "AutoCAL. Enabling AutoCAL ensures PLL is calibrating once Fvco is changed. To write and calibrate once, press VCO AutoCAL button in VCO tab."
        ' vco box 2: "Calibrated. If Fvco step size is < 5%, no recalibration is required. "
        ' vco box 3: "B Divider. Set B to force recalibration of VCO core if Fvco step is > 5%."
        ' vco box 4: "ALC. Set at least one of the ALC control bits."
        Dim msgstr(3, 2) As String
        Dim vcoOK As Boolean = True
        Dim BD As Byte
        Dim Fref As Double
        Dim part As Int16
        Dim RDval As Int16
        Dim match As Boolean
        With Form46.Regs6946
            .AutoRead = False
            part = .PART
        End With
        'VCO Check is NA if PART is 6945
        If part = 0 Then
            For i As Int16 = 0 To 3
                msgstr(i, 0) = "NA. OBDEREN6945 has no internal VCO."
                fillText(msgstr, vcoBoxes, i, True, 1)
            Next
        Else
            msgstr(0, 0) = "OK. Auto CAL enabled."
            msgstr(0, 1) = "Enable Auto CAL to ensure VCO is calibrated."
            msgstr(1, 0) = "OK. VCO was calibrated after frequency change."
            msgstr(1, 1) = "VCO not calibrated. Set CAL bit."
            msgstr(2, 0) = "OK. B Divider in proper range."
            msgstr(2, 1) = "Set B Count to ensure Count >= (Fpfd / " & Format(Form46.FBTARGETMHZ(part), "#.00") & "MHz)."
            msgstr(3, 0) = "OK. ALCEN, ALCABS, or ALCULOK bit set."
            msgstr(3, 1) = "Set at least one of ALCEN, ALCABS, or ALCULOK bits."
            With Form46.Regs6946
                ' Auto CAL is taken from the form settings, not from a register field.
                If Not fillText(msgstr, vcoBoxes, 0, Form46.settings.AutoCAL) Then
                    vcoOK = False
                End If
                If Not fillText(msgstr, vcoBoxes, 1, .Calibrated) Then
                    vcoOK = False
                End If
                BD = .BD
                ' A B code outside 0 to 11 fails before BDList is indexed with it.
                If Form46.oobTest(BD, 0, 11) Then
                    match = False
                Else
                    Fref = Form46.parseDbl(Trim(Form46.RefTextBox.Text))
                    RDval = .RD
                    ' The ratio is Fpfd / FBTARGETMHZ(part). It must not exceed the BDList entry
                    ' for the current B code. freqPlanCheck has already rejected R = 0 before this
                    ' runs. For example, Fref 100, R 2 and FBTARGETMHZ 0.5 give 100, which passes
                    ' only if that entry is at least 100.
                    match = Fref / RDval / Form46.FBTARGETMHZ(part) <= Val(Form46.BDList(BD))
                End If
                If Not fillText(msgstr, vcoBoxes, 2, match) Then
                    vcoOK = False
                End If
                match = .ALCEN = 1 Or .ALCULOK = 1 Or .ALCABS = 1
                If Not fillText(msgstr, vcoBoxes, 3, match) Then
                    vcoOK = False
                End If
            End With
        End If
        Return vcoOK
    End Function
End Class
