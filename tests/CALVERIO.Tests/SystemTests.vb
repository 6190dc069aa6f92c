' Jobs 1 to 9: the start with the stand-in board, the System, Registers and Hidden registers, each
' control through its own event, checked in the window's register cache and on the board.
Public Class SystemTests
    Implements IClassFixture(Of BoardWindow)
    ''' <summary>
    ''' w is kept for its Start and Status; f is the shared window.
    ''' </summary>
    Private ReadOnly w As BoardWindow, f As Form51

    Sub New(w As BoardWindow)
        Me.w = w
        f = w.Form
        ' The System tab is selected first because Job02 relies on leaving and re-entering it.
        f.MainTabControl.SelectedTab = f.SystemTabPage
    End Sub

    ' The board holds what the window's cache holds in each of these registers.
    Private Sub OnBoard(ParamArray regs() As Byte)
        ' Each given register index is compared between the window's cache and the board.
        For Each r In regs
            Assert.Equal(f.Regs6951.regs(r), BoardReg(r))
        Next
    End Sub

    Private Sub Quietly(act As Action)
        ' SuspendEvents makes handlers ignore control changes until it is set back to false.
        f.SuspendEvents = True
        act()
        f.SuspendEvents = False
    End Sub

    ' Ticks or clears each box through its event, from the other state.
    Private Sub Tick(value As Boolean, ParamArray boxes() As CheckBox)
        For Each b In boxes
            ' The box is set to the opposite state quietly, because assigning a box its current
            ' value raises no CheckedChanged and the handler would never run.
            Quietly(Sub() b.Checked = Not value)
            b.Checked = value
        Next
    End Sub

    <Fact>
    Public Sub Job01_StartFindsTheBoardAndShowsIt()
        ' Start(0)'s first message must report both devices; the status bar then lists the same.
        Assert.StartsWith("A DC590 and CALVERIO board were found!", w.Start(0))
        Assert.Equal("Initialized.  DC590 found.  CALVERIO found.", w.Status)
        Assert.Equal(" 1) CALVERIO (STANDIN1)", f.DC590MenuItem0.Text)
        Assert.False(f.DC590MenuItem1.Visible)
        ' readLineArgs loads the first command-line argument: here the runner's, the test assembly.
        Assert.Equal("Unable to open file for reading...", w.Start(1))
    End Sub

    <Fact>
    Public Sub Job02_ReadAllWriteAllAndTabEntry()
        ' After 0x1F is read in, every mute box is ticked. MUTE2 is then cleared quietly, and
        ' Write All must send 0x1F without 0x04, which is 0x1B.
        SetBoardReg(8, &H1F)
        f.RdAllSysButton.PerformClick()
        Assert.True(f.MUTEBoxes.All(Function(b) b.Checked))
        Quietly(Sub() f.MUTE2Box.Checked = False)
        f.WrAllSysButton.PerformClick()
        Assert.Equal(&H1B, BoardReg(8))
        SetBoardReg(8, 0)
        ' Leaving and re-entering the System tab rereads the board, so the register 8 value of 0
        ' clears every mute box.
        f.MainTabControl.SelectedTab = f.RegisterTabPage
        f.MainTabControl.SelectedTab = f.SystemTabPage
        Assert.False(f.MUTEBoxes.Any(Function(b) b.Checked))
    End Sub

    <Fact>
    Public Sub Job03_ReferenceAndDividersSetTheFrequencies()
        ' Index 0 is set quietly so that selecting index 2 is a real change and its handler runs.
        Quietly(Sub() f.PBox.SelectedIndex = 0)
        f.PBox.SelectedIndex = 2
        Type(f.RefTextBox, "100")
        Type(f.RTextBox, "4")
        ' 100 / 4 gives Fpfd 25.00.
        Assert.Equal("25.00", f.FpfdTextBox.Text)
        ' The arrow keys step R from 4 to 5 and N from 40 to 39. Fpfd becomes 100 / 5 = 20.00, and
        ' the VCO becomes 20 × 39 = 780.
        Type(f.RTextBox, Nothing, Keys.Up)
        Type(f.NTextBox, "40")
        Type(f.NTextBox, Nothing, Keys.Down)
        f.BDBox.SelectedIndex = 3
        Quietly(Sub() f.MD0Box.SelectedIndex = 0)
        f.MD0Box.SelectedIndex = 1
        With f.Regs6951
            Assert.Equal({5, 39, 2, 3}, {CInt(.RD), .ND, .PD, .BD})
        End With
        Assert.Equal("20.00", f.FpfdTextBox.Text)
        Assert.Equal("780.0000", f.VCOTextBox.Text)
        Assert.StartsWith("130.00", f.OUT0TextBox.Text)
        ' Registers 4, 5, 6, 8 and 9 hold the fields set above and must match on the board.
        OnBoard(4, 5, 6, 8, 9)
    End Sub

    <Fact>
    Public Sub Job04_OutputControlsSetTheirFields()
        Tick(True, f.RAOBox)
        Assert.True(f.RAOLineShape.Visible)
        Assert.False(f.NoRAOLineShape.Visible)
        ' One Tick call drives six boxes, each from cleared to ticked through its own event.
        Tick(True, f.MUTE0Box, f.OINV3Box, f.SYNCEN1Box, f.SNBox, f.SRBox, f.SSYNCBox)
        Quietly(Sub() f.MD2Box.SelectedIndex = 0)
        f.MD2Box.SelectedIndex = 3
        Type(f.DEL1Box, "17")
        With f.Regs6951
            Assert.Equal({1, 1, 1, 1, 1, 1, 1, 3, 17},
                         {CInt(.RAO), .MUTE(0), .OINV(3), .SYNCEN(1), .SN, .SR, .SSYNC, .MD(2), .DLY(1)})
        End With
        OnBoard(2, 3, 8, 10, 11, 12, 13, 15)
        ' Clearing RAO must swap the line shapes back.
        Tick(False, f.RAOBox, f.MUTE0Box, f.OINV3Box, f.SYNCEN1Box, f.SSYNCBox)
        Assert.True(f.NoRAOLineShape.Visible)
        Quietly(Sub() f.MC1Box.SelectedIndex = 0)
        f.MC1Box.SelectedIndex = 2
        Assert.Equal(2, f.Regs6951.MC(1))
        OnBoard(3, 11)
    End Sub

    <Fact>
    Public Sub Job05_ChargePumpAndLockDetect()
        ' These five charge-pump boxes are cleared before and after the test, so later tests start
        ' with those bits off.
        Dim cp = {f.CPMIDBox, f.CPRSTBox, f.CPUPBox, f.CPDNBox, f.CPWIDEBox}
        Tick(False, cp)
        Tick(True, f.CPMIDBox)
        ' Typing R re-runs the checks that raise the CPMID alert.
        Type(f.RTextBox, "3")
        Assert.True(f.ToolTipCPActive.Active)
        ' The alert pops up with CPMID's warning (Mono's ToolTip shows it in its tooltip_window).
        Dim alert As Control = GetType(ToolTip).GetField("tooltip_window", Flags).GetValue(f.ToolTipCPActive)
        Assert.StartsWith("CPMID is set", alert.Text)
        Tick(False, f.CPMIDBox)
        Type(f.RTextBox, "3")
        Assert.False(f.ToolTipCPActive.Active)
        Tick(True, cp)
        f.CPBox.SelectedIndex = 5
        f.LKWINBox.SelectedIndex = 1
        f.LKCTBox.SelectedIndex = 2
        With f.Regs6951
            Assert.Equal({1, 1, 1, 1, 1, 5, 1, 2}, {CInt(.CPMID), .CPRST, .CPUP, .CPDN, .CPWIDE, .CP, .LKWIN, .LKCT})
        End With
        OnBoard(4, 7)
        Tick(False, cp)
    End Sub

    <Fact>
    Public Sub Job06_CalibrationAlcAndPower()
        Dim boxes = {f.AUTOCALBox, f.ALCENBox, f.ALCULOKBox, f.ALCABSBox, f.ALCMONBox, f.BSTBox, f.FILTBox,
                     f.PDPLLBox, f.PDVCOBox, f.PDOUTBox, f.PDREFPKBox, f.PORBox, f.PDALLBox}
        Dim c As CALVERIO = f.Regs6951
        ' The lambda rereads every field on each call; its order matches the boxes one for one.
        Dim fields = Function() {c.AUTOCAL, c.ALCEN, c.ALCULOK, c.ALCCAL, c.ALCMON, c.BST, c.FILT, c.PDPLL, c.PDVCO, c.PDOUT, c.PDREFPK, c.POR, c.PDALL}
        Tick(True, boxes)
        Assert.True(fields().All(Function(v) v = 1))
        Assert.Equal("PwrDwn", f.OUT4TextBox.Text)
        OnBoard(2, 3)
        Tick(False, boxes)
        Assert.True(fields().All(Function(v) v = 0))
        Assert.NotEqual("PwrDwn", f.OUT4TextBox.Text)
        OnBoard(2, 3)
        ' With the board's register 2 at 0, ticking CAL sets bit 0 on the board, yet the box
        ' clears itself and the cache's CAL reads 0.
        SetBoardReg(2, 0)
        f.CALBox.Checked = True
        Assert.Equal(1, BoardReg(2) And 1)
        Assert.False(f.CALBox.Checked)
        Assert.Equal(0, f.Regs6951.CAL)
    End Sub

    <Fact>
    Public Sub Job07_StatusRegisterAndItsBoxes()
        ' 0x55 gives the alternating pattern on the status boxes. Three of them are then ticked
        ' quietly, so nothing is written until each is cleared through its event.
        SetBoardReg(0, &H55)
        SetBoardReg(1, &H84)
        f.RefreshStatButton.PerformClick()
        Quietly(Sub() f.x7Box.Checked = True)
        Quietly(Sub() f.x2Box.Checked = True)
        Quietly(Sub() f.stat0Box.Checked = True)
        Assert.Equal({True, False, True, False, True, False, True}, f.statBoxes.Select(Function(b) b.Checked))
        Assert.Equal("0", f.StatBox.Text)
        f.x7Box.Checked = False
        Assert.Equal("1", f.StatBox.Text)
        f.x2Box.Checked = False
        f.stat0Box.Checked = False
        Assert.Equal("0", f.StatBox.Text)
        ' Clearing stat0 drops bit 0 of 0x55, giving 0x54. Clearing x7 and x2 drops 0x80 and 0x04
        ' from 0x84, giving 0.
        Assert.Equal({&H54, &H0}, {BoardReg(0), BoardReg(1)})
    End Sub

    <Fact>
    Public Sub Job08_RegistersTab()
        ' 200 shows as C8 in hex mode.
        SetBoardReg(10, 200)
        f.MainTabControl.SelectedTab = f.RegisterTabPage
        f.HexButton.Checked = True
        Assert.Equal("C8", f.TBRA.Text)
        f.TBR9.Text = "1F"
        f.Wr09Button.PerformClick()
        Assert.Equal(&H1F, BoardReg(9))
        ' Switching to decimal reformats the boxes: 0x1F shows as 31.
        f.DecButton.Checked = True
        Assert.Equal({"31", "200"}, {f.TBR9.Text, f.TBRA.Text})
        SetBoardReg(10, 100)
        f.Rd0AButton.PerformClick()
        Assert.Equal("100", f.TBRA.Text)
        ' The bit button's click, raised by reflection, toggles bit 0 of register 10. 100 becomes
        ' 101 in the box and on the board.
        Raise(f.BB0A0, "OnClick", EventArgs.Empty)
        Assert.Equal({"101", "101"}, {f.TBRA.Text, CStr(BoardReg(10))})
        SetBoardReg(11, 7)
        f.RdAllButton.PerformClick()
        Assert.Equal("7", f.TBRB.Text)
        f.TBRC.Text = "9"
        f.WrAllButton.PerformClick()
        Assert.Equal(9, BoardReg(12))
        ' Hex mode is restored because the window is shared with the other tests.
        f.HexButton.Checked = True
    End Sub

    ' The Hidden tab's page and buttons are not in the window (Form51.RegisterBoxes.vb removes the page
    ' and no code joins its buttons), so this reaches the hidden registers through the window's cache.
    <Fact>
    Public Sub Job09_HiddenRegistersReadAndWriteEachAndAll()
        With f.Regs6951
            For r As Byte = &H20 To &H2C
                ' Each hidden register r gets r + 1 in the cache before all are written.
                .regs(r) = CByte(r + 1)
            Next
            Assert.Equal(0, .writeRegs(&H20, &H2C))
            SetBoardReg(&H24, &H5A)
            Assert.Equal(0, .readRegs(&H24, &H24))
            Assert.Equal(&H5A, .regs(&H24))
            ' The cached 0x24 is zeroed so the read-all must bring 0x5A back from the board.
            .regs(&H24) = 0
            Assert.Equal(0, .readRegs(&H20, &H2C))
            ' Expected: each register r holds r + 1, except 0x24 holds 0x5A. In the sequence from
            ' 0x21, that is the element i = 0x25.
            Assert.Equal(Enumerable.Range(&H21, 13).Select(Function(i) If(i = &H25, &H5A, i)), Enumerable.Range(&H20, 13).Select(Function(r) CInt(.regs(r))))
        End With
        ' Only the first and last hidden registers are compared on the board.
        OnBoard(&H20, &H2C)
    End Sub
End Class
