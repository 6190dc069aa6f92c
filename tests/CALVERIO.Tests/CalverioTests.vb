' Job 22, the public class CALVERIO as another program uses it, and the rules the window rests on:
' field packing, register ranges and their frames, the DC590's replies, part identification with
' the start-up outcomes, and settingsClass's calculations.
Public Class CalverioTests

    Private Shared Function Offline() As CALVERIO
        Return New CALVERIO With {.EnComm = False}
    End Function

    <Fact>
    Public Sub Job22_PublicClassDrivesTheBoard()
        Using New Board()
            Dim c As New CALVERIO With {.AutoWrite = True}
            c.MD(2) = 5
            c.CP = 6
            Assert.Equal({5, 6}, {BoardReg(13) And 15, BoardReg(7) And 7})
            SetBoardReg(8, &H4)
            c.AutoRead = True
            Assert.Equal(1, c.MUTE(2))
            Dim i As Short
            Assert.Equal({"CALVERIO", "0", "1", "STANDIN1"}, {c.searchEEpartID(c.addr590, i), CStr(i), CStr(c.count590), c.SN590})
        End Using
    End Sub

    <Fact>
    Public Sub FieldsPackIntoTheirRegisterBits()
        Dim c = Offline()
        c.RD = 63
        c.ND = 600
        Assert.Equal({&HFE, &H58}, {c.regs(5), c.regs(6)})
        c.ND = 1024
        c.CP = 8
        c.MD(5) = 1
        c.MD(2) = 16
        Assert.Equal({600, 0, 0}, {CInt(c.ND), c.CP, c.regs(13)})
        c.regs(8) = &HFF
        c.MUTE(3) = 0
        c.PD = 2
        Assert.Equal(&H57, c.regs(8))
        c.ABS20 = 7
        c.ABS43 = 2
        c.DLY(4) = &HA5
        c.MC(1) = 3
        c.OINV(1) = 1
        c.SYNCEN(1) = 1
        Assert.Equal({&H17, &HA5, &HF0}, {c.regs(&H22), c.regs(18), c.regs(11)})
        Assert.Equal({2, 7, 3, 1, 1}, {c.ABS43, c.ABS20, c.MC(1), c.OINV(1), c.SYNCEN(1)})
        c.regs(0) = &H5
        c.regs(1) = &H4
        Assert.Equal(1, c.STAT())
        c.INVSTAT = 1
        Assert.Equal(0, c.STAT())
        c.regs(2) = 1
        Assert.True(c.Calibrated)
        c.ND = 601
        Assert.False(c.Calibrated)
        c.regs(&H13) = &H1F
        c.PART = 2
        Assert.Equal(&H12, c.regs(&H13))
    End Sub

    <Fact>
    Public Sub RangesWrapAndHiddenRegistersGoOneFramePerRegister()
        Using dev As New Board(record:=True)
            Dim c As New CALVERIO
            For r As Byte = 0 To 44
                c.regs(r) = r
            Next
            dev.Answer = Function(l) If(l.Contains("R"), "0A0B0C0D".Substring(0, 2 * l.Count(Function(ch) ch = "R"c)), "")
            Assert.Equal({0, 0, 0, 0}, {c.writeRegs(18, 1), c.writeRegs(&H25, &H26), c.readRegs(18, 1), c.readRegs(&H25, &H26)})
            Assert.Equal({"xS24S12S13S00S01X", "xS4AS25XxS4CS26X", "xS25RRRRX", "xS4BRXxS4DRX"}, dev.Lines)
            Assert.Equal({&HA, &HB, &HC, &HD, &HA, &HB}, {c.regs(18), c.regs(19), c.regs(0), c.regs(1), c.regs(&H25), c.regs(&H26)})
            Assert.Equal({0, 0, 0, 0}, {c.writeRegs(20, 25), c.readRegs(&H20, 5), c.readRegs(&H26, &H25), c.writeRegs(10, 45)})
            Assert.Equal(4, dev.Lines.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ShortMissingAndRefusedRepliesLeaveTheCache()
        Dim c As New CALVERIO
        Assert.Equal({-1, -1}, {c.readRegs(0, 1, False, False), c.writeRegs(0, 1, False, False)})
        Using dev As New Board(record:=True)
            c = New CALVERIO
            c.regs(3) = 7
            Dim result As Integer
            dev.Answer = Function(l) "0A"
            Assert.StartsWith(" COM Error reading from part.", Closing(Sub() result = c.readRegs(3, 4)).Single())
            Assert.Equal(-3, result)
            dev.Answer = Function(l) Nothing
            Assert.Equal(-3, c.readRegs(3, 3, False, False))
            Assert.Equal(7, c.regs(3))
            dev.Answer = Function(l) "N"
            Assert.StartsWith(" COM Error writing to part.", Closing(Sub() result = c.writeRegs(3, 3)).Single())
            Assert.Equal(1, result)
            c.EnComm = False
            dev.Lines.Clear()
            Assert.Equal({0, 0}, {c.readRegs(0, 19), c.writeRegs(0, 19)})
            Assert.Empty(dev.Lines)
        End Using
    End Sub

    ' Four of the five start-up outcomes (the fifth, DC590 drivers missing, needs SerialPort to
    ' fail, which can't be arranged here; the board found is SystemTests' start), with the part
    ' identification that tells them apart.
    <Fact>
    Public Sub PartIdentificationAndStartOutcomes()
        Dim f As Form51 = Nothing, i As Short
        Dim start = Function() As String
                        Dim m = Closing(Sub() f = Global.CALVERIO.My.MyProject.Forms.Form51)
                        Return f.ToolStripStatusText.Text & "|" & m(0)
                    End Function
        Try
            Assert.Equal("Initialized.  DC590 not found.|A DC590 was not found.", start())
            f.Dispose()
            Using New Board("")
                Assert.StartsWith("Initialized.  DC590 found.  CALVERIO NOT found.|  A DC590 was found, but", start())
                Assert.Equal({"(unknown)", "2", "False"}, {f.Regs6951.searchEEpartID(0, i), CStr(i), CStr(f.Regs6951.PartMatchesEE(1))})
                f.Dispose()
            End Using
            Using New Board("CALVERIO-1")
                Assert.StartsWith("Initialized.  DC590 found.  CALVERIO-1 found.|A DC590 and CALVERIO-1 board were found!", start())
                With f.Regs6951
                    Assert.Equal({"CALVERIO-1", "1", "True", "False"}, {.searchEEpartID(0, i), CStr(i), CStr(.PartMatchesEE(1)), CStr(.PartMatchesEE(2))})
                    .EnComm = False
                    .EEpartIndex = 7
                    Assert.Equal("CALVERIO", .searchEEpartID(0, i))
                End With
                f.Dispose()
            End Using
            Using New Board()
                SetBoardReg(&H13, &H12)
                Assert.Contains("Part Code does not match board EEPROM.", start())
            End Using
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SettingsCalculateFrequenciesWithinDividerLimits()
        Dim s As New settingsClass
        initConstSettings(s)
        initVarSettings(s, New devConst)
        s.FrefMHz = 100
        s.R = 4
        s.N = 40
        s.P = 1
        s.Marray = {2UI, 1, 0, 15, 16}
        s.B = 3
        Assert.Equal({25D, 1000D, 400D, 100D, 200D, 400D, 0.78125D, 0D}, {s.CalcFpfdMHz, s.CalcFvcoMHz, s.CalcFpdivMHz, s.CalcFoutMHz(0), s.CalcFoutMHz(1), s.CalcFoutMHz(2), s.CalcFoutMHz(3), s.CalcFoutMHz(4)})
        Assert.Equal({25 / 24, 0}, {s.CalcFcalMHz, s.Mcount(4)})
        Dim partZero = {s.CalcKvcoMHzV, s.CalcVCOLm}
        s.PartIndex = 2
        Assert.Equal(partZero, {s.CalcKvcoMHzV, s.CalcVCOLm})
        s.PartIndex = 0
        Assert.True(s.MpoweredDown(4))
        s.MpoweredDown(4) = False
        s.MpoweredDown(3) = True
        s.RAO = 1
        Assert.Equal({10000D, 0D, 4000D}, {s.CalcFvcoMHz, s.CalcFoutMHz(3), s.CalcFoutMHz(4)})
        s.M(0) = 16
        Assert.Equal(0D, s.CalcFvcoMHz)
        s.R = 0
        Assert.Equal(0D, s.CalcFpfdMHz)
        s.B = 12
        Assert.Equal(0, s.CalcFcalMHz)
    End Sub
End Class
