' Connects the design-panel controls to the shared settings object: text boxes, combo boxes and
' lock check boxes that commit user edits, and routines that load stored values back into those
' controls. Each update routine has two modes. In load mode (a part index of 0 or more, or a True
' flag) it reads from settings. Otherwise it parses the control's text, bounds it with limit, and
' normalises it. Either way the control's text is rewritten from the value. VCO entries live in
' one settings slot per part, indexed by Regs6946.PART. Reference, loop-filter and divider entries
' are single values. Some edits also trigger frequency or bandwidth recalculation.
Imports System.Drawing.Printing
Imports MSChart20Lib
Partial Public Class Form46
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Commits on focus loss only; this box has no Return-key handler. SuspendEvents lets
    ''' programmatic changes pass without being committed.
    ''' </summary>
    Private Sub FvcoMinDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles FvcoMinDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateFvcoMinDsgnBox()
    End Sub

    ''' <summary>
    ''' A part of 0 or more loads that part's stored minimum; part 0 leaves the box editable, any
    ''' higher part makes it read-only. The default -1 commits the typed text to the current part
    ''' instead.
    ''' </summary>
    Private Sub updateFvcoMinDsgnBox(Optional ByVal part As Short = -1)
        Dim freq As Double
        With FvcoMinDsgnBox
            If part > -1 Then
                freq = settings.VCOparams(part).FreqMinMHz
                If part > 0 Then
                    .ReadOnly = True
                Else
                    .ReadOnly = False
                End If
            Else
                ' The text is bounded to the resource-defined Fvco range before it is compared
                ' with the part's stored maximum.
                freq = parseDbl(Trim(.Text))
                freq = limit(freq, Val(My.Resources.FvcoMin), Val(My.Resources.FvcoMax))
                Regs6946.AutoRead = False
                part = Regs6946.PART
                ' For example, with FreqMaxMHz 3000, an entry of 3200 (if inside the resource
                ' range) shows the message and falls back to the stored minimum, while 2800 is
                ' kept.
                If (freq > settings.VCOparams(part).FreqMaxMHz) Then
                    MsgBox("Frequency must be less than Fvco Max")
                    freq = settings.VCOparams(part).FreqMinMHz
                End If

            End If
            
            ' Rewriting the text also normalises the user's entry to five decimals. In load mode
            ' the stored value is written back to itself unchanged.
            .Text = stringRound(freq, 5)
            settings.VCOparams(part).FreqMinMHz = freq

        End With
    End Sub

    Private Sub VCO1fBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VCO1fBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateVCO1fBox()
        End If
    End Sub

    Private Sub VCO1fBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles VCO1fBox.Leave
        If SuspendEvents Then Exit Sub
        updateVCO1fBox()
    End Sub

    ''' <summary>
    ''' Same load/commit scheme as the Fvco minimum, bounded between the MILLI and KILO constants.
    ''' In both modes the value is stored under Regs6946.PART, not under the part argument.
    ''' stuffVCOParams passes Regs6946.PART, so there the slot read and the slot written are the
    ''' same.
    ''' </summary>
    Private Sub updateVCO1fBox(Optional ByVal part As Short = -1)
        Dim freq As Double
        With VCO1fBox
            If part > -1 Then
                freq = settings.VCOparams(part).Freq1fKHz
                If part > 0 Then
                    .ReadOnly = True
                Else
                    .ReadOnly = False
                End If
            Else
                freq = parseDbl(Trim(.Text))
                freq = limit(freq, MILLI, KILO)
            End If
            .Text = stringRound(freq, 4)
            Regs6946.AutoRead = False
            settings.VCOparams(Regs6946.PART).Freq1fKHz = freq

            ' A 1/f corner at or above the noise offset shows ToolTipCP's text for this box as a
            ' warning, 4000 ms at (20, -85) from the box. For example, a 100 kHz corner with a 10
            ' kHz offset triggers it. Otherwise the warning tooltip is switched off and cleared.
            If (freq >= settings.VCOparams(Regs6946.PART).LmOffsetKHz) Then
                ToolTipCPActive.Active = True
                Dim toolString As String = ToolTipCP.GetToolTip(VCO1fBox)
                Me.ToolTipCPActive.Show(toolString, VCO1fBox, 20, (-85), 4000)
            Else
                ToolTipCPActive.Active = False
                ToolTipCPActive.SetToolTip(VCO1fBox, "")
            End If

        End With
    End Sub

    Private Sub VCOPnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VCOPnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateVCOPnBox()
        End If
    End Sub

    Private Sub VCOPnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles VCOPnBox.Leave
        If SuspendEvents Then Exit Sub
        updateVCOPnBox()
    End Sub

    ''' <summary>
    ''' Noise level at the offset, bounded to -200..-10 and shown with one decimal. Like the other
    ''' VCO entries except the Fvco minimum, it is stored under the current part whatever the
    ''' argument.
    ''' </summary>
    Private Sub updateVCOPnBox(Optional ByVal part As Short = -1)
        Dim Pn As Double
        With VCOPnBox
            If part > -1 Then
                Pn = settings.VCOparams(part).LmDBc
                If part > 0 Then
                    .ReadOnly = True
                Else
                    .ReadOnly = False
                End If
            Else
                Pn = parseDbl(Trim(.Text))
                Pn = limit(Pn, -200, -10)
            End If
            .Text = stringRound(Pn, 1)
            Regs6946.AutoRead = False
            settings.VCOparams(Regs6946.PART).LmDBc = Pn
        End With
    End Sub


    Private Sub VCOFoffsetBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VCOFoffsetBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateVCOFoffsetBox()
        End If
    End Sub

    Private Sub VCOFoffsetBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles VCOFoffsetBox.Leave
        If SuspendEvents Then Exit Sub
        updateVCOFoffsetBox()
    End Sub

    ''' <summary>
    ''' Offset frequency for the VCO noise level, bounded to 1..9999 and stored under the current
    ''' part.
    ''' </summary>
    Private Sub updateVCOFoffsetBox(Optional ByVal part As Short = -1)
        Dim Lm As Double
        With VCOFoffsetBox
            If part > -1 Then
                Lm = settings.VCOparams(part).LmOffsetKHz
                If part > 0 Then
                    .ReadOnly = True
                Else
                    .ReadOnly = False
                End If
            Else
                Lm = parseDbl(Trim(.Text))
                Lm = limit(Lm, 1, 9999)
            End If
            .Text = stringRound(Lm, 4)
            Regs6946.AutoRead = False
            settings.VCOparams(Regs6946.PART).LmOffsetKHz = Lm

            ' This is the same comparison as in updateVCO1fBox, seen from the other side. The
            ' warning is anchored on VCO1fBox, so editing either box raises or clears the one
            ' tooltip.
            If (Lm <= settings.VCOparams(Regs6946.PART).Freq1fKHz) Then
                ToolTipCPActive.Active = True
                Dim toolString As String = ToolTipCP.GetToolTip(VCO1fBox)
                Me.ToolTipCPActive.Show(toolString, VCO1fBox, 20, (-85), 4000)
            Else
                ToolTipCPActive.Active = False
                ToolTipCPActive.SetToolTip(VCO1fBox, "")
            End If
        End With
    End Sub


    Private Sub VCONoiseFloorBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VCONoiseFloorBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateVCONoiseFloorBox()
        End If
    End Sub

    Private Sub VCONoiseFloorBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles VCONoiseFloorBox.Leave
        If SuspendEvents Then Exit Sub
        updateVCONoiseFloorBox()
    End Sub

    ''' <summary>
    ''' Noise-floor entry, bounded to -200..-100 and shown with one decimal, stored under the
    ''' current part.
    ''' </summary>
    Private Sub updateVCONoiseFloorBox(Optional ByVal part As Short = -1)
        Dim Lm As Double
        With VCONoiseFloorBox
            If part > -1 Then
                Lm = settings.VCOparams(part).LmFloorDBc
                If part > 0 Then
                    .ReadOnly = True
                Else
                    .ReadOnly = False
                End If
            Else
                Lm = parseDbl(Trim(VCONoiseFloorBox.Text))
                Lm = limit(Lm, -200, -100)
            End If
            .Text = stringRound(Lm, 1)
            Regs6946.AutoRead = False
            settings.VCOparams(Regs6946.PART).LmFloorDBc = Lm
        End With
    End Sub


    ''' <summary>
    ''' Loads all eight VCO design boxes from the current part's slot, and sets their read-only
    ''' state for that part through the part argument.
    ''' </summary>
    Private Sub stuffVCOParams()
        ' AutoRead is switched off before PART is read, as elsewhere in this file where PART is
        ' used.
        Regs6946.AutoRead = False
        Dim part As Short
        part = Regs6946.PART
        updateFvcoMaxDsgnBox(part)
        updateFvcoMinDsgnBox(part)
        updateKvcoMaxDsgnBox(part)
        updateKvcoMinDsgnBox(part)
        updateVCO1fBox(part)
        updateVCOPnBox(part)
        updateVCOFoffsetBox(part)
        updateVCONoiseFloorBox(part)
    End Sub

    Private Sub Ref1fBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ref1fBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateRef1fBox()
        End If
    End Sub

    Private Sub Ref1fBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles Ref1fBox.Leave
        If SuspendEvents Then Exit Sub
        updateRef1fBox()
    End Sub

    ''' <summary>
    ''' Reference counterpart of updateVCO1fBox. There is a single REFparams record and no part, so
    ''' the flag only picks load or commit, and the box is never made read-only. The entry is
    ''' bounded to MILLI..999.
    ''' </summary>
    Private Sub updateRef1fBox(Optional ByVal getSettings As Boolean = False)
        Dim freq As Double
        With Ref1fBox
            If getSettings Then
                freq = settings.REFparams.Freq1fKHz
            Else
                freq = parseDbl(Trim(.Text))
                freq = limit(freq, MILLI, 999)
            End If

            .Text = stringRound(freq, 4)
            settings.REFparams.Freq1fKHz = freq

            ' Same 1/f-corner-versus-offset warning as on the VCO side, anchored on Ref1fBox.
            If (freq >= settings.REFparams.LmOffsetKHz) Then
                ToolTipCPActive.Active = True
                Dim toolString As String = ToolTipCP.GetToolTip(Ref1fBox)
                Me.ToolTipCPActive.Show(toolString, Ref1fBox, 20, (-85), 4000)
            Else
                ToolTipCPActive.Active = False
                ToolTipCPActive.SetToolTip(Ref1fBox, "")
            End If
        End With
    End Sub

    Private Sub RefPnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RefPnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateRefPnBox()
        End If
    End Sub

    Private Sub RefPnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles RefPnBox.Leave
        If SuspendEvents Then Exit Sub
        updateRefPnBox()
    End Sub

    ''' <summary>
    ''' Reference noise level, bounded to -200..-10 and stored in REFparams in both modes.
    ''' </summary>
    Private Sub updateRefPnBox(Optional ByVal getSettings As Boolean = False)
        Dim Pn As Double
        With RefPnBox
            If getSettings Then
                Pn = settings.REFparams.LmDBc
            Else
                Pn = parseDbl(Trim(.Text))
                Pn = limit(Pn, -200, -10)
            End If
            .Text = stringRound(Pn, 1)
            settings.REFparams.LmDBc = Pn
        End With
    End Sub


    Private Sub RefFoffsetBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RefFoffsetBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateRefFoffsetBox()
        End If
    End Sub

    Private Sub RefFoffsetBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles RefFoffsetBox.Leave
        If SuspendEvents Then Exit Sub
        updateRefFoffsetBox()
    End Sub

    ''' <summary>
    ''' Reference offset, bounded to 0.01..999. It shares the warning tooltip anchor with Ref1fBox,
    ''' so a too-low offset is flagged at the 1/f box.
    ''' </summary>
    Private Sub updateRefFoffsetBox(Optional ByVal getSettings As Boolean = False)
        Dim Lm As Double
        With RefFoffsetBox
            If getSettings Then
                Lm = settings.REFparams.LmOffsetKHz
            Else
                Lm = parseDbl(Trim(.Text))
                Lm = limit(Lm, 0.01, 999)
            End If

            .Text = stringRound(Lm, 4)
            settings.REFparams.LmOffsetKHz = Lm

            If (Lm <= settings.REFparams.Freq1fKHz) Then
                ToolTipCPActive.Active = True
                Dim toolString As String = ToolTipCP.GetToolTip(Ref1fBox)
                Me.ToolTipCPActive.Show(toolString, Ref1fBox, 20, (-85), 4000)
            Else
                ToolTipCPActive.Active = False
                ToolTipCPActive.SetToolTip(Ref1fBox, "")
            End If

        End With
    End Sub

    Private Sub RefNoiseFloorBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RefNoiseFloorBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateRefNoiseFloorBox()
        End If
    End Sub

    Private Sub RefNoiseFloorBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles RefNoiseFloorBox.Leave
        If SuspendEvents Then Exit Sub
        updateRefNoiseFloorBox()
    End Sub

    ''' <summary>
    ''' Reference noise floor, bounded to -200..-100 and shown with one decimal.
    ''' </summary>
    Private Sub updateRefNoiseFloorBox(Optional ByVal getSettings As Boolean = False)
        Dim Lm As Double
        With RefNoiseFloorBox
            If getSettings Then
                Lm = settings.REFparams.LmFloorDBc
            Else
                Lm = parseDbl(Trim(.Text))
                Lm = limit(Lm, -200, -100)
            End If

            .Text = stringRound(Lm, 1)
            settings.REFparams.LmFloorDBc = Lm
        End With
    End Sub

    ''' <summary>
    ''' Loads the four reference boxes from REFparams. The 1/f box is loaded before the offset box,
    ''' and each runs the warning check against whatever the other field holds at that moment.
    ''' </summary>
    Private Sub stuffRefParams()
        updateRef1fBox(True)
        updateRefPnBox(True)
        updateRefFoffsetBox(True)
        updateRefNoiseFloorBox(True)
    End Sub

    ''' <summary>
    ''' Return commits R, recalculates the derived frequencies and runs checkBWFreq. Leaving the box
    ''' commits and recalculates without that check.
    ''' </summary>
    Private Sub RDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateRDsgnBox()
            updateCalcFreqs()
            checkBWFreq()
        End If
    End Sub

    Private Sub RDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles RDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateRDsgnBox()
        updateCalcFreqs()
    End Sub

    ''' <summary>
    ''' R is written to settings only on commit; load mode just redisplays settings.R. On commit the
    ''' text goes through toDec, is bounded by the resource Rmin/Rmax, and Int drops any fraction.
    ''' The "###0" format prints at least one digit.
    ''' </summary>
    Private Sub updateRDsgnBox(Optional ByVal getSetting As Boolean = False)
        Dim R As Integer
        If getSetting Then
            R = settings.R
        Else
            R = toDec(RDsgnBox.Text, False)
            R = Int(limit(R, Val(My.Resources.Rmin), Val(My.Resources.Rmax)))
            settings.R = R
        End If
        RDsgnBox.Text = Format(R, "###0")
    End Sub

    ''' <summary>
    ''' Unlike R, an N change also updates the bandwidth, on both Return and focus loss. Only Return
    ''' adds checkBWFreq.
    ''' </summary>
    Private Sub NDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateNDsgnBox()
            updateCalcFreqs()
            updateBWFreq()
            checkBWFreq()
        End If
    End Sub

    Private Sub NDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles NDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateNDsgnBox()
        updateCalcFreqs()
        updateBWFreq()
    End Sub

    ''' <summary>
    ''' Same scheme as updateRDsgnBox, with bounds from the Nmin/Nmax resources and a six-digit
    ''' format.
    ''' </summary>
    Private Sub updateNDsgnBox(Optional ByVal getSetting As Boolean = False)
        Dim N As Integer
        If getSetting Then
            N = settings.N
        Else
            N = toDec(NDsgnBox.Text, False)
            N = Int(limit(N, Val(My.Resources.Nmin), Val(My.Resources.Nmax)))
            settings.N = N
        End If
        NDsgnBox.Text = Format(N, "#####0")
    End Sub


    ''' <summary>
    ''' The seventh entry (index 6) does not commit a value. It calls displayRFvsO("", -1) and
    ''' reloads settings.O into the box, putting the previous O back on display. Any other choice
    ''' commits O and recalculates the frequencies. This handler runs even while SuspendEvents is
    ''' set.
    ''' </summary>
    Private Sub ODsgnBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ODsgnBox.SelectedIndexChanged
        If (ODsgnBox.SelectedIndex = 6) Then
            displayRFvsO("", -1)
            updateODsgnBox(True)
        Else
            updateODsgnBox()
            updateCalcFreqs()
        End If
    End Sub

    Private Sub updateODsgnBox(Optional ByVal getSetting As Boolean = False)
        Dim o As Integer
        If getSetting Then
            o = settings.O
        Else
            ' Val reads only the leading number of the text. The result is clamped to 1..6 so that
            ' storing it in the Byte settings.O cannot overflow.
            o = Int(Val(Trim(ODsgnBox.Text)))
            o = Int(limit(o, 1, 6))
            settings.O = o
        End If
        ODsgnBox.Text = Format(o, "0")
    End Sub

    Private Sub BDsgnBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BDsgnBox.SelectedIndexChanged
        updateBDsgnBox()
        updateCalcFreqs()
    End Sub

    ''' <summary>
    ''' B applies only to parts other than 0. For part 0 the box and its label are hidden and
    ''' settings are neither read nor written. SuspendLayout and ResumeLayout bracket the visibility
    ''' changes so they are laid out once.
    ''' </summary>
    Private Sub updateBDsgnBox(Optional ByVal getSetting As Boolean = False)
        Regs6946.AutoRead = False
        Me.SuspendLayout()
        If Regs6946.PART = 0 Then
            If (BDsgnBox.Visible) Then
                BDsgnBox.Visible = False
                BDsgnLabel.Visible = False
            End If
        Else
            If (BDsgnBox.Visible = False) Then
                BDsgnBox.Visible = True
                BDsgnLabel.Visible = True
            End If

            If getSetting Then
                BDsgnBox.SelectedIndex = settings.B
            Else
                ' Bcount is taken from the leading number of the selected BDList entry. For
                ' example, an entry reading "4" gives Bcount 4.
                settings.B = BDsgnBox.SelectedIndex
                settings.Bcount = Int(Val(BDList(settings.B)))
            End If
        End If
        Me.ResumeLayout()
    End Sub

    Private Sub FILTDsgnBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FILTDsgnBox.SelectedIndexChanged
        updateFILTDsgnBox()
    End Sub

    ''' <summary>
    ''' In load mode this assigns SelectedIndex, which raises SelectedIndexChanged when the index
    ''' changes. That handler then stores the same index back.
    ''' </summary>
    Private Sub updateFILTDsgnBox(Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            FILTDsgnBox.SelectedIndex = settings.FILT
        Else
            settings.FILT = FILTDsgnBox.SelectedIndex
        End If
    End Sub

    Private Sub LKWINDsgnBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LKWINDsgnBox.SelectedIndexChanged
        updateLKWINDsgnBox()
    End Sub

    Private Sub updateLKWINDsgnBox(Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            LKWINDsgnBox.SelectedIndex = settings.LKWIN
        Else
            settings.LKWIN = LKWINDsgnBox.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' A CheckBox toggles Checked before raising Click, so the handler stores the new state.
    ''' </summary>
    Private Sub RDsgnLockBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDsgnLockBox.Click
        updateRDsgnLockBox()
    End Sub

    Private Sub updateRDsgnLockBox(Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            RDsgnLockBox.Checked = settings.R_Lock
        Else
            settings.R_Lock = RDsgnLockBox.Checked
        End If
    End Sub

    Private Sub NDsgnLockBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NDsgnLockBox.Click
        updateNDsgnLockBox()
    End Sub

    Private Sub updateNDsgnLockBox(Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            NDsgnLockBox.Checked = settings.N_Lock
        Else
            settings.N_Lock = NDsgnLockBox.Checked
        End If
    End Sub

    Private Sub ODsgnLockBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ODsgnLockBox.Click
        updateODsgnLockBox()
    End Sub

    Private Sub updateODsgnLockBox(Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            ODsgnLockBox.Checked = settings.O_Lock
        Else
            settings.O_Lock = ODsgnLockBox.Checked
        End If
    End Sub

    Private Sub FILTDsgnLockBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FILTDsgnLockBox.Click
        updateFILTDsgnLockBox()
    End Sub

    Private Sub updateFILTDsgnLockBox(Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            FILTDsgnLockBox.Checked = settings.FILT_Lock
        Else
            settings.FILT_Lock = FILTDsgnLockBox.Checked
        End If
    End Sub

    Private Sub LKWINDsgnLockBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LKWINDsgnLockBox.Click
        updateLKWINDsgnLockBox()
    End Sub
    Private Sub updateLKWINDsgnLockBox(Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            LKWINDsgnLockBox.Checked = settings.LKWIN_Lock
        Else
            settings.LKWIN_Lock = LKWINDsgnLockBox.Checked
        End If
    End Sub

    Private Sub BDsgnLockBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BDsgnLockBox.Click
        updateBDsgnLockBox()
    End Sub

    ''' <summary>
    ''' Follows the same part-0 visibility rule as updateBDsgnBox, so the B lock is hidden along
    ''' with the B selector.
    ''' </summary>
    Private Sub updateBDsgnLockBox(Optional ByVal getSetting As Boolean = False)
        Regs6946.AutoRead = False
        Me.SuspendLayout()
        If Regs6946.PART = 0 Then
            If (BDsgnLockBox.Visible) Then
                BDsgnLockBox.Visible = False
            End If
        Else
            If (BDsgnLockBox.Visible = False) Then
                BDsgnLockBox.Visible = True
            End If

            If getSetting Then
                BDsgnLockBox.Checked = settings.B_Lock
            Else
                settings.B_Lock = BDsgnLockBox.Checked
            End If
        End If
        Me.ResumeLayout()
    End Sub


    ''' <summary>
    ''' Loads the divider and filter controls first, then their lock boxes. Loading B, FILT and
    ''' LKWIN assigns SelectedIndex, so their change handlers may also run. B's handler additionally
    ''' recalculates the frequencies.
    ''' </summary>
    Private Sub stuffPartParams()
        updateRDsgnBox(True)
        updateNDsgnBox(True)
        updateBDsgnBox(True)
        updateODsgnBox(True)
        updateFILTDsgnBox(True)
        updateLKWINDsgnBox(True)

        updateRDsgnLockBox(True)
        updateNDsgnLockBox(True)
        updateODsgnLockBox(True)
        updateFILTDsgnLockBox(True)
        updateLKWINDsgnLockBox(True)
        updateBDsgnLockBox(True)
    End Sub

    ''' <summary>
    ''' Shows the value settings returns for the current PART index, rounded to four decimals.
    ''' </summary>
    Private Sub updateKvcoCalcBox()
        With Regs6946
            .AutoRead = False
            KvcoCalcBox.Text = stringRound(settings(.PART), 4)
        End With
    End Sub

    Private Sub IcpDsgnBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IcpDsgnBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        updateIcpDsgnBox()
        updateBWFreq()
        checkBWFreq()
    End Sub
    ''' <summary>
    ''' Only the list index is kept as CP. ICPmA is taken from the leading number of the matching
    ''' CPList entry, so the two stay consistent only when they change through this routine.
    ''' </summary>
    Private Sub updateIcpDsgnBox(Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            IcpDsgnBox.SelectedIndex = settings.CP
        Else
            settings.CP = IcpDsgnBox.SelectedIndex
            settings.ICPmA = Val(CPList(settings.CP))
        End If
    End Sub

    Private Sub RzDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RzDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateRzDsgnBox()
            updateBWFreq()
            checkBWFreq()
        End If
    End Sub
    Private Sub RzDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles RzDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateRzDsgnBox()
        updateBWFreq()
    End Sub
    ''' <summary>
    ''' Zero resistance, bounded to 1..10000 and shown with three decimals. Load mode writes the
    ''' same value back.
    ''' </summary>
    Private Sub updateRzDsgnBox(Optional ByVal getSetting As Boolean = False)
        Dim tmp As Double
        With RzDsgnBox
            If getSetting Then
                tmp = settings.RzOhms
            Else
                tmp = parseDbl(Trim(.Text))
                tmp = limit(tmp, 1, 10000)
            End If
            .Text = stringRound(tmp, 3)
            settings.RzOhms = tmp
        End With
    End Sub

    ''' <summary>
    ''' Ci and Cp edits only store the value. Unlike Rz and Icp, they trigger no bandwidth update.
    ''' </summary>
    Private Sub CiDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CiDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateCiDsgnBox()
        End If
    End Sub
    Private Sub CiDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles CiDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateCiDsgnBox()
    End Sub
    ''' <summary>
    ''' Bounded to 1..100000 and shown with three decimals.
    ''' </summary>
    Private Sub updateCiDsgnBox(Optional ByVal getSetting As Boolean = False)
        Dim tmp As Double
        With CiDsgnBox
            If getSetting Then
                tmp = settings.CiNF
            Else
                tmp = parseDbl(Trim(.Text))
                tmp = limit(tmp, 1, 100000)
            End If
            .Text = stringRound(tmp, 3)
            settings.CiNF = tmp
        End With
    End Sub

    Private Sub CpDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CpDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateCpDsgnBox()
        End If
    End Sub
    Private Sub CpDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles CpDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateCpDsgnBox()
    End Sub
    ''' <summary>
    ''' Bounded to 0.1..10000. This is the only loop-filter entry whose lower bound is below 1.
    ''' </summary>
    Private Sub updateCpDsgnBox(Optional ByVal getSetting As Boolean = False)
        Dim tmp As Double
        With CpDsgnBox
            If getSetting Then
                tmp = settings.CpNF
            Else
                tmp = parseDbl(Trim(.Text))
                tmp = limit(tmp, 0.1, 10000)
            End If
            .Text = stringRound(tmp, 3)
            settings.CpNF = tmp
        End With
    End Sub

    ''' <summary>
    ''' Loads the loop-filter controls. Assigning the Icp index can raise its change handler, which,
    ''' unless SuspendEvents is set, re-derives ICPmA and updates the bandwidth.
    ''' </summary>
    Private Sub stuffLFParams()
        updateIcpDsgnBox(True)
        updateRzDsgnBox(True)
        updateCiDsgnBox(True)
        updateCpDsgnBox(True)
    End Sub

    ''' <summary>
    ''' Runs suggest, loop design and plot in that order with RecBW forced off. PerformClick raises
    ''' each button's Click synchronously. RecBW is restored afterwards only if it was on at the
    ''' start. The local starts False, so a setting that was off stays off.
    ''' </summary>
    Private Sub CalcFreqUpdateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcFreqUpdateButton.Click
        Dim RecBW As Boolean
        With settings
            If (.RecBW) Then
                RecBW = True
                .RecBW = False
            End If
            SuggestButton_Click(Nothing, Nothing, False)
            LoopDesignButton.PerformClick()
            PlotButton.PerformClick()
            If (RecBW = True) Then
                .RecBW = True
            End If
        End With
    End Sub

End Class
