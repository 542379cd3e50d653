Imports System.Windows.Forms
Imports Xunit

' The jobs on the main window with the board stand-in (S1 in process, S2, S3, S5).
Public Class BoardTests

    ''' <summary>
    ''' Each row sets the board count and the EE string through DC590_BOARDS and DC590_EE. These
    ''' decide the first message, the first DC590 menu label and the LOCK box. With no board the
    ''' menu reads (none found) and LOCK stays clear. A board whose EE string is not SOLTEDOR is
    ''' still listed and locked, but the message says the part was not found.
    ''' </summary>
    <Theory>
    <InlineData("1", "SOLTEDOR", "A DC590 and OBDEREN694x were found!", " 1) SOLTEDOR (SIM00001)", True)>
    <InlineData("0", "SOLTEDOR", "A DC590 was not found.", "(none found)", False)>
    <InlineData("1", "OTHER", " A DC590 was found, but" & vbCrLf & "an OBDEREN694x was NOT found.", " 1) OTHER (SIM00001)", True)>
    Public Sub StartReportsTheBoardAndReadsTheRegisters(boards As String, ee As String, message As String, menu As String, locked As Boolean)
        ' Receives the texts that WithMainWindow gathered while the window ran. Only the first one
        ' is checked here.
        Dim texts As List(Of String) = Nothing
        ' The NAME=value strings after the lambda set up the board for this run.
        WithBoard(Sub() texts = WithMainWindow(DialogResult.No,
            Sub(form)
                Assert.Equal(locked, form.LOCKBox.Checked)
                Assert.Equal(menu, form.DC590MenuItem0.Text)
            End Sub), "DC590_BOARDS=" & boards, "DC590_EE=" & ee)
        Assert.Equal(message, texts(0))
    End Sub

    <Fact>
    Public Sub CommunicationMenuLabelAndDC590DropDown()
        WithBoard(Sub() WithMainWindow(DialogResult.No,
            Sub(form)
                ' The label text carries padding spaces, so the exact strings are compared.
                ' Clicking the label turns communication back on and checks Enable in the menu.
                form.DisableToolStripMenuItem.PerformClick()
                Assert.Equal(" Comm Disabled ", form.ToolStripCommLabel.Text)
                form.ToolStripCommLabel.PerformClick()
                Assert.Equal(" Comm Enabled  ", form.ToolStripCommLabel.Text)
                Assert.True(form.EnableToolStripMenuItem.Checked)
                ' Only Available items are counted. With DC590_BOARDS=2, two entries are listed,
                ' numbered from 1 and followed by their serial numbers.
                form.ToolStrip590DropDown.ShowDropDown()
                Assert.Equal({" 1) SOLTEDOR (SIM00001)", " 2) SOLTEDOR (SIM00002)"}, form.DC590MenuBoxes.Where(Function(m) m.Available).Select(Function(m) m.Text))
                ' Choosing the second entry moves the check mark from the first to it and points
                ' addr590 at serial SIM00002. Left(…, 8) compares only the serial's first eight
                ' characters.
                form.DC590MenuItem1.PerformClick()
                Assert.Equal({False, True}, form.DC590MenuBoxes.Take(2).Select(Function(m) m.Checked))
                Assert.Equal("SIM00002", Left(form.Regs6946.SN590(form.Regs6946.addr590), 8))
            End Sub), "DC590_BOARDS=2")
    End Sub

    <Fact>
    Public Sub PartMenuWithCommunicationOffChangesEveryTab()
        WithMainWindow(DialogResult.No,
            Sub(form)
                ' With communication off, choosing OBDEREN6945 sets PART to 0, renames the part
                ' label and hides the ALC group.
                form.DisableToolStripMenuItem.PerformClick()
                form.ToolStripPart45.PerformClick()
                Assert.Equal(0, form.Regs6946.PART)
                Assert.Equal("OBDEREN6945", form.ToolStripPartLabel.Text)
                Assert.False(form.ALCGroupBox.Visible)
                form.MainTabControl.SelectedTab = form.LoopTabPage
                ' DoEvents lets the tab change be handled before the minimum VCO frequency is
                ' compared with VCOparams(0).
                Application.DoEvents()
                Assert.Equal(form.settings.VCOparams(0).FreqMinMHz, Val(form.FvcoMinDsgnBox.Text))
                ' For part 0 both the B design box and the Fcal box are hidden.
                Assert.False(form.BDsgnBox.Visible Or form.FcalCalcBox.Visible)
                ' Hiding the B row leaves the window's layout working: the status strip follows a resize.
                form.Height += 50
                Application.DoEvents()
                Assert.Equal(form.ClientSize.Height, form.StatusStrip1.Bottom)
                form.MainTabControl.SelectedTab = form.RegisterTabPage
                Application.DoEvents()
                Assert.Equal("0", form.TBRB.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub RegisterTabReadsWritesAndTogglesBits()
        WithMainWindow(DialogResult.No,
            Sub(form)
                ' A click takes the focus first, as the mouse does.
                Dim click = Sub(c As Control)
                                c.Focus()
                                Run(c, "OnClick", EventArgs.Empty)
                            End Sub
                form.MainTabControl.SelectedTab = form.RegisterTabPage
                form.TBR3.Focus() : form.TBR3.Text = "5A"
                click(form.Wr03Button)
                form.TBR3.Text = "0"
                ' The box is cleared before reading register 3, so the 5A that reappears comes
                ' back from the register.
                click(form.Rd03Button)
                Assert.Equal("5A", form.TBR3.Text)
                form.TBR9.Focus() : form.TBR9.Text = "C8"
                click(form.WrAllButton)
                ' Clicking BB090 flips bit 0 of register 9, turning C8 into C9, and colours the
                ' button Ivory.
                click(form.BB090)
                Assert.Equal("C9", form.TBR9.Text)
                Assert.Equal(Drawing.Color.Ivory, form.BB090.BackColor)
                click(form.Wr09Button)
                ' A value above a byte is kept to 255, written or toggled.
                form.TBR5.Text = "1FF"
                click(form.Wr05Button)
                form.TBR5.Text = "1FF"
                ' Flipping bit 0 of the kept FF gives FE in the box.
                click(form.BB050)
                Assert.Equal("FE", form.TBR5.Text)
                click(form.DecButton)
                form.TBR9.Text = "0"
                ' Read All shows decimal after DecButton: 5A becomes 90 and C9 becomes 201.
                ' Register 5 shows 255, not 254, because Wr05Button wrote 255 and the flipped FE
                ' was never written. Register 9's C9 was written by Wr09Button.
                click(form.RdAllButton)
                Assert.Equal({"4", "90", "255", "201", "1"}, {form.TBR0.Text, form.TBR3.Text, form.TBR5.Text, form.TBR9.Text, form.TBRB.Text})
                Assert.Equal("Part Read.  Values Updated...", form.ToolStripStatusText.Text)
            End Sub)
    End Sub

End Class
