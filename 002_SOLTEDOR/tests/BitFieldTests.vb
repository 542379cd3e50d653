Imports Xunit

' SOLTEDOR's register fields on the held values (AutoWrite off) and its calibration flag.
Public Class BitFieldTests

    <Fact>
    Public Sub FieldsChangeOnlyTheirOwnBits()
        Dim part As New Global.SOLTEDOR.SOLTEDOR
        ' From FF the two field writes leave 35, and LKCT, which is not written, still reads 3.
        part(9) = &HFF : part.LKWIN = 0 : part.CP = 5
        Assert.Equal({&H35, 3}, {part(9), part.LKCT})
        part(37) = &HF8 : part.IT = 7
        Assert.Equal({&HFB, 7}, {part(37), part.IT})
        part.IT = 2
        Assert.Equal({&HFE, 2}, {part(37), part.IT})
        ' 1000 = 3·256 + 232, so ND's high byte is held in register 5 and its low byte in register
        ' 6.
        part.ND = 1000
        Assert.Equal({3, 232, 1000}, {part(5), part(6), part.ND})
        ' 700 = 2·256 + 188: register 4 takes 188, and register 3 goes from &H50 to &H52, keeping
        ' the rest of its bits, so BD still reads 5.
        part(3) = &H50 : part.RD = 700
        Assert.Equal({&H52, 188, 700, 5}, {part(3), part(4), part.RD, part.BD})
    End Sub

    <Fact>
    Public Sub CalibrationHoldsUntilADividerChanges()
        Dim part As New Global.SOLTEDOR.SOLTEDOR
        part.CAL = 1 : part.ND = 0 : part.RD = 0 : part.BD = 0 : part(4) = 0
        Assert.True(part.Calibrated)
        ' CAL is set again before each change, so that change alone clears Calibrated. Register 6
        ' is ND's low byte, written directly.
        For Each change As Action In {Sub() part.ND = 1, Sub() part.RD = 1, Sub() part.BD = 1, Sub() part(6) = 9}
            part.CAL = 1 : change()
            Assert.False(part.Calibrated)
        Next
        ' Writing registers 5 to 7 returns 0 and makes Calibrated true again.
        Assert.Equal(0, part.writeRegs(5, 7, False, False))
        Assert.True(part.Calibrated)
    End Sub

End Class
