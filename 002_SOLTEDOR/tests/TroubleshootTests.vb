Imports System.Drawing
Imports System.Windows.Forms
Imports Xunit

' Job S11, Help > Troubleshoot: Start runs the checks group by group against the running window.
Public Class TroubleshootTests

    ' Opens the dialog from the Help menu, presses Start and gives the named result boxes as
    ' their texts ("!" before a red one), joined by "|".
    Private Function Troubleshoot(form As Form46, ParamArray boxes() As String) As String
        form.TroubleshootMenuItem.PerformClick()
        Dim dialog As TroubleshootDialog = Global.SOLTEDOR.My.MyProject.Forms.TroubleshootDialog
        Try
            dialog.StartButton.PerformClick()
            ' Controls.Find searches nested containers, and a name it does not find makes the (0)
            ' index throw.
            Return String.Join("|", boxes.Select(Function(name) dialog.Controls.Find(name, True)(0)).Select(Function(b) If(b.ForeColor = Color.Red, "!", "") & b.Text))
        Finally
            dialog.Close()
        End Try
    End Function

    ''' <summary>
    ''' All nineteen result boxes, in group order.
    ''' </summary>
    Private Shared ReadOnly All() As String = {"commBox1", "commBox2", "commBox3", "commBox4", "commBox5", "freqBox1", "freqBox2", "pdBox1",
                                               "pllBox1", "pllBox2", "pllBox3", "rfBox1", "rfBox2", "lockBox1", "lockBox2", "vcoBox1", "vcoBox2", "vcoBox3", "vcoBox4"}

    ' A valid plan with RFO 3, LKEN and ALCEN set, and the part calibrated.
    Private Sub Ready(form As Form46)
        form.RFOBox.SelectedIndex = 3
        form.LKENBox.Checked = True
        form.ALCENBox.Checked = True
        ' ValidPlan comes last, so its R and N entries, with auto calibration on as a new window
        ' starts, write CAL after RFO, LKEN and ALCEN are set.
        SystemTabTests.ValidPlan(form)
    End Sub

    <Fact>
    Public Sub WithTheStandInsDefaultsAndAValidPlanEveryCheckIsGreen()
        ' Board registers 1 to 10 are reset to a fresh part's values first.
        Call New SOLTEDOR().writeRegs(1, 10)
        WithMainWindow(DialogResult.OK,
            Sub(form)
                Ready(form)
                Dim results = Troubleshoot(form, All).Split("|"c)
                Assert.All(results, Sub(text) Assert.StartsWith("OK.", text))
            End Sub)
    End Sub

    <Fact>
    Public Sub EachGateStopsTheRunAndTheFirstFaultInAGroupIsShown()
        Call New SOLTEDOR().writeRegs(1, 10)
        WithMainWindow(DialogResult.OK,
            Sub(form)
                Ready(form)
                Try
                    Environment.SetEnvironmentVariable("DC590_BOARDS", "0")
                    Held(0)
                    ' With no board the run stops at commBox3, and the next communication box and
                    ' the first frequency box stay empty.
                    Assert.Equal("!DC590 not found. Check USB cable. Close QuikEval.||", Troubleshoot(form, "commBox3", "commBox4", "freqBox1"))
                Finally
                    Environment.SetEnvironmentVariable("DC590_BOARDS", Nothing)
                    Held(0)
                End Try
                TypeIn(form, form.RefTextBox, "5")
                ' Fref 5 fails the first frequency check, and freqBox2 and the power-down box are
                ' left empty.
                Assert.Equal("!Fref out of range.||", Troubleshoot(form, "freqBox1", "freqBox2", "pdBox1"))
                TypeIn(form, form.RefTextBox, "100")
                TypeIn(form, form.NTextBox, "400")
                Assert.Equal("!Fvco out of range. Change N divider.|", Troubleshoot(form, "freqBox2", "pdBox1"))
                TypeIn(form, form.NTextBox, "300")
                Dim shown As String = ""
                For Each box In {form.PDVCOBox, form.PDOUTBox, form.PDPLLBox, form.PDALLBox}
                    box.Checked = True
                    shown &= Troubleshoot(form, "pdBox1", "pllBox1") & "/"
                Next
                ' The boxes stay checked, so each run adds a bit. The newest is always named, so
                ' PDALL is checked before PDPLL, PDOUT and PDVCO, and pllBox1 stays empty each
                ' time.
                Assert.Equal("!VCO powered down. Clear PDVCO bit.|/!Output powered down. Clear PDOUT bit.|/!PLL powered down. Clear PDPLL bit.|/!Chip powered down. Clear PDALL bit.|/", shown)
                For Each box In {form.PDVCOBox, form.PDOUTBox, form.PDPLLBox, form.PDALLBox, form.LKENBox}
                    box.Checked = False
                Next
                form.RFOBox.SelectedIndex = 2
                form.CPMIDBox.Checked = True
                form.CPRSTBox.Checked = True
                ' With the power-down bits cleared, the charge-pump, RFO and lock faults do not
                ' stop the run, and each of these groups shows its own message.
                Assert.Equal("!Charge pump reset. Clear CPRST bit.|!Set RFO to 3 for maximum output power.|!Lock detector disabled. Set LKEN bit|!Unknown. Set LKEN bit.", Troubleshoot(form, "pllBox1", "rfBox2", "lockBox1", "lockBox2"))
            End Sub)
    End Sub

End Class
