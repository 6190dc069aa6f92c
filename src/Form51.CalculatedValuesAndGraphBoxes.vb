' Keeps the loop filter design boxes, the calculated frequency displays and the graph setup
' controls in step with the shared settings object. Most controls pair an event handler with an
' update routine whose getSetting flag picks the direction: True loads the box from settings, and
' False parses, clamps and stores the box text and then rewrites the box with the formatted value.
' The stuff routines reload a whole group from settings. updateAllLoopBoxes runs every group in a
' fixed order with SuspendEvents set, so the Leave, KeyDown and ItemCheck handlers return early
' while boxes are rewritten. SuggestButton_Click searches for part settings, refreshes the
' displays and can design every filter type to suggest a loop bandwidth.
Option Explicit On
Imports System.ComponentModel
Imports CALVERIO.CALVERIO
Imports CALVERIO.settings
Imports CALVERIO.R_and_D

Partial Public Class Form51
    Inherits System.Windows.Forms.Form

    'Class for holding Form-Level Variables

    Private Sub C2DsgnBox_Leave(Optional sender As Object = Nothing, Optional e As System.EventArgs = Nothing) Handles C2DsgnBox.Leave
        ' The flag is raised while code rewrites boxes, so a focus change during a bulk refresh
        ' does not store a half-updated value.
        If SuspendEvents Then Exit Sub
        ' Stores the typed C2 first; stuffLFParams then reloads every loop filter box from
        ' settings and rebuilds the summary text.
        updateC2DsgnBox(False)
        stuffLFParams()
    End Sub

    ''' <summary>
    ''' C2 belongs to the parameter set of the filter type currently selected, so switching FiltType
    ''' shows and edits a different stored value.
    ''' </summary>
    Private Sub updateC2DsgnBox(Optional getSetting As Boolean = False)
        Dim valC2 As Double
        With settings
            If .FiltType = 1 Then
                ' The simplest filter type has no C2 stage, so the box is locked for it, matching
                ' the summary text, which lists C2 only when FiltType is above 1.
                C2DsgnBox.ReadOnly = True
            Else
                C2DsgnBox.ReadOnly = False
            End If
            With .FiltParams(.FiltType)
                If getSetting Then
                    valC2 = .C2NF
                Else
                    ' Text that does not parse is handled by parseDbl, and the result is then
                    ' clamped to 0 through 10000 before it is stored.
                    valC2 = parseDbl(Trim(C2DsgnBox.Text))
                    valC2 = limit(valC2, 0.0, 10000.0)
                End If
                ' The box is rewritten with the rounded text even when the value came from the
                ' box, so the user sees the clamped value, for example 12000 shown as 10000.
                C2DsgnBox.Text = stringRound(valC2, 3, False, True, False)
                .C2NF = valC2
            End With
        End With
    End Sub

    Private Sub L1DsgnBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles L1DsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        ' Enter commits the value exactly as leaving the box does.
        If e.KeyCode = Keys.Enter Then
            updateL1DsgnBox(False)
            stuffLFParams()
        End If
    End Sub

    Private Sub L1DsgnBox_Leave(Optional sender As Object = Nothing, Optional e As System.EventArgs = Nothing) Handles L1DsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateL1DsgnBox(False)
        stuffLFParams()
    End Sub

    Private Sub updateL1DsgnBox(Optional getSetting As Boolean = False)
        Dim valL1 As Double
        With settings
            ' Only filter types 3 and up have an L1 stage, which agrees with updateLFTextBox
            ' adding the L1 line only when FiltType is above 2.
            If .FiltType >= 3 Then
                L1DsgnBox.ReadOnly = False
            Else
                L1DsgnBox.ReadOnly = True
            End If
            With .FiltParams(.FiltType)
                If getSetting Then
                    valL1 = .L1UH
                Else
                    ' The text is parsed as in the other filter boxes; non-numeric text gives 0.
                    valL1 = parseDbl(Trim(L1DsgnBox.Text))
                    ' L1 is clamped to 0 through 1000 before being stored in the current filter
                    ' type's parameters.
                    valL1 = limit(valL1, 0.0, 1000.0)
                End If
                L1DsgnBox.Text = stringRound(valL1, 3, False, True, False)
                .L1UH = valL1
            End With
        End With
    End Sub

    Private Sub L1DsgnLockBox_Click(sender As Object, e As System.EventArgs) Handles L1DsgnLockBox.Click
        updateL1DsgnLockBox(False)
    End Sub

    ''' <summary>
    ''' getSetting True copies the lock flag from settings to the checkbox, and False copies the
    ''' checkbox state into settings.L1_Lock.
    ''' </summary>
    Private Sub updateL1DsgnLockBox(Optional getSetting As Boolean = False)
        If getSetting Then
            L1DsgnLockBox.Checked = settings.L1_Lock
        Else
            settings.L1_Lock = L1DsgnLockBox.Checked
        End If
    End Sub

    ''' <summary>
    ''' Builds a tab-separated summary from the texts the boxes already show, so it must run after
    ''' the boxes have been refreshed, as stuffLFParams does.
    ''' </summary>
    Private Sub updateLFTextBox()

        Dim s As String = ""
        s += " Rz:" & vbTab & RzDsgnBox.Text & vbCrLf
        ' The n and u suffixes are plain unit letters appended to the shown numbers; no scaling is
        ' applied here.
        s += " Ci:" & vbTab & CiDsgnBox.Text & "n" & vbCrLf
        s += " Cp:" & vbTab & CpDsgnBox.Text & "n"
        ' Rows are added by filter type: type 1 shows Rz, Ci and Cp; type 2 adds R1 and C2; type 3
        ' and up also add L1.
        If settings.FiltType > 1 Then
            s += vbCrLf & " R1:" & vbTab & R1DsgnBox.Text
            s += vbCrLf & " C2:" & vbTab & C2DsgnBox.Text & "n"
        End If
        If settings.FiltType > 2 Then
            s += vbCrLf & " L1: " & vbTab & L1DsgnBox.Text & "u"
        End If
        With FiltValsTextBox
            .AcceptsTab = True
            .Text = s
            ' SelectionTabs applies only to the selected text, so the whole text is selected first
            ' so that every row lines up at the 30-pixel tab stop.
            .SelectAll()
            .SelectionTabs = New Integer() {30}
        End With

    End Sub

    ''' <summary>
    ''' Each shown update routine is called with True, so every box is reloaded from settings and
    ''' the ReadOnly states are reapplied for the current filter type.
    ''' </summary>
    Private Sub stuffLFParams()
        updateIcpDsngBox(True)
        updateRzDsgnBox(True)
        updateCiDsgnBox(True)
        updateCpDsgnBox(True)
        updateC2DsgnBox(True)
        updateR1DsgnBox(True)
        updateL1DsgnBox(True)
        updateL1DsgnLockBox(True)
        updateLFTextBox()
    End Sub

    Private Sub CalcFreqUpdateButton_Click(sender As Object, e As System.EventArgs) Handles CalcFreqUpdateButton.Click
        With settings
            ' doBW False makes the suggestion skip its own bandwidth display and check; the
            ' follow-on steps run in sequence only when the call returns False.
            Dim ErrorFlag = SuggestButton_Click(Nothing, Nothing, False)
            If Not ErrorFlag Then
                BWNoiseDsgnBox_DoubleClick(Nothing, Nothing)
                LoopDesignButton.PerformClick()
                LoopDesignSimTab.SelectTab(SimTabPage)
                PlotButton.PerformClick()
            End If
        End With
    End Sub

    Private Sub updateCalcFreqs()
        Dim pIndex As Byte = CByte(settings.PartIndex)
        Dim labelStr As String = ""

        ' Static fonts are created once from the Fpfd box font on the first call and reused on
        ' later calls. Regular red marks an out-of-range value, and bold black marks an in-range
        ' one.
        Static normFont As New Font(FpfdCalcBox.Font, FontStyle.Regular)
        Static boldFont As New Font(FpfdCalcBox.Font, FontStyle.Bold)

        ' Layout is suspended while many boxes change font and text, and resumed at the end of the
        ' method.
        SuspendLayout()
        'FPFD Display
        Dim FpfdMHz = settings.CalcFpfdMHz
        With FpfdCalcBox
            ' selectUnits also sets labelStr, so the label beside the box switches between kHz and
            ' MHz together with the shown number.
            .Text = selectUnits(FpfdMHz, 8, labelStr)
            ' A True result from oobTest over the 0 to 100 range shows the box in regular red;
            ' otherwise it is bold black.
            If oobTest(FpfdMHz, 0, 100) Then
                .Font = normFont
                .ForeColor = Color.Red
            Else
                .Font = boldFont
                .ForeColor = Color.Black
            End If
        End With
        FpfdDsgnLabel.Text = labelStr

        'FVCO Display
        Dim FvcoMHz = settings.CalcFvcoMHz
        With FvcoCalcBox
            .Text = stringRound(FvcoMHz, 8, False, False, False)
            ' The Fvco range comes from the VCO parameters of the selected part index.
            If oobTest(FvcoMHz, settings.VCOparamsA(pIndex).FreqMinMHz, settings.VCOparamsA(pIndex).FreqMaxMHz) Then
                .Font = normFont
                .ForeColor = Color.Red
            Else
                .Font = boldFont
                .ForeColor = Color.Black
            End If
        End With

        'Display Fpdiv
        Dim FpdivMHz = settings.CalcFpdivMHz
        With FpdCalcBox
            .Text = stringRound(FpdivMHz, 8, False, False, False)
            ' Fpdiv copies the Fvco font and colour, so it is flagged red exactly when Fvco is.
            .Font = FvcoCalcBox.Font
            .ForeColor = FvcoCalcBox.ForeColor
        End With

        'Display Tdstep
        Dim TdstepMhz As Decimal = FpdivMHz
        ' For a positive Fpdiv the step is 1000000 divided by Fpdiv, for example 100 gives 10000.
        ' For zero or a negative value, the Fpdiv value itself is shown.
        If FpdivMHz > 0 Then
            TdstepMhz = CDec(1000000 / CDbl(FpdivMHz))
        End If

        With TdstepCalcBox
            .Text = stringRound(TdstepMhz, 6, False, False, False)
        End With

        'Display Fout and Mpd array
        Dim k As Short
        Dim FoutMHz As Decimal
        ' Five output channels are drawn, indexes 0 through 4 of FoutCalcBoxes.
        For k = 0 To 4 Step 1
            With FoutCalcBoxes.Item(k)
                FoutMHz = settings.CalcFoutMHz(k)
                .Text = ""
                If settings.MpoweredDown(k) Then
                    .ForeColor = Color.Blue
                    .Font = normFont
                    ' A powered-down output shows only this text, with no frequency.
                    .Text = "PwrDwn"
                Else
                    If settings.M_Lock(k) Then
                        .ForeColor = Color.MediumOrchid
                        .Font = normFont
                        ' The PD prefix stays in the box, and the frequency is appended after it
                        ' below.
                        .Text = "PD"
                    ElseIf FoutMHz > Val(My.Resources.FoutMax) Then
                        .Font = normFont
                        .ForeColor = Color.Red
                    Else
                        .Font = boldFont
                        .ForeColor = Color.Black
                    End If
                    ' The digit count shrinks by the length of any prefix: with PD, 7 - 2 leaves 5
                    ' digits; with no prefix, 7 digits are shown.
                    .Text &= stringRound(FoutMHz, CShort(7 - .Text.Length), False, False, False)
                End If
            End With
        Next

        'FCAL Display
        Dim fcalMHz As Decimal
        With FcalCalcBox
            fcalMHz = CDec(settings.CalcFcalMHz)
            ' Fcal is held in MHz but shown multiplied by 1000, so 0.2 appears as 200.
            .Text = stringRound(fcalMHz * 1000, 4, False, False, False)
            ' Above 0.3 MHz both the Fcal and Tcal boxes are flagged in regular red, so Tcal
            ' shares the Fcal range check.
            If fcalMHz > 0.3 Then
                .Font = normFont
                .ForeColor = Color.Red
                TcalCalcBox.Font = normFont
                TcalCalcBox.ForeColor = Color.Red
            Else
                .Font = boldFont
                .ForeColor = Color.Black
                TcalCalcBox.Font = boldFont
                TcalCalcBox.ForeColor = Color.Black
            End If
        End With
        'Display Tcal
        With TcalCalcBox
            If fcalMHz > 0 Then
                ' Tcal is 14 divided by Fcal in MHz, for example 0.2 gives 70; a zero or negative
                ' Fcal shows NA instead of dividing.
                .Text = stringRound(CDec(14 / CDbl(fcalMHz)), 4, False, False, False)
            Else
                .Text = "NA"
            End If
        End With
        updateKvcoCalcBox()
        ResumeLayout()
    End Sub

    Private Function selectUnits(freqMHz As Decimal, displayDigits As Short, ByRef labelStr As String) As String
        Dim multiply As Decimal
        ' Frequencies below 1 MHz are scaled to kHz, so 0.25 MHz is shown as 250 with the kHz
        ' label.
        If freqMHz < 1 Then
            labelStr = "kHz"
            multiply = 1000
        Else
            labelStr = "MHz"
            multiply = 1
        End If
        Return stringRound(freqMHz * multiply, displayDigits, False, False, False)
    End Function

    Private Function updateBWFreq(Optional ByRef BWkHz As Double = 0, Optional ByRef FpfdKHz As Double = 0) As Boolean
        Dim pIndex As Short
        pIndex = settings.PartIndex
        ' Copies the calculated bandwidth to the ByRef argument and the display box, rounded to 3
        ' digits.
        BWkHz = settings.CalcBWkHz
        With BWCalcBox
            .Text = stringRound(BWkHz, 3, False, True, False)
        End With
    End Function

    Private Function checkBWFreq(Optional ByRef BWkHz As Double = 0, Optional ByRef FpfdKHz As Double = 0) As Boolean
        Dim ErrorFlag As Boolean
        BWkHz = settings.CalcBWkHz
        ' Fpfd is converted from MHz to kHz so that its ratio to the bandwidth is unitless.
        FpfdKHz = (CDbl(settings.CalcFpfdMHz) * 1000)
        ' For example, Fpfd 10 MHz is 10000 kHz; a 1200 kHz bandwidth gives a ratio of 8.33, below
        ' 9.95, so the message asks for a bandwidth under 1000.00 kHz, one tenth of Fpfd. The
        ' method then returns False; otherwise it returns True.
        If FpfdKHz / BWkHz < 9.95 Then
            Dim s As String = "    Calculated Loop Bandwidth Too High!!!" & StrDup(2, vbCrLf) & _
                              "Lower Loop Bandwidth to less than " & _
                              Format(FpfdKHz / 10, "####0.00' kHz'")
            MsgBox(s)
            ErrorFlag = False
        Else
            ErrorFlag = True
        End If
        Return ErrorFlag
    End Function

    Private Sub StopGraphBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles StopGraphBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then updateStopGraphBox(False)
    End Sub

    Private Sub StopGraphBox_Leave(Optional sender As Object = Nothing, Optional e As System.EventArgs = Nothing) Handles StopGraphBox.Leave
        If SuspendEvents Then Exit Sub
        updateStopGraphBox(False)
    End Sub

    Private Sub updateStopGraphBox(Optional getSettings As Boolean = False)
        Dim Stop_kHz As Double
        With StopGraphBox
            If getSettings Then
                Stop_kHz = settings.GraphStop
            Else
                Stop_kHz = parseDbl(Trim(.Text))
                ' An entry that fails the check against the stored start shows a message and keeps
                ' the stored stop. Any other entry is clamped to 0.001 through 999999.
                If Stop_kHz * 1000 <= settings.GraphStart Then
                    MsgBox("Stop value must be greater than Start value")
                    Stop_kHz = settings.GraphStop
                Else
                    Stop_kHz = limit(Stop_kHz, 0.001, 999999)
                End If
            End If
            .Text = stringRound(Stop_kHz, 5, False, True, False)
            ' The stored value is written back even when it was only reloaded, keeping settings
            ' and box text in the same rounded form.
            settings.GraphStop = Stop_kHz
        End With
    End Sub

    Private Sub StartGraphBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles StartGraphBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then updateStartGraphBox(False)
    End Sub

    Private Sub StartGraphBox_Leave(Optional sender As Object = Nothing, Optional e As System.EventArgs = Nothing) Handles StartGraphBox.Leave
        If SuspendEvents Then Exit Sub
        updateStartGraphBox(False)
    End Sub

    Private Sub updateStartGraphBox(Optional getSettings As Boolean = False)
        Dim Start_kHz As Double
        With StartGraphBox
            If getSettings Then
                Start_kHz = settings.GraphStart
            Else
                Start_kHz = parseDbl(Trim(.Text))
                ' A rejected start keeps the stored start. An accepted one is clamped to 0.001
                ' through 99999.9, a narrower top than the stop box allows.
                If Start_kHz >= settings.GraphStop * 1000 Then
                    MsgBox("Start value must be less than Stop value")
                    Start_kHz = settings.GraphStart
                Else
                    Start_kHz = limit(Start_kHz, 0.001, 99999.9)
                End If
            End If
            .Text = stringRound(Start_kHz, 5, False, True, False)
            settings.GraphStart = Start_kHz
        End With
    End Sub

    Private Sub PointsGraphBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles PointsGraphBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then updatePointsGraphBox(False)
    End Sub

    Private Sub PointsGraphBox_Leave(Optional sender As Object = Nothing, Optional e As System.EventArgs = Nothing) Handles PointsGraphBox.Leave
        If SuspendEvents Then Exit Sub
        updatePointsGraphBox(False)
    End Sub

    Private Sub updatePointsGraphBox(Optional getSettings As Boolean = False)
        Dim numPoints As Integer
        With PointsGraphBox
            If getSettings Then
                numPoints = settings.GraphPoints
            Else
                ' Val reads the leading number and Int truncates after clamping, so "12.7" becomes
                ' 12 and non-numeric text (Val gives 0) becomes the minimum of 10.
                numPoints = CInt(Int(limit(Val(Trim(.Text)), 10, 999)))
            End If
            .Text = Format(numPoints, "#0")
            settings.GraphPoints = numPoints
        End With
    End Sub

    Private Sub XscaleGraphBox_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles XscaleGraphBox.SelectedIndexChanged
        updateXscaleGraphBox(False)
    End Sub

    Private Sub updateXscaleGraphBox(Optional getSetting As Boolean = False)
        Dim LOG_SCALE As Boolean = True
        If getSetting Then
            ' The local constant True lets Case LOG_SCALE match a True setting; selector index 1
            ' means a log X axis and index 0 a linear one.
            Select Case settings.GraphLogX
                Case False
                    XscaleGraphBox.SelectedIndex = 0
                Case LOG_SCALE
                    XscaleGraphBox.SelectedIndex = 1
            End Select
        Else
            ' Any selector index other than 1, including -1 when nothing is selected, stores a
            ' linear X axis.
            settings.GraphLogX = If(XscaleGraphBox.SelectedIndex = 1, True, False)
        End If
    End Sub

    Private Sub YScaleGraphBox_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles YScaleGraphBox.SelectedIndexChanged
        updateYscaleGraphBox(False)
    End Sub

    Private Sub updateYscaleGraphBox(Optional getSetting As Boolean = False)
        Dim Auto As Boolean = True
        If getSetting Then
            Select Case settings.GraphYAuto
                Case False
                    YScaleGraphBox.SelectedIndex = 1
                ' Here index 0 is automatic Y scaling and index 1 is manual, the reverse order of
                ' the X selector.
                Case Auto
                    YScaleGraphBox.SelectedIndex = 0
            End Select
        Else
            settings.GraphYAuto = If(YScaleGraphBox.SelectedIndex = 0, True, False)
        End If

        ' With automatic scaling the manual max, min and divisions boxes are locked. The inner
        ' checks change ReadOnly only when its state actually differs.
        If settings.GraphYAuto Then
            If Not YMaxGraphBox.ReadOnly Then
                YMaxGraphBox.ReadOnly = True
                YMinGraphBox.ReadOnly = True
                DivisionsGraphBox.ReadOnly = True
            End If
        Else
            If YMaxGraphBox.ReadOnly Then
                YMaxGraphBox.ReadOnly = False
                YMinGraphBox.ReadOnly = False
                DivisionsGraphBox.ReadOnly = False
            End If
        End If
    End Sub

    Private Sub YMaxGraphBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles YMaxGraphBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then updateYMaxGraphBox(False)
    End Sub

    Private Sub YMaxGraphBox_Leave(Optional sender As Object = Nothing, Optional e As System.EventArgs = Nothing) Handles YMaxGraphBox.Leave
        If SuspendEvents Then Exit Sub
        updateYMaxGraphBox(False)
    End Sub

    Private Sub updateYMaxGraphBox(Optional getSettings As Boolean = False)
        Dim max As Double
        With YMaxGraphBox
            If getSettings Then
                max = settings.GraphYMax
            Else
                max = parseDbl(Trim(.Text))
                ' A max not above the stored min is rejected with a message and the stored max is
                ' kept. An accepted value is clamped to -200 through 200.
                If max <= settings.GraphYMin Then
                    MsgBox("Max value must be greater than Min value")
                    max = settings.GraphYMax
                Else
                    max = limit(max, -200.0, 200.0)
                End If
            End If
            .Text = stringRound(max, 1, True, True, False)
            settings.GraphYMax = max
        End With
    End Sub

    Private Sub YMinGraphBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles YMinGraphBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateYMinGraphBox(False)
        End If
    End Sub

    Private Sub YMinGraphBox_Leave(Optional sender As Object = Nothing, Optional e As System.EventArgs = Nothing) Handles YMinGraphBox.Leave
        If SuspendEvents Then Exit Sub
        updateYMinGraphBox(False)
    End Sub

    Private Sub updateYMinGraphBox(Optional getSettings As Boolean = False)
        Dim min As Double
        With YMinGraphBox
            If getSettings Then
                min = settings.GraphYMin
            Else
                min = parseDbl(Trim(YMinGraphBox.Text))
                ' Mirrors the max check: a min not below the stored max is rejected, and an
                ' accepted value is clamped to -200 through 200.
                If min >= settings.GraphYMax Then
                    MsgBox("Min value must be less than Max value")
                    min = settings.GraphYMin
                Else
                    min = limit(min, -200.0, 200.0)
                End If
            End If
            .Text = stringRound(min, 1, True, True, False)
            settings.GraphYMin = min
        End With
    End Sub

    Private Sub DivisionsGraphBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DivisionsGraphBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateDivisionsGraphBox(False)
        End If
    End Sub

    Private Sub DivisionsGraphBox_Leave(Optional sender As Object = Nothing, Optional e As System.EventArgs = Nothing) Handles DivisionsGraphBox.Leave
        If SuspendEvents Then Exit Sub
        updateDivisionsGraphBox(False)
    End Sub

    Private Sub updateDivisionsGraphBox(Optional getSettings As Boolean = False)
        Dim divs As Short
        With DivisionsGraphBox
            If getSettings Then
                divs = settings.GraphYDivisions
            Else
                ' Divisions are clamped to 1 through 20 and truncated; settings are written only
                ' on this branch, because on load the value already came from settings.
                divs = CShort(Int(limit(Val(Trim(.Text)), 1.0, 20.0)))
                settings.GraphYDivisions = divs
            End If
            .Text = Format(divs, "#0")
        End With
    End Sub

    Private Sub OutputPlotListBox_ItemCheck(sender As Object, e As System.Windows.Forms.ItemCheckEventArgs) Handles OutputPlotListBox.ItemCheck
        If SuspendEvents Then Exit Sub
        updatePlotListBox(False, e)
    End Sub

    Private Sub updatePlotListBox(Optional getSettings As Boolean = False, Optional e As ItemCheckEventArgs = Nothing)
        Dim i As Short
        With OutputPlotListBox
            ' ItemCheck fires before the checked state changes, so the new state must be read from
            ' e.NewValue rather than from the list box.
            If e IsNot Nothing Then
                settings.OutputPlotEn(e.Index) = (e.NewValue = CheckState.Checked)
            Else
                ' Without an event, the loop syncs every item by index in the direction chosen by
                ' getSettings.
                For i = 0 To CShort(.Items.Count - 1)
                    If getSettings Then
                        .SetItemChecked(CInt(i), settings.OutputPlotEn(CInt(i)))
                    Else
                        settings.OutputPlotEn(CInt(i)) = .GetItemChecked(CInt(i))
                    End If
                Next
            End If
        End With
    End Sub

    Private Sub stuffGraphParams()
        updateStartGraphBox(True)
        updateStopGraphBox(True)
        updatePointsGraphBox(True)
        updateXscaleGraphBox(True)
        updateYscaleGraphBox(True)
        updateYMaxGraphBox(True)
        updateYMinGraphBox(True)
        updateDivisionsGraphBox(True)
        updatePlotListBox(True, Nothing)
    End Sub

    Private Sub updateAllLoopBoxes(readPart As Boolean)
        ' Raised for the whole refresh, so handlers that fire while boxes change return early
        ' instead of writing partial values back.
        SuspendEvents = True

        Dim Reply_8 As Byte
        If readPart Then
            ' With readPart set, AutoRead is switched on before the PART register is read.
            Regs6951.AutoRead = True
            Reply_8 = Regs6951.PART
        End If
        updatePartBox(False)
        stuffFreqsParams(False)
        stuffSyncParams()

        stuffVCOParams()
        stuffRefParams()
        stuffPartParams()

        ' The filter type is loaded before the loop filter boxes, because those boxes read the
        ' parameter set and ReadOnly state of the current FiltType.
        updateFilterTypeButton(True)

        stuffLFParams()
        stuffGraphParams()


        ' Calculated frequencies and bandwidth are refreshed last, after every input group has
        ' been loaded.
        updateCalcFreqs()

        updateBWFreq()
        SuspendEvents = False
    End Sub

    Private Function SuggestButton_Click(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing, Optional doBW As Boolean = True) As Boolean Handles SuggestButton.Click
        Dim IntFracREplies As New List(Of Byte)
        Dim maxFilt As Short = CShort(Val(My.Resources.MaxFilt))
        ' Static, so the array keeps its filter settings between calls; it is sized from the
        ' MaxFilt resource, and the loop below fills indexes 1 through maxFilt.
        Static b(maxFilt) As filtSettings
        Dim tempOsc As oscSettings

        Dim s As String = ""
        Regs6951.AutoRead = False
        Dim ErrorFlag As Boolean = False
        With settings
            Dim FpfdMHz = 0.0
            ToolStripStatusText.Text = "Suggesting Part Parameters..."
            'Try to find settings under FpfdMax 
            ErrorFlag = findSyncSettings(s)

            'Try to find settings above FpfdMax
            If Not ErrorFlag Then ErrorFlag = findIntSettings(s)

            'Try to find settings using DLY pin.
            If Not ErrorFlag Then ErrorFlag = findDlySettings(s)

            If s <> "" Then
                MsgBox(s)
            End If
            If Not ErrorFlag Then
                'Find best B value, FILT value, LKWIN value if not locked.
                FpfdMHz = CDbl(.CalcFpfdMHz)
                ' Each value is replaced by the dC choice only when its lock flag is off, so
                ' locked values keep what the user set.
                If Not .B_Lock Then .B = dC.bestBindex(FpfdMHz, CInt(.N), .RAO)
                If Not .FILT_Lock Then .FILT = dC.bestFILTindex(CDbl(.FrefMHz))
                If Not .LKWIN_Lock Then .LKWIN = dC.bestLKWINintIndex(FpfdMHz)
            End If

            ' Events are suspended while part parameters and displays are rewritten; the bandwidth
            ' update and check run only when doBW is set and no search returned True.
            SuspendEvents = True
            stuffPartParams()

            updateCalcFreqs()
            If doBW And Not ErrorFlag Then
                updateBWFreq()
                checkBWFreq()
            End If
            SuspendEvents = False

            ' When a bandwidth recommendation is enabled, each filter type is designed from a copy
            ' of its parameters, and the set is passed to findOptNoiseBWkHz to find the suggested
            ' bandwidth.
            If Not ErrorFlag And .RecBW Then
                For i As Integer = 1 To maxFilt
                    b(i) = settings.FiltParams(i)
                    designLoopFilter(100, b(i), CByte(i), False)
                Next
                Regs6951.AutoRead = False
                optLBWkHz = plotting.findOptNoiseBWkHz(settings, b)
                If doBW Then displayBWBox(optLBWkHz)
                updateBWSuggestionDsgnBoxes(True)
            End If
        End With
        ' The caller treats False as success: CalcFreqUpdateButton_Click continues only on False.
        Return ErrorFlag
    End Function

End Class
