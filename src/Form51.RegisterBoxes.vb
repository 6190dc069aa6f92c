' Mirrors a block of twenty byte registers held in Regs6951 onto the form, as one text box per
' register and eight coloured bit boxes per register, and moves values between those boxes and the
' part. initVars must run first, because it fills the control lists in index order so that a
' register number, or 8 * register + bit, indexes the right box. Reads flow from Regs6951 through
' updateRegBox into the text boxes and then into updateBitBox. Writes flow from the text boxes
' through toDec and a 0 to 255 clamp into Regs6951.regs, followed by writeRegs and a redisplay.
' Bit-box clicks toggle one bit in Regs6951.regs and redisplay that register, and the shared
' helpers parse, clamp and round numbers for the reference-frequency box.
Partial Public Class Form51
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One-time setup. The control lists built here are indexed by number everywhere else, so each
    ''' Add order below is the index mapping. The combo-box filling further down relies on MDBoxes,
    ''' MDsgnBoxes, MCBoxes and FoutDsgnBoxes already holding their five entries.
    ''' </summary>
    Private Sub initVars()
        hexView = True
        hiddenHexView = True
        isBode = False
        NBoxPress = False
        RBoxPress = False
        isPicRAO = False

        ' Starts with NoRAOLineShape visible and RAOLineShape hidden, matching isPicRAO = False
        ' above.
        RAOLineShape.Hide()
        NoRAOLineShape.Show()

        ' The constant settings are initialised before the variable ones, and the variable ones
        ' also take dC.
        initConstSettings(settings)
        initVarSettings(settings, dC)

        ' Twenty register boxes, so regBoxes(n) is the box for register n, with n running from 0
        ' to 19 (hex 00 to 13).
        With regBoxes
            .Add(TBR0)
            .Add(TBR1)
            .Add(TBR2)
            .Add(TBR3)
            .Add(TBR4)
            .Add(TBR5)
            .Add(TBR6)
            .Add(TBR7)
            .Add(TBR8)
            .Add(TBR9)
            .Add(TBRA)
            .Add(TBRB)
            .Add(TBRC)
            .Add(TBRD)
            .Add(TBRE)
            .Add(TBRF)
            .Add(TBR10)
            .Add(TBR11)
            .Add(TBR12)
            .Add(TBR13)
        End With

        ' Eight boxes per register, bit 0 first, with registers in ascending order, so bitBoxes(8
        ' * reg + bit) is the box for that bit. For example, BB0A3 lands at index 8 * 10 + 3 = 83.
        ' There are 160 entries in total.
        With bitBoxes
            .Add(BB000)
            .Add(BB001)
            .Add(BB002)
            .Add(BB003)
            .Add(BB004)
            .Add(BB005)
            .Add(BB006)
            .Add(BB007)
            .Add(BB010)
            .Add(BB011)
            .Add(BB012)
            .Add(BB013)
            .Add(BB014)
            .Add(BB015)
            .Add(BB016)
            .Add(BB017)
            .Add(BB020)
            .Add(BB021)
            .Add(BB022)
            .Add(BB023)
            .Add(BB024)
            .Add(BB025)
            .Add(BB026)
            .Add(BB027)
            .Add(BB030)
            .Add(BB031)
            .Add(BB032)
            .Add(BB033)
            .Add(BB034)
            .Add(BB035)
            .Add(BB036)
            .Add(BB037)
            .Add(BB040)
            .Add(BB041)
            .Add(BB042)
            .Add(BB043)
            .Add(BB044)
            .Add(BB045)
            .Add(BB046)
            .Add(BB047)
            .Add(BB050)
            .Add(BB051)
            .Add(BB052)
            .Add(BB053)
            .Add(BB054)
            .Add(BB055)
            .Add(BB056)
            .Add(BB057)
            .Add(BB060)
            .Add(BB061)
            .Add(BB062)
            .Add(BB063)
            .Add(BB064)
            .Add(BB065)
            .Add(BB066)
            .Add(BB067)
            .Add(BB070)
            .Add(BB071)
            .Add(BB072)
            .Add(BB073)
            .Add(BB074)
            .Add(BB075)
            .Add(BB076)
            .Add(BB077)
            .Add(BB080)
            .Add(BB081)
            .Add(BB082)
            .Add(BB083)
            .Add(BB084)
            .Add(BB085)
            .Add(BB086)
            .Add(BB087)
            .Add(BB090)
            .Add(BB091)
            .Add(BB092)
            .Add(BB093)
            .Add(BB094)
            .Add(BB095)
            .Add(BB096)
            .Add(BB097)
            .Add(BB0A0)
            .Add(BB0A1)
            .Add(BB0A2)
            .Add(BB0A3)
            .Add(BB0A4)
            .Add(BB0A5)
            .Add(BB0A6)
            .Add(BB0A7)
            .Add(BB0B0)
            .Add(BB0B1)
            .Add(BB0B2)
            .Add(BB0B3)
            .Add(BB0B4)
            .Add(BB0B5)
            .Add(BB0B6)
            .Add(BB0B7)
            .Add(BB0C0)
            .Add(BB0C1)
            .Add(BB0C2)
            .Add(BB0C3)
            .Add(BB0C4)
            .Add(BB0C5)
            .Add(BB0C6)
            .Add(BB0C7)
            .Add(BB0D0)
            .Add(BB0D1)
            .Add(BB0D2)
            .Add(BB0D3)
            .Add(BB0D4)
            .Add(BB0D5)
            .Add(BB0D6)
            .Add(BB0D7)
            .Add(BB0E0)
            .Add(BB0E1)
            .Add(BB0E2)
            .Add(BB0E3)
            .Add(BB0E4)
            .Add(BB0E5)
            .Add(BB0E6)
            .Add(BB0E7)
            .Add(BB0F0)
            .Add(BB0F1)
            .Add(BB0F2)
            .Add(BB0F3)
            .Add(BB0F4)
            .Add(BB0F5)
            .Add(BB0F6)
            .Add(BB0F7)
            .Add(BB100)
            .Add(BB101)
            .Add(BB102)
            .Add(BB103)
            .Add(BB104)
            .Add(BB105)
            .Add(BB106)
            .Add(BB107)
            .Add(BB110)
            .Add(BB111)
            .Add(BB112)
            .Add(BB113)
            .Add(BB114)
            .Add(BB115)
            .Add(BB116)
            .Add(BB117)
            .Add(BB120)
            .Add(BB121)
            .Add(BB122)
            .Add(BB123)
            .Add(BB124)
            .Add(BB125)
            .Add(BB126)
            .Add(BB127)
            .Add(BB130)
            .Add(BB131)
            .Add(BB132)
            .Add(BB133)
            .Add(BB134)
            .Add(BB135)
            .Add(BB136)
            .Add(BB137)
        End With

        With xBoxes
            .Add(x0Box)
            .Add(x1Box)
            .Add(x2Box)
            .Add(x3Box)
            .Add(x4Box)
            .Add(x5Box)
            .Add(x6Box)
            .Add(x7Box)
        End With

        With statBoxes
            .Add(stat0Box)
            .Add(stat1Box)
            .Add(stat2Box)
            .Add(stat3Box)
            .Add(stat4Box)
            .Add(stat5Box)
            .Add(stat6Box)
        End With

        ' Each of these per-channel lists holds five controls in channel order 0 to 4, which the
        ' For n = 0 To 4 loop below and other callers index directly.
        With SyncEnBoxes
            .Add(SYNCEN0Box)
            .Add(SYNCEN1Box)
            .Add(SYNCEN2Box)
            .Add(SYNCEN3Box)
            .Add(SYNCEN4Box)
        End With

        With OINVBoxes
            .Add(OINV0Box)
            .Add(OINV1Box)
            .Add(OINV2Box)
            .Add(OINV3Box)
            .Add(OINV4Box)
        End With

        With MUTEBoxes
            .Add(MUTE0Box)
            .Add(MUTE1Box)
            .Add(MUTE2Box)
            .Add(MUTE3Box)
            .Add(MUTE4Box)
        End With

        With DELBoxes
            .Add(DEL0Box)
            .Add(DEL1Box)
            .Add(DEL2Box)
            .Add(DEL3Box)
            .Add(DEL4Box)
        End With

        With MDBoxes
            .Add(MD0Box)
            .Add(MD1Box)
            .Add(MD2Box)
            .Add(MD3Box)
            .Add(MD4Box)
        End With

        With MCBoxes
            .Add(MC0Box)
            .Add(MC1Box)
            .Add(MC2Box)
            .Add(MC3Box)
            .Add(MC4Box)
        End With

        With FoutBoxes
            .Add(OUT0TextBox)
            .Add(OUT1TextBox)
            .Add(OUT2TextBox)
            .Add(OUT3TextBox)
            .Add(OUT4TextBox)
        End With

        With FoutDsgnBoxes
            .Add(F0DsgnBox)
            .Add(F1DsgnBox)
            .Add(F2DsgnBox)
            .Add(F3DsgnBox)
            .Add(F4DsgnBox)
        End With

        With SyncDsgnBoxes
            .Add(Sync0DsgnBox)
            .Add(Sync1DsgnBox)
            .Add(Sync2DsgnBox)
            .Add(Sync3DsgnBox)
            .Add(Sync4DsgnBox)
        End With

        With DlyTargDsgnBoxes
            .Add(DlyTarg0DsgnBox)
            .Add(DlyTarg1DsgnBox)
            .Add(DlyTarg2DsgnBox)
            .Add(DlyTarg3DsgnBox)
            .Add(DlyTarg4DsgnBox)
        End With

        With DlyTargUnitBoxes
            .Add(DlyTargUnit0Box)
            .Add(DlyTargUnit1Box)
            .Add(DlyTargUnit2Box)
            .Add(DlyTargUnit3Box)
            .Add(DlyTargUnit4Box)
        End With

        With MDsgnBoxes
            .Add(M0DsgnBox)
            .Add(M1DsgnBox)
            .Add(M2DsgnBox)
            .Add(M3DsgnBox)
            .Add(M4DsgnBox)
        End With

        With MDsgnLockBoxes
            .Add(M0DsgnLockBox)
            .Add(M1DsgnLockBox)
            .Add(M2DsgnLockBox)
            .Add(M3DsgnLockBox)
            .Add(M4DsgnLockBox)
        End With

        With DLYDsgnBoxes
            .Add(DLY0DsgnBox)
            .Add(DLY1DsgnBox)
            .Add(DLY2DsgnBox)
            .Add(DLY3DsgnBox)
            .Add(DLY4DsgnBox)
        End With

        With SyncEnDsgnBoxes
            .Add(SYNCEN0DsgnBox)
            .Add(SYNCEN1DsgnBox)
            .Add(SYNCEN2DsgnBox)
            .Add(SYNCEN3DsgnBox)
            .Add(SYNCEN4DsgnBox)
        End With

        With OINVDsgnBoxes
            .Add(OINV0DsgnBox)
            .Add(OINV1DsgnBox)
            .Add(OINV2DsgnBox)
            .Add(OINV3DsgnBox)
            .Add(OINV4DsgnBox)
        End With

        With FoutCalcBoxes
            .Add(Fout0CalcBox)
            .Add(Fout1CalcBox)
            .Add(Fout2CalcBox)
            .Add(Fout3CalcBox)
            .Add(Fout4CalcBox)
        End With

        ' Removes HiddenTabPage from the tab control, so it is not shown among the visible tabs.
        MainTabControl.TabPages.Remove(HiddenTabPage)

        With partMenuBoxes
            .Add(ToolStripPart51)
            .Add(ToolStripPart511)
        End With

        With DC590MenuBoxes
            .Add(DC590MenuItem0)
            .Add(DC590MenuItem1)
            .Add(DC590MenuItem2)
            .Add(DC590MenuItem3)
        End With

        With filterTypeButtons
            .Add(FilterType1Button)
            .Add(FilterType2Button)
            .Add(FilterType3Button)
        End With

        ' Loads each combo box from the matching dC list. Clearing first keeps a repeated call
        ' from doubling the entries.
        With dC
            LKWINBox.Items.Clear()
            LKWINBox.Items.AddRange(.LKWINList)
            LKWINDsgnBox.Items.Clear()
            LKWINDsgnBox.Items.AddRange(.LKWINList)
            LKCTBox.Items.Clear()
            LKCTBox.Items.AddRange(.LKCTList)
            CPBox.Items.Clear()
            CPBox.Items.AddRange(.CPList)
            IcpDsgnBox.Items.Clear()
            IcpDsgnBox.Items.AddRange(.CPList)
            BDBox.Items.Clear()
            BDBox.Items.AddRange(.BDList)
            BDsgnBox.Items.Clear()
            BDsgnBox.Items.AddRange(.BDList)
            Dim n As Integer
            For n = 0 To 4
                MDBoxes(n).Items.Clear()
                MDBoxes(n).Items.AddRange(.MDList)
                MDsgnBoxes(n).Items.Clear()
                MDsgnBoxes(n).Items.AddRange(.MDList)
                ' The design-side MD boxes get one extra trailing entry, "PwrDwn", after the dC
                ' list, so their last index is one past the end of MDList.
                MDsgnBoxes(n).Items.Add("PwrDwn")
                MCBoxes(n).Items.Clear()
                MCBoxes(n).Items.AddRange(.MCListLng)
                With FoutDsgnBoxes(n)
                    ' Only item 0 of each FoutDsgnBox is passed through justifyStr, using that
                    ' box's font and drop-down width with the flag False.
                    .Items(0) = justifyStr(.Items(0), .Font, .DropDownWidth, False)
                End With
            Next
            ' Every item of SyncMDDsgnBox, and below of DelMdDsgnBox, is rewritten in place
            ' through justifyStr with the flag True, sized to the box's own font and drop-down
            ' width.
            With SyncMDDsgnBox
                For n = 0 To .Items.Count - 1
                    .Items(n) = justifyStr(.Items(n), .Font, .DropDownWidth, True)
                Next
            End With
            With DelMdDsgnBox
                For n = 0 To .Items.Count - 1
                    .Items(n) = justifyStr(.Items(n), .Font, .DropDownWidth, True)
                Next
            End With
            ' PBox and PDsgnBox receive every PDList entry except the last one. RemoveAt(Length -
            ' 1) drops the final item right after AddRange.
            PBox.Items.Clear()
            PBox.Items.AddRange(.PDList)
            PBox.Items.RemoveAt(.PDList.Length - 1)
            PDsgnBox.Items.Clear()
            PDsgnBox.Items.AddRange(.PDList)
            PDsgnBox.Items.RemoveAt(.PDList.Length - 1)
        End With

        updateRecBWMenu()
        updateEnAlertsMenu()

        ' Page margins are in hundredths of an inch, so this gives a half-inch left margin and
        ' quarter-inch margins elsewhere, in landscape.
        PrintDocument1.DefaultPageSettings.Margins.Left = 50
        PrintDocument1.DefaultPageSettings.Margins.Right = 25
        PrintDocument1.DefaultPageSettings.Margins.Top = 25
        PrintDocument1.DefaultPageSettings.Margins.Bottom = 25
        PrintDocument1.DefaultPageSettings.Landscape = True
        ' PrintForm1 is given PrintDocument1's printer settings, and then the same margins and
        ' orientation.
        PrintForm1.PrinterSettings = PrintDocument1.PrinterSettings
        PrintForm1.PrinterSettings.DefaultPageSettings.Margins = PrintDocument1.DefaultPageSettings.Margins
        PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = PrintDocument1.DefaultPageSettings.Landscape

        ' Both file dialogs open in the "Set Files" folder under the application's startup path.
        SaveFileDialog1.InitialDirectory = System.Windows.Forms.Application.StartupPath & "\Set Files"
        OpenFileDialog1.InitialDirectory = System.Windows.Forms.Application.StartupPath & "\Set Files"

    End Sub

    Private Sub initToolTips()

        ' Switching Active off and then on leaves ToolTip1 active.
        With ToolTip1
            .Active = False
            .Active = True
        End With

    End Sub


    ''' <summary>
    ''' Shows registers startReg through stopReg. When readPart is True it first reads that range
    ''' from the part and records the result in status. Otherwise it only redraws from the values
    ''' already held in Regs6951.regs.
    ''' </summary>
    Private Sub updateRegBox(ByVal startReg As Byte, ByVal stopReg As Byte, ByVal readPart As Boolean)
        With Regs6951
            If readPart Then
                status = .readRegs(startReg, stopReg)
            End If
            updateCommBox()
            Dim n As Byte
            For n = startReg To stopReg
                .AutoRead = False
                ' regs(n) is shown as plain hex with no prefix, or as decimal, depending on
                ' HexButton. toDec accepts both forms back when writing.
                Dim readval As Integer = .regs(n)
                If HexButton.Checked Then
                    regBoxes(n).Text = Hex(readval)
                Else
                    regBoxes(n).Text = Format(readval)
                End If
                ' Bit colours are refreshed for every register, but only register 10 also gets its
                ' bit 6 and bit 7 captions replaced, using the current RAO value.
                updateBitBox(n, readval)
                If n = 10 Then
                    updateRAOBitBoxText(n, .RAO)
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Parses each register box in the range, stores the values in Regs6951.regs, writes the whole
    ''' range with one writeRegs call and then redraws the boxes from the stored values.
    ''' </summary>
    Private Sub writeFromRegBox(ByVal startReg As Byte, ByVal stopReg As Byte)
        With Regs6951
            Dim n As Byte
            For n = startReg To stopReg
                .AutoWrite = False
                Dim wrval As Integer
                If HexButton.Checked Then
                    ' Hex mode parses bare hex, and decimal mode parses with Val. A leading h, x,
                    ' &h, 0x or similar prefix forces hex in either mode.
                    wrval = toDec(regBoxes(n).Text)
                Else
                    wrval = toDec(regBoxes(n).Text, False)
                End If
                ' Clamps to one byte. toDec turns negative results into Int32.MaxValue, so decimal
                ' "-5" becomes 255 here, and hex "1FF" (511) also becomes 255.
                If wrval > 255 Then
                    wrval = 255
                ElseIf wrval < 0 Then
                    wrval = 0
                End If
                .regs(n) = wrval
            Next
            status = .writeRegs(startReg, stopReg)
            updateCommBox()
            ' The redraw uses readPart False, so the text is normalised to the stored value. For
            ' example, "0x1ff" typed in hex mode is shown again as "FF".
            updateRegBox(startReg, stopReg, False)
        End With
    End Sub
    ''' <summary>
    ''' Replaces the captions of bits 6 and 7 of register reg with entries from dC's lists, selected
    ''' by RAO. For reg 10 these are bitBoxes 86 and 87.
    ''' </summary>
    Private Sub updateRAOBitBoxText(ByVal reg As Byte, ByVal RAO As Byte)
        Dim n As Integer = 8 * reg + 6
        bitBoxes(n).Text = dC.REG0ABIT6List(RAO)
        n = 8 * reg + 7
        bitBoxes(n).Text = dC.REG0ABIT7List(RAO)
    End Sub

    ''' <summary>
    ''' Colours the eight bit boxes of register reg from byteVal: Ivory for a 1 bit and BurlyWood
    ''' for a 0 bit, with black text in both cases.
    ''' </summary>
    Private Sub updateBitBox(ByVal reg As Byte, ByVal byteVal As Byte)
        Dim bitBoxN As Integer
        Dim IvoryColor As New Color
        Dim BurlyWoodColor As New Color
        Dim BlackColor As New Color

        IvoryColor = Color.Ivory
        BurlyWoodColor = Color.BurlyWood
        BlackColor = Color.Black

        Dim n As Byte
        Dim tb As Byte
        Dim mask As Byte = 1
        ' Tests the lowest bit and then shifts byteVal right, so n walks from bit 0 to bit 7. For
        ' example, 0x05 lights bits 0 and 2.
        For n = 0 To 7
            bitBoxN = 8 * reg + n
            tb = byteVal And mask
            With bitBoxes(bitBoxN)
                If tb = 1 Then
                    .BackColor = IvoryColor
                Else
                    .BackColor = BurlyWoodColor
                End If
                .ForeColor = BlackColor
            End With
            byteVal = byteVal >> 1
        Next
    End Sub
    Private Sub RdAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdAllButton.Click
        updateAllRegBoxes(True)
        RdButtonStatusText()
    End Sub
    ''' <summary>
    ''' Refreshes all twenty registers. The optional read is done once for the full range 0 to 19,
    ''' so the redraw after it uses readPart False rather than reading again.
    ''' </summary>
    Public Sub updateAllRegBoxes(ByVal readPart As Boolean)
        If readPart Then
            Regs6951.readRegs(0, 19, False, True, False)
            updateCommBox()
        End If
        ' The part box is refreshed before the register boxes are redrawn.
        updatePartBox(False)
        updateRegBox(0, 19, False)
    End Sub

    ''' <summary>
    ''' Only registers 1 through 18 are written from their boxes. Registers 0 and 19 are left out of
    ''' the write.
    ''' </summary>
    Private Sub WrAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WrAllButton.Click
        writeFromRegBox(1, 18)
        WrButtonStatusText()
    End Sub

    ''' <summary>
    ''' HexButton and DecButton are a pair, and each fires CheckedChanged when it is checked and
    ''' when it is unchecked. Each handler acts only for the button that has just become checked and
    ''' only when hexView actually changes, so the twenty boxes are redrawn once per switch.
    ''' </summary>
    Private Sub HexButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HexButton.CheckedChanged
        If SuspendEvents Then
            Exit Sub
        End If
        If HexButton.Checked And Not HexButton.Checked = hexView Then
            hexView = HexButton.Checked
            updateRegBox(0, 19, False)
        End If
    End Sub

    Private Sub DecButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecButton.CheckedChanged
        If SuspendEvents Then
            Exit Sub
        End If
        ' For DecButton, the switch is real when hexView is still True while Dec is checked, and
        ' hexView then becomes False.
        If DecButton.Checked And DecButton.Checked = hexView Then
            hexView = Not DecButton.Checked
            updateRegBox(0, 19, False)
        End If
    End Sub

    ''' <summary>
    ''' Toggles one bit in Regs6951.regs when a bit box named in the Handles clause is clicked, then
    ''' redraws that register. The register and bit are taken from the box's name.
    ''' </summary>
    Private Sub BBBoxClick(ByVal sender As Object, ByVal e As EventArgs) Handles _
    BB0B1.Click, BB0B3.Click, BB0B2.Click, BB0B0.Click, BB077.Click, BB076.Click, BB075.Click, BB074.Click, BB073.Click, BB072.Click, BB071.Click, BB067.Click, BB066.Click, BB065.Click, BB064.Click, BB063.Click, BB062.Click, BB061.Click, BB060.Click, BB057.Click, BB056.Click, BB055.Click, BB054.Click, BB053.Click, BB052.Click, BB051.Click, BB040.Click, BB041.Click, BB042.Click, BB043.Click, BB044.Click, BB045.Click, BB046.Click, BB047.Click, BB037.Click, BB036.Click, BB035.Click, BB034.Click, BB033.Click, BB032.Click, BB0B6.Click, BB0B7.Click, BB0B4.Click, BB0B5.Click, BB0A6.Click, BB0A7.Click, BB0A4.Click, BB0A5.Click, BB0A2.Click, BB0A3.Click, BB0A0.Click, BB0A1.Click, BB096.Click, BB097.Click, BB094.Click, BB095.Click, BB092.Click, BB093.Click, BB090.Click, BB091.Click, BB086.Click, BB087.Click, BB084.Click, BB085.Click, BB082.Click, BB083.Click, BB080.Click, BB081.Click, BB070.Click, BB050.Click, BB030.Click, BB031.Click, BB016.Click, BB017.Click, BB014.Click, BB015.Click, BB012.Click, BB013.Click, BB010.Click, BB011.Click, BB026.Click, BB027.Click, BB024.Click, BB025.Click, BB022.Click, BB023.Click, BB020.Click, BB021.Click, BB0D1.Click, BB0C1.Click, BB0D3.Click, BB0C3.Click, BB0D2.Click, BB0C2.Click, BB0D0.Click, BB0C0.Click, BB0D6.Click, BB0C6.Click, BB0D7.Click, BB0D4.Click, BB0C7.Click, BB0C4.Click, BB0D5.Click, BB0C5.Click, BB101.Click, BB0F1.Click, BB0E1.Click, BB103.Click, BB0F3.Click, BB0E3.Click, BB102.Click, BB0F2.Click, BB0E2.Click, BB100.Click, BB0F0.Click, BB0E0.Click, BB106.Click, BB0F6.Click, BB0E6.Click, BB107.Click, BB104.Click, BB0F7.Click, BB0F4.Click, BB0E7.Click, BB0E4.Click, BB105.Click, BB0F5.Click, BB0E5.Click, BB121.Click, BB111.Click, BB123.Click, BB113.Click, BB122.Click, BB112.Click, BB120.Click, BB110.Click, BB126.Click, BB116.Click, BB127.Click, BB124.Click, BB117.Click, BB114.Click, BB125.Click, BB115.Click
        Dim bitBox As TextBox = CType(sender, TextBox)
        Dim bitBoxName As String = bitBox.Name
        ' The name has the form BB + two hex digits for the register + one digit for the bit. For
        ' BB0A3, Mid(3,2) is "0A", giving register 10, and Mid(5,1) is "3", giving bit 3 and a
        ' mask of 8.
        Dim reg As Short = toDec(Mid(bitBoxName, 3, 2))
        Dim bit As Short = Val(Mid(bitBoxName, 5, 1))
        Dim mask As Byte = 1 << bit
        With Regs6951
            .AutoRead = False
            .AutoWrite = True
            Dim num As Byte = .regs(reg)
            ' Reads the current bit and flips it. For example, with register 10 holding 0x48,
            ' clicking BB0A3 sees bit 3 set and stores 0x40.
            Dim tb As Byte = (num >> (bit And 7)) And 1
            If tb = 0 Then
                .regs(reg) = num Or mask
            Else
                .regs(reg) = num And (Not mask)
            End If
            updateRegBox(reg, reg, False)
            ' After a change to bit 2 of register 3, the register 10 bit 6 and bit 7 captions are
            ' rebuilt from the current RAO value.
            If reg = 3 And bit = 2 Then
                updateRAOBitBoxText(10, .RAO)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Reads a single register from the part and redraws it. The register number comes from
    ''' characters 3 and 4 of the button name as hex, so Rd0AButton reads register 10 and Rd13Button
    ''' reads register 19.
    ''' </summary>
    Private Sub RdButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
            Rd0BButton.Click, Rd0AButton.Click, Rd09Button.Click, Rd08Button.Click, _
            Rd07Button.Click, Rd06Button.Click, Rd05Button.Click, Rd04Button.Click, _
            Rd03Button.Click, Rd02Button.Click, Rd01Button.Click, Rd00Button.Click, _
            Rd13Button.Click, Rd0DButton.Click, Rd0CButton.Click, Rd12Button.Click, _
            Rd11Button.Click, Rd10Button.Click, Rd0FButton.Click, Rd0EButton.Click
        Dim RdButton As Button = CType(sender, Button)
        Dim buttonName As String = RdButton.Name
        Dim reg As Short = CByte(Convert.ToByte(Mid(buttonName, 3, 2), 16))
        updateRegBox(reg, reg, True)
        ' Reading register 3 also refreshes the RAO-based captions of register 10. Reading
        ' register 19 refreshes the part box.
        If reg = 3 Then
            With Regs6951
                .AutoRead = False
                updateRAOBitBoxText(10, .RAO)
            End With
        End If
        If reg = 19 Then
            updatePartBox(False)
        End If
        RdButtonStatusText()
    End Sub

    ''' <summary>
    ''' Writes a single register from its box, decoding the register number from the button name the
    ''' same way as RdButton_Click. The Handles clause covers registers 1 through 18 only.
    ''' </summary>
    Private Sub WrButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
            Wr0AButton.Click, Wr09Button.Click, Wr08Button.Click, Wr07Button.Click, _
            Wr06Button.Click, Wr05Button.Click, Wr04Button.Click, Wr03Button.Click, _
            Wr02Button.Click, Wr01Button.Click, Wr0DButton.Click, Wr0CButton.Click, _
            Wr0BButton.Click, Wr12Button.Click, Wr11Button.Click, Wr10Button.Click, _
            Wr0FButton.Click, Wr0EButton.Click
        Dim WrButton As Button = CType(sender, Button)
        Dim buttonName As String = WrButton.Name
        Dim reg As Short = CByte(Convert.ToByte(Mid(buttonName, 3, 2), 16))
        writeFromRegBox(reg, reg)
        If reg = 3 Then
            With Regs6951
                .AutoRead = False
                updateRAOBitBoxText(10, .RAO)
            End With
        End If
        WrButtonStatusText()
    End Sub


    ''' <summary>
    ''' The status text depends only on Regs6951.EnComm, not on the outcome of the write, and
    ''' RdButtonStatusText below does the same for reads.
    ''' </summary>
    Private Sub WrButtonStatusText()
        Dim statusText As String
        If Regs6951.EnComm Then
            statusText = "Values Written to Part..."
        Else
            statusText = "Values not written to Part.  Communication Disabled..."
        End If
        ToolStripStatusText.Text = statusText
    End Sub

    Private Sub RdButtonStatusText()
        Dim statusText As String
        If Regs6951.EnComm Then
            statusText = "Part Read.  Values Updated..."
        Else
            statusText = "Part not Read.  Communication Disabled..."
        End If
        ToolStripStatusText.Text = statusText
    End Sub


    ''' <summary>
    ''' Converts hex or decimal text to an Integer, defaulting to hex. Parse failures give 0, and
    ''' negative results give Int32.MaxValue. hexval is ByRef, so the caller's variable receives the
    ''' trimmed string with any prefix removed.
    ''' </summary>
    Private Function toDec(ByRef hexval As String, Optional ByVal isHex As Boolean = True) As Integer
        hexval = Trim(hexval)
        Dim inputType As String
        Dim length As Short = CShort(Len(hexval))
        ' Prefix detection only runs on text longer than one character, so a single "x" stays as
        ' it is and fails the hex parse, giving 0.
        If length > 1 Then
            inputType = Microsoft.VisualBasic.Left(hexval, 1)
            If inputType = "h" Or inputType = "x" Or inputType = "X" Then
                length -= CShort(1)
                hexval = Microsoft.VisualBasic.Right(hexval, length)
                isHex = True
            Else
                inputType = Microsoft.VisualBasic.Left(hexval, 2)
                ' The two-character prefixes &h, &x, &X, 0x and 0X force hex even when isHex is
                ' False, as do the one-character prefixes h, x and X checked above.
                If inputType = "&h" Or inputType = "&x" Or inputType = "&X" Or inputType = "0x" Or inputType = "0X" Then
                    length -= CShort(2)
                    hexval = Microsoft.VisualBasic.Right(hexval, length)
                    isHex = True
                End If
            End If
        End If
        Dim n As Integer
        Try
            If isHex Then
                ' Only the last eight hex digits are kept, so "123456789" is parsed as "23456789".
                ' "FFFFFFFF" parses to -1 and then becomes Int32.MaxValue below.
                If length > 8 Then
                    hexval = Microsoft.VisualBasic.Right(hexval, 8)
                End If
                n = Convert.ToInt32(hexval, 16)
            Else
                ' Val reads the leading number and ignores any trailing text, and Floor drops the
                ' fraction, so "12.7V" gives 12 and "-0.5" gives -1.
                Dim r As Double = Val(hexval)
                n = CType(Math.Floor(r), Integer)
            End If
        Catch ex As Exception
            n = 0
        End Try
        ' An Integer can never exceed Int32.MaxValue, so only negative values reach this branch.
        If n > Int32.MaxValue Or n < 0 Then
            n = Int32.MaxValue
        End If
        toDec = n
    End Function

    ''' <summary>
    ''' parseInt and parseDbl use VB's CType conversion and return 0 when it throws, for example on
    ''' empty or non-numeric text.
    ''' </summary>
    Public Function parseInt(ByRef instr As String) As Integer
        Try
            parseInt = CType(instr, Integer)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function parseDbl(ByRef instr As String) As Double
        Try
            parseDbl = CType(instr, Double)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function parseDec(ByRef instr As String) As Decimal
        Try
            parseDec = CType(instr, Decimal)
        Catch ex As Exception
            ' Nothing converts to 0D for a Decimal return value, so a failed conversion gives
            ' zero.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Parses txt as a Double, uses 0 if the parse fails, and then clamps the result to the range
    ''' lowVal to highVal. With lowVal = 1, the text "abc" returns 1.
    ''' </summary>
    Public Function parseTextLimit(ByRef txt As String, ByVal lowVal As Double, ByVal highVal As Double) As Double
        Dim val As Double

        If Not Double.TryParse(Trim(txt), val) Then
            val = 0
        End If

        If val < lowVal Then
            Return lowVal
        ElseIf val > highVal Then
            Return highVal
        Else
            Return val
        End If

    End Function

    ''' <summary>
    ''' The parameters and return value are untyped, so the comparisons are late-bound and the
    ''' result keeps the type of whichever argument is returned.
    ''' </summary>
    Public Function limit(ByVal number, ByVal lowVal, ByVal highVal)
        If number < lowVal Then
            Return lowVal
        ElseIf number > highVal Then
            Return highVal
        Else
            Return number
        End If
    End Function

    ''' <summary>
    ''' Rounds number and formats it as text. With fracRound True, displayDigits is the number of
    ''' decimal places. With fracRound False, displayDigits counts the total digits shown, and the
    ''' decimal places are whatever the integer part leaves over. When returnNum is True, the
    ''' rounded value is written back through the ByRef parameter.
    ''' </summary>
    Public Function stringRound(ByRef number As Decimal, ByVal displayDigits As Short, Optional ByVal fracRound As Boolean = True, _
                                Optional ByVal returnNum As Boolean = True, Optional ByVal commas As Boolean = False) As String
        Dim outDigits As Short
        Dim formatStr As String
        If fracRound Then
            outDigits = displayDigits
        Else
            ' Values below 10, including 0 and fractions, are treated as having one integer digit.
            ' So 7.891 with displayDigits 4 keeps three decimals and gives "7.891".
            Dim absNum As Double = Convert.ToDouble(Math.Abs(number))
            Dim digits As Short
            If absNum < 10 Then
                digits = 0
                outDigits = CShort(displayDigits - 1)
            Else
                ' Counts the integer digits. For example, 123.456 with displayDigits 5 has 3
                ' digits, leaving 2 decimals, which gives "123.46". At 5 digits or more, no
                ' decimals are kept.
                digits = CShort(Math.Floor(Math.Log10(absNum) + 1.0))
                If digits >= displayDigits Then
                    outDigits = 0
                Else
                    outDigits = CShort(displayDigits - digits)
                End If
            End If
        End If
        ' Ties round away from zero, so 2.5 becomes 3 and -2.5 becomes -3, rather than banker's
        ' rounding.
        Dim newNum = Math.Round(number, outDigits, MidpointRounding.AwayFromZero)
        If returnNum Then
            number = newNum
        End If
        If commas Then
            formatStr = "#,0"
        Else
            formatStr = "#0"
        End If
        ' The format string pads with zeros to exactly outDigits places, so 1.5 with 3 decimals
        ' shows as "1.500". The "#,0" form adds group separators.
        If outDigits > 0 Then
            formatStr &= "." & StrDup(outDigits, "0")
        End If
        stringRound = Format(newNum, formatStr)
    End Function

    ''' <summary>
    ''' Returns True when number lies strictly outside the range lowVal to highVal. Values equal to
    ''' either bound count as in range.
    ''' </summary>
    Public Function oobTest(ByVal number As Double, ByVal lowVal As Double, ByVal highVal As Double) As Boolean
        Dim val As Boolean = (number < lowVal) Or (number > highVal)
        Return val
    End Function

    ''' <summary>
    ''' Leaving the box, or pressing Enter in it, both validate the reference value and then
    ''' recompute the frequencies through updateFreqsVal.
    ''' </summary>
    Private Sub RefTextBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles RefTextBox.Leave
        If SuspendEvents Then
            Exit Sub
        End If
        updateRefTextBox()
        updateFreqsVal()
    End Sub

    Private Sub RefTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RefTextBox.KeyDown
        If SuspendEvents Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Enter Then
            updateRefTextBox()
            updateFreqsVal()
        End If
    End Sub

    ''' <summary>
    ''' When readBox is True, takes the value from the box text. When it is False, redisplays
    ''' settings.FrefSysMHz. Either way the box shows the value with 4 decimals and the value is
    ''' stored back into settings.
    ''' </summary>
    Private Sub updateRefTextBox(Optional ByVal readBox As Boolean = True)
        Dim tb As TextBox = RefTextBox
        Dim FrefSysMHz As Double
        If Not readBox Then
            FrefSysMHz = settings.FrefSysMHz
        Else
            ' Text that cannot be parsed becomes 0, which is then clamped up to 1.0. The upper
            ' bound comes from the FrefMax resource.
            FrefSysMHz = limit(parseDbl(Trim(RefTextBox.Text)), 1.0, Val(My.Resources.FrefMax))
        End If
        With RefTextBox
            .Text = stringRound(FrefSysMHz, 4)
            settings.FrefSysMHz = FrefSysMHz
        End With
        ' The clamp floor of 1.0 is separate from the FrefMin resource, so an accepted value below
        ' FrefMin is kept but shown in red bold. Any other value switches the box back to black
        ' regular text.
        If FrefSysMHz < Val(My.Resources.FrefMin) Then
            With tb
                .ForeColor = Color.Red
                .Font = New Font(.Font, FontStyle.Bold)
            End With
        Else
            With tb
                .ForeColor = Color.Black
                .Font = New Font(.Font, FontStyle.Regular)
            End With
        End If
    End Sub

End Class
