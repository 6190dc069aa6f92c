' Keeps the reference and VCO noise-parameter boxes, the multiple-device mode combo boxes and the
' per-channel SYNC combo boxes in step with the shared settings object. Each editable text box has
' a KeyDown handler that acts only on Enter and a Leave handler, both skipped while SuspendEvents
' is set, and both route to an update routine that parses, clamps and stores the value and
' rewrites the box text. The same update routines also run in a load direction, chosen by a part
' index or a getSettings flag, where they copy stored values into the boxes. The stuff routines
' use that direction to refill a whole group. VCO values are kept per part in settings.VCOparamsA,
' indexed by settings.PartIndex, while reference values sit in the single settings.REFparams
' record.
Option Explicit On
Imports System.Windows.Forms

Partial Public Class Form51
    Inherits System.Windows.Forms.Form

#Region "frequency and parameters"

    ''' <summary>
    ''' Refreshes the reference, bandwidth, output and output-frequency design boxes from settings.
    ''' Bandwidth suggestions are regenerated only on the first call, when the caller asks for it,
    ''' or when the selected part has changed since the previous call.
    ''' </summary>
    Private Sub stuffFreqsParams(Optional ByVal resetBWSuggestions As Boolean = False)

        ' Static locals keep their values between calls, so these two act as memory of the last
        ' run rather than being reset on each call.
        Static hasBeenRun As Boolean = False
        ' Starts at 0, so a first call with part 0 sees no part change; hasBeenRun still forces
        ' the first regeneration.
        Static previousPartIndex As Byte = 0

        Call updateFrefDsgnBox(True)
        Call updateReff0Box()
        Call updateBWDsgnBox(True)
        Call updateOutputsDsgnBox(True)
        Call updateFoutDsgnBoxes(True)

        ' For example, if the previous call saw part 0 and the current part is 2, a reset is
        ' forced and 2 is remembered, so a later call on part 2 does not reset again unless the
        ' caller asks.
        If (previousPartIndex <> settings.PartIndex) Then
            resetBWSuggestions = True
            previousPartIndex = settings.PartIndex
        End If

        If Not hasBeenRun Or resetBWSuggestions Then
            Call updateBWSuggestionDsgnBoxes(False)
            hasBeenRun = True
        End If

    End Sub

#End Region

#Region "REF and VCO params "

    ''' <summary>
    ''' On Enter, commits the minimum Kvco, refreshes the computed Kvco box and the bandwidth, and
    ''' then also runs checkBWFreq. The Leave path below does the same steps but does not run
    ''' checkBWFreq.
    ''' </summary>
    Private Sub KvcoMinDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KvcoMinDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Call updateKvcoMinDsgnBox()
            Call updateKvcoCalcBox()
            Call updateBWFreq(0, 0)
            Call checkBWFreq(0, 0)
        End If
    End Sub

    Private Sub KvcoMinDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles KvcoMinDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        Call updateKvcoMinDsgnBox()
        Call updateKvcoCalcBox()
        Call updateBWFreq(0, 0)
    End Sub

    ''' <summary>
    ''' Has two modes. With part above -1 it loads that part's stored minimum into the box and makes
    ''' the box read-only. With the default -1 it parses the typed text for the current part, clamps
    ''' it, and validates it against the stored maximum. This routine sets ReadOnly but never clears
    ''' it.
    ''' </summary>
    Private Sub updateKvcoMinDsgnBox(Optional ByVal part As Int16 = -1)
        Dim val As Double
        With KvcoMinDsgnBox
            If part > -1 Then
                val = settings.VCOparamsA(part).KvcoMin
                .ReadOnly = True
            Else
                part = settings.PartIndex
                val = parseDbl(Trim(.Text))
                ' Clamping happens before the comparison, so a typed 0 becomes 0.001 and a typed
                ' 20000 becomes 9999.9.
                val = limit(val, 0.001, 9999.9)
                ' Any typed edit turns off Regs6951.AutoRead, even if the value is then rejected
                ' below.
                Regs6951.AutoRead = False
                ' Keeps min at or below max for the current part. For example, with a stored max
                ' of 50, typing 80 shows the message and falls back to the previously stored
                ' minimum.
                If (val > settings.VCOparamsA(part).KvcoMax) Then
                    MsgBox("Factor must be less than Kvco Max")
                    val = settings.VCOparamsA(part).KvcoMin
                End If
            End If
            ' The text is rewritten in both modes, so the box shows the clamped or reverted value.
            ' In load mode the write-back to settings stores the same value again.
            .Text = stringRound(val, 5)
            settings.VCOparamsA(part).KvcoMin = val
        End With
    End Sub

    Private Sub KvcoMaxDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KvcoMaxDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Call updateKvcoMaxDsgnBox()
            Call updateKvcoCalcBox()
            Call updateBWFreq(0, 0)
            Call checkBWFreq(0, 0)
        End If
    End Sub

    Private Sub KvcoMaxDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles KvcoMaxDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        Call updateKvcoMaxDsgnBox()
        Call updateKvcoCalcBox()
        Call updateBWFreq(0, 0)
    End Sub

    ''' <summary>
    ''' Mirrors updateKvcoMinDsgnBox for the maximum. A typed value below the stored minimum is
    ''' rejected with a message and the old maximum is kept, for example min 10 and typed 5. Unlike
    ''' the minimum routine, it does not touch Regs6951.AutoRead.
    ''' </summary>
    Private Sub updateKvcoMaxDsgnBox(Optional ByVal part As Int16 = -1)
        Dim val As Double
        With KvcoMaxDsgnBox
            If part > -1 Then
                val = settings.VCOparamsA(part).KvcoMax
                .ReadOnly = True
            Else
                part = settings.PartIndex
                val = parseDbl(Trim(.Text))
                val = limit(val, 0.001, 9999.9)
                If (val < settings.VCOparamsA(part).KvcoMin) Then
                    MsgBox("Factor must be greater than Kvco Min")
                    val = settings.VCOparamsA(part).KvcoMax
                End If
            End If
            .Text = stringRound(val, 5)
            settings.VCOparamsA(part).KvcoMax = val
        End With
    End Sub

    Private Sub FvcoMaxDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FvcoMaxDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Call updateFvcoMaxDsgnBox()
        End If
    End Sub

    Private Sub FvcoMaxDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles FvcoMaxDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        Call updateFvcoMaxDsgnBox()
    End Sub

    ''' <summary>
    ''' Loads or commits the maximum VCO frequency in MHz. In edit mode the value is clamped to
    ''' bounds read from the FvcoMin and FvcoMax resource strings through Val, which yields 0 for
    ''' text that does not start with a number. The value is then rejected if it is below the part's
    ''' stored minimum frequency.
    ''' </summary>
    Private Sub updateFvcoMaxDsgnBox(Optional ByVal part As Int16 = -1)
        Dim freq As Double
        With FvcoMaxDsgnBox
            If part > -1 Then
                freq = settings.VCOparamsA(part).FreqMaxMHz
                .ReadOnly = True
            Else
                part = settings.PartIndex
                freq = parseDbl(Trim(.Text))
                freq = limit(freq, Val(My.Resources.FvcoMin), Val(My.Resources.FvcoMax))
                If (freq < settings.VCOparamsA(part).FreqMinMHz) Then
                    MsgBox("Frequency must be greater than Fvco Min")
                    freq = settings.VCOparamsA(part).FreqMaxMHz
                End If
            End If
            .Text = stringRound(freq, 5)
            settings.VCOparamsA(part).FreqMaxMHz = freq
        End With
    End Sub

    Private Sub FvcoMinDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FvcoMinDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Call updateFvcoMinDsgnBox()
        End If
    End Sub

    Private Sub FvcoMinDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles FvcoMinDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        Call updateFvcoMinDsgnBox()
    End Sub

    ''' <summary>
    ''' Counterpart for the minimum VCO frequency. It uses the same resource bounds, and a value
    ''' above the stored maximum is rejected and the old minimum is kept.
    ''' </summary>
    Private Sub updateFvcoMinDsgnBox(Optional ByVal part As Int16 = -1)
        Dim freq As Double
        With FvcoMinDsgnBox
            If part > -1 Then
                freq = settings.VCOparamsA(part).FreqMinMHz
                .ReadOnly = True
            Else
                part = settings.PartIndex
                freq = parseDbl(Trim(.Text))
                freq = limit(freq, Val(My.Resources.FvcoMin), Val(My.Resources.FvcoMax))
                If (freq > settings.VCOparamsA(part).FreqMaxMHz) Then
                    MsgBox("Frequency must be less than Fvco Max")
                    freq = settings.VCOparamsA(part).FreqMinMHz
                End If
            End If
            .Text = stringRound(freq, 5)
            ' Unlike the Kvco routines, this clears Regs6951.AutoRead in both modes, including
            ' when stuffVCOParams loads stored values.
            Regs6951.AutoRead = False
            settings.VCOparamsA(part).FreqMinMHz = freq
        End With
    End Sub

    Private Sub VCOf0Box_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VCOf0Box.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Call updateVCOf0Box()
        End If
    End Sub

    Private Sub VCOf0Box_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles VCOf0Box.Leave
        If SuspendEvents Then Exit Sub
        Call updateVCOf0Box()
    End Sub

    ''' <summary>
    ''' Loads or commits Freq0Lm for the part, clamped to the same resource frequency bounds. It has
    ''' no cross-check against other fields. The text is not trimmed before parsing here, unlike the
    ''' other boxes.
    ''' </summary>
    Private Sub updateVCOf0Box(Optional ByVal part As Int16 = -1)
        Dim freq As Double
        With VCOf0Box
            If part > -1 Then
                freq = settings.VCOparamsA(part).Freq0Lm
                .ReadOnly = True
            Else
                part = settings.PartIndex
                freq = parseDbl(.Text)
                freq = limit(freq, Val(My.Resources.FvcoMin), Val(My.Resources.FvcoMax))
            End If
            .Text = stringRound(freq, 4)
            settings.VCOparamsA(part).Freq0Lm = freq
        End With
    End Sub

    Private Sub VCO1fBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VCO1fBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Call updateVCO1fBox()
        End If
    End Sub

    Private Sub VCO1fBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles VCO1fBox.Leave
        If SuspendEvents Then Exit Sub
        Call updateVCO1fBox()
    End Sub

    ''' <summary>
    ''' Loads or commits the VCO 1/f corner in kHz, clamped to 0 to 1000. The box is disabled while
    ''' settings.UseVCONoise is on. It then compares the corner with the stored offset to decide
    ''' whether the warning tooltip appears.
    ''' </summary>
    Private Sub updateVCO1fBox(Optional ByVal part As Int16 = -1)
        Dim val As Double
        Dim ToolTipString As String
        With VCO1fBox
            .Enabled = Not settings.UseVCONoise
            If part > -1 Then
                val = settings.VCOparamsA(part).Freq1fKHz
                .ReadOnly = True
            Else
                part = settings.PartIndex
                val = parseDbl(Trim(.Text))
                val = limit(val, 0, 1000)
            End If
            .Text = stringRound(val, 4)
            ' Cleared in both modes, as in updateFvcoMinDsgnBox.
            Regs6951.AutoRead = False
            settings.VCOparamsA(part).Freq1fKHz = val
            ' When the corner is below the offset, the active tooltip is turned off and cleared.
            ' Otherwise the text registered in ToolTipCP for this box pops up at offset (20, -85)
            ' for 4000 ms. For example, a corner of 10 kHz with an offset of 10 kHz shows it.
            If (val < settings.VCOparamsA(part).LmOffsetKHz) Then
                ToolTipCPActive.Active = False
                ToolTipCPActive.SetToolTip(VCO1fBox, "")
            Else
                ToolTipCPActive.Active = True
                ToolTipString = ToolTipCP.GetToolTip(VCO1fBox)
                ToolTipCPActive.Show(ToolTipString, VCO1fBox, 20, -85, 4000)
            End If
        End With
    End Sub

    Private Sub VCOPnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VCOPnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Call updateVCOPnBox()
        End If
    End Sub

    Private Sub VCOPnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles VCOPnBox.Leave
        If SuspendEvents Then Exit Sub
        Call updateVCOPnBox()
    End Sub

    ''' <summary>
    ''' Loads or commits the VCO phase-noise level, clamped to -200 to -10. The box is disabled
    ''' while UseVCONoise is on.
    ''' </summary>
    Private Sub updateVCOPnBox(Optional ByVal part As Int16 = -1)
        Dim val As Double
        With VCOPnBox
            .Enabled = Not settings.UseVCONoise
            If part > -1 Then
                val = settings.VCOparamsA(part).LmDBc
                .ReadOnly = True
            Else
                part = settings.PartIndex
                val = parseDbl(Trim(.Text))
                val = limit(val, -200, -10)
            End If
            .Text = stringRound(val, 1, True)
            settings.VCOparamsA(part).LmDBc = val
        End With
    End Sub

    Private Sub VCOFoffsetBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VCOFoffsetBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Call updateVCOFoffsetBox()
        End If
    End Sub

    Private Sub VCOFoffsetBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles VCOFoffsetBox.Leave
        If SuspendEvents Then Exit Sub
        Call updateVCOFoffsetBox()
    End Sub

    ''' <summary>
    ''' Loads or commits the VCO noise offset in kHz, clamped to 1 to 9999. The same
    ''' corner-versus-offset tooltip logic as updateVCO1fBox runs from this side.
    ''' </summary>
    Private Sub updateVCOFoffsetBox(Optional ByVal part As Int16 = -1)
        Dim val As Double
        Dim ToolTipString As String
        With VCOFoffsetBox
            .Enabled = Not settings.UseVCONoise
            If part > -1 Then
                val = settings.VCOparamsA(part).LmOffsetKHz
                .ReadOnly = True
            Else
                part = settings.PartIndex
                val = parseDbl(Trim(.Text))
                val = limit(val, 1, 9999)
            End If
            .Text = stringRound(val, 4)
            settings.VCOparamsA(part).LmOffsetKHz = val
            ' Mirrors the test in updateVCO1fBox: the tooltip is hidden only when offset exceeds
            ' corner, so equal values show it. The tooltip is anchored on VCO1fBox, not on this
            ' box.
            If (val > settings.VCOparamsA(part).Freq1fKHz) Then
                ToolTipCPActive.Active = False
                ToolTipCPActive.SetToolTip(VCO1fBox, "")
            Else
                ToolTipCPActive.Active = True
                ToolTipString = ToolTipCP.GetToolTip(VCO1fBox)
                ToolTipCPActive.Show(ToolTipString, VCO1fBox, 20, -85, 4000)
            End If
        End With
    End Sub

    Private Sub VCONoiseFloorBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VCONoiseFloorBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Call updateVCONoiseFloorBox()
        End If
    End Sub

    Private Sub VCONoiseFloorBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles VCONoiseFloorBox.Leave
        If SuspendEvents Then Exit Sub
        Call updateVCONoiseFloorBox()
    End Sub

    ''' <summary>
    ''' Loads or commits the VCO noise floor, clamped to -200 to -100. Regs6951.AutoRead is cleared
    ''' in both modes.
    ''' </summary>
    Private Sub updateVCONoiseFloorBox(Optional ByVal part As Int16 = -1)
        Dim val As Double
        With VCONoiseFloorBox
            .Enabled = Not settings.UseVCONoise
            If part > -1 Then
                val = settings.VCOparamsA(part).LmFloorDBc
                .ReadOnly = True
            Else
                part = settings.PartIndex
                val = parseDbl(Trim(.Text))
                val = limit(val, -200, -100)
            End If
            .Text = stringRound(val, 1, True)
            Regs6951.AutoRead = False
            settings.VCOparamsA(part).LmFloorDBc = val
        End With
    End Sub

    ''' <summary>
    ''' Fills all nine VCO boxes for the current part in load mode, so each becomes read-only. The
    ''' min/max checks run only in edit mode, so the call order does not trigger rejection messages.
    ''' </summary>
    Private Sub stuffVCOParams()

        Dim partIndex As Int16 = settings.PartIndex

        Call updateFvcoMaxDsgnBox(partIndex)
        Call updateFvcoMinDsgnBox(partIndex)
        Call updateKvcoMaxDsgnBox(partIndex)
        Call updateKvcoMinDsgnBox(partIndex)
        Call updateVCO1fBox(partIndex)
        Call updateVCOf0Box(partIndex)
        Call updateVCOPnBox(partIndex)
        Call updateVCOFoffsetBox(partIndex)
        Call updateVCONoiseFloorBox(partIndex)

    End Sub

    Private Sub Ref1fBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ref1fBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Call updateRef1fBox()
        End If
    End Sub

    Private Sub Ref1fBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles Ref1fBox.Leave
        If SuspendEvents Then Exit Sub
        Call updateRef1fBox()
    End Sub

    ''' <summary>
    ''' Reference counterpart of updateVCO1fBox, but a getSettings flag selects load mode instead of
    ''' a part index. The box's ReadOnly state is left unchanged. The box is disabled while
    ''' settings.UseRefNoise is on.
    ''' </summary>
    Private Sub updateRef1fBox(Optional ByVal getSettings As Boolean = False)
        Dim val As Double
        Dim ToolTipString As String
        With Ref1fBox
            .Enabled = Not settings.UseRefNoise
            If (getSettings) Then
                val = settings.REFparams.Freq1fKHz
            Else
                val = parseDbl(Trim(.Text))
                val = limit(val, 0, 1000)
            End If
            .Text = stringRound(val, 4)
            settings.REFparams.Freq1fKHz = val
            ' Same tooltip rule as for the VCO corner, here comparing the reference corner with
            ' REFparams.LmOffsetKHz and anchoring on Ref1fBox.
            If (val < settings.REFparams.LmOffsetKHz) Then
                ToolTipCPActive.Active = False
                ToolTipCPActive.SetToolTip(Ref1fBox, "")
            Else
                ToolTipCPActive.Active = True
                ToolTipString = ToolTipCP.GetToolTip(Ref1fBox)
                ToolTipCPActive.Show(ToolTipString, Ref1fBox, 20, -85, 4000)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Display only: shows settings.FrefMHz and writes nothing back. No edit handlers for this box
    ''' appear here.
    ''' </summary>
    Private Sub updateReff0Box()
        With Reff0Box
            .Text = stringRound(settings.FrefMHz, 4, False, False)
        End With
    End Sub

    Private Sub RefPnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RefPnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Call updateRefPnBox()
        End If
    End Sub

    Private Sub RefPnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles RefPnBox.Leave
        If SuspendEvents Then Exit Sub
        Call updateRefPnBox()
    End Sub

    ''' <summary>
    ''' Loads or commits the reference phase-noise level, clamped to -200 to -10, with the same
    ''' sign-style formatting flag as the VCO level box.
    ''' </summary>
    Private Sub updateRefPnBox(Optional ByVal getSettings As Boolean = False)
        Dim val As Double
        With RefPnBox
            .Enabled = Not settings.UseRefNoise
            If (getSettings) Then
                val = settings.REFparams.LmDBc
            Else
                val = parseDbl(Trim(.Text))
                val = limit(val, -200, -10)
            End If
            .Text = stringRound(val, 1, True)
            settings.REFparams.LmDBc = val
        End With
    End Sub

    Private Sub RefFoffsetBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RefFoffsetBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Call updateRefFoffsetBox()
        End If
    End Sub

    Private Sub RefFoffsetBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles RefFoffsetBox.Leave
        If SuspendEvents Then Exit Sub
        Call updateRefFoffsetBox()
    End Sub

    ''' <summary>
    ''' Loads or commits the reference noise offset. Its clamp of 0.01 to 999 differs from the VCO
    ''' offset range of 1 to 9999. It then reruns the corner tooltip check against Ref1fBox.
    ''' </summary>
    Private Sub updateRefFoffsetBox(Optional ByVal getSettings As Boolean = False)
        Dim val As Double
        Dim ToolTipString As String
        With RefFoffsetBox
            .Enabled = Not settings.UseRefNoise
            If getSettings Then
                val = settings.REFparams.LmOffsetKHz
            Else
                val = parseDbl(Trim(.Text))
                val = limit(val, 0.01, 999)
            End If
            .Text = stringRound(val, 4)
            settings.REFparams.LmOffsetKHz = val
            If (val > settings.REFparams.Freq1fKHz) Then
                ToolTipCPActive.Active = False
                ToolTipCPActive.SetToolTip(Ref1fBox, "")
            Else
                ToolTipCPActive.Active = True
                ToolTipString = ToolTipCP.GetToolTip(Ref1fBox)
                ToolTipCPActive.Show(ToolTipString, Ref1fBox, 20, -85, 4000)
            End If
        End With
    End Sub

    Private Sub RefNoiseFloorBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RefNoiseFloorBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Call updateRefNoiseFloorBox()
        End If
    End Sub

    Private Sub RefNoiseFloorBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles RefNoiseFloorBox.Leave
        If SuspendEvents Then Exit Sub
        Call updateRefNoiseFloorBox()
    End Sub

    ''' <summary>
    ''' Loads or commits the reference noise floor, clamped to -200 to -100. Regs6951.AutoRead is
    ''' cleared in both modes.
    ''' </summary>
    Private Sub updateRefNoiseFloorBox(Optional ByVal getSettings As Boolean = False)
        Dim val As Double
        With RefNoiseFloorBox
            .Enabled = Not settings.UseRefNoise
            If getSettings Then
                val = settings.REFparams.LmFloorDBc
            Else
                val = parseDbl(Trim(.Text))
                val = limit(val, -200, -100)
            End If
            .Text = stringRound(val, 1, True)
            Regs6951.AutoRead = False
            settings.REFparams.LmFloorDBc = val
        End With
    End Sub

    ''' <summary>
    ''' This handler has no SuspendEvents check. It commits the checkbox state first, then reloads
    ''' the whole reference group so each box's Enabled state follows the new UseRefNoise.
    ''' </summary>
    Private Sub RefNoiseCheckBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefNoiseCheckBox.Click
        Call updateRefNoiseCheckBox()
        Call stuffRefParams()
    End Sub

    ''' <summary>
    ''' Keeps UseRefNoise true only when RefNoiseImported is true, and disables the checkbox when no
    ''' reference noise has been imported. For example, a checked box with nothing imported stores
    ''' False and unchecks itself.
    ''' </summary>
    Private Sub updateRefNoiseCheckBox(Optional ByVal getSetting As Boolean = False)
        With settings
            RefNoiseCheckBox.Enabled = .RefNoiseImported
            If getSetting Then
                .UseRefNoise = .UseRefNoise And .RefNoiseImported
                RefNoiseCheckBox.Checked = .UseRefNoise
            Else
                .UseRefNoise = RefNoiseCheckBox.Checked And .RefNoiseImported
                RefNoiseCheckBox.Checked = .UseRefNoise
            End If
        End With
    End Sub

    ''' <summary>
    ''' The checkbox is settled first because each following box reads UseRefNoise to set its
    ''' Enabled state.
    ''' </summary>
    Private Sub stuffRefParams()
        Call updateRefNoiseCheckBox(True)
        Call updateReff0Box()
        Call updateRef1fBox(True)
        Call updateRefPnBox(True)
        Call updateRefFoffsetBox(True)
        Call updateRefNoiseFloorBox(True)
    End Sub

#End Region

#Region "Multiple Devices Mode"

    ''' <summary>
    ''' Stores the chosen multiple-device SYNC mode, then refreshes the SYNC output parameters with
    ''' False.
    ''' </summary>
    Private Sub SyncMDDsgnBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SyncMDDsgnBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        Call updateSyncMDDsngBox()
        Call stuffSyncOutputParams(False)
    End Sub

    ''' <summary>
    ''' In load mode, assigning SelectedIndex raises SelectedIndexChanged. The handler then runs and
    ''' writes back unless SuspendEvents is set.
    ''' </summary>
    Private Sub updateSyncMDDsngBox(Optional ByVal getSetting As Boolean = False)
        With SyncMDDsgnBox
            If getSetting Then
                .SelectedIndex = settings.SyncMD
            Else
                settings.SyncMD = .SelectedIndex
            End If
        End With
    End Sub

    ''' <summary>
    ''' After storing the delay mode, it refreshes the channel-0 SYNC, delay-target and delay-unit
    ''' boxes, each with True.
    ''' </summary>
    Private Sub DelMdDsgnBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelMdDsgnBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        Call updateDelMDDsngBox()
        Call updateSyncDsngBox(0, True)
        Call updateDlyTargDsgnBox(0, True)
        Call updateDlyTargUnitBox(0, True)
    End Sub

    ''' <summary>
    ''' The last list item works as a help entry rather than a mode. Choosing it shows a description
    ''' of the SYNC pin options and restores the stored DlyMD selection, so that index is never
    ''' saved through this path. Any other index is saved to settings.DlyMD.
    ''' </summary>
    Private Sub updateDelMDDsngBox(Optional ByVal getSetting As Boolean = False)
        Dim Msg As String
        Dim NewLine As String = vbNewLine
        With DelMdDsgnBox
            If getSetting Then
                .SelectedIndex = settings.DlyMD
            ElseIf .SelectedIndex = .Items.Count - 1 Then
                ' StrDup builds 28 spaces to indent the heading and a rule of 70 underscores
                ' beneath it.
                Msg = StrDup(28, " ") + "Select SYNC Pin functionality:" + NewLine + StrDup(70, "_") + NewLine + NewLine
                Msg = Msg + "EZSync->  Conforms to EZSync timing requirements." + NewLine
                Msg = Msg + "          Easy SYNC pin timing.  Use for single CALVERIO systems." + NewLine + NewLine
                Msg = Msg + "EZSync REF Aligned-> EZSync timing, outputs aligned to REF input." + NewLine
                Msg = Msg + "          Easy SYNC pin timing.  Use for single CALVERIO systems." + NewLine + NewLine
                Msg = Msg + "EZParallelSync-> EZSync timing, outputs aligned to REF input." + NewLine
                Msg = Msg + "          Easy SYNC pin timing.  Multiple CALVERIOs may be aligned" + NewLine
                Msg = Msg + "          with repeatable output phase only for R divider = 1." + NewLine
                Msg = Msg + "          Output first edges will not be the same." + NewLine + NewLine
                Msg = Msg + "ParallelSync-> REF timing, outputs aligned to REF input." + NewLine
                Msg = Msg + "          SYNC pin must be timed to REF input.  Multiple CALVERIOs" + NewLine
                Msg = Msg + "          may be aligned with repeatable output phase. Output first" + NewLine
                Msg = Msg + "          edges will be aligned with repeatable latency to REF."
                MsgBox(Msg)
                ' Restoring the index raises SelectedIndexChanged again, which re-enters with the
                ' stored mode unless SuspendEvents is set.
                .SelectedIndex = settings.DlyMD
            Else
                settings.DlyMD = .SelectedIndex
                .SelectedIndex = settings.DlyMD
            End If
        End With
    End Sub

#End Region

#Region "SYNC params"

    ''' <summary>
    ''' Shared by the five per-channel SYNC combo boxes. The channel is taken from the fifth
    ''' character of the control name, so "Sync3DsgnBox" yields "3" and channel 3. Renaming a box
    ''' changes that character, and a non-digit makes Val return 0, mapping the box to channel 0.
    ''' </summary>
    Private Sub SyncDsgnBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sync0DsgnBox.SelectedIndexChanged, Sync1DsgnBox.SelectedIndexChanged, Sync2DsgnBox.SelectedIndexChanged, Sync3DsgnBox.SelectedIndexChanged, Sync4DsgnBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        Dim outBox As ComboBox = sender
        Dim name As String = outBox.Name
        Dim channel As Int16 = Val(Mid$(name, 5, 1))
        ' The channel's SYNC selection is committed before the delay unit and delay target are
        ' refreshed. The calculated frequencies are recomputed last.
        Call updateSyncDsngBox(channel, False)
        Call updateDlyTargUnitBox(channel, False)
        Call updateDlyTargDsgnBox(channel, False)
        Call updateCalcFreqs()
    End Sub

#End Region

End Class
