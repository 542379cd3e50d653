' Keeps the controls on Form46's system tab and the fields of Regs6946 in step, in both
' directions. Each editable control has a handler that returns at once while SuspendEvents is set,
' copies writePart into Regs6946.AutoWrite, stores the control's value in the matching field, and
' then refreshes the status or the comm label. Each updateXBox method copies readPart into
' Regs6946.AutoRead and then shows the field's value. updateAllSysBoxes can call readRegs once,
' sets SuspendEvents so the handlers ignore the changes it makes, and then calls the update
' methods with False. Checkbox values cross between control and field by negation, and is46, set
' in updatePartBox, decides which extra controls are shown and refreshed.
Option Explicit On

Imports System.Threading
Imports System.Math
Partial Public Class Form46
    Inherits System.Windows.Forms.Form

    Private Sub updateCPBox(ByVal readPart As Boolean)
        Dim cp As Byte
        Regs6946.AutoRead = readPart

        cp = Regs6946.CP
        ' CPList is indexed only when cp equals Int(limit(cp, 0, 11)); any other value puts "NA"
        ' in the box instead of indexing the list.
        If (cp = Int(limit(cp, 0, 11))) Then
            CPBox.Text = CPList(cp)
        Else
            CPBox.Text = "NA"
        End If
    End Sub

    ''' <summary>
    ''' The Optional parameters let this handler be called directly as well as raised by
    ''' CheckedChanged. writePart sets AutoWrite for the assignment and also decides whether
    ''' RefreshStatButton_Click runs afterwards.
    ''' </summary>
    Private Sub CPCHIBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPCHIBox.CheckedChanged
        ' updateAllSysBoxes and CALBox_CheckedChanged set SuspendEvents while they change
        ' controls, so returning here keeps their changes from being written back into Regs6946.
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        ' In VB, True is -1 as a number, so negating the Checked state stores 1 for a ticked box
        ' and 0 for a clear one.
        Regs6946.CPchi = -CPCHIBox.Checked
        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updateCPCHIBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        ' This is the reverse conversion: a field value of 1 negates to -1, which becomes True; 0
        ' gives False, and any other nonzero value also gives True.
        CPCHIBox.Checked = -Regs6946.CPchi
    End Sub

    Private Sub CPCLOBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPCLOBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        Regs6946.CPclo = -CPCLOBox.Checked
        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updateCPCLOBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        CPCLOBox.Checked = -Regs6946.CPclo
    End Sub

    Private Sub CPMIDBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPMIDBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        ' Unchecking clears the alert tooltip that showCPToolTip may have attached to this box, so
        ' it no longer pops up.
        If Not CPMIDBox.Checked Then ToolTipCPActive.SetToolTip(CPMIDBox, "")
        Regs6946.AutoWrite = writePart
        Regs6946.CPmid = -CPMIDBox.Checked
        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updateCPMIDBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        CPMIDBox.Checked = -Regs6946.CPmid
        If Not CPMIDBox.Checked Then ToolTipCPActive.SetToolTip(CPMIDBox, "")
    End Sub

    Private Sub LKENBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles LKENBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        Regs6946.LKEN = -LKENBox.Checked
        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updateLKENBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        LKENBox.Checked = -Regs6946.LKEN
    End Sub

    Private Sub LKWINBox_SelectedIndexChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles LKWINBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        Dim lkw As String = LKWINBox.Text
        Dim i As Byte
        ' Matches the displayed text against the four LKWINList entries; if none matches, the For
        ' loop ends with i = 4 and that value is assigned.
        For i = 0 To 3
            If LKWINList(i) = lkw Then Exit For
        Next
        Regs6946.LKWIN = i
        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updateLKWINBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        ' The field value is used directly as the LKWINList index.
        LKWINBox.Text = LKWINList(Regs6946.LKWIN)
    End Sub

    Private Sub LKCTBox_SelectedIndexChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles LKCTBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        Dim lkc As String = LKCTBox.Text
        Dim i As Byte
        ' Works the same way as the LKWIN search: an unmatched text leaves i = 4 after the loop.
        For i = 0 To 3
            If LKCTList(i) = lkc Then Exit For
        Next
        Regs6946.LKCT = i
        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updateLKCTBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        LKCTBox.Text = LKCTList(Regs6946.LKCT)
    End Sub

    ''' <summary>
    ''' UNLOCKBox, LOCKBox, THIBox and TLOBox are only set from Regs6946 by the code here and are
    ''' never written back.
    ''' </summary>
    Private Sub updateUNLOCKBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        UNLOCKBox.Checked = -Regs6946.UNLOK
    End Sub

    Private Sub updateLOCKBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        LOCKBox.Checked = -Regs6946.LOK
    End Sub

    Private Sub updateTHIBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        THIBox.Checked = -Regs6946.THI
    End Sub

    Private Sub updateTLOBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        TLOBox.Checked = -Regs6946.TLO
    End Sub

    ''' <summary>
    ''' The x(n) checkboxes refresh only the STAT text and the comm label, not the full status
    ''' refresh that the CP and LK handlers run.
    ''' </summary>
    Private Sub x5Box_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles x5Box.CheckedChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        Regs6946.x(5) = -x5Box.Checked
        If writePart Then
            ' Passing False keeps AutoRead off, so STAT() is shown from the state just set rather
            ' than after a read.
            updateStatBox(False)
            updateCommBox()
        End If
    End Sub

    Private Sub updatex5Box(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        x5Box.Checked = -Regs6946.x(5)
    End Sub

    Private Sub x2Box_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles x2Box.CheckedChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        Regs6946.x(2) = -x2Box.Checked
        If writePart Then
            updateStatBox(False)
            updateCommBox()
        End If
    End Sub

    Private Sub updatex2Box(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        x2Box.Checked = -Regs6946.x(2)
    End Sub

    Private Sub x1Box_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles x1Box.CheckedChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        Regs6946.x(1) = -x1Box.Checked
        If writePart Then
            updateStatBox(False)
            updateCommBox()
        End If
    End Sub

    Private Sub updatex1Box(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        x1Box.Checked = -Regs6946.x(1)
    End Sub

    Private Sub x0Box_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles x0Box.CheckedChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        Regs6946.x(0) = -x0Box.Checked
        If writePart Then
            updateStatBox(False)
            updateCommBox()
        End If
    End Sub

    Private Sub updatex0Box(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        x0Box.Checked = -Regs6946.x(0)
    End Sub

    Private Sub updateStatBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        ' Format with no format string turns STAT()'s result into its default text form.
        StatBox.Text = Format(Regs6946.STAT())
    End Sub

    Private Sub PDALLBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PDALLBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        ' PowerGroupBox is the shared anchor that showCPToolTip uses for PDALL, PDPLL and PDVCO,
        ' so turning off any one of them clears that group's tooltip.
        If Not PDALLBox.Checked Then ToolTipCPActive.SetToolTip(PowerGroupBox, "")
        Regs6946.AutoWrite = writePart
        Regs6946.PDALL = -PDALLBox.Checked
        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updatePDALLBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        PDALLBox.Checked = -Regs6946.PDALL
    End Sub

    Private Sub PDPLLBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PDPLLBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        If Not PDPLLBox.Checked Then ToolTipCPActive.SetToolTip(PowerGroupBox, "")
        Regs6946.AutoWrite = writePart
        Regs6946.PDPLL = -PDPLLBox.Checked
        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updatePDPLLBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        PDPLLBox.Checked = -Regs6946.PDPLL
    End Sub

    Private Sub PDVCOBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PDVCOBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        If Not PDVCOBox.Checked Then ToolTipCPActive.SetToolTip(PowerGroupBox, "")
        Regs6946.AutoWrite = writePart
        Regs6946.PDVCO = -PDVCOBox.Checked
        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updatePDVCOBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        PDVCOBox.Checked = -Regs6946.PDVCO
    End Sub

    Private Sub PDOUTBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PDOUTBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        If Not PDOUTBox.Checked Then ToolTipCPActive.SetToolTip(PDOUTBox, "")
        Regs6946.AutoWrite = writePart
        Regs6946.PDOUT = -PDOUTBox.Checked
        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updatePDOUTBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        PDOUTBox.Checked = -Regs6946.PDOUT
    End Sub

    Private Sub PDREFOBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PDREFOBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        Regs6946.PDREFO = -PDREFOBox.Checked
        ' A PDREFO change updates only the comm label, not the status.
        If writePart Then updateCommBox()
    End Sub

    Private Sub updatePDREFOBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        PDREFOBox.Checked = -Regs6946.PDREFO
    End Sub

    Private Sub PORBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PORBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        Regs6946.POR = -PORBox.Checked
        If writePart Then
            ' After POR is written, updateAllSysBoxes(True) calls readRegs once and then
            ' redisplays every control on the tab.
            updateAllSysBoxes(True)
            ToolStripStatusText.Text = "POR Written... Values Updated..."
        End If
    End Sub

    Private Sub updatePORBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        PORBox.Checked = -Regs6946.POR
    End Sub

    Private Sub OMUTEBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles OMUTEBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        If Not OMUTEBox.Checked Then ToolTipCPActive.SetToolTip(OMUTEBox, "")
        Regs6946.AutoWrite = writePart
        Regs6946.OMUTE = -OMUTEBox.Checked
        If writePart Then updateCommBox()
    End Sub

    Private Sub updateOMUTEBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        OMUTEBox.Checked = -Regs6946.OMUTE
    End Sub

    Private Sub RFOBox_SelectedIndexChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles RFOBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        ' Val reads the number at the start of the text, so "3" gives 3 and text with no leading
        ' digits gives 0; Int then drops any fraction.
        Regs6946.RFO = Int(Val(RFOBox.Text))
        If writePart Then updateCommBox()
    End Sub

    Private Sub updateRFOBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        RFOBox.Text = Format(Regs6946.RFO)
    End Sub

    Private Sub BDBox_SelectedIndexChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles BDBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        Regs6946.BD = getBDIndex(BDBox.Text)
        If writePart Then updateCommBox()
        ' updateFreqsVal runs even when writePart is False, so the frequency display follows the
        ' new BD selection either way.
        updateFreqsVal()
    End Sub

    ''' <summary>
    ''' Returns the position of text among BDList entries 0 to 11, or 12 when nothing matches,
    ''' because the For loop leaves index one past its last value.
    ''' </summary>
    Private Function getBDIndex(ByRef text As String) As Byte
        Dim index As Byte
        For index = 0 To 11
            If BDList(index) = text Then Exit For
        Next
        Return index
    End Function

    Private Sub updateBDBox(ByVal readPart As Boolean)
        Dim bd As Byte
        Regs6946.AutoRead = readPart
        bd = Regs6946.BD
        ' An out-of-range value shows "NA" and skips updateFreqsVal, so the frequency display
        ' keeps its previous values.
        If (bd = Int(limit(bd, 0, 11))) Then
            BDBox.Text = BDList(bd)
            updateFreqsVal()
        Else
            BDBox.Text = "NA"
        End If
    End Sub

    ''' <summary>
    ''' CAL acts as a one-shot trigger. A tick writes CAL = 1, then CAL is set to 0 with AutoWrite
    ''' off and the box is unchecked again, so the box never stays ticked.
    ''' </summary>
    Private Sub CALBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CALBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        ' SuspendEvents is known to be False here. It is set True so that updateCALBox's
        ' unchecking below does not re-enter this handler, and it is restored at the end.
        Dim oldSuspendEvents As Boolean = SuspendEvents
        SuspendEvents = True
        With Regs6946
            If CALBox.Checked Then
                .AutoRead = False 'Int6946reg disabled for group function
                ' For REV below 2, ENABS and ENVCO are set to 1 with AutoWrite off. This happens
                ' before AutoWrite is restored for the CAL assignment, so their order relative to
                ' CAL must stay as is.
                If .REV < 2 Then
                    .AutoWrite = False
                    .ENABS = 1
                    .ENVCO = 1
                End If
                .AutoWrite = writePart
                ' This is the only assignment in the handler that can run with AutoWrite on;
                ' ENABS, ENVCO and the CAL = 0 below all run with it off.
                .CAL = 1

                ' Alerts are checked straight after the CAL write. showCPToolTip's default
                ' readPart of False leaves AutoRead off while it reads the flags.
                showCPToolTip()
            End If

            ' Sets CAL to 0 with AutoWrite off, so the stored field matches the unchecked box that
            ' updateCALBox sets next.
            .AutoWrite = False
            .CAL = 0

            ' Because the field is now 0, this unchecks CALBox, and SuspendEvents stops the
            ' resulting CheckedChanged from running this handler again.
            updateCALBox(False)

            If writePart Then
                RefreshStatButton_Click(Nothing, Nothing, True)
                ToolStripStatusText.Text = "CAL Written... Status Updated..."
            End If
        End With
        SuspendEvents = oldSuspendEvents
    End Sub

    Private Sub updateCALBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        CALBox.Checked = -Regs6946.CAL
    End Sub

    ''' <summary>
    ''' Shows the ToolTipCP text of each control whose flag is set, through ToolTipCPActive. It does
    ''' nothing at all when settings.EnAlerts is off.
    ''' </summary>
    Private Sub showCPToolTip(Optional ByVal readPart As Boolean = False)
        If Not settings.EnAlerts Then Exit Sub
        Regs6946.AutoRead = readPart
        Dim p1, p2 As Boolean
        '#1 CP related
        Dim CPRST As Boolean = -Regs6946.CPrst
        Dim CPMID As Boolean = -Regs6946.CPmid
        Dim CPUP As Boolean = -Regs6946.CPup
        Dim CPDN As Boolean = -Regs6946.CPdn
        '#2 Powerdown related
        Dim PDALL As Boolean = -Regs6946.PDALL
        Dim PDPLL As Boolean = -Regs6946.PDPLL
        Dim PDVCO As Boolean
        ' PDVCO counts only when is46 is True, so with part index 0 it can never raise an alert.
        If is46 Then
            PDVCO = -Regs6946.PDVCO
        Else
            PDVCO = False
        End If
        Dim PDOUT As Boolean = -Regs6946.PDOUT
        Dim OMUTE As Boolean = -Regs6946.OMUTE

        p1 = CPMID Or CPRST Or CPUP Or CPDN
        p2 = PDALL Or PDPLL Or PDVCO Or PDOUT Or OMUTE
        ' When no flag is set, ToolTipCPActive is switched off as a whole instead of being cleared
        ' control by control.
        If p1 Or p2 Then
            Dim temp As String
            ToolTipCPActive.Active = True

            If CPMID Then
                temp = ToolTipCP.GetToolTip(CPMIDBox)
                ' Shown at offset (20, -100) from CPMIDBox for 5000 ms; the other CP tips use an
                ' offset of -85 and 4000 ms.
                ToolTipCPActive.Show(temp, CPMIDBox, 20, -100, 5000)
                ' Thread.Sleep(400) blocks the UI thread between tooltips, and only when a later
                ' tooltip will follow. For example, with CPMID and PDOUT set, the CPMID tip shows,
                ' then a 400 ms pause, then the PDOUT tip; CPMID alone has no pause.
                If CPRST Or CPUP Or CPDN Or p2 Then Thread.Sleep(400)
            Else
                ToolTipCPActive.SetToolTip(CPMIDBox, "")
            End If

            If CPRST Then
                temp = ToolTipCP.GetToolTip(CPRSTBox)
                ToolTipCPActive.Show(temp, CPRSTBox, 20, -85, 4000)
                If CPUP Or CPDN Or p2 Then Thread.Sleep(400)
            Else
                ToolTipCPActive.SetToolTip(CPRSTBox, "")
            End If

            If CPUP Then
                temp = ToolTipCP.GetToolTip(CPUPBox)
                ToolTipCPActive.Show(temp, CPUPBox, 20, -85, 4000)
                If CPDN Or p2 Then Thread.Sleep(400)
            Else
                ToolTipCPActive.SetToolTip(CPUPBox, "")
            End If

            If CPDN Then
                temp = ToolTipCP.GetToolTip(CPDNBox)
                ToolTipCPActive.Show(temp, CPDNBox, 20, -85, 4000)
                If p2 Then Thread.Sleep(400)
            Else
                ToolTipCPActive.SetToolTip(CPDNBox, "")
            End If

            ' Only one power tooltip is shown, chosen in order of priority: the group box for
            ' PDALL, PDPLL or PDVCO, otherwise PDOUT, otherwise OMUTE.
            If PDALL Or PDPLL Or PDVCO Then
                temp = ToolTipCP.GetToolTip(PowerGroupBox)
                ToolTipCPActive.Show(temp, PowerGroupBox, 20, -85, 5000)
            ElseIf PDOUT Then
                temp = ToolTipCP.GetToolTip(PDOUTBox)
                ToolTipCPActive.Show(temp, PDOUTBox, 20, -85, 4000)
            ElseIf OMUTE Then
                temp = ToolTipCP.GetToolTip(OMUTEBox)
                ToolTipCPActive.Show(temp, OMUTEBox, 20, -85, 4000)
            Else
                ' Reached only when p1 is True and p2 is False, so all three power anchors are
                ' cleared.
                ToolTipCPActive.SetToolTip(PowerGroupBox, "")
                ToolTipCPActive.SetToolTip(PDOUTBox, "")
                ToolTipCPActive.SetToolTip(OMUTEBox, "")
            End If
        Else
            ToolTipCPActive.Active = False
        End If
    End Sub

    Private Sub MABSBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles MABSBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        Regs6946.MABS = -MABSBox.Checked
        ' A MABS change updates only the comm label.
        If writePart Then updateCommBox()
    End Sub

    Private Sub updateMABSBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        MABSBox.Checked = -Regs6946.MABS
    End Sub

    Private Sub ALCENBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles ALCENBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        Regs6946.ALCEN = -ALCENBox.Checked
        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updateALCENBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        ALCENBox.Checked = -Regs6946.ALCEN
    End Sub

    Private Sub ALCULOKBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles ALCULOKBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        Regs6946.ALCULOK = -ALCULOKBox.Checked
        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updateALCULOKBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        ALCULOKBox.Checked = -Regs6946.ALCULOK
    End Sub

    Private Sub ALCABSBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles ALCABSBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        Regs6946.ALCABS = -ALCABSBox.Checked
        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updateALCABSBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        ALCABSBox.Checked = -Regs6946.ALCABS
    End Sub

    Private Sub ALCMONBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles ALCMONBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        Regs6946.ALCMON = -ALCMONBox.Checked
        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
    End Sub

    Private Sub updateALCMONBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        ALCMONBox.Checked = -Regs6946.ALCMON
    End Sub

    ''' <summary>
    ''' ALCLO and ALCHI are only displayed here and are never written back.
    ''' </summary>
    Private Sub updateALCLOBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        ALCLOBox.Checked = -Regs6946.ALCLO
    End Sub

    Private Sub updateALCHIBox(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        ALCHIBox.Checked = -Regs6946.ALCHI
    End Sub

    Private Sub x4Box_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles x4Box.CheckedChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        Regs6946.x(4) = -x4Box.Checked
        If writePart Then
            updateStatBox(False)
            updateCommBox()
        End If
    End Sub

    Private Sub updatex4Box(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        x4Box.Checked = -Regs6946.x(4)
    End Sub

    Private Sub x3Box_CheckedChanged(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles x3Box.CheckedChanged
        If SuspendEvents Then Exit Sub
        Regs6946.AutoWrite = writePart
        Regs6946.x(3) = -x3Box.Checked
        If writePart Then
            updateStatBox(False)
            updateCommBox()
        End If
    End Sub

    Private Sub updatex3Box(ByVal readPart As Boolean)
        Regs6946.AutoRead = readPart
        x3Box.Checked = -Regs6946.x(3)
    End Sub

    Private Sub updatePartBox(ByVal readPart As Boolean)
        Dim device, index As Short
        Regs6946.AutoRead = readPart
        index = Regs6946.PART
        ' The part menu has entries 0 to MAXPART, a resource string turned into a number; the
        ' entry whose index equals PART is checked and all others are cleared.
        For device = 0 To Int(Val(My.Resources.MAXPART))
            partMenuBoxes(device).Checked = (device = index)
        Next
        ' is46 is True for any part index above 0. showCPToolTip and updateAllSysBoxes test it, so
        ' this method has to run before they rely on it.
        is46 = (index > 0)
        If is46 Then
            AutoCALToolStripMenuItem.Visible = True
        Else
            AutoCALToolStripMenuItem.Visible = False
        End If
        ' PART also indexes PARTID directly, for both the part box and the status strip label.
        PartBox.Text = PARTID(index)
        ToolStripPartLabel.Text = PARTID(index)
    End Sub

    ''' <summary>
    ''' Both label texts are 15 characters long with their padding, so the status strip item keeps
    ''' its width when the state flips.
    ''' </summary>
    Private Sub updateCommBox()
        With ToolStripCommLabel
            If Regs6946.EnComm Then
                .Text = " Comm Enabled  "
                .ForeColor = Color.Green
            Else
                .Text = " Comm Disabled "
                .ForeColor = Color.Red
            End If
        End With
    End Sub


    ''' <summary>
    ''' The DC590 list is rescanned with find590 each time the menu opens, unless badDLL is set.
    ''' Layout is suspended so the four entries are rebuilt in one pass.
    ''' </summary>
    Private Sub ToolStrip590DropDown_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip590DropDown.DropDownOpening
        If Not badDLL Then
            Me.SuspendLayout()
            Regs6946.find590()
            updateDC590Box()
            Me.ResumeLayout()
        End If
    End Sub

    ''' <summary>
    ''' Each numbered item stores its slot in addr590 and redraws the entries so the check mark
    ''' moves to it.
    ''' </summary>
    Private Sub DC590MenuItem0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DC590MenuItem0.Click
        Regs6946.addr590 = 0
        updateDC590Box()
    End Sub

    Private Sub DC590MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DC590MenuItem1.Click
        Regs6946.addr590 = 1
        updateDC590Box()
    End Sub

    Private Sub DC590MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DC590MenuItem2.Click
        Regs6946.addr590 = 2
        updateDC590Box()
    End Sub

    Private Sub DC590MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DC590MenuItem3.Click
        Regs6946.addr590 = 3
        updateDC590Box()
    End Sub

    ''' <summary>
    ''' Rebuilds the four DC590 menu entries from count590, EE590 and SN590, and checks the entry
    ''' whose index equals addr590.
    ''' </summary>
    Private Sub updateDC590Box()
        Dim index As Short
        For index = 0 To 3
            With DC590MenuBoxes(index)
                .Checked = Regs6946.addr590 = index
                If Regs6946.count590 > index Then
                    .Visible = True
                    ' Str(index + 1) puts a leading space before positive numbers, and LSet pads
                    ' or cuts the serial to 8 characters. For example, index 0 gives " 1) ", then
                    ' EE590(0), then the serial in parentheses.
                    .Text = Str(index + 1) & ") " & Regs6946.EE590(index) &
                                                    " (" & LSet(Regs6946.SN590(index), 8) & ")"
                Else
                    ' With count590 = 0, entry 0 becomes a "(none found)" placeholder while
                    ' entries 1 to 3 are hidden.
                    If index = 0 Then
                        .Text = "(none found)"
                    Else
                        .Visible = False
                    End If
                End If
            End With
        Next

    End Sub

    ''' <summary>
    ''' Always rereads before redisplaying, unlike the POR path, which rereads only when writePart
    ''' is True.
    ''' </summary>
    Private Sub RdAllSysButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdAllSysButton.Click
        updateAllSysBoxes(True)
        ToolStripStatusText.Text = "Values Updated..."
    End Sub

    ''' <summary>
    ''' Reads once, then redisplays. readRegs runs only when readPart is True, and every update call
    ''' below passes False so AutoRead is off for each field read.
    ''' </summary>
    Private Sub updateAllSysBoxes(ByVal readPart As Boolean)
        ' Setting any control below fires its changed event; with SuspendEvents True those
        ' handlers exit at once instead of writing the shown value back.
        SuspendEvents = True
        If readPart Then
            ToolStripStatusText.Text = "Reading registers..."
            Regs6946.readRegs(0, 11, False, True)
        End If
        updatePartBox(False) 'sets None, 2344, 6945, and others, if 4346 --also sets is46 = true
        updateCommBox()
        updateTabPic(False)
        updateRefTextBox(False)
        updateRTextBox(False, False, 0) 'also sets divider graph
        updateNTextBox(False, False, 0)
        updateOTextBox(False, False)
        updateBSTBox(False)    '## Register 5
        updateFILTBox(False)
        updateCPINVBox(False)
        updateCPWIDEBox(False)
        updateCPRSTBox(False)   'First time to set Tooltip Text
        updateCPUPBox(False)
        updateCPDNBox(False)
        updateCPBox(False)
        updateCPCHIBox(False)
        updateCPCLOBox(False)
        updateCPMIDBox(False)
        updateLKENBox(False)
        updateLKWINBox(False)
        updateLKCTBox(False)
        updateUNLOCKBox(False)
        updateLOCKBox(False)
        updateTHIBox(False)
        updateTLOBox(False)
        updatex5Box(False)
        updatex2Box(False)
        updatex1Box(False)
        updatex0Box(False)
        updateStatBox(False)
        updatePDALLBox(False)
        updatePDOUTBox(False)
        updatePDPLLBox(False)
        updatePDREFOBox(False)
        updatePDVCOBox(False)
        updatePORBox(False)
        updateOMUTEBox(False)
        updateRFOBox(False)
        ' These fields apply only when is46 is set, which updatePartBox has just decided from
        ' PART.
        If is46 Then
            updateBDBox(False)
            updateCALBox(False)
            updateMABSBox(False)
            updateALCENBox(False)
            updateALCULOKBox(False)
            updateALCABSBox(False)
            updateALCMONBox(False)
            updateALCLOBox(False)
            updateALCHIBox(False)
            updatex4Box(False)
            updatex3Box(False)
        End If
        updateFreqsVal() 'also sets PFDs (if not is46)
        ' Sets False rather than restoring a saved value, so the handlers are live again after any
        ' call, including the one made from PORBox_CheckedChanged.
        SuspendEvents = False
    End Sub

End Class
