' Links the output-channel, divider and charge-pump controls of the form to the Regs6951 register
' object, and recomputes the frequencies derived from those registers. Most controls pair a
' handler with an update routine. Every handler returns at once while SuspendEvents is set. In
' each update routine a readBox or readPart flag picks the direction, box to register or register
' to box, and a commPart or writePart flag is copied into AutoWrite or AutoRead before the
' register property is touched. Text boxes commit only on Enter, Up or Down, or on leaving after
' other keystrokes; the *BoxPress flags track those keystrokes. After a commit, updateFreqsVal
' redraws the derived values and updateCommBox or RefreshStatButton_Click runs as well.
Imports System.IO.Ports
Imports System.Threading
Imports CALVERIO.DevCon
Partial Public Class Form51
    Inherits System.Windows.Forms.Form

    'handles textbox changes for RD (crystal divider)
    Private Sub RTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RTextBox.KeyDown
        If SuspendEvents Then Exit Sub
        ' Enter, Up and Down commit the value at once; any other key only marks the box as edited,
        ' so that RTextBox_Leave commits it later.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            RBoxPress = False
            Select Case e.KeyCode
                Case Keys.Up
                    ' Up adds 1 and Down subtracts 1 from the typed value before limit is applied,
                    ' so the arrow keys step the divider without retyping.
                    updateRTextBox(True, True, 1)
                Case Keys.Down
                    updateRTextBox(True, True, -1)
                Case Else
                    updateRTextBox(True, True)
            End Select
            ' Once the register holds the new divider, the frequency readouts are redrawn and the
            ' status refresh is asked for with its third argument True.
            updateFreqsVal()
            RefreshStatButton_Click(Nothing, Nothing, True)
        Else
            RBoxPress = True
        End If
    End Sub

    Private Sub RTextBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles RTextBox.Leave
        If SuspendEvents Then Exit Sub
        ' The value is committed only if keys were typed since the last commit, so tabbing through
        ' the box writes nothing.
        If RBoxPress = True Then
            RBoxPress = False
            updateRTextBox(True, True)
            updateFreqsVal()
            RefreshStatButton_Click(Nothing, Nothing, True)
        End If
    End Sub

    ''' <summary>
    ''' readBox False copies RD from the register into the box, with commPart as AutoRead; readBox
    ''' True parses the box, writes RD with commPart as AutoWrite, and hides the charge-pump
    ''' tooltip.
    ''' </summary>
    Private Sub updateRTextBox(ByVal readBox As Boolean, ByVal commPart As Boolean, Optional ByVal KeyUpDn As Short = 0)
        'read/write the values of the crystal divider.
        Dim oldSuspend As Boolean = False
        Dim num As Integer
        With Regs6951
            If readBox = False Then
                .AutoRead = commPart
                num = .RD
                RBoxPress = False
            Else
                ' The parsed text plus the arrow step goes to limit with bounds 1 and 63 before
                ' the CByte conversion; for example, "63" with Up passes 64 to limit.
                num = CInt(Int(limit(toDec(RTextBox.Text, False) + KeyUpDn, CByte(1), CByte(63))))
                .AutoWrite = commPart
                .RD = CByte(num)
                If commPart Then showCPToolTip(False)
            End If
            ' The box is rewritten in both directions, so typed text such as "07" is redisplayed
            ' as "7".
            RTextBox.Text = Format(num, "###0")
            If commPart Then updateCommBox()
        End With
    End Sub

    ''' <summary>
    ''' Same commit pattern as RTextBox_KeyDown, except that updateCommBox runs again after the
    ''' status refresh.
    ''' </summary>
    Private Sub NTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NTextBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NBoxPress = False
            Select Case e.KeyCode
                Case Keys.Up
                    updateNTextBox(True, True, 1)
                Case Keys.Down
                    updateNTextBox(True, True, -1)
                Case Else
                    updateNTextBox(True, True)
            End Select
            updateFreqsVal()
            RefreshStatButton_Click(Nothing, Nothing, True)
            updateCommBox()
        Else
            NBoxPress = True
        End If
    End Sub

    Private Sub NTextBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles NTextBox.Leave
        If SuspendEvents Then Exit Sub
        If NBoxPress = True Then
            NBoxPress = False
            updateNTextBox(True, True)
            updateFreqsVal()
            RefreshStatButton_Click(Nothing, Nothing, True)
            updateCommBox()
        End If
    End Sub

    ''' <summary>
    ''' Mirror of updateRTextBox for ND, but the allowed range depends on the RAO register instead
    ''' of being fixed.
    ''' </summary>
    Private Sub updateNTextBox(ByVal readBox As Boolean, ByVal commPart As Boolean, Optional ByVal KeyUpDn As Short = 0)
        Dim oldSuspend As Boolean = False
        Dim num As Integer
        With Regs6951
            If readBox = False Then
                .AutoRead = commPart
                num = .ND
                NBoxPress = False
            Else
                ' AutoRead is cleared before RAO is read for the bounds lookup below.
                .AutoRead = False
                ' The lower and upper bounds come from dC.NDMIN and dC.NDMAX indexed by RAO, so
                ' the range the box accepts changes with the RAO setting.
                num = CInt(Int(limit(toDec(NTextBox.Text, False) + KeyUpDn, dC.NDMIN(.RAO), dC.NDMAX(.RAO))))
                .AutoWrite = commPart
                .ND = CShort(num)
                If commPart Then showCPToolTip(False)
            End If
            NTextBox.Text = Format(num, "####0")
            If commPart Then updateCommBox()
        End With
    End Sub

    'handles checkbox changes for SYNCEN
    Private Sub SyncEnBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles SYNCEN0Box.CheckedChanged, SYNCEN1Box.CheckedChanged, SYNCEN2Box.CheckedChanged, SYNCEN3Box.CheckedChanged, SYNCEN4Box.CheckedChanged
        If SuspendEvents Then Exit Sub
        Dim index As Short
        ' The channel comes from character 7 of the control name, e.g. "SYNCEN3Box" gives 3; with
        ' no sender, index keeps its default of 0.
        If Not sender Is Nothing Then
            Dim box As CheckBox = sender
            Dim boxName As String = box.Name
            index = Val(Mid(boxName, 7, 1))
        End If
        updateSyncEnBox(True, True, index)
        updateFreqsVal()
    End Sub

    ''' <summary>
    ''' Moves one channel's SYNCEN flag between its checkbox and the register, then sets whether
    ''' channel 0's box is enabled from RAO.
    ''' </summary>
    Private Sub updateSyncEnBox(ByVal readBox As Boolean, ByVal commPart As Boolean, ByVal index As Short)
        'handles checkbox changes for SYNCEN for CH0 to CH4. Allows for RAO section disable and enable
        Dim TFRAO As Boolean
        With Regs6951
            If readBox = True Then
                .AutoWrite = commPart
                ' In VB True is -1, so negating Checked stores 1 for checked and 0 for unchecked.
                .SYNCEN(index) = -SyncEnBoxes(index).Checked
            Else
                .AutoRead = commPart
                ' Any nonzero register value shows as checked.
                SyncEnBoxes(index).Checked = .SYNCEN(index)
            End If
            ' AutoRead is cleared here, so the RAO read below does not use the commPart setting.
            .AutoRead = False
        End With
        ' Channel 0's SYNCEN box is enabled only while RAO is 0 and is disabled for any other RAO
        ' value; the other channels are never changed here.
        If index = 0 Then
            TFRAO = (Regs6951.RAO = 0)
            With SyncEnBoxes(index)
                If TFRAO = False And .Enabled = True Then
                    .Enabled = False
                ElseIf TFRAO = True And .Enabled = False Then
                    .Enabled = True
                End If
            End With
        End If
        If commPart = True Then updateCommBox()
    End Sub

    'handles output inversion flag changes
    Private Sub OinvBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal senderIndex As Short = 0, Optional ByVal writePart As Boolean = True) Handles OINV0Box.CheckedChanged, OINV1Box.CheckedChanged, OINV2Box.CheckedChanged, OINV3Box.CheckedChanged, OINV4Box.CheckedChanged
        If SuspendEvents Then Exit Sub
        ' The channel digit is character 5 of the name, e.g. "OINV2Box" gives 2. A direct call
        ' passes sender as Nothing and picks the channel through senderIndex.
        If Not sender Is Nothing Then
            Dim box As CheckBox = sender
            Dim boxName As String = box.Name
            senderIndex = Val(Mid(boxName, 5, 1))
        End If
        With Regs6951
            ' writePart goes to AutoWrite, and the same flag decides whether the communication box
            ' is refreshed.
            .AutoWrite = writePart
            .OINV(senderIndex) = -OINVBoxes(senderIndex).Checked
            If writePart = True Then updateCommBox()
        End With
    End Sub

    ''' <summary>
    ''' Register to checkbox only; readPart sets AutoRead, and a nonzero OINV value checks the box.
    ''' </summary>
    Private Sub updateOinvBox(ByVal readPart As Boolean, ByVal index As Short)
        'handles output inversion flag changes
        With Regs6951
            .AutoRead = readPart
            OINVBoxes(index).Checked = .OINV(index)
        End With
    End Sub

    'handles mute flag changes
    Private Sub MuteBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal senderIndex As Short = 0, Optional ByVal writePart As Boolean = True) Handles MUTE0Box.CheckedChanged, MUTE1Box.CheckedChanged, MUTE2Box.CheckedChanged, MUTE3Box.CheckedChanged, MUTE4Box.CheckedChanged
        If SuspendEvents Then Exit Sub
        ' "MUTE4Box" gives 4 from character 5; with no sender, the senderIndex argument is used.
        If Not sender Is Nothing Then
            Dim box As CheckBox = sender
            Dim boxName As String = box.Name
            senderIndex = Val(Mid(boxName, 5, 1))
        End If
        With Regs6951
            .AutoWrite = writePart
            .MUTE(senderIndex) = -MUTEBoxes(senderIndex).Checked
            ' Mute changes the channel's readout to "M", so the frequencies are redrawn before the
            ' communication refresh.
            updateFreqsVal()
            If writePart = True Then updateCommBox()
        End With
    End Sub

    ''' <summary>
    ''' Register to checkbox for one channel's mute flag; readPart sets AutoRead.
    ''' </summary>
    Private Sub updateMuteBox(ByVal readPart As Boolean, ByVal index As Short)
        'handles Mute flag changes
        With Regs6951
            .AutoRead = readPart
            MUTEBoxes(index).Checked = .MUTE(index)
        End With
    End Sub

    'handles delay timer values changes.   Make sure you limit the inputs to ints.
    Private Sub DELBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DEL4Box.KeyDown, DEL3Box.KeyDown, DEL2Box.KeyDown, DEL1Box.KeyDown, DEL0Box.KeyDown
        If SuspendEvents Then Exit Sub
        Dim delTextBox As TextBox = sender
        Dim delName As String = delTextBox.Name
        ' The channel digit is character 4 of the name, e.g. "DEL1Box" gives 1. This handler needs
        ' a real sender because the name is read without a null check.
        Dim delIndex As Short = Val(Mid(delName, 4, 1))
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            DELBoxPress(delIndex) = False
            Select Case e.KeyCode
                Case Keys.Up
                    updateDELBox(True, True, delIndex, 1)
                Case Keys.Down
                    updateDELBox(True, True, delIndex, -1)
                Case Else
                    updateDELBox(True, True, delIndex)
            End Select
            ' After the delay commit, the SR and SN boxes are reloaded from the register without
            ' communication (both flags False).
            updateSRBox(False, False)
            updateSNBox(False, False)
            updateFreqsVal()
        Else
            DELBoxPress(delIndex) = True
        End If
    End Sub

    Private Sub DELBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles DEL0Box.Leave, DEL1Box.Leave, DEL2Box.Leave, DEL3Box.Leave, DEL4Box.Leave
        If SuspendEvents Then Exit Sub
        Dim delTextBox As TextBox = sender
        Dim delName As String = delTextBox.Name
        Dim delIndex As Short = Val(Mid(delName, 4, 1))
        ' As with the other text boxes, leaving commits only when keys were typed in this
        ' channel's box since its last commit.
        If DELBoxPress(delIndex) = True Then
            DELBoxPress(delIndex) = False
            updateDELBox(True, True, delIndex)
            updateSRBox(False, False)
            updateSNBox(False, False)
            updateFreqsVal()
        End If
    End Sub

    'handles delay timer textbox changes
    Private Sub updateDELBox(ByVal readBox As Boolean, ByVal commPart As Boolean, ByVal index As Short, Optional ByVal KeyUpDn As Short = 0)
        ' Channel 0's delay depends on RAO: while RAO is above 0, that channel's delay is neither
        ' written nor shown.
        Dim num As Integer
        Dim TFRAO As Boolean
        With Regs6951
            ' AutoRead is cleared before RAO is read, so the check does not use the commPart
            ' setting.
            If index = 0 Then
                .AutoRead = False
                TFRAO = .RAO > 0
            Else
                TFRAO = False
            End If
            If readBox = False Then
                .AutoRead = commPart
                num = .DLY(index)
                DELBoxPress(index) = False
            Else
                If TFRAO = False Then
                    ' The typed value plus the arrow step goes to limit with bounds 0 and 255
                    ' before the CByte conversion into DLY.
                    num = CInt(Int(limit(toDec(DELBoxes(index).Text, False) + KeyUpDn, CByte(0), CByte(255))))
                    .AutoWrite = commPart
                    .DLY(index) = CByte(num)
                End If
            End If
            ' With RAO 1, channel 0's box is disabled and blanked; with RAO 0 it is enabled again
            ' and shows the delay, for example 12 as "12".
            If index = 0 Then
                If TFRAO = True Then
                    DELBoxes(0).Enabled = False
                    DELBoxes(index).Text = ""
                Else
                    DELBoxes(0).Enabled = True
                    DELBoxes(index).Text = Format(num, "##0")
                End If
            Else
                DELBoxes(index).Text = Format(num, "##0")
            End If
        End With
        ' The communication box is refreshed even when channel 0's write was skipped because RAO
        ' is above 0.
        If commPart Then updateCommBox()
    End Sub

    'handles changes to MTDFREQ
    Private Sub MDBox_SelectedIndexChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal sendIndex As Short = 0) Handles MD0Box.SelectedIndexChanged, MD1Box.SelectedIndexChanged, MD2Box.SelectedIndexChanged, MD3Box.SelectedIndexChanged, MD4Box.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        ' "MD3Box" gives channel 3 from character 3 of the name; direct calls use sendIndex.
        If Not sender Is Nothing Then
            Dim box As ComboBox = sender
            Dim boxName As String = box.Name
            sendIndex = Val(Mid(boxName, 3, 1))
        End If
        updateMDBox(True, True, sendIndex)
        updateFreqsVal()
    End Sub

    ''' <summary>
    ''' Moves one channel's MD value between the combobox and the register; the combobox index is
    ''' the register value itself.
    ''' </summary>
    Private Sub updateMDBox(ByVal readBox As Boolean, ByVal commPart As Boolean, ByVal index As Short)
        'handles changes to MTDFREQ
        With Regs6951
            If readBox = False Then
                .AutoRead = commPart
                MDBoxes(index).SelectedIndex = .MD(index)
            Else
                .AutoWrite = commPart
                .MD(index) = MDBoxes(index).SelectedIndex
                ' After writing, the tooltip for this channel's divider is updated.
                showMToolTip(index, True, False)
            End If
            If commPart Then updateCommBox()
        End With
    End Sub

    'fixes the problem where the mouse leaves the combobox open before reply comes back.
    Private Sub MCBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC0Box.Click, MC4Box.Click, MC3Box.Click, MC2Box.Click, MC1Box.Click
        If SuspendEvents Then Exit Sub
        Dim index As Short
        If Not sender Is Nothing Then
            Dim box As ComboBox = sender
            Dim boxName As String = box.Name
            ' The channel digit is character 3 of the name, as with the MD boxes; with no sender,
            ' index stays 0.
            index = Val(Mid(boxName, 3, 1))
        End If
        ' When the box is clicked, the long item list is loaded; updateMCBox puts the short list
        ' back after a choice, so the closed box shows short names and the open list shows long
        ' ones.
        With MCBoxes(index)
            .Items.Clear()
            .Items.AddRange(dC.MCListLng)
        End With
    End Sub

    'handles clock selection changes
    Private Sub MCBox_SelectedIndexChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal sendIndex As Short = 0) Handles MC0Box.SelectedIndexChanged, MC1Box.SelectedIndexChanged, MC2Box.SelectedIndexChanged, MC3Box.SelectedIndexChanged, MC4Box.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        ' "MC2Box" gives 2 from character 3; direct calls use sendIndex.
        If Not sender Is Nothing Then
            Dim box As ComboBox = sender
            Dim boxName As String = box.Name
            sendIndex = Val(Mid(boxName, 3, 1))
        End If
        updateMCBox(True, True, sendIndex)
        updateFreqsVal()
    End Sub

    ''' <summary>
    ''' Moves one channel's clock selection between combobox and register, then reloads the short
    ''' item list and reselects the value.
    ''' </summary>
    Private Sub updateMCBox(ByVal readBox As Boolean, ByVal commPart As Boolean, ByVal index As Short)
        'handles clock selection changes
        Dim MCtemp As Short
        With Regs6951
            If readBox = False Then
                .AutoRead = commPart
                MCtemp = .MC(index)
            Else
                .AutoWrite = commPart
                MCtemp = MCBoxes(index).SelectedIndex
                ' SelectedIndex is -1 when nothing is selected, such as after the click handler
                ' cleared the items; the register value is kept and nothing is written.
                If MCtemp < 0 Then
                    MCtemp = .MC(index)
                Else
                    .MC(index) = MCtemp
                End If
            End If
            ' Clearing and reloading the items drops the selection, so it is set again below.
            MCBoxes(index).Items.Clear()
            MCBoxes(index).Items.AddRange(dC.MCListShrt)
            Dim tempSuspend As Boolean = SuspendEvents
            ' SuspendEvents is raised around the reselect so it does not re-enter
            ' MCBox_SelectedIndexChanged; the previous value is put back rather than False, so a
            ' caller that had already suspended events stays suspended.
            SuspendEvents = True
            MCBoxes(index).SelectedIndex = MCtemp
            SuspendEvents = tempSuspend
            If commPart Then updateCommBox()
        End With
    End Sub

    'handles PD changes and updates the frequencies
    Private Sub PBox_SelectedIndexChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles PBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        updatePBox(True, True)
        updateFreqsVal()
    End Sub

    ''' <summary>
    ''' Keeps PBox's optional last entry in step with the PD register. That entry, the last
    ''' dC.PDList item, is shown only when the register is at or above that index.
    ''' </summary>
    Private Sub updatePBox(ByVal readBox As Boolean, ByVal commPart As Boolean)
        Dim maxPD As Short
        Dim PDtemp As Short
        With Regs6951
            ' maxPD is the index of the last PDList entry, which updateFreqsVal treats as giving
            ' no post-divider value.
            maxPD = dC.PDList.Length - 1
            If readBox = False Then
                .AutoRead = commPart
                PDtemp = .PD
                ' Example with a five-entry PDList: maxPD is 4. A register value of 4 or more adds
                ' the fifth item if it is missing and selects it; a value of 2 removes that item
                ' if present and selects index 2.
                If PDtemp > maxPD - 1 Then
                    If PBox.Items.Count < dC.PDList.Length Then PBox.Items.Add(dC.PDList(maxPD))
                    PBox.SelectedIndex = maxPD
                Else
                    If PBox.Items.Count = dC.PDList.Length Then PBox.Items.RemoveAt(maxPD)
                    PBox.SelectedIndex = PDtemp
                End If
            Else
                .AutoWrite = commPart
                PDtemp = PBox.SelectedIndex
                ' Choosing the last entry writes 0 to PD; any other choice removes the last entry
                ' and writes its index.
                If PDtemp >= maxPD Then
                    .PD = 0
                Else
                    If PBox.Items.Count = dC.PDList.Length Then PBox.Items.RemoveAt(maxPD)
                    .PD = PDtemp
                End If
                If commPart Then showMToolTip(-1, True, False)
            End If
            If commPart Then updateCommBox()
        End With
    End Sub

    ''' <summary>
    ''' Recomputes the PFD, VCO and five channel frequencies, and each channel's delay, from the
    ''' register values and the reference box. It colours each result red when oobTest flags it
    ''' against the part's limits.
    ''' </summary>
    Private Sub updateFreqsVal()
        'updates PFD and VCO and channel frequencies
        Dim R, N As UInteger
        Dim M, B, FREQm, CHFmvco, FREQref, FREQfIn, FREQfVco, BDLY, PDn As Decimal
        Dim RAO, PDtemp As Integer
        Dim OP As Boolean
        Dim fIn1String As String = ""
        ' Static, so both fonts are built from RefTextBox's font on the first call and reused on
        ' every later call.
        Static FoutActive As Font = New Font(RefTextBox.Font, FontStyle.Regular)
        Static FoutOff As Font = New Font(RefTextBox.Font, FontStyle.Regular)
        Dim PartIndex As Short = settings.PartIndex
        FREQref = parseDec(Trim(RefTextBox.Text))
        With Regs6951
            .AutoRead = False
            R = .RD
            N = .ND
            PDtemp = .PD
            RAO = .RAO
            ' Channel 0's divider is used as the feedback multiplier when RAO is 1.
            M = dC.MDList(Regs6951.MD(0))
            ' OP is true when any of the PDALL, PDOUT or PDVCO flags equals 1; every channel then
            ' shows "PwrDwn".
            OP = .PDALL = 1 Or .PDOUT = 1 Or .PDVCO = 1
            ' The last PDList index gives PDn 0, which later forces FREQm and every channel
            ' frequency to 0.
            If PDtemp >= dC.PDList.Length - 1 Then
                PDn = 0
            Else
                PDn = dC.PDList(PDtemp)
            End If
            ' A zero R divider gives a PFD of 0 instead of dividing by zero.
            If R = 0 Then
                FREQfIn = 0
            Else
                FREQfIn = FREQref / R
            End If
            ' N of 0 gives no VCO. So does RAO 1 with a zero post divider or a zero channel 0
            ' divider, because both factors are multiplied into the loop.
            If N = 0 Or ((RAO = 1) And (PDn = 0 Or M = 0)) Then
                FREQfVco = 0
            Else
                B = N
                ' Example with RAO 0: a reference of 100 and R of 4 give FREQfIn 25, and N of 100
                ' gives a VCO of 2500. With RAO 1, PDn 2 and M 5, the same figures give 25000.
                If RAO = 1 Then
                    FREQfVco = FREQfIn * B * M * PDn
                Else
                    FREQfVco = FREQfIn * B
                End If
            End If
        End With
        If PDn = 0 Then
            FREQm = 0
        Else
            ' FREQm is the VCO after the post divider; continuing the example, 2500 with PDn 2
            ' gives 1250.
            FREQm = FREQfVco / PDn
        End If
        For index As Short = 0 To 4
            M = dC.MDList(Regs6951.MD(index))
            BDLY = Regs6951.DLY(index)
            ' Channel frequency is FREQm over the channel divider, and the delay is 1000 times DLY
            ' over FREQm. With FREQm 1250, M 5 and DLY 10, the channel shows 250 and Td 8, which
            ' is in nanoseconds when FREQm is in MHz.
            If M = 0 Or FREQm = 0 Then
                CHFmvco = 0
                BDLY = 0
            Else
                CHFmvco = FREQm / M
                BDLY = 1000.0 * BDLY / FREQm
            End If
            FoutBoxes(index).Text = ""
            ' Label priority: clock selection 3 or any global power-down gives "PwrDwn", selection
            ' 2 gives "PD", then mute gives "M". Only an unmuted running channel is checked
            ' against the range.
            If Regs6951.MC(index) = 3 Or OP Then
                FoutBoxes(index).ForeColor = Color.Blue
                FoutBoxes(index).Font = FoutOff
                FoutBoxes(index).Text = "PwrDwn"
            Else
                If Regs6951.MC(index) = 2 Then
                    FoutBoxes(index).ForeColor = Color.MediumOrchid
                    FoutBoxes(index).Font = FoutOff
                    FoutBoxes(index).Text = "PD"
                ElseIf Regs6951.MUTE(index) <> 0 Then
                    FoutBoxes(index).ForeColor = Color.MediumOrchid
                    FoutBoxes(index).Font = FoutOff
                    FoutBoxes(index).Text = "M"
                ElseIf oobTest(CHFmvco, 0.1, settings.VCOparamsA(PartIndex).FreqMaxMHz / 2) Then
                    FoutBoxes(index).ForeColor = Color.Red
                    FoutBoxes(index).Font = FoutOff
                Else
                    FoutBoxes(index).ForeColor = Color.Black
                    FoutBoxes(index).Font = FoutActive
                End If
                With FoutBoxes(index)
                    ' The number gets 7 minus the prefix length as its width, so a muted channel
                    ' ("M") gets 6 and an unlabelled one gets 7.
                    .Text &= stringRound(CHFmvco, 7 - .Text.Length, False, False, False)
                    ' And binds tighter than Or, so the Td line is left out for channel 0 while
                    ' RAO is 1, and for any channel whose SYNCEN is 0.
                    If Not (index = 0 And RAO = 1 Or Regs6951.SYNCEN(index) = 0) Then
                        .Text &= vbCrLf & "Td " & stringRound(BDLY, 4, False, False, False)
                    End If
                End With
            End If
        Next
        With VCOTextBox
            .Text = stringRound(FREQfVco, 4, True, True, False)
            ' The VCO value is red when oobTest reports it against the part's minimum and maximum
            ' VCO frequencies.
            If oobTest(FREQfVco, settings.VCOparamsA(PartIndex).FreqMinMHz, settings.VCOparamsA(PartIndex).FreqMaxMHz) Then
                .ForeColor = Color.Red
                .Font = FoutOff
            Else
                .ForeColor = Color.Black
                .Font = FoutActive
            End If
        End With

        Dim FREQapfd, TABS As Double
        Dim BD As Integer
        BD = parseInt(Trim(BDBox.Text))
        ' A BD of 0 or a PFD of 0 or less shows "NA", which avoids dividing by zero.
        If BD = 0 Or FREQfIn <= 0 Then
            FREQapfd = 0
            TABS = 0
            TabsTextBox.Text = "NA"
        Else
            FREQapfd = FREQfIn / BD
            ' Example: FREQfIn 25 and BD 5 give FREQapfd 5 and TABS 14/5 = 2.8.
            TABS = 14 / FREQapfd
            TabsTextBox.Text = stringRound(TABS, 4, False, True, False)
        End If
        FabsTextBox.Text = selectUnits(FREQapfd, 4, fIn1String)
        FabsLabel2.Text = fIn1String
        ' B holds N only when the VCO branch above ran; otherwise it is still 0 when passed to
        ' bestBindex. BD at or above the BDList entry it selects is shown black, and anything
        ' lower is shown red.
        If (BD >= dC.BDList(dC.bestBindex(FREQfIn, B, RAO))) Then
            FabsTextBox.ForeColor = Color.Black
            FabsTextBox.Font = FoutActive
            TabsTextBox.ForeColor = Color.Black
            TabsTextBox.Font = FoutActive
        Else
            FabsTextBox.ForeColor = Color.Red
            FabsTextBox.Font = FoutOff
            TabsTextBox.ForeColor = Color.Red
            TabsTextBox.Font = FoutOff
        End If
        FpfdTextBox.Text = selectUnits(FREQfIn, 4, fIn1String)
        FpfdLabel.Text = fIn1String
        ' The PFD is red when oobTest reports it against 0.001 and 100.
        If oobTest(FREQfIn, 0.001, 100) Then
            FpfdTextBox.ForeColor = Color.Red
            FpfdTextBox.Font = FoutOff
        Else
            FpfdTextBox.ForeColor = Color.Black
            FpfdTextBox.Font = FoutActive
        End If
    End Sub

    'handles BST flag changes
    Private Sub BSTBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles BSTBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        With Regs6951
            .AutoWrite = writePart
            ' Negating Checked stores 1 or 0, as for the other flags.
            .BST = -(BSTBox.Checked)
            If writePart = True Then updateCommBox()
        End With
    End Sub

    ''' <summary>
    ''' Register to checkbox only; readPart sets AutoRead, and a nonzero BST value checks the box.
    ''' </summary>
    Private Sub updateBSTBox(ByVal readPart As Boolean)
        'handles BST flag changes
        With Regs6951
            .AutoRead = readPart
            BSTBox.Checked = .BST
        End With
    End Sub

    'handles FILT flag changes
    Private Sub FILTBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles FILTBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        With Regs6951
            .AutoWrite = writePart
            ' Stored as 1 or 0; writePart decides both AutoWrite and the communication refresh.
            .FILT = -(FILTBox.Checked)
            If writePart = True Then updateCommBox()
        End With
    End Sub

    ''' <summary>
    ''' Register to checkbox; readPart is copied into AutoRead first.
    ''' </summary>
    Private Sub updateFILTBox(ByVal readPart As Boolean)
        'handles FILT flag changes
        With Regs6951
            .AutoRead = readPart
            FILTBox.Checked = .FILT
        End With
    End Sub

    ''' <summary>
    ''' Writes PDREFPK as 1 or 0 from the checkbox, with writePart as AutoWrite.
    ''' </summary>
    Private Sub PDREFPKBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PDREFPKBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        With Regs6951
            .AutoWrite = writePart
            .PDREFPK = -PDREFPKBox.Checked
            If writePart = True Then updateCommBox()
        End With
    End Sub

    ''' <summary>
    ''' Register to checkbox; readPart sets AutoRead.
    ''' </summary>
    Private Sub updatePDREFPKBox(ByVal readPart As Boolean)
        'handles PDREFPK flag changes
        With Regs6951
            .AutoRead = readPart
            PDREFPKBox.Checked = .PDREFPK
        End With
    End Sub

    'handles cpwide flag changes
    Private Sub CPWIDEBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPWIDEBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        With Regs6951
            .AutoWrite = writePart
            .CPWIDE = -(CPWIDEBox.Checked)
            ' The charge-pump flags refresh through RefreshStatButton_Click rather than
            ' updateCommBox.
            If writePart = True Then RefreshStatButton_Click(Nothing, Nothing, True)
        End With
    End Sub

    Private Sub updateCPWIDEBox(ByVal readPart As Boolean)
        'handles cpwide flag changes
        With Regs6951
            .AutoRead = readPart
            CPWIDEBox.Checked = .CPWIDE
        End With
    End Sub

    'handles cprst flag changes
    Private Sub CPRSTBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPRSTBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        With Regs6951
            ' Unchecking clears this box's tooltip in ToolTipCPActive before the flag is written.
            If CPRSTBox.Checked = False Then
                ToolTipCPActive.SetToolTip(CPRSTBox, "")
            End If
            .AutoWrite = writePart
            .CPRST = -(CPRSTBox.Checked)
            If writePart = True Then RefreshStatButton_Click(Nothing, Nothing, True)
        End With
    End Sub

    Private Sub updateCPRSTBox(ByVal readPart As Boolean)
        'handles cprst flag changes
        With Regs6951
            .AutoRead = readPart
            CPRSTBox.Checked = .CPRST
            ' The tooltip is cleared on read-back as well, so a flag found clear in the register
            ' drops its tooltip.
            If CPRSTBox.Checked = False Then
                ToolTipCPActive.SetToolTip(CPRSTBox, "")
            End If
        End With
    End Sub

    'handles cpup flag changes
    Private Sub CPUPBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPUPBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        With Regs6951
            ' Unchecking clears the tooltip, as for CPRST.
            If CPUPBox.Checked = False Then
                ToolTipCPActive.SetToolTip(CPUPBox, "")
            End If
            .AutoWrite = writePart
            .CPUP = -(CPUPBox.Checked)
            If writePart = True Then RefreshStatButton_Click(Nothing, Nothing, True)
        End With
    End Sub

    ''' <summary>
    ''' Register to checkbox; readPart sets AutoRead.
    ''' </summary>
    Private Sub updateCPUPBox(ByVal readPart As Boolean)
        'handles cpup flag changes
        With Regs6951
            .AutoRead = readPart
            CPUPBox.Checked = .CPUP
        End With
    End Sub

    'handles cpdn flag changes
    Private Sub CPDNBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPDNBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        With Regs6951
            ' Unchecking clears the tooltip, as for the other charge-pump flags.
            If CPDNBox.Checked = False Then
                ToolTipCPActive.SetToolTip(CPDNBox, "")
            End If
            .AutoWrite = writePart
            .CPDN = -(CPDNBox.Checked)
            If writePart = True Then RefreshStatButton_Click(Nothing, Nothing, True)
        End With
    End Sub

    ''' <summary>
    ''' Register to checkbox; readPart sets AutoRead.
    ''' </summary>
    Private Sub updateCPDNBox(ByVal readPart As Boolean)
        'handles cpdn flag changes
        With Regs6951
            .AutoRead = readPart
            CPDNBox.Checked = .CPDN
        End With
    End Sub

    'handles CP changes
    Private Sub CPBox_SelectedIndexChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        With Regs6951
            .AutoWrite = writePart
            ' The list index is written straight into CP, so the order of the CPBox items must
            ' match the CP register values.
            .CP = CPBox.SelectedIndex
            If writePart = True Then RefreshStatButton_Click(Nothing, Nothing, True)
        End With
    End Sub

    ''' <summary>
    ''' Linear search of dC.CPList for an exact text match, returning its index.
    ''' </summary>
    Private Function getCPIndex(ByRef text As String) As Byte
        Dim lm As Integer = 0
        Dim ln As Byte = dC.CPList.Length - 1
        Dim ans As Byte = lm
        ' When no entry matches, the loop runs to its end and ans is left one past the last index.
        For ans = lm To ln
            If dC.CPList(ans) = text Then Exit For
        Next
        Return ans
    End Function

    Private Sub updateCPBox(ByVal readPart As Boolean)
        'handles cp changes
        Dim temp As Byte
        With Regs6951
            .AutoRead = readPart
            temp = .CP
            ' The CPList text is shown only when limit, given 0 and the last CPList index, leaves
            ' the register value unchanged; otherwise "NA" is shown.
            If temp = Int(limit(temp, 0, dC.CPList.Length - 1)) Then
                CPBox.Text = dC.CPList(temp)
            Else
                CPBox.Text = "NA"
            End If
        End With
    End Sub

    'handles cpmid flag changes
    Private Sub CPMIDBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPMIDBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        With Regs6951
            ' Unchecking clears the tooltip before the flag is written as 1 or 0.
            If CPMIDBox.Checked = False Then
                ToolTipCPActive.SetToolTip(CPMIDBox, "")
            End If
            .AutoWrite = writePart
            .CPMID = -(CPMIDBox.Checked)
            If writePart = True Then RefreshStatButton_Click(Nothing, Nothing, True)
        End With
    End Sub

    Private Sub updateCPMIDBox(ByVal readPart As Boolean)
        'handles cpmid flag changes
        With Regs6951
            .AutoRead = readPart
            CPMIDBox.Checked = .CPMID
            ' As with CPRST, a clear flag read back also clears its tooltip.
            If CPMIDBox.Checked = False Then
                ToolTipCPActive.SetToolTip(CPMIDBox, "")
            End If
        End With
    End Sub

End Class
