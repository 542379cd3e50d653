' Form46's loop-design and menu handlers. The Loop Design button turns a bandwidth goal into Rz,
' Ci and Cp values in settings, then refreshes the form. findN and findO pick the N and O
' dividers, and displayBWBox reports bandwidth limits. The Comm Mode items copy divider and
' charge-pump values in both directions between settings and the Regs6946 register image. The
' toggle items keep settings flags matched to their menu checks, and the help items open the help
' file or PDF guides.
Imports System.Math             ' Access Math Library

Partial Public Class Form46
    Inherits System.Windows.Forms.Form

#Region "Loop Design"

    ''' <summary>
    ''' Rounds Ftarg·O/Fpfd to the nearest integer. If oobTest rejects it against the Nmin/Nmax
    ''' resource values, the user is told and -1 is returned as the failure value. The ByRef
    ''' arguments are only read.
    ''' </summary>
    Private Function findN(ByRef Ftarg As Double, ByRef Fpfd As Double, ByRef O As Byte) As Integer
        Dim rtn As String

        ' Int floors, so adding 0.5 rounds to nearest for positive values: 1000·2/10.1 = 198.02,
        ' plus 0.5 gives 198.52, and Int gives 198.
        findN = Int(Ftarg * O / Fpfd + 0.5)                 ' Nearest
        ' Test N
        If oobTest(findN, Val(My.Resources.Nmin), Val(My.Resources.Nmax)) Then
            ' Out of Bounds
            rtn = "Solution for N not found (N = " & Format(findN, "") & " not allowed)." & StrDup(2, vbNewLine) & _
                  "Try manually setting O or R."
            MsgBox(rtn)
            findN = -1
        End If
    End Function

    ''' <summary>
    ''' Olist always receives a new list, even an empty one, and 0 is returned when no O fits. If
    ''' startO is above 6 the loop never runs.
    ''' </summary>
    Private Function findO(ByRef Ftarg As Double, ByVal Flo As Double, ByVal Fhi As Double, Optional ByVal startO As Short = 1, Optional ByRef Olist As List(Of Byte) = Nothing) As Byte
        ' Return lowest O from startO up with valid VCO Frequency.  Function returns O = 0 if no valid solution exists
        '----------------------------------------------------------------------------------
        Dim Oidx As Short
        Dim rtn As New List(Of Byte)

        '' Identify O to use
        findO = 0
        ' Counting down means the last match wins, so findO ends on the smallest valid O and Olist
        ' is in descending order. For Ftarg 1000, Flo 3500 and Fhi 5500, O 5 and 4 fit, so findO =
        ' 4 and Olist = {5, 4}.
        For Oidx = 6 To startO Step -1
            If Not oobTest(Ftarg * Oidx, Flo, Fhi) Then      ' VCO Frequency Solution Found
                findO = Oidx
                rtn.Add(Oidx)
            End If
        Next Oidx
        Olist = rtn
    End Function

    ''' <summary>
    ''' Builds a one-box text report from settings and the noise-optimised estimate for the current
    ''' part.
    ''' </summary>
    Private Sub displayBWBox()

        Dim BWstr As String, NoiseBW As Double

        Regs6946.AutoRead = False

        NoiseBW = plotting.findOptNoiseBWkHz(settings, Regs6946.PART)
        BWstr = StrDup(22, " ") & "Loop Bandwidth Report:" & vbCrLf & vbCrLf
        BWstr &= "Specified Loop Bandwidth Goal = " & Format(settings.BWgoalKHz, "#####0.00 kHz") & vbCrLf & vbCrLf
        ' CalcFpfdMHz·100 in kHz is one tenth of the PFD frequency: 25 MHz gives 2500.00 kHz.
        BWstr &= "Absolute Maximum Loop Bandwidth = " & Format(settings.CalcFpfdMHz * 100, "#####0.00 kHz") & vbCrLf & vbCrLf
        ' A result of zero or less is reported as the beyond-100-MHz case rather than as a number.
        If NoiseBW > 0 Then
            BWstr &= "Approx. Noise Optimized Loop Bandwidth = " & Format(NoiseBW, "#####0.00 kHz")
        Else
            BWstr &= "Noise Optimized Loop Bandwidth > 100 MHz!!!"
        End If
        MsgBox(BWstr)
    End Sub

    ''' <summary>
    ''' The box holds kHz, scaled to Hz here. Kvco is taken from settings indexed by the part number
    ''' and scaled to Hz/V. Rz comes first because Ci and Cp both depend on the rounded Rz.
    ''' </summary>
    Private Sub LoopDesignButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoopDesignButton.Click

        ToolStripStatusText.Text = "Designing Loop Filter..."

        Dim WantedBWHz As Double, BWResult As Double, KvcoHzV As Double
        Dim PartIdx As Short
        Dim TwoPi As Double = 2 * PI

        ' Solve for Rz and Cp Values
        ' -------------------------------------------------------
        ' Note: I am a little concerned about trying to extract too
        ' much precision out of equations...
        ' The loop filter poles are going to have a lot of variance anyway
        With settings
            Regs6946.AutoRead = False
            PartIdx = Regs6946.PART
            WantedBWHz = parseDbl(BWDsgnBox.Text) * KILO
            KvcoHzV = settings(PartIdx) * MEGA
            ' Rz = 2π·BW·N / (Icp·Kvco). For BW 100 kHz, N 400, Icp 11.2 mA and Kvco 10 MHz/V this
            ' gives about 2244 ohms. Dividing by 1.0001 puts the result just under the exact value
            ' before it is rounded.
            .RzOhms = TwoPi * WantedBWHz * .N / (.ICPmA * MILLI * KvcoHzV) / 1.0001
            stringRound(.RzOhms, 3, False, True) ' round to appropriate number of significant digits
            If .RzOhms > 0 Then
                ' Ci = LoopFact/(2π·BW·Rz) and Cp = 1/(LoopFact·2π·BW·Rz), so Ci/Cp is always
                ' LoopFact². With 2π·BW·Rz = 1.4e9 and LoopFact 4, Ci is about 2.86 nF and Cp
                ' about 0.18 nF.
                .CiNF = .LoopFact / (TwoPi * WantedBWHz * .RzOhms * NANO)
                .CpNF = 1 / (.LoopFact * TwoPi * WantedBWHz * .RzOhms * NANO)
            Else
                ' A zero or negative Rz would divide by zero or give negative capacitors, so both
                ' are zeroed instead.
                .CiNF = 0
                .CpNF = 0
            End If
        End With

        ' The flag stays set across all three refresh calls and is cleared only after the last
        ' one.
        SuspendEvents = True
        stuffLFParams()
        updateBWFreq(WantedBWHz, BWResult)
        checkBWFreq(0, 0)
        SuspendEvents = False

    End Sub

#End Region

#Region "Comm Mode"

    ''' <summary>
    ''' Reads registers 0–11 into Regs6946, then overwrites the fixed control bits and the divider
    ''' fields from settings, and writes registers 1–10 back.
    ''' </summary>
    Private Sub CopyLoopToSysMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyLoopToSysMenuItem.Click
        ' Suggest Button uses some of it's code
        Regs6946.readRegs(0, 11, False, True) ' Read Phase Lock Loop Registers
        Regs6946.AutoWrite = False ' Don't Write Regs to the PART
        Regs6946.AutoRead = False
        With Regs6946
            ' Set register values
            .CPmid = 0
            .CPrst = 0
            .CPup = 0
            .CPdn = 0
            .OMUTE = 0
            .BST = 1 ' Always set to 1 (~ 4.5 ns delay)
            .LKEN = 1
            .RFO = 3
            ' ENABS and ENVCO are forced only on 46 parts in Comm mode with REV below 2. On other
            ' parts the ALC and CAL bits are left as read.
            If is46 Then
                If .EnComm And .REV < 2 Then
                    .ENABS = 1
                    .ENVCO = 1
                End If
                .ALCABS = 1
                .ALCULOK = 1
                .MABS = 1
                If settings.AutoCAL Then
                    .CAL = 1
                Else
                    .CAL = 0
                End If
            End If
        End With
        ' Solve Dividers
        With settings
            Regs6946.ND = .N
            Regs6946.RD = .R
            Regs6946.OD = .O
            Regs6946.FILT = .FILT
            Regs6946.BD = .B
            Regs6946.CP = .CP
            Regs6946.LKWIN = .LKWIN
            ' The loop reference frequency becomes the system reference, matching the divider
            ' copy.
            .FrefSysMHz = .FrefMHz
        End With
        ' This write happens while CAL may still be 1, so the value sent carries the calibration
        ' request before CAL is cleared just below.
        Regs6946.writeRegs(1, 10, False, True)
        If Me.is46 And Me.settings.AutoCAL And Regs6946.EnComm Then ' If COMM Mode is Enabled, then after setting CAL =1, Set CAL =0
            Regs6946.CAL = 0
        End If
        updateCommBox()
        updatePartChange()
    End Sub

    ''' <summary>
    ''' Reverse of the copy above, but it also rebuilds ICPmA and Bcount, which the loop-design
    ''' maths reads, from the CP and B codes.
    ''' </summary>
    Private Sub CopySysToLoopMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopySysToLoopMenuItem.Click
        With settings
            .N = Regs6946.ND
            .R = Regs6946.RD
            .O = Regs6946.OD
            .FILT = Regs6946.FILT
            .B = Regs6946.BD
            .CP = Regs6946.CP
            ' Val takes the leading number of the list entry, so a label with a unit suffix still
            ' yields its numeric current.
            .ICPmA = Val(CPList(.CP))
            ' Int drops any fractional part of the parsed B count.
            .Bcount = Int(Val(BDList(.B)))
            .LKWIN = Regs6946.LKWIN
            .FrefMHz = .FrefSysMHz
        End With
        updatePartChange()
    End Sub

    Private Sub CopyPlotMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyPlotMenuItem.Click
        ' The clipboard is emptied first so only the chart copy is left on it.
        Clipboard.Clear()
        PlotChart.EditCopy()
    End Sub

    Private Sub AutoCALToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoCALToolStripMenuItem.Click
        ' The menu check is the source here. updateAutoCalMenu does the reverse, setting the check
        ' from settings.
        settings.AutoCAL = AutoCALToolStripMenuItem.Checked
    End Sub

    Private Sub updateAutoCalMenu()
        AutoCALToolStripMenuItem.Checked = settings.AutoCAL
    End Sub

    Private Sub RecommendBWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecommendBWToolStripMenuItem.Click
        settings.RecBW = RecommendBWToolStripMenuItem.Checked
    End Sub

    Private Sub updateRecBWMenu()
        RecommendBWToolStripMenuItem.Checked = settings.RecBW
    End Sub

    Private Sub EnableAlertsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableAlertsToolStripMenuItem.Click
        settings.EnAlerts = EnableAlertsToolStripMenuItem.Checked
        ' Turning alerts off also deactivates the tooltip; turning them on does not reactivate it
        ' here.
        If Not settings.EnAlerts Then ToolTipCPActive.Active = False
    End Sub

    Private Sub updateEnAlertsMenu()
        EnableAlertsToolStripMenuItem.Checked = settings.EnAlerts
    End Sub

#End Region

#Region "Help Menu"

    Private Sub HelpMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpMenuItem.Click
        ' The help file name has no folder, so it is resolved relative to the working directory.
        Help.ShowHelp(Me, "PLLWizard.chm")
    End Sub

    Private Sub TroubleshootMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TroubleshootMenuItem.Click
        TroubleshootDialog.Show()
    End Sub

    Private Sub OBDEREN6945QSGToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OBDEREN6945QSGToolStripMenuItem.Click
        Dim rtn As String, fname As String = "dc1649.pdf"
        ' The PDF is expected beside the executable and is opened with the shell's default viewer.
        ' If it is absent, a warning shows the full path searched.
        rtn = My.Computer.FileSystem.CombinePath(Application.StartupPath, fname)
        If My.Computer.FileSystem.FileExists(rtn) Then
            Process.Start(rtn)
        Else
            MsgBox(fname & " not found in" & vbCrLf & rtn, MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub SOLTEDORQSGToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SOLTEDORQSGToolStripMenuItem.Click
        Dim rtn As String, fname As String = "dc1705.pdf"
        ' Same lookup as the other quick-start guide, for a different file name.
        rtn = My.Computer.FileSystem.CombinePath(Application.StartupPath, fname)
        If My.Computer.FileSystem.FileExists(rtn) Then
            Process.Start(rtn)
        Else
            MsgBox(fname & " not found in" & vbCrLf & rtn, MsgBoxStyle.Exclamation)
        End If
    End Sub

#End Region

End Class
