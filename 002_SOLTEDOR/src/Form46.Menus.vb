' Handles the form's buttons, menus and design-entry boxes: writing all system settings to the
' chip, refreshing status, switching communication and part type, loading and saving settings,
' printing, and plotting. Chip reads and writes go through Regs6946. The design boxes parse their
' text, clamp it, write the rounded value back into the box and store it in settings.
' SuspendEvents is shared state, and the KeyDown and Leave handlers here return at once while it
' is True, so code can set control values without starting their routines. Tab handlers read the
' chip when a page is chosen, while updatePartChange redraws only the visible page from stored
' values.
Imports System.Math
Imports System.ComponentModel
Imports System.Drawing.Printing

Partial Public Class Form46
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pushes every System-tab control's current value into Regs6946 by calling each control's own
    ''' handler directly, with no sender or event args and False as the extra argument. One
    ''' writeRegs call then sends the register range out, and the comm and tooltip displays are
    ''' refreshed afterwards.
    ''' </summary>
    Private Sub WrAllSysButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WrAllSysButton.Click

        ' The R, N and O divider boxes are refreshed first, before the checkbox and list handlers
        ' run.
        updateRTextBox(True, False, 0)
        updateNTextBox(True, False, 0)
        updateOTextBox(True, False)

        BSTBox_CheckedChanged(Nothing, Nothing, False)
        FILTBox_SelectedIndexChanged(Nothing, Nothing, False)
        CPINVBox_CheckedChanged(Nothing, Nothing, False)
        CPWIDEBox_CheckedChanged(Nothing, Nothing, False)
        CPRSTBox_CheckedChanged(Nothing, Nothing, False)
        CPUPBox_CheckedChanged(Nothing, Nothing, False)
        CPDNBox_CheckedChanged(Nothing, Nothing, False)
        CPBox_SelectedIndexChanged(Nothing, Nothing, False)
        CPCHIBox_CheckedChanged(Nothing, Nothing, False)   'SOLTEDOR
        CPCLOBox_CheckedChanged(Nothing, Nothing, False)   'SOLTEDOR
        CPMIDBox_CheckedChanged(Nothing, Nothing, False)   'SOLTEDOR
        LKENBox_CheckedChanged(Nothing, Nothing, False)   'SOLTEDOR
        LKWINBox_SelectedIndexChanged(Nothing, Nothing, False)   'SOLTEDOR
        LKCTBox_SelectedIndexChanged(Nothing, Nothing, False)   'SOLTEDOR
        x5Box_CheckedChanged(Nothing, Nothing, False)
        x2Box_CheckedChanged(Nothing, Nothing, False)
        x1Box_CheckedChanged(Nothing, Nothing, False)
        x0Box_CheckedChanged(Nothing, Nothing, False)

        PDALLBox_CheckedChanged(Nothing, Nothing, False)
        PDOUTBox_CheckedChanged(Nothing, Nothing, False)
        PDPLLBox_CheckedChanged(Nothing, Nothing, False)
        PDREFOBox_CheckedChanged(Nothing, Nothing, False)
        PDVCOBox_CheckedChanged(Nothing, Nothing, False)
        PORBox_CheckedChanged(Nothing, Nothing, False)
        OMUTEBox_CheckedChanged(Nothing, Nothing, False)

        RFOBox_SelectedIndexChanged(Nothing, Nothing, False)

        ' These controls are shown only for the is46 part family (see show46SystemTab), so their
        ' handlers run only in that case.
        If is46 Then
            BDBox_SelectedIndexChanged(Nothing, Nothing, False)
            MABSBox_CheckedChanged(Nothing, Nothing, False)
            ALCENBox_CheckedChanged(Nothing, Nothing, False)
            ALCULOKBox_CheckedChanged(Nothing, Nothing, False)
            ALCABSBox_CheckedChanged(Nothing, Nothing, False)
            ALCMONBox_CheckedChanged(Nothing, Nothing, False)
            x4Box_CheckedChanged(Nothing, Nothing, False)
            x3Box_CheckedChanged(Nothing, Nothing, False)

            ' On this path AutoWrite and AutoRead are switched off and are not switched back on
            ' anywhere in this method. The calibration bits are set here and then go out with the
            ' writeRegs call below.
            If settings.AutoCAL Then
                Regs6946.AutoWrite = False
                Regs6946.AutoRead = False
                If Regs6946.REV < 2 Then
                    Regs6946.ENVCO = 1      'TEMP, reset POR bit for unread rev2 units
                    Regs6946.ENABS = 1
                End If
                Regs6946.CAL = 1        'set both ENVCO = ENABS = 1 to force cal - autocal clears them at end
            Else
                CALBox_CheckedChanged(Nothing, Nothing, False)        'CAL should be last, just writes a bit
            End If
        End If


        ' This single write follows every handler call above, so it carries all their settings,
        ' including the CAL bit.
        Regs6946.writeRegs(1, 10, False, True)

        ' CAL is cleared only after the write, so it is 1 for that one writeRegs call alone.
        If settings.AutoCAL Then Regs6946.CAL = 0              'reset CAL after done

        updateCommBox()
        showCPToolTip(False)

        SuspendEvents = False                   'allow events to call routines again

        ToolStripStatusText.Text = "Values Written..."

    End Sub

    ''' <summary>
    ''' isPic46 records which background and box set is on show. The image and the box visibility
    ''' change only when is46 differs from it, so repeated calls for the same part family only do
    ''' the optional part read.
    ''' </summary>
    Private Sub updateTabPic(ByVal readPart As Boolean)

        If readPart Then updatePartBox(True)   'only update PART if desired

        ' Select Case True runs the first case whose expression is True. Because the two cases are
        ' negations of each other, exactly one of them runs.
        Select Case True
            Case Not is46
                If isPic46 Then
                    SystemTabPage.BackgroundImage = My.Resources.obderen6945_back
                    show46SystemTab(False)
                    isPic46 = False
                End If

            Case is46
                If Not isPic46 Then
                    SystemTabPage.BackgroundImage = My.Resources.soltedor_back
                    show46SystemTab(True)
                    isPic46 = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Shows or hides every control that belongs only to the is46 part family. Layout is suspended
    ''' around the eight visibility changes so the form lays out once, not after each change.
    ''' </summary>
    Private Sub show46SystemTab(ByVal showBoxes As Boolean)
        Me.SuspendLayout()
        ALCGroupBox.Visible = showBoxes
        ABSGroupBox.Visible = showBoxes
        MABSBox.Visible = showBoxes
        ALCHIBox.Visible = showBoxes
        ALCLOBox.Visible = showBoxes
        x3Box.Visible = showBoxes
        x4Box.Visible = showBoxes
        PDVCOBox.Visible = showBoxes
        Me.ResumeLayout()
    End Sub


    ''' <summary>
    ''' Runs when the tab is chosen, as do the System and Loop tabs' reads (theirs once the page
    ''' shows): Mono raises a page's Enter also when the focus moves between its group boxes, and
    ''' that read undid the values typed or toggled in the boxes before a write.
    ''' </summary>
    Private Sub RegisterTabPage_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles MainTabControl.Selected

        ' Selected fires for whichever tab is chosen, so the page is checked and the chip is read
        ' only for the Register tab.
        If e.TabPage Is RegisterTabPage Then updateAllRegBoxes(True)

    End Sub

    ''' <summary>
    ''' This handler is also wired to the form's Shown event, so the System tab reads the chip on
    ''' first display when it is the starting tab.
    ''' </summary>
    Private Sub SystemTabPage_Selected(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainTabControl.SelectedIndexChanged, MyBase.Shown

        ' SelectedIndexChanged fires for any tab change, so every other page is ignored here.
        If MainTabControl.SelectedTab IsNot SystemTabPage Then Exit Sub
        updateAllSysBoxes(True)     'read chip now

        If Form46.ActiveForm Is Nothing Then Me.Activate()  'make this form the active one, not Form1, a bug fix when loading from file


    End Sub


    Private Sub LoopTabPage_Selected(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainTabControl.SelectedIndexChanged

        ' The Loop page is read only when it is the tab now selected, whatever the tab change was.
        If MainTabControl.SelectedTab Is LoopTabPage Then updateAllLoopBoxes(True)    'Read register map now

    End Sub

    ''' <summary>
    ''' The parameters are optional so that code can call this directly. Passing readPart False
    ''' redraws the status boxes from the values already held in Regs6946, without touching the
    ''' chip.
    ''' </summary>
    Private Sub RefreshStatButton_Click(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal readPart As Boolean = True) Handles RefreshStatButton.Click

        ' This stops the box updates below from firing change handlers that would write back to
        ' the chip.
        SuspendEvents = True                    ' no events triggered

        If readPart Then                        'only read chip if specified, to save time when called by timer
            Regs6946.readRegs(0, 1, False, True)             'read status bits
            updateCommBox()
        End If

        updateStatBox(False) 'update the status box (lock indicator off LD4)
        updateUNLOCKBox(False)
        updateLOCKBox(False)
        updateTHIBox(False)
        updateTLOBox(False)
        ' The ALC status boxes exist only on is46 parts, matching show46SystemTab.
        If is46 Then
            updateALCLOBox(False)
            updateALCHIBox(False)
        End If
        SuspendEvents = False                   'allow events to call routines again
        ToolStripStatusText.Text = "Status Updated..."

    End Sub

    ''' <summary>
    ''' Isolates one bit of a byte by shifting it to the top position and then down to the bottom.
    ''' Subtraction binds tighter than a shift in VB, so the first shift is by (7 - bit), and a Byte
    ''' shift drops the bits pushed past position 7. Example: &amp;H24 with bit 2 becomes &amp;H80
    ''' after a left shift of 5, then 1 after a right shift of 7, so the result is True. The bit
    ''' argument is meant to be 0 to 7.
    ''' </summary>
    Private Function getBit(ByVal srcByte As Byte, ByVal bit As Byte) As Boolean
        'return value of bit from srcByte at bit position given
        srcByte = srcByte << 7 - bit
        srcByte = srcByte >> 7
        Return srcByte = 1

    End Function


    Private Sub ToolStripCommLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripCommLabel.Click

        With Regs6946
            ' When badDLL is set the label does nothing, so communication cannot be switched on
            ' without the real driver. DisableToolStripMenuItem_Click has no such check, so
            ' communication can be switched off in either case.
            If Not badDLL Then              'check for .dll file with true communication
                .EnComm = Not .EnComm           'toggle on every click
                updateEnCommMenu()
                updateCommBox()
            End If

        End With

    End Sub

    Private Sub EnableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableToolStripMenuItem.Click
        If Not badDLL Then              'check for .dll file with true communication
            Regs6946.EnComm = True
            updateEnCommMenu()
            updateCommBox()
        End If
    End Sub

    Private Sub DisableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisableToolStripMenuItem.Click
        Regs6946.EnComm = False
        updateEnCommMenu()
        updateCommBox()
    End Sub

    ''' <summary>
    ''' Keeps the two menu checks mutually exclusive and in step with Regs6946.EnComm. It runs again
    ''' whenever the Communication menu is opened, in case EnComm was changed elsewhere.
    ''' </summary>
    Private Sub updateEnCommMenu()

        EnableToolStripMenuItem.Checked = Regs6946.EnComm
        DisableToolStripMenuItem.Checked = Not Regs6946.EnComm

    End Sub

    Private Sub CommunicationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommunicationToolStripMenuItem.Click
        updateEnCommMenu()
    End Sub

    ''' <summary>
    ''' The five part items set PART to 0 to 4. Elsewhere, part 0 uses absolute Kvco in MHz/V and
    ''' the others use a percentage. Switching is refused while communication is on, so the selected
    ''' part cannot drift from the connected chip.
    ''' </summary>
    Private Sub ToolStripPart45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPart45.Click
        If Not Regs6946.EnComm Then     'do not change part while comm is enabled
            Regs6946.PART = 0
            updatePartChange()         'handles all tabs
        End If

    End Sub
    Private Sub ToolStripPart461_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPart461.Click
        If Not Regs6946.EnComm Then     'do not change part while comm is enabled
            Regs6946.PART = 1
            updatePartChange()         'handles all tabs
        End If
    End Sub

    Private Sub ToolStripPart462_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPart462.Click
        If Not Regs6946.EnComm Then     'do not change part while comm is enabled
            Regs6946.PART = 2
            updatePartChange()         'handles all tabs
        End If
    End Sub

    Private Sub ToolStripPart463_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPart463.Click
        If Not Regs6946.EnComm Then     'do not change part while comm is enabled
            Regs6946.PART = 3
            updatePartChange()         'handles all tabs
        End If
    End Sub

    Private Sub ToolStripPart464_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPart464.Click
        If Not Regs6946.EnComm Then     'do not change part while comm is enabled
            Regs6946.PART = 4
            updatePartChange()         'handles all tabs
        End If
    End Sub

    ''' <summary>
    ''' Only the tab now shown is refreshed, and the chip is not read. The other tabs refresh when
    ''' chosen, through their Selected handlers, which do read the chip.
    ''' </summary>
    Private Sub updatePartChange()
        ' Only indexes 0, 1 and 2 are handled. Any other selected tab gets no refresh here.
        Select Case MainTabControl.SelectedIndex
            Case 0
                updateAllSysBoxes(False)    'dont read chip now
            Case 1
                updateAllLoopBoxes(False)   'Don't read register map now
            Case 2
                updateAllRegBoxes(False)
        End Select
    End Sub


    ''' <summary>
    ''' Runs once the user confirms a path in the dialog opened from the Save Settings menu item. It
    ''' writes the current settings and register values to that file.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk

        saveSettingsToFile(SaveFileDialog1, settings, Regs6946)

    End Sub
    ''' <summary>
    ''' Public, with optional arguments, so it can be called from code with a file name and no
    ''' dialog. A non-empty fileNameStr replaces the dialog's FileName before loading.
    ''' </summary>
    Public Sub OpenFileDialog1_FileOk(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.ComponentModel.CancelEventArgs = Nothing, Optional ByVal fileNameStr As String = "") Handles OpenFileDialog1.FileOk

        If fileNameStr <> "" Then OpenFileDialog1.FileName = fileNameStr    'used for command line file name
        loadSettingsFromFile(OpenFileDialog1, settings, Regs6946)

        ' A loaded file can turn EnComm on, so it is forced off again when badDLL is set.
        If badDLL Then Regs6946.EnComm = False

        updateAutoCalMenu()
        updateRecBWMenu()
        updateEnAlertsMenu()

        With Regs6946
            ' The loaded register values are written to the chip and then read straight back over
            ' the same range, so Regs6946 holds what the chip reports. Without communication, the
            ' values stay only in memory.
            If .EnComm Then                 'load registers only if communicating
                If settings.AutoCAL Then
                    .AutoWrite = False
                    .AutoRead = False
                    If .REV < 2 Then
                        .ENVCO = 1      'TEMP, reset POR bit for unread rev2 units
                        .ENABS = 1
                    End If
                    .CAL = 1        'set both ENVCO = ENABS = 1 to force cal - autocal clears them at end
                End If
                .writeRegs(1, 10, False, True)
                .readRegs(1, 10, False, True)
            End If
        End With

        ' This refreshes the visible tab from the loaded values without another chip read. The
        ' other tabs read the chip when they are chosen.
        updatePartChange()  'handles all tabs
        updateCommBox()

    End Sub
    Private Sub SaveSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSettingsToolStripMenuItem.Click
        SaveFileDialog1.ShowDialog()
    End Sub
    Private Sub LoadSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadSettingsToolStripMenuItem.Click
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies the settings held in PrintDocument1 into PrintForm1, but only when the page setup
    ''' dialog is confirmed. Cancelling the dialog leaves PrintForm1's earlier settings in place.
    ''' </summary>
    Private Sub PrintOptionsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintOptionsMenuItem.Click

        If PageSetupDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintForm1.PrinterSettings = PrintDocument1.PrinterSettings
            PrintForm1.PrinterSettings.DefaultPageSettings.Margins = PrintDocument1.DefaultPageSettings.Margins
            PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = PrintDocument1.DefaultPageSettings.Landscape
        End If

    End Sub


    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click

        ' The form is repainted first, so the captured window image shows current values.
        Me.Refresh()
        PrintForm1.PrintAction = PrintAction.PrintToPreview
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.FullWindow)

    End Sub


    Private Sub PrintFormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintFormToolStripMenuItem.Click

        ' Nothing is printed if the print dialog is cancelled.
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Refresh()
            PrintForm1.PrintAction = PrintAction.PrintToPrinter
            PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
        End If

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub


    ''' <summary>
    ''' Draws the plot chosen by the radio buttons. If none is checked, nothing is drawn and the
    ''' statistics box is hidden.
    ''' </summary>
    Private Sub PlotButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlotButton.Click

        ' AutoRead is left off after plotting; this method does not restore it.
        Regs6946.AutoRead = False           'stop read/write commands to speed up noise calcs
        Dim part As Byte = Regs6946.PART
        Dim statStr As String = ""

        ToolStripStatusText.Text = "Plotting..."

        If RefNoiseButton.Checked Then
            ' isBode is True only for the open-loop plot. PlotChart_PointSelected relies on it to
            ' read the phase series as well.
            isBode = False
            plotting.plotRefNoise(PlotChart, settings)

        ElseIf VCONoiseButton.Checked Then
            isBode = False
            plotting.plotVCONoise(PlotChart, settings, part)

        ElseIf OpenLoopButton.Checked Then
            isBode = True
            plotting.plotOpenLoop(PlotChart, settings, part)

        ElseIf ClosedLoopButton.Checked Then
            isBode = False
            plotting.plotClosedLoop(PlotChart, settings, part)

        ElseIf TotalNoiseButton.Checked Then
            isBode = False
            ' Only the total-noise plot fills statStr, so the statistics box is hidden after every
            ' other plot.
            plotting.plotTotalNoise(PlotChart, settings, part, statStr)
        End If

        If statStr = "" Then
            StatisticsBox.Visible = False
        Else
            StatisticsBox.Text = statStr
            StatisticsBox.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Fills the four ByRef values from the reference-noise boxes. The offset and 1/f entries are
    ''' multiplied by KILO, so a box value of 10 is returned as 10 * KILO.
    ''' </summary>
    Private Sub getRefNoiseVals(ByRef Pn As Double, ByRef Foff As Double, ByRef P1f As Double, ByRef Pfloor As Double)

        Pn = parseDbl(Trim(RefPnBox.Text))
        Foff = parseDbl(Trim(RefFoffsetBox.Text)) * KILO
        P1f = parseDbl(Trim(Ref1fBox.Text)) * KILO
        Pfloor = parseDbl(Trim(RefNoiseFloorBox.Text))


    End Sub
    Private Sub getVCONoiseVals(ByRef Pn As Double, ByRef Foff As Double, ByRef F1f As Double, ByRef Pfloor As Double)

        Pn = parseDbl(Trim(VCOPnBox.Text))
        Foff = parseDbl(Trim(VCOFoffsetBox.Text)) * KILO
        F1f = parseDbl(Trim(VCO1fBox.Text)) * KILO
        Pfloor = parseDbl(Trim(VCONoiseFloorBox.Text))

    End Sub


    ''' <summary>
    ''' Returns the loop design values through ByRef arguments, each scaled by its unit factor. R, N
    ''' and O use Val, which reads up to the first character that is not numeric and gives 0 for
    ''' empty text. Int then rounds down, so "12.7" becomes 12 and "-3.2" becomes -4. Icp also goes
    ''' through Val rather than parseDbl.
    ''' </summary>
    Private Sub getLoopVals(ByRef Rval As Integer, ByRef Nval As Integer, ByRef Oval As Integer, ByRef Icp As Double, ByRef Rz As Double, ByRef Ci As Double, ByRef Cp As Double, ByRef Kvco As Double, ByRef Fpfd As Double, ByRef Fref As Double)

        Rval = Int(Val(Trim(RDsgnBox.Text)))
        Nval = Int(Val(Trim(NDsgnBox.Text)))
        Oval = Int(Val(Trim(ODsgnBox.Text)))
        Icp = Val(Trim(IcpDsgnBox.Text)) * MILLI
        Rz = parseDbl(Trim(RzDsgnBox.Text))
        Ci = parseDbl(Trim(CiDsgnBox.Text)) * NANO
        Cp = parseDbl(Trim(CpDsgnBox.Text)) * NANO
        Kvco = parseDbl(Trim(KvcoCalcBox.Text)) * MEGA
        Fpfd = parseDbl(Trim(FpfdCalcBox.Text)) * MEGA
        Fref = parseDbl(Trim(FrefDsgnBox.Text)) * MEGA


    End Sub

    ''' <summary>
    ''' Shows the clicked point's coordinates in PointBox, read from the chart's DataGrid. Row 1 of
    ''' the grid holds the x values.
    ''' </summary>
    Private Sub PlotChart_PointSelected(ByVal sender As Object, ByVal e As AxMSChart20Lib._DMSChartEvents_PointSelectedEvent) Handles PlotChart.PointSelected
        'click on point in chart to display x,y values
        Dim thisDataPoint As Short = e.dataPoint
        Dim thisSeries As Short = e.series + 1          'add 1 to convert to Row index
        Dim thisSeries2 As Short
        Dim dataCol As Short
        Dim thisDataY As Double
        Dim thisDataX As Double
        Dim valStr As String

        ' For the open-loop plot, the clicked series is ignored. The gain is always read from row
        ' 2 and the phase from row 4, so either trace gives "(x, gain, phase)".
        If isBode Then
            thisSeries = 2      'open loop y-axis row 
            thisSeries2 = 4     'phase response series
        Else
            thisSeries2 = 0
        End If

        'get x and y data values of selected point from data grid

        PlotChart.DataGrid.GetData(thisDataPoint, 1, thisDataX, dataCol)       '1 is the x-axis row
        PlotChart.DataGrid.GetData(thisDataPoint, thisSeries, thisDataY, dataCol)
        ' With the "######0.0" format, x = 1234.56 and y = -87.04 give "(1234.6, -87.0".
        valStr = "(" & Format(thisDataX, "######0.0") & ", " & Format(thisDataY, "######0.0")

        If thisSeries2 > 0 Then                                             'for Open Loop data
            PlotChart.DataGrid.GetData(thisDataPoint, thisSeries2, thisDataY, dataCol)
            valStr = valStr & ", " & Format(thisDataY, "######0.0") & ")"
        Else
            valStr = valStr & ")"
        End If

        PointBox.Text = valStr

    End Sub


#Region "FrefDsgnBox"

    ''' <summary>
    ''' Enter does everything Leave does and also runs checkBWFreq, which Leave does not.
    ''' </summary>
    Private Sub FrefDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FrefDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub                  'prevents valueChanged or selectedIndexChanged events from calling routines when value changed in code

        If e.KeyCode = Keys.Enter Then
            updateFrefDsgnBox(False)
            updateCalcFreqs()
            checkBWFreq(0, 0)
        End If

    End Sub

    Private Sub FrefDsgnBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles FrefDsgnBox.Leave
        If SuspendEvents Then Exit Sub                  'prevents valueChanged or selectedIndexChanged events from calling routines when value changed in code
        updateFrefDsgnBox(False)
        updateCalcFreqs()
    End Sub

    ''' <summary>
    ''' With getSettings True, the stored FrefMHz is shown as it is. Otherwise the text is clamped
    ''' to the range from 1 to the FrefMax resource. A value below FrefMin is still accepted and
    ''' stored, but it is drawn in bold red as outside the specification.
    ''' </summary>
    Private Sub updateFrefDsgnBox(Optional ByVal getSettings As Boolean = False)

        Dim Fval As Double

        With FrefDsgnBox
            If getSettings Then
                Fval = settings.FrefMHz
            Else
                ' Example: typing 0.2 gives 1 after clamping, and the box is then rewritten as 1
                ' rounded to 3 places.
                Fval = limit(parseDbl(Trim(.Text)), 1, Val(My.Resources.FrefMax))
            End If
            .Text = stringRound(Fval, 3, True, True)

            settings.FrefMHz = Fval             'update stored value
            If Fval < Val(My.Resources.FrefMin) Then             'out of parameter spec
                .ForeColor = Color.Red
                ' A new Font is built on each call, so the style flips between bold and regular as
                ' the value crosses FrefMin.
                .Font = New Font(.Font, FontStyle.Bold)
            Else
                .ForeColor = Color.Black
                .Font = New Font(.Font, FontStyle.Regular)
            End If
        End With

    End Sub
#End Region


#Region "FstepDsgnBox"
    Private Sub FstepDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FstepDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub                  'prevents valueChanged or selectedIndexChanged events from calling routines when value changed in code

        If e.KeyCode = Keys.Enter Then
            updateFstepDsgnBox(False)
        End If

    End Sub

    Private Sub FstepDsgnBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles FstepDsgnBox.Leave
        If SuspendEvents Then Exit Sub                  'prevents valueChanged or selectedIndexChanged events from calling routines when value changed in code

        updateFstepDsgnBox(False)

    End Sub
    ''' <summary>
    ''' Parsed text is clamped from MILLI up to the FpfdMax resource before it is stored. Values
    ''' loaded from settings skip the clamp.
    ''' </summary>
    Private Sub updateFstepDsgnBox(Optional ByVal getSettings As Boolean = False)

        Dim Fval As Double

        With FstepDsgnBox
            If getSettings Then
                Fval = settings.FstepMHz
            Else
                Fval = parseDbl(Trim(.Text))
                Fval = limit(Fval, MILLI, Val(My.Resources.FpfdMax))
            End If
            .Text = stringRound(Fval, 4, True, True)
            settings.FstepMHz = Fval
        End With

    End Sub

#End Region


#Region "FrfDsgnBox"
    Private Sub FrfDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FrfDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateFrfDsgnBox(False)
        End If

    End Sub

    Private Sub FrfDsgnBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles FrfDsgnBox.Leave
        If SuspendEvents Then Exit Sub

        updateFrfDsgnBox(False)

    End Sub
    ''' <summary>
    ''' Typed values are held between the FrfMin and FrfMax resources. Values loaded from settings
    ''' are shown as they are.
    ''' </summary>
    Private Sub updateFrfDsgnBox(Optional ByVal getSettings As Boolean = False)

        Dim Fval As Double

        With FrfDsgnBox
            If getSettings Then
                Fval = settings.FrfMHz
            Else
                Fval = parseDbl(Trim(.Text))
                Fval = limit(Fval, Val(My.Resources.FrfMin), Val(My.Resources.FrfMax))
            End If
            .Text = stringRound(Fval, 3, True, True)
            settings.FrfMHz = Fval
        End With

    End Sub


#End Region


#Region "BWDsgnBox"
    Private Sub BWDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BWDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateBWDsgnBox(False)
        End If

    End Sub
    Private Sub BWDsgnBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles BWDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateBWDsgnBox(False)
    End Sub

    ''' <summary>
    ''' The bandwidth goal is clamped from MILLI up to 100 times the FpfdMax resource. Values loaded
    ''' from settings are shown as they are.
    ''' </summary>
    Private Sub updateBWDsgnBox(Optional ByVal getSettings As Boolean = False)

        Dim BWval As Double
        With BWDsgnBox
            If getSettings Then
                BWval = settings.BWgoalKHz
            Else
                BWval = parseDbl(Trim(.Text))
                BWval = limit(BWval, MILLI, Val(My.Resources.FpfdMax) * 100)
            End If
            .Text = stringRound(BWval, 4, False, True)
            settings.BWgoalKHz = BWval
        End With

    End Sub

#End Region

    ''' <summary>
    ''' Reloads the four frequency boxes from settings with getSettings True, which shows the stored
    ''' values without clamping.
    ''' </summary>
    Private Sub stuffFreqsParams()

        updateFrefDsgnBox(True)
        updateFstepDsgnBox(True)
        updateFrfDsgnBox(True)
        updateBWDsgnBox(True)

    End Sub
    ''' <summary>
    ''' After a new Kvco limit is entered, the derived Kvco box and the bandwidth frequency are
    ''' recomputed, in that order. Enter also runs checkBWFreq.
    ''' </summary>
    Private Sub KvcoMinDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KvcoMinDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateKvcoMinDsgnBox(-1)
            updateKvcoCalcBox()
            updateBWFreq(0, 0)
            checkBWFreq(0, 0)
        End If

    End Sub

    Private Sub KvcoMinDsgnBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles KvcoMinDsgnBox.Leave
        If SuspendEvents Then Exit Sub

        updateKvcoMinDsgnBox(-1)
        updateKvcoCalcBox()
        updateBWFreq(0, 0)

    End Sub

    ''' <summary>
    ''' A part of 0 or more loads that part's stored minimum and sets the units label. Part 0 is
    ''' absolute and editable in MHz/V, while other parts are a percentage and read-only. The
    ''' default of -1 instead parses the box for the current Regs6946.PART.
    ''' </summary>
    Private Sub updateKvcoMinDsgnBox(Optional ByVal part As Short = -1)
        Dim Kval As Double

        With KvcoMinDsgnBox
            If part > -1 Then
                Kval = settings.VCOparams(part).KvcoMin
                If part = 0 Then
                    KvcoMinLabel.Text = "MHz/V"          'absolute gain
                    KvcoMinDsgnBox.ReadOnly = False
                Else
                    KvcoMinLabel.Text = "%Hz/V"     'percent gain
                    KvcoMinDsgnBox.ReadOnly = True
                End If
            Else
                Kval = parseDbl(Trim(.Text))
                Kval = limit(Kval, 0.0001, 9999.9)
                Regs6946.AutoRead = False
                part = Regs6946.PART
                ' A minimum above the stored maximum is refused with a message, and the last
                ' stored minimum is restored. An equal value is allowed.
                If Kval > settings.VCOparams(part).KvcoMax Then
                    MsgBox("Factor must be less than Kvco Max", MsgBoxStyle.OkOnly, Nothing)
                    Kval = settings.VCOparams(part).KvcoMin
                End If
            End If

            ' Values below MILLI get 6 significant places instead of 5, so small factors keep
            ' their digits.
            If Kval >= MILLI Then
                .Text = stringRound(Kval, 5, False, True)
            Else
                .Text = stringRound(Kval, 6, False, True)
            End If
            settings.VCOparams(part).KvcoMin = Kval

        End With

    End Sub

    Private Sub KvcoMaxDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KvcoMaxDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateKvcoMaxDsgnBox(-1)
            updateKvcoCalcBox()
            updateBWFreq(0, 0)
            checkBWFreq(0, 0)
        End If


    End Sub
    Private Sub KvcoMaxDsgnBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles KvcoMaxDsgnBox.Leave
        If SuspendEvents Then Exit Sub

        updateKvcoMaxDsgnBox(-1)
        updateKvcoCalcBox()
        updateBWFreq(0, 0)


    End Sub

    ''' <summary>
    ''' Mirrors updateKvcoMinDsgnBox for the upper limit: parsed input is clamped to 0.0001–9999.9
    ''' and must not fall below the stored KvcoMin. A rejected entry shows a message and restores
    ''' the last stored maximum.
    ''' </summary>
    Private Sub updateKvcoMaxDsgnBox(Optional ByVal part As Short = -1)

        Dim Kval As Double
        With KvcoMaxDsgnBox
            If part > -1 Then
                Kval = settings.VCOparams(part).KvcoMax
                If part = 0 Then
                    KvcoMaxLabel.Text = "MHz/V"  'absolute gain
                    .ReadOnly = False
                Else        'percent gain
                    .ReadOnly = True
                    KvcoMaxLabel.Text = "%Hz/V"
                End If
            Else
                Kval = parseDbl(Trim(.Text))
                Kval = limit(Kval, 0.0001, 9999.9)
                Regs6946.AutoRead = False
                part = Regs6946.PART
                If Kval < settings.VCOparams(part).KvcoMin Then
                    MsgBox("Factor must be greater than Kvco Min", MsgBoxStyle.OkOnly, Nothing)
                    Kval = settings.VCOparams(part).KvcoMax
                End If
            End If

            If Kval >= MILLI Then
                .Text = stringRound(Kval, 5, False, True)
            Else
                .Text = stringRound(Kval, 6, False, True)
            End If
            settings.VCOparams(part).KvcoMax = Kval

        End With
    End Sub

    Private Sub FvcoMaxDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FvcoMaxDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateFvcoMaxDsgnBox(-1)
        End If


    End Sub

    Private Sub FvcoMaxDsgnBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles FvcoMaxDsgnBox.Leave
        If SuspendEvents Then Exit Sub

        updateFvcoMaxDsgnBox(-1)

    End Sub
    ''' <summary>
    ''' A part of 0 or more loads that part's stored FreqMaxMHz, and the box is editable only for
    ''' part 0. Parsed input is clamped to the FvcoMin and FvcoMax resources. It is refused if it is
    ''' below the stored FreqMinMHz, in which case the old maximum is kept. Unlike the Kvco boxes,
    ''' this one does not change its units label.
    ''' </summary>
    Private Sub updateFvcoMaxDsgnBox(Optional ByVal part As Short = -1)

        Dim Fval As Double
        With FvcoMaxDsgnBox
            If part > -1 Then
                Fval = settings.VCOparams(part).FreqMaxMHz
                If part > 0 Then   'percent gain: This variable not used in calcs
                    .ReadOnly = True
                Else
                    .ReadOnly = False
                End If
            Else
                Fval = parseDbl(Trim(.Text))
                Fval = limit(Fval, Val(My.Resources.FvcoMin), Val(My.Resources.FvcoMax))
                Regs6946.AutoRead = False
                part = Regs6946.PART
                If Fval < settings.VCOparams(part).FreqMinMHz Then
                    MsgBox("Frequency must be greater than Fvco Min", MsgBoxStyle.OkOnly, Nothing)
                    Fval = settings.VCOparams(part).FreqMaxMHz
                End If
            End If
            .Text = stringRound(Fval, 5, False, True)
            settings.VCOparams(part).FreqMaxMHz = Fval

        End With
    End Sub

    ''' <summary>
    ''' Enter commits the minimum VCO frequency typed into the box.
    ''' </summary>
    Private Sub FvcoMinDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FvcoMinDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateFvcoMinDsgnBox(-1)
        End If

    End Sub

End Class
