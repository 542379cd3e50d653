Imports System.Drawing
Imports System.Windows.Forms
Imports Xunit

' Job S4, the System tab: each control writes its field to the board stand-in's registers.
Public Class SystemTabTests

    ' Fref 100, R 10, N 300, O 2, BD 12: Fpfd 10, Fvco 3000, Frf 1500, Fcal 0.833 MHz.
    Friend Shared Sub ValidPlan(form As Form46)
        form.OTextBox.SelectedIndex = 1
        form.BDBox.SelectedIndex = 1
        TypeIn(form, form.RefTextBox, "100")
        TypeIn(form, form.RTextBox, "10")
        TypeIn(form, form.NTextBox, "300")
    End Sub

    <Fact>
    Public Sub EachControlWritesItsRegisterBits()
        Call New SOLTEDOR().writeRegs(1, 10)
        WithMainWindow(DialogResult.OK,
            Sub(form)
                For Each row In {(form.x0Box, 1, &H1), (form.x1Box, 1, &H2), (form.x2Box, 1, &H4), (form.x3Box, 1, &H8), (form.x4Box, 1, &H10), (form.x5Box, 1, &H20),
                                 (form.PORBox, 2, &H1), (form.OMUTEBox, 2, &H2), (form.MABSBox, 2, &H4), (form.PDREFOBox, 2, &H8), (form.PDOUTBox, 2, &H10), (form.PDVCOBox, 2, &H20), (form.PDPLLBox, 2, &H40), (form.PDALLBox, 2, &H80),
                                 (form.LKENBox, 7, &H1), (form.ALCULOKBox, 7, &H10), (form.ALCABSBox, 7, &H20), (form.ALCMONBox, 7, &H40), (form.ALCENBox, 7, &H80), (form.BSTBox, 8, &H80),
                                 (form.CPDNBox, 10, &H1), (form.CPUPBox, 10, &H2), (form.CPRSTBox, 10, &H4), (form.CPWIDEBox, 10, &H8), (form.CPINVBox, 10, &H10), (form.CPMIDBox, 10, &H20), (form.CPCLOBox, 10, &H40), (form.CPCHIBox, 10, &H80)}
                    row.Item1.Checked = True
                    ' Held gives the whole register, so each row also proves that every other bit
                    ' of it is 0 and that unchecking clears the bit back to 0.
                    Assert.True(Held(row.Item2) = row.Item3, row.Item1.Name)
                    row.Item1.Checked = False
                    Assert.True(Held(row.Item2) = 0, row.Item1.Name)
                Next
                For Each row In {(form.BDBox, 5, 3, &H50), (form.FILTBox, 3, 8, &H60), (form.RFOBox, 2, 8, &H70), (form.CPBox, 11, 9, &HB), (form.LKCTBox, 2, 9, &H2B), (form.LKWINBox, 3, 9, &HEB)}
                    row.Item1.SelectedIndex = row.Item2
                    ' Rows share registers, so each value keeps the earlier rows' fields. FILT 3
                    ' gives register 8 0x60, and RFO 2 adds 0x10 for 0x70. Register 9 grows 0x0B,
                    ' 0x2B, 0xEB as CP 11, LKCT 2 and LKWIN 3 arrive.
                    Assert.True(Held(row.Item3) = row.Item4, row.Item1.Name)
                Next
                ' CAL is written once with ENABS and ENVCO (REV 0) and nothing else; the box clears.
                form.CALBox.Checked = True
                ' 0xE is CAL's bit 0x2 with 0x4 and 0x8. The LKEN and ALC bits are 0 because the
                ' first loop unchecked them.
                Assert.Equal(&HE, Held(7))
                Assert.False(form.CALBox.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub WithAutoCalAnROrNChangeAlsoWritesCal()
        Call New SOLTEDOR().writeRegs(1, 10)
        WithMainWindow(DialogResult.OK,
            Sub(form)
                For Each row In {(form.RTextBox, "12", True), (form.NTextBox, "345", True), (form.RTextBox, "13", False)}
                    ' Auto calibration starts on, so the first two rows leave it and the third
                    ' turns it off before typing.
                    If Not row.Item3 Then form.AutoCALToolStripMenuItem.PerformClick()
                    ' Clearing register 7 first means bit 0x2 can only come from a CAL write
                    ' caused by this entry.
                    Hold(7, 0)
                    TypeIn(form, row.Item1, row.Item2)
                    Assert.Equal(row.Item3, (Held(7) And 2) = 2)
                Next
                ' R 13 was still written with auto calibration off. N 345 = 0x159 is split as 0x01
                ' in register 5 and 0x59 in register 6.
                Assert.Equal(13, Held(4))
                Assert.Equal(345, Held(5) * 256 + Held(6))
            End Sub)
    End Sub

    <Fact>
    Public Sub FrequenciesFollowTheEntriesAndOutOfRangeIsRed()
        WithMainWindow(DialogResult.OK,
            Sub(form)
                ' Fref, Fpfd, Fvco, Frf and Fcal as shown; "!" marks red bold.
                Dim shown = Function() String.Join(" ", {form.RefTextBox, form.FpfdTextBox, form.VCOTextBox, form.RFTextBox, form.FabsTextBox}.Select(Function(b) b.Text & If(b.ForeColor = Color.Red And b.Font.Bold, "!", "")))
                ValidPlan(form)
                Assert.Equal("100.000 10.0000 3000.000 1500.000 833.3333", shown())
                TypeIn(form, form.NTextBox, "400")
                ' Fvco 10 × 400 = 4000 is out of range. Frf halves it, and Fcal, which depends
                ' only on Fpfd and BD, stays.
                Assert.Equal("100.000 10.0000 4000.000! 2000.000 833.3333", shown())
                TypeIn(form, form.RTextBox, "1023")
                ' Fpfd 100/1023 = 0.0977517 MHz shows as 97.7517, followed by Fvco 39.101 and Frf
                ' 19.550, and Fcal is 97.7517/12 = 8.1460.
                Assert.Equal("100.000 97.7517! 39.101! 19.550! 8.1460", shown())
                TypeIn(form, form.RefTextBox, "5")
                form.BDBox.SelectedIndex = 0
                TypeIn(form, form.RTextBox, "1")
                TypeIn(form, form.NTextBox, "600")
                ' BD index 0 divides by 8, so 5/8 shows 625.0000. Fref 5 is red though the plan
                ' built from it is in range.
                Assert.Equal("5.000! 5.0000 3000.000 1500.000 625.0000", shown())
                TypeIn(form, form.RefTextBox, "10")
                Assert.Equal("10.000 10.0000 6000.000! 3000.000 1.2500!", shown())
            End Sub)
    End Sub

    <Fact>
    Public Sub RefreshStatusShowsTheStatusRegisterAndStatIsStatusAndMask()
        WithMainWindow(DialogResult.OK,
            Sub(form)
                Try
                    Environment.SetEnvironmentVariable("DC590_REG0", "0x3B")
                    Held(0)
                    form.RefreshStatButton.PerformClick()
                    Assert.Equal("False True True True True True", String.Join(" ", {form.LOCKBox, form.UNLOCKBox, form.THIBox, form.TLOBox, form.ALCHIBox, form.ALCLOBox}.Select(Function(b) b.Checked)))
                    Dim stat As String = ""
                    For Each box In {form.x0Box, form.x1Box, form.x2Box, form.x3Box, form.x4Box, form.x5Box}
                        box.Checked = True
                        stat &= form.StatBox.Text
                        box.Checked = False
                    Next
                    ' Each mask bit alone picks one bit of 0x3B, binary 111011, read from bit 0
                    ' up: 1, 1, 0, 1, 1, 1.
                    Assert.Equal("110111", stat)
                Finally
                    Environment.SetEnvironmentVariable("DC590_REG0", Nothing)
                    Held(0)
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub ReadAllShowsThePartAndWriteAllWritesTheBoxes()
        WithMainWindow(DialogResult.OK,
            Sub(form)
                Hold(8, &H18)
                form.RdAllSysButton.PerformClick()
                ' 0x18 holds 3 in the RFO field, bits 4 and 3, so Read All sets RFOBox to 3.
                Assert.Equal("3", form.RFOBox.Text)
                Hold(8, 0)
                form.WrAllSysButton.PerformClick()
                Assert.Equal(&H18, Held(8) And &H18)
                ' Set with communication off, the focus moving from group to group, then written.
                form.DisableToolStripMenuItem.PerformClick()
                form.CPINVBox.Focus() : form.CPINVBox.Checked = True
                form.PDOUTBox.Focus() : form.PDOUTBox.Checked = True
                form.FILTBox.Focus() : form.FILTBox.SelectedIndex = 1
                form.EnableToolStripMenuItem.PerformClick()
                form.WrAllSysButton.Focus() : form.WrAllSysButton.PerformClick()
                ' Write All sends all three: CPINV as 0x10 in register 10, PDOUT as 0x10 in
                ' register 2, and FILT 1 as 0x20 in register 8.
                Assert.Equal({&H10, &H20, &H10}, {Held(2) And &H10, Held(8) And &H20, Held(10) And &H10})
                ' Choosing the tab again reads the part.
                Hold(2, 0)
                form.MainTabControl.SelectedTab = form.RegisterTabPage
                form.MainTabControl.SelectedTab = form.SystemTabPage
                ' The board's register 2 was cleared, so PDOUT reads back unchecked only if the
                ' tab switch read the part.
                Assert.False(form.PDOUTBox.Checked)
            End Sub)
    End Sub

End Class
