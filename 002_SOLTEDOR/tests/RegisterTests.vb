Imports Xunit

' SOLTEDOR's frames, reply check and board choice, seen through what the board stand-in then holds.
Public Class RegisterTests

    ''' <summary>
    ''' Formats the given registers in hex without leading zeros, so 4 shows as "4" and 0x2A as
    ''' "2A", joined by spaces.
    ''' </summary>
    Private Function Held(part As Global.SOLTEDOR.SOLTEDOR, regs As IEnumerable(Of Integer)) As String
        Return String.Join(" ", regs.Select(Function(r) Hex(part(CByte(r)))))
    End Function

    <Fact>
    Public Sub SequentialWrappingAndSingleShotFramesReachTheBoard()
        Dim part As New Global.SOLTEDOR.SOLTEDOR, back As New Global.SOLTEDOR.SOLTEDOR
        For reg As Byte = 0 To 11 : part(reg) = &H10 + reg : Next
        Assert.Equal(0, part.writeRegs(1, 10, False, False))
        part(9) = &H29 : part(10) = &H2A : part(1) = &H21 : part(2) = &H22
        ' The range 9 to 2 wraps past the end. Registers 0 and 11 still read back as 4 and 1, not
        ' part's 0x10 and 0x1B, so the board keeps its own values there.
        Assert.Equal(0, part.writeRegs(9, 2, False, False))
        part(4) = &H34 : part(5) = &H35
        Assert.Equal(0, part.writeRegs(4, 5, True, False))
        For reg As Byte = 32 To 37 : part(reg) = &H40 + reg : Next
        Assert.Equal(0, part.writeRegs(32, 37, False, False))
        Assert.Equal(0, back.readRegs(0, 11, False, False))
        Assert.Equal("4 21 22 13 34 35 16 17 18 29 2A 1", Held(back, Enumerable.Range(0, 12)))
        ' Zeroing these four first means the wrapped read from 10 to 1 must fill each of them, 11
        ' and 0 included.
        For Each reg As Byte In {10, 11, 0, 1} : back(reg) = 0 : Next
        Assert.Equal(0, back.readRegs(10, 1, True, False))
        Assert.Equal(0, back.readRegs(32, 37, False, False))
        Assert.Equal("2A 1 4 21 60 61 62 63 64 65", Held(back, {10, 11, 0, 1}.Concat(Enumerable.Range(32, 6))))
    End Sub

    <Fact>
    Public Sub AReplyOfTheWrongLengthFailsTheReadAndKeepsTheValues()
        Dim part As New Global.SOLTEDOR.SOLTEDOR
        part(1) = 7
        WithBoard(Sub()
                      part.find590()
                      Assert.Equal(-3, part.readRegs(1, 2, False, False))
                  End Sub, "DC590_CABLE=0")
        part.find590()
        Assert.Equal(7, part(1))
    End Sub

    <Fact>
    Public Sub TheChosenBoardIsKeptByItsSerialNumberWhileItIsThere()
        Dim part As New Global.SOLTEDOR.SOLTEDOR
        WithBoard(Sub()
                      Assert.True(part.find590())
                      Assert.Equal({2, 0}, {part.count590, part.addr590})
                      part.addr590 = 1
                      part.addr590 = 2
                      ' The search keeps the board chosen last, whose serial starts SIM00002, and
                      ' a read through it succeeds.
                      Assert.True(part.find590())
                      Assert.Equal("SIM00002", Left(part.SN590(part.addr590), 8))
                      Assert.Equal(0, part.readRegs(0, 11, False, False))
                  End Sub, "DC590_BOARDS=2")
        ' With the variable cleared only one board remains, so address 0 is taken again.
        Assert.True(part.find590())
        Assert.Equal({1, 0}, {part.count590, part.addr590})
        WithBoard(Sub() Assert.False(part.find590()), "DC590_BOARDS=0")
        Assert.Equal(-1, part.addr590)
        part.find590()
    End Sub

End Class
