' Keeps the part-design controls on Form51 and the fields of Me.settings in step, in both
' directions. Each update method takes a getSetting flag. When it is True, the method copies the
' stored setting into its control. When it is False, it reads the control, clamps or converts the
' value, stores it and usually rewrites the control text. The handlers for the five-channel
' control families share one procedure and take the channel index 0 to 4 from a fixed character of
' the control's Name. They then call the matching update and any recalculation (updateCalcFreqs,
' updateBWFreq, checkBWFreq, stuffLFParams). Most handlers return at once while SuspendEvents is
' set, so control changes made by code do not cascade through other handlers.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
Imports System.IO.Ports
Partial Public Class Form51
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks list entry 2 of a sync box with a trailing " NA" while dC.FLDRV_Enabled reports the
    ''' channel disabled, and restores the plain dC.DSGNSYNCLIST(2) text when it is enabled again.
    ''' It then either loads the stored selection or stores the box's selection, moving the
    ''' selection off entry 2 when needed.
    ''' </summary>
    Private Sub updateSyncDsngBox(ByVal index As Short, Optional ByVal getSetting As Boolean = False)
        Dim Enabled, isNA As Boolean
        ' The previous SuspendEvents value is kept and restored afterwards instead of being
        ' cleared, so a caller that had already suspended events stays suspended after this call
        ' returns.
        Dim wasSuspended As Boolean = SuspendEvents
        SuspendEvents = True
        Enabled = dC.FLDRV_Enabled(index, Me.settings.SyncMD, 1, Me.settings.DlyMD)
        With SyncDsgnBoxes(index)
            isNA = False
            ' The text is swapped only when it disagrees with the enable state, so repeated calls
            ' leave it alone. isNA records whether entry 2 was selected at the moment its text was
            ' swapped, in either direction.
            If (Enabled And (.Items(2) <> dC.DSGNSYNCLIST(2))) Then
                isNA = (.SelectedIndex = 2)
                .Items(2) = dC.DSGNSYNCLIST(2)
            ElseIf (Not Enabled And (.Items(2) = dC.DSGNSYNCLIST(2))) Then
                isNA = (.SelectedIndex = 2)
                .Items(2) += " NA"
            End If

            If getSetting Then
                ' The load path sets the stored index as it is, even when entry 2 now reads " NA".
                ' WinForms throws if the stored value lies outside the list.
                .SelectedIndex = Me.settings.Sync(index)
            Else
                ' Example: with entry 2 selected, disabling the channel appends " NA", sets isNA,
                ' and the box falls back to entry 0. Re-enabling while entry 2 is selected also
                ' sets isNA and resets to 0. The resulting index is what gets stored in
                ' Sync(index).
                If (isNA Or (Not Enabled And (.SelectedIndex = 2))) Then .SelectedIndex = 0
                Me.settings.Sync(index) = .SelectedIndex
            End If
        End With
        SuspendEvents = wasSuspended
    End Sub


    Private Sub DlyTargDsgnBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DlyTarg4DsgnBox.KeyDown, DlyTarg3DsgnBox.KeyDown, DlyTarg2DsgnBox.KeyDown, DlyTarg1DsgnBox.KeyDown, DlyTarg0DsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If (e.KeyCode = System.Windows.Forms.Keys.Enter) Then
            Dim name As String = CType(sender, TextBox).Name
            Dim index As Short
            ' Character 8 of a name such as "DlyTarg3DsgnBox" is the channel digit, here 3.
            index = Val(Mid(name, 8, 1))
            updateDlyTargDsgnBox(index)
        End If
    End Sub

    ''' <summary>
    ''' Commits the typed value when focus leaves the box, so an edit is stored even without Enter.
    ''' </summary>
    Private Sub DlyTargDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles DlyTarg4DsgnBox.Leave, DlyTarg3DsgnBox.Leave, DlyTarg2DsgnBox.Leave, DlyTarg1DsgnBox.Leave, DlyTarg0DsgnBox.Leave
        If SuspendEvents Then Exit Sub
        Dim name As String = CType(sender, TextBox).Name
        Dim index As Short
        index = Val(Mid(name, 8, 1))
        updateDlyTargDsgnBox(index)
    End Sub
    ''' <summary>
    ''' Whether the target applies comes from dC.DEL_Enabled with this channel's Sync and FlDrv
    ''' settings and the shared DlyMD. On the edit path a disabled channel leaves targ at 0, which
    ''' the Else branch stores together with the "NA" text.
    ''' </summary>
    Private Sub updateDlyTargDsgnBox(ByVal index As Short, Optional ByVal getSetting As Boolean = False)
        Dim targ As Double
        Dim enabled As Boolean
        With Me.settings
            enabled = dC.DEL_Enabled(index, .Sync(index), .FlDrv(index), .DlyMD)
            If getSetting Then
                targ = .DlyTarg(index)
            ElseIf enabled Then
                targ = Me.parseDbl(DlyTargDsgnBoxes(index).Text)    'ps
            End If
        End With
        With DlyTargDsgnBoxes(index)
            .Enabled = enabled
            If enabled Then
                ' Unit 0 truncates to a whole number in 0..255, so "300.7" becomes 255 and "12.9"
                ' becomes 12. Unit 1 keeps the value unclamped. Only its text is rounded to two
                ' places, and the full parsed number is stored. For any other unit, the text is
                ' left as it is but targ is still stored.
                Select Case Me.settings.DlyTargUnit(index)
                    Case 0  'ps
                        targ = Int(limit(targ, Val(CByte(0)), Val(CByte(255))))
                        .Text = Me.stringRound(targ, 0)

                    Case 1  'deg
                        .Text = Me.stringRound(targ, 2)

                End Select
                Me.settings.DlyTarg(index) = targ
            Else
                Me.settings.DlyTarg(index) = 0
                .Text = "NA"
            End If
        End With
    End Sub
    Private Sub DlyTargUnitBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DlyTargUnit4Box.SelectedIndexChanged, DlyTargUnit3Box.SelectedIndexChanged, DlyTargUnit2Box.SelectedIndexChanged, DlyTargUnit1Box.SelectedIndexChanged, DlyTargUnit0Box.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        Dim name As String = CType(sender, ComboBox).Name
        Dim index As Short
        ' Character 12 of "DlyTargUnit2Box" is the digit 2. The unit is stored first so the target
        ' box then reformats under the new unit. The target's number is re-read from its text, not
        ' converted, so 12.5 entered under unit 1 is stored as 12 under unit 0.
        index = Val(Mid(name, 12, 1))
        updateDlyTargUnitBox(index)
        updateDlyTargDsgnBox(index)
    End Sub

    ''' <summary>
    ''' Uses the same dC.DEL_Enabled rule as the target box, so the unit and target controls of a
    ''' channel are enabled and disabled together.
    ''' </summary>
    Private Sub updateDlyTargUnitBox(ByVal index As Short, Optional ByVal getSetting As Boolean = False)
        Dim enabled As Boolean
        With Me.settings
            enabled = dC.DEL_Enabled(index, .Sync(index), .FlDrv(index), .DlyMD)
        End With
        With DlyTargUnitBoxes(index)
            .Enabled = enabled
            If getSetting Then
                .SelectedIndex = Me.settings.DlyTargUnit(index)
            Else
                Me.settings.DlyTargUnit(index) = .SelectedIndex
            End If
        End With
    End Sub
    ''' <summary>
    ''' Loads the sync-mode and delay-mode boxes and then every per-channel sync output control from
    ''' settings.
    ''' </summary>
    Private Sub stuffSyncParams()
        updateSyncMDDsngBox(True)
        updateDelMDDsngBox(True)
        stuffSyncOutputParams(True)
    End Sub
    ''' <summary>
    ''' Within each channel the sync box comes first. On the edit path it may reset Sync(index) to
    ''' 0, which the enable rule of the unit and target boxes reads. The unit comes before the
    ''' target because the target's formatting depends on DlyTargUnit.
    ''' </summary>
    Private Sub stuffSyncOutputParams(ByVal getSetting As Boolean)
        Dim i As Short
        For i = 0 To 4
            updateSyncDsngBox(i, getSetting)
            updateDlyTargUnitBox(i, getSetting)
            updateDlyTargDsgnBox(i, getSetting)
        Next
    End Sub
    ''' <summary>
    ''' Enter commits the value, recalculates the frequencies and bandwidth, and then runs
    ''' checkBWFreq. Leaving the box does the same except for the check.
    ''' </summary>
    Private Sub RDsgnBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If (e.KeyCode = System.Windows.Forms.Keys.Enter) Then
            updateRDsgnBox()
            updateCalcFreqs()
            updateBWFreq()
            checkBWFreq()
        End If
    End Sub

    Private Sub RDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles RDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateRDsgnBox()
        updateCalcFreqs()
        updateBWFreq()
    End Sub
    ''' <summary>
    ''' Text is converted with toDec, then clamped to 1..63 and truncated. "0" becomes 1, and "100"
    ''' is stored and shown as 63. The bandwidth suggestion boxes are refreshed only when the stored
    ''' value really changes and events are not suspended.
    ''' </summary>
    Private Sub updateRDsgnBox(Optional ByVal getSetting As Boolean = False)
        Dim val As Integer

        If getSetting Then
            val = Me.settings.R
        Else
            val = Me.toDec(RDsgnBox.Text, False)
            val = Int(limit(val, CByte(1), CByte(63)))
            If val <> Me.settings.R Then
                Me.settings.R = val
                If Not SuspendEvents Then updateBWSuggestionDsgnBoxes(False)
            End If
        End If
        RDsgnBox.Text = Format(val, "#0")
    End Sub
    Private Sub NDsgnBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If (e.KeyCode = System.Windows.Forms.Keys.Enter) Then
            updateNDsgnBox()
            updateCalcFreqs()
            updateBWFreq()
            checkBWFreq()
        End If
    End Sub
    Private Sub NDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles NDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateNDsgnBox()
        updateCalcFreqs()
        updateBWFreq()
    End Sub
    ''' <summary>
    ''' Unlike R, the clamped value is stored every time, without comparing and without refreshing
    ''' the bandwidth suggestions. The lower bound comes from dC.NDMIN(1) and the upper bound from
    ''' dC.NDMAX(0).
    ''' </summary>
    Private Sub updateNDsgnBox(Optional ByVal getSetting As Boolean = False)
        Dim val As Integer

        If getSetting Then
            val = Me.settings.N
        Else
            val = Me.toDec(NDsgnBox.Text, False)
            val = Int(limit(val, dC.NDMIN(1), dC.NDMAX(0)))    'ncp  
            Me.settings.N = val
        End If
        NDsgnBox.Text = Format(val, "###0")
    End Sub
    ''' <summary>
    ''' Besides the frequency and bandwidth recalculation, this also refreshes the Kvco readout, as
    ''' the M boxes do.
    ''' </summary>
    Private Sub PDsgnBox_SelectedIndexChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles PDsgnBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        updatePDsgnBox()
        updateCalcFreqs()
        updateKvcoCalcBox()
        updateBWFreq()
    End Sub
    Private Sub updatePDsgnBox(Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            PDsgnBox.SelectedIndex = Me.settings.P
        Else
            Me.settings.P = PDsgnBox.SelectedIndex
        End If
    End Sub
    ''' <summary>
    ''' Callers pass either a ComboBox, whose second name character
    ''' gives the index, or Nothing with sendIndex.
    ''' </summary>
    Private Sub MDsgnBox_SelectedIndexChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal sendIndex As Short = 0) Handles M0DsgnBox.SelectedIndexChanged, M1DsgnBox.SelectedIndexChanged, M2DsgnBox.SelectedIndexChanged, M3DsgnBox.SelectedIndexChanged, M4DsgnBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        Dim index As Short
        If sender IsNot Nothing Then
            Dim name As String = CType(sender, ComboBox).Name
            index = Val(Mid(name, 2, 1))
        Else
            index = sendIndex
        End If
        ' The stored M value is updated before the recalculations, which read settings. Passing
        ' Nothing with sendIndex lets other code run this whole chain as if channel sendIndex had
        ' changed.
        updateMDsgnBox(index)
        updateCalcFreqs()
        updateKvcoCalcBox()
        updateBWFreq()
    End Sub
    Private Sub updateMDsgnBox(ByVal index As Short, Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            MDsgnBoxes(index).SelectedIndex = Me.settings.M(index)
        Else
            Me.settings.M(index) = MDsgnBoxes(index).SelectedIndex
        End If
    End Sub
    ''' <summary>
    ''' Loads or stores both the M value and its lock flag for all five channels.
    ''' </summary>
    Private Sub updateMDsgnBoxes(Optional ByVal getSetting As Boolean = False)
        Dim index As Short
        For index = 0 To 4
            updateMDsgnBox(index, getSetting)
            updateMDsgnLockBox(index, getSetting)
        Next index
    End Sub
    Private Sub DLYDsgnBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DLY0DsgnBox.KeyDown, DLY4DsgnBox.KeyDown, DLY3DsgnBox.KeyDown, DLY2DsgnBox.KeyDown, DLY1DsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If (e.KeyCode = System.Windows.Forms.Keys.Enter) Then
            Dim name As String = CType(sender, TextBox).Name
            Dim index As Short
            ' Character 4 of a name such as "DLY2DsgnBox" is the channel digit.
            index = Val(Mid(name, 4, 1))
            updateDLYDsgnBox(index)
        End If
    End Sub

    Private Sub DLYDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles DLY0DsgnBox.Leave, DLY4DsgnBox.Leave, DLY3DsgnBox.Leave, DLY2DsgnBox.Leave, DLY1DsgnBox.Leave
        If SuspendEvents Then Exit Sub
        Dim name As String = CType(sender, TextBox).Name
        Dim index As Short
        index = Val(Mid(name, 4, 1))
        updateDLYDsgnBox(index)
    End Sub
    ''' <summary>
    ''' The enable rule here passes SyncEn(index), a fixed 0 and RAO to dC.DEL_Enabled, which are
    ''' different arguments from those used by the delay target boxes. The edit path converts with
    ''' toDec, clamps to 0..255 and truncates, so "300" is stored as 255. The load path shows the
    ''' stored value without clamping.
    ''' </summary>
    Private Sub updateDLYDsgnBox(ByVal index As Short, Optional ByVal getSetting As Boolean = False)
        Dim value As Double
        Dim enabled As Boolean
        With Me.settings
            enabled = dC.DEL_Enabled(index, .SyncEn(index), 0, .RAO)
            If getSetting Then
                value = .DLY(index)
            Else
                value = Me.toDec(DLYDsgnBoxes(index).Text, False)
                value = Int(limit(value, CByte(0), CByte(255)))
                Me.settings.DLY(index) = value
            End If
        End With
        With DLYDsgnBoxes(index)

            ' Enabled is assigned only when it differs from the computed state. The value text is
            ' written whether the box is enabled or not, unlike the target boxes that show "NA".
            If Not enabled And .Enabled Then
                .Enabled = False
            ElseIf enabled And Not .Enabled Then
                .Enabled = True
            End If
            .Text = Format(value, "###0")
        End With
    End Sub

    Private Sub updateDLYDsgnBoxes(Optional ByVal getSetting As Boolean = False)
        Dim i As Short
        For i = 0 To 4
            updateDLYDsgnBox(i, getSetting)
        Next
    End Sub


    Private Sub SYNCENDsgnBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SYNCEN0DsgnBox.Click, SYNCEN4DsgnBox.Click, SYNCEN3DsgnBox.Click, SYNCEN2DsgnBox.Click, SYNCEN1DsgnBox.Click
        If SuspendEvents Then Exit Sub
        Dim name As String = CType(sender, CheckBox).Name
        Dim index As Short
        ' Character 7 of "SYNCEN3DsgnBox" is the digit 3. The DLY box of the same channel is
        ' refreshed next because its enable rule reads SyncEn(index).
        index = Val(Mid(name, 7, 1))
        updateSyncEnDsgnBox(index)
        updateDLYDsgnBox(index)
    End Sub

    ''' <summary>
    ''' SyncEn holds numbers. Storing -.Checked turns True (-1 in VB) into 1 and False into 0, and
    ''' -SyncEn(index) converts back to a Boolean that is True for any nonzero value.
    ''' </summary>
    Private Sub updateSyncEnDsgnBox(ByVal index As Short, Optional ByVal getSetting As Boolean = False)
        Dim Enabled As Boolean
        With SyncEnDsgnBoxes(index)
            If getSetting Then
                ' On load, channel 0 is enabled only while RAO is 0. With RAO nonzero, a stored 1
                ' And False gives an unchecked box, and writing it back clears SyncEn(0) to 0. The
                ' Enabled state of box 0 is refreshed only on this load path.
                If index = 0 Then
                    Enabled = (Me.settings.RAO = 0)
                    .Enabled = Enabled
                    .Checked = (Me.settings.SyncEn(index) And Enabled)
                    Me.settings.SyncEn(index) = -.Checked
                Else
                    .Checked = -Me.settings.SyncEn(index)
                End If
            Else
                Me.settings.SyncEn(index) = -.Checked
            End If
        End With
    End Sub
    Private Sub updateSyncEnDsgnBoxes(Optional ByVal getSetting As Boolean = False)
        Dim i As Short
        For i = 0 To 4
            updateSyncEnDsgnBox(i, getSetting)
        Next
    End Sub

    ''' <summary>
    ''' This handler has no SuspendEvents check. It stores RAO, then reloads SN and SR, the channel
    ''' 0 sync-enable box and the channel 0 DLY box so that their Enabled states follow the new RAO.
    ''' If reloading changes an SN or SR index, their handlers just store the same index again.
    ''' </summary>
    Private Sub RAODsgnBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RAODsgnBox.SelectedIndexChanged
        updateRAODsgnBox()
        updateSNDsgnBox(True)   'to disable sync sng if not rao
        updateSRDsgnBox(True)   'to disable sync sng if not rao
        updateSyncEnDsgnBox(0, True)
        updateDLYDsgnBox(0, True)
        updateCalcFreqs()
    End Sub

    ''' <summary>
    ''' Setting SelectedIndex on the load path raises RAODsgnBox_SelectedIndexChanged when the index
    ''' changes, so loading can run that handler's refresh chain.
    ''' </summary>
    Private Sub updateRAODsgnBox(Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            RAODsgnBox.SelectedIndex = Me.settings.RAO
        Else
            Me.settings.RAO = RAODsgnBox.SelectedIndex
        End If
    End Sub

    Private Sub SNDsgnBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SNDsgnBox.SelectedIndexChanged
        updateSNDsgnBox()
    End Sub

    Private Sub updateSNDsgnBox(Optional ByVal getSetting As Boolean = False)
        With SNDsgnBox
            If getSetting Then
                ' Enabled is recomputed only on the load path, which is why the RAO handler calls
                ' this with True.
                .Enabled = Me.settings.RAO > 0
                .SelectedIndex = Me.settings.SN
            Else
                Me.settings.SN = .SelectedIndex
            End If
        End With
    End Sub

    Private Sub SRDsgnBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SRDsgnBox.SelectedIndexChanged
        updateSRDsgnBox()
    End Sub

    Private Sub updateSRDsgnBox(Optional ByVal getSetting As Boolean = False)
        With SRDsgnBox
            If getSetting Then
                .Enabled = Me.settings.RAO > 0
                .SelectedIndex = Me.settings.SR
            Else
                Me.settings.SR = .SelectedIndex
            End If
        End With
    End Sub
    ''' <summary>
    ''' Character 5 of "OINV3DsgnBox" is the channel digit.
    ''' </summary>
    Private Sub OINVDsgnBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OINV4DsgnBox.SelectedIndexChanged, OINV3DsgnBox.SelectedIndexChanged, OINV2DsgnBox.SelectedIndexChanged, OINV1DsgnBox.SelectedIndexChanged, OINV0DsgnBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        Dim name As String = CType(sender, ComboBox).Name
        Dim index As Short
        index = Val(Mid(name, 5, 1))
        updateOINVDsgnBox(index)
    End Sub

    Private Sub updateOINVDsgnBox(ByVal index As Short, Optional ByVal getSetting As Boolean = False)
        With OINVDsgnBoxes(index)
            If getSetting Then
                .SelectedIndex = Me.settings.OINV(index)
            Else
                Me.settings.OINV(index) = .SelectedIndex
            End If
        End With
    End Sub

    Private Sub updateOINVDsgnBoxes(Optional ByVal getSetting As Boolean = False)
        Dim i As Short
        For i = 0 To 4
            updateOINVDsgnBox(i, getSetting)
        Next
    End Sub

    ''' <summary>
    ''' This handler runs even while events are suspended, storing B and recalculating the
    ''' frequencies.
    ''' </summary>
    Private Sub BDsgnBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BDsgnBox.SelectedIndexChanged
        updateBDsngBox()
        updateCalcFreqs()
    End Sub
    ''' <summary>
    ''' AutoRead on Regs6951 is turned off on every call, whether loading or storing.
    ''' </summary>
    Private Sub updateBDsngBox(Optional ByVal getSetting As Boolean = False)
        Regs6951.AutoRead = False
        If getSetting Then
            BDsgnBox.SelectedIndex = Me.settings.B
        Else
            Me.settings.B = BDsgnBox.SelectedIndex
        End If
    End Sub
    ''' <summary>
    ''' Only the stored FILT index changes; nothing is recalculated.
    ''' </summary>
    Private Sub FILTDsgnBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FILTDsgnBox.SelectedIndexChanged
        updateFILTDsgnBox()

    End Sub
    Private Sub updateFILTDsgnBox(Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            FILTDsgnBox.SelectedIndex = Me.settings.FILT
        Else
            Me.settings.FILT = FILTDsgnBox.SelectedIndex
        End If
    End Sub
    Private Sub LKWINDsgnBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LKWINDsgnBox.SelectedIndexChanged
        updateLKWINDsngBox()
    End Sub
    Private Sub updateLKWINDsngBox(Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            LKWINDsgnBox.SelectedIndex = Me.settings.LKWIN
        Else
            Me.settings.LKWIN = LKWINDsgnBox.SelectedIndex
        End If
    End Sub
    ''' <summary>
    ''' The lock-box handlers for R, N, P, FILT, LKWIN and B ignore SuspendEvents and only copy
    ''' Checked into the matching _Lock field.
    ''' </summary>
    Private Sub RDsgnLockBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDsgnLockBox.Click
        updateRDsgnLockBox()
    End Sub
    Private Sub updateRDsgnLockBox(Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            RDsgnLockBox.Checked = Me.settings.R_Lock
        Else
            Me.settings.R_Lock = RDsgnLockBox.Checked
        End If
    End Sub
    Private Sub NDsgnLockBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NDsgnLockBox.Click
        updateNDsgnLockBox()
    End Sub
    Private Sub updateNDsgnLockBox(Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            NDsgnLockBox.Checked = Me.settings.N_Lock
        Else
            Me.settings.N_Lock = NDsgnLockBox.Checked
        End If
    End Sub
    Private Sub PDsgnLockBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PDsgnLockBox.Click
        updatePDsgnLockBox()
    End Sub
    Private Sub updatePDsgnLockBox(Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            PDsgnLockBox.Checked = Me.settings.P_Lock
        Else
            Me.settings.P_Lock = PDsgnLockBox.Checked
        End If
    End Sub
    Private Sub MDsgnLockBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M0DsgnLockBox.Click, M1DsgnLockBox.Click, M2DsgnLockBox.Click, M3DsgnLockBox.Click, M4DsgnLockBox.Click
        If SuspendEvents Then Exit Sub
        Dim name As String = CType(sender, CheckBox).Name
        Dim index As Short
        ' Character 2 of "M3DsgnLockBox" is the channel digit. This is the only lock change that
        ' triggers updateCalcFreqs.
        index = Val(Mid(name, 2, 1))
        updateMDsgnLockBox(index)
        updateCalcFreqs()
    End Sub

    Private Sub updateMDsgnLockBox(ByVal index As Short, Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            MDsgnLockBoxes(index).Checked = Me.settings.M_Lock(index)
        Else
            Me.settings.M_Lock(index) = MDsgnLockBoxes(index).Checked
        End If
    End Sub

    Private Sub FILTDsgnLockBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FILTDsgnLockBox.Click
        updateFILTDsgnLockBox()
    End Sub
    Private Sub updateFILTDsgnLockBox(Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            FILTDsgnLockBox.Checked = Me.settings.FILT_Lock
        Else
            Me.settings.FILT_Lock = FILTDsgnLockBox.Checked
        End If
    End Sub

    Private Sub LKWINDsgnLockBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LKWINDsgnLockBox.Click
        updateLKWINDsgnLockBox()
    End Sub
    Private Sub updateLKWINDsgnLockBox(Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            LKWINDsgnLockBox.Checked = Me.settings.LKWIN_Lock
        Else
            Me.settings.LKWIN_Lock = LKWINDsgnLockBox.Checked
        End If
    End Sub

    Private Sub BDsgnLockBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BDsgnLockBox.Click
        updateBDsgnLockBox()
    End Sub
    Private Sub updateBDsgnLockBox(Optional ByVal getSetting As Boolean = False)
        Regs6951.AutoRead = False
        If getSetting Then
            BDsgnLockBox.Checked = Me.settings.B_Lock
        Else
            Me.settings.B_Lock = BDsgnLockBox.Checked
        End If
    End Sub

    ''' <summary>
    ''' Fills every part control from settings. RAO is loaded before SN, SR, SyncEn and DLY. SyncEn
    ''' comes before DLY because loading channel 0 may clear SyncEn(0), which the DLY enable rule
    ''' reads.
    ''' </summary>
    Private Sub stuffPartParams()
        updateRDsgnBox(True)
        updateNDsgnBox(True)
        updateRAODsgnBox(True)
        updateSNDsgnBox(True)
        updateSRDsgnBox(True)
        updatePDsgnBox(True)
        updateMDsgnBoxes(True)
        updateSyncEnDsgnBoxes(True)
        updateDLYDsgnBoxes(True)
        updateOINVDsgnBoxes(True)
        updateFILTDsgnBox(True)
        updateLKWINDsngBox(True)
        updateBDsngBox(True)
        updateRDsgnLockBox(True)
        updateNDsgnLockBox(True)
        updatePDsgnLockBox(True)
        updateFILTDsgnLockBox(True)
        updateLKWINDsgnLockBox(True)
        updateBDsgnLockBox(True)
    End Sub

    ''' <summary>
    ''' Only displays settings.CalcKvcoMHzV rounded to 4 places; the value itself is computed
    ''' elsewhere.
    ''' </summary>
    Private Sub updateKvcoCalcBox()
        Regs6951.AutoRead = False
        KvcoCalcBox.Text = Me.stringRound(Me.settings.CalcKvcoMHzV, 4)
    End Sub

    Private Sub IcpDsgnBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IcpDsgnBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        updateIcpDsngBox()
        updateBWFreq()
        checkBWFreq()
    End Sub
    ''' <summary>
    ''' The edit path also derives ICPmA by looking up the new index in dC.CPList. The load path
    ''' sets only the box, so ICPmA is recomputed only when the box's value is read back.
    ''' </summary>
    Private Sub updateIcpDsngBox(Optional ByVal getSetting As Boolean = False)
        If getSetting Then
            IcpDsgnBox.SelectedIndex = Me.settings.CP
        Else
            Me.settings.CP = IcpDsgnBox.SelectedIndex
            Me.settings.ICPmA = dC.CPList(Me.settings.CP)
        End If
    End Sub
    ''' <summary>
    ''' Enter stores Rz, refreshes the loop-filter boxes, recalculates the bandwidth and then runs
    ''' checkBWFreq. Leave skips only the check.
    ''' </summary>
    Private Sub RzDsgnBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RzDsgnBox.KeyDown    'ledit
        If SuspendEvents Then Exit Sub
        If (e.KeyCode = System.Windows.Forms.Keys.Enter) Then
            updateRzDsgnBox()
            stuffLFParams()
            updateBWFreq()
            checkBWFreq()
        End If
    End Sub

    Private Sub RzDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles RzDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateRzDsgnBox()
        stuffLFParams()
        updateBWFreq()
    End Sub
    ''' <summary>
    ''' The filter values live in FiltParams indexed by the current FiltType, so each filter type
    ''' keeps its own Rz, R1, Ci and Cp. Edited text is clamped to 1..10000 ohms. The value is
    ''' written back on both paths, and on load it is the same value that was read.
    ''' </summary>
    Private Sub updateRzDsgnBox(Optional ByVal getSetting As Boolean = False)    'ledit
        Dim Rz As Double
        With Me.settings
            With .FiltParams(.FiltType)
                If getSetting Then
                    Rz = .RzOhms
                Else
                    Rz = Me.parseDbl(Trim(RzDsgnBox.Text))
                    Rz = limit(Rz, 1, 10000)
                End If
                RzDsgnBox.Text = Me.stringRound(Rz, 3, 0, 1)
                .RzOhms = Rz
            End With
        End With
    End Sub
    ''' <summary>
    ''' Unlike Rz, an R1 change refreshes only the loop-filter boxes, with no bandwidth
    ''' recalculation.
    ''' </summary>
    Private Sub R1DsgnBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles R1DsgnBox.KeyDown    'ledit
        If SuspendEvents Then Exit Sub
        If (e.KeyCode = System.Windows.Forms.Keys.Enter) Then
            updateR1DsgnBox()
            stuffLFParams()
        End If
    End Sub

    Private Sub R1DsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles R1DsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateR1DsgnBox()
        stuffLFParams()
    End Sub
    ''' <summary>
    ''' The box is read-only while FiltType is 1 and editable for any other type. R1 is clamped to
    ''' 0..10000, so unlike Rz it may be 0. The result is written back to the same FiltParams entry
    ''' after the inner With closes.
    ''' </summary>
    Private Sub updateR1DsgnBox(Optional ByVal getSetting As Boolean = False)
        Dim R1 As Double

        With Me.settings
            If (.FiltType = 1) Then
                Me.R1DsgnBox.ReadOnly = True
            Else
                Me.R1DsgnBox.ReadOnly = False
            End If
            With .FiltParams(.FiltType)
                If getSetting Then
                    R1 = .R1Ohms
                Else
                    R1 = Me.parseDbl(Trim(R1DsgnBox.Text))
                    R1 = limit(R1, 0, 10000)
                End If
                R1DsgnBox.Text = Me.stringRound(R1, 3, 0, 1)    'ncp
            End With
            .FiltParams(.FiltType).R1Ohms = R1
        End With
    End Sub

    Private Sub CiDsgnBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CiDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If (e.KeyCode = System.Windows.Forms.Keys.Enter) Then
            updateCiDsgnBox()
            stuffLFParams()
        End If
    End Sub

    Private Sub CiDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles CiDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateCiDsgnBox()
        stuffLFParams()
    End Sub
    ''' <summary>
    ''' Ci is clamped to 0.05..100000 nF on the edit path, then shown and stored for the current
    ''' filter type.
    ''' </summary>
    Private Sub updateCiDsgnBox(Optional ByVal getSetting As Boolean = False)
        Dim Ci As Double

        With Me.settings
            With .FiltParams(.FiltType)
                If getSetting Then
                    Ci = .CiNF
                Else
                    Ci = Me.parseDbl(Trim(CiDsgnBox.Text))
                    Ci = limit(Ci, 0.05, 100000)
                End If
                CiDsgnBox.Text = Me.stringRound(Ci, 3, 0, 1)
                .CiNF = Ci
            End With
        End With
    End Sub

    Private Sub CpDsgnBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CpDsgnBox.KeyDown   'ledit
        If SuspendEvents Then Exit Sub
        If (e.KeyCode = System.Windows.Forms.Keys.Enter) Then
            updateCpDsgnBox()
            stuffLFParams()
        End If
    End Sub

    Private Sub CpDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles CpDsgnBox.Leave    'ledit
        If SuspendEvents Then Exit Sub
        updateCpDsgnBox()
        stuffLFParams()
    End Sub
    ''' <summary>
    ''' Follows the same load-or-clamp, show and store pattern as Rz, R1 and Ci, on the FiltParams
    ''' entry of the current FiltType.
    ''' </summary>
    Private Sub updateCpDsgnBox(Optional ByVal getSetting As Boolean = False)
        Dim Capacitance As Double
        With Me.settings
            With .FiltParams(.FiltType)
                If getSetting Then
                    Capacitance = .CpNF
                Else
                    ' The text is parsed as in the other filter boxes, then clamped to
                    ' 0.02..10000 nF.
                    Capacitance = Me.parseDbl(Trim(CpDsgnBox.Text))
                    Capacitance = limit(Capacitance, 0.02, 10000)
                End If
                CpDsgnBox.Text = Me.stringRound(Capacitance, 3, 0, 1)   'ncp
                .CpNF = Capacitance
            End With
        End With
    End Sub

    ''' <summary>
    ''' Enter stores C2 and refreshes the loop-filter boxes, without recalculating the bandwidth.
    ''' </summary>
    Private Sub C2DsgnBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C2DsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If (e.KeyCode = System.Windows.Forms.Keys.Enter) Then
            updateC2DsgnBox()
            stuffLFParams()
        End If
    End Sub


End Class
