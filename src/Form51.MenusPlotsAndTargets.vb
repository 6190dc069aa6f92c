' Handles the form's menus, tab switching, charts and loop-design input boxes, all working on the
' shared Regs6951 register object and the settings object. Menu handlers toggle communication,
' pick the part, load or save settings and noise files, and print. Input handlers parse a box's
' text, clamp it, write it to settings and write the formatted value back into the box.
' SuspendEvents is raised around bulk updates so that programmatic box changes do not re-enter
' these handlers. The oscilloscope chart uses its last series as a two-point vertical marker, and
' a readout compares the marker with the X cursor.
Imports System.Runtime.InteropServices
Imports System.Math

Partial Public Class Form51
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created on first use in justifyStr and kept for later text measurement.
    ''' </summary>
    Dim g As Graphics
    ''' <summary>
    ''' Width of one space in pixels, recomputed by justifyStr on every call.
    ''' </summary>
    Dim h As Single

    ''' <summary>
    ''' Syncs the part box and AutoRead with readPart, then shows the diagram shape that matches the
    ''' RAO register bit.
    ''' </summary>
    Private Sub updateTabPic(ByVal readPart As Boolean)
        With Regs6951

            updatePartBox(readPart)
            .AutoRead = readPart

            ' isPicRAO caches which shape is visible, so shapes are swapped only when RAO changes.
            ' Any RAO value other than 0 or 1 leaves the picture as it is.
            Select Case .RAO
                Case 1

                    If Not isPicRAO Then
                        RAOLineShape.Show()
                        NoRAOLineShape.Hide()
                        isPicRAO = True
                    End If

                Case 0

                    If isPicRAO Then
                        RAOLineShape.Hide()
                        NoRAOLineShape.Show()
                        isPicRAO = False
                    End If

            End Select

        End With
    End Sub


    '****************************************************************************
    'This version of the Register tab handler just updates the boxes 
    'because the box values have not changed since losing focus,
    'other than the "Select" hightlighting
    Private Sub RegisterTabPag_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles RegisterTabPage.Enter
        ' True is passed through as updateAllRegBoxes's first argument; the register values
        ' themselves were kept while the tab was hidden.
        updateAllRegBoxes(True)
    End Sub

    '****************************************************************************
    Private Sub SystemTabPage_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles SystemTabPage.Enter
        ' Refreshes every system box each time this tab is entered.
        updateAllSysBoxes(True)

        'following code causes form activation when tab is clicked
        'only issue is that the tab always gets selected after form activation from another application.
        If ActiveForm Is Nothing Then Activate()

    End Sub

    '*****************************************************************************
    Private Sub LoopTabPage_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles LoopTabPage.Enter
        ' Refreshes every loop box each time this tab is entered.
        updateAllLoopBoxes(True)
    End Sub

    '****************************************************************************
    Private Sub RefreshStatButton_Click(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal readPart As Boolean = True) Handles RefreshStatButton.Click


        ' Blocks the box event handlers while the boxes below are rewritten, so they do not react
        ' to the code's own changes.
        SuspendEvents = True

        'read status registers
        If readPart Then
            ' Reads from the part only when readPart is True; with False, the boxes are redrawn
            ' from the register values already held.
            Regs6951.readRegs(0, 1, False, True, False)
            updateCommBox()


        End If


        'update status
        updateStatBox(False)

        ' Redraws each status register box in turn.
        For i As Short = 0 To statBoxes.Count - 1
            updateStatRegBox(False, i)
        Next

        ' Events must be turned back on here; otherwise every handler that checks SuspendEvents
        ' would stay inert.
        SuspendEvents = False

        ToolStripStatusText.Text = "Status Updated..."

    End Sub

    '***************************************************************************


    'Get a specific bit from a byte 
    Private Function getBit(ByVal srcByte As Byte, ByVal bit As Byte) As Boolean


        ' Byte shifts drop the bits pushed out. Shifting left by 7 - bit moves the wanted bit to
        ' the top, and shifting right by 7 leaves only that bit. Example: srcByte 4 (00000100)
        ' with bit 2 becomes 128 after the left shift by 5, then 1, so the result is True.
        srcByte = (srcByte << (7 - bit))
        srcByte = (srcByte >> 7)

        Return CBool(srcByte = 1)


    End Function


    '*******************************************************************************


    Private Sub ToolStripCommLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripCommLabel.Click
        ' Clicking the status-bar label toggles communication, then keeps the menu checks and the
        ' comm box in step.
        With Regs6951
            ' When the DLL failed, communication stays in its current state.
            If badDLL Then Exit Sub
            .EnComm = Not .EnComm
            updateEnCommMenu()
            updateCommBox()
        End With
    End Sub


    '***********************************************************************************

    Private Sub EnableToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnableToolStripMenuItem.Click
        ' Communication cannot be enabled while badDLL is set. Disabling is always allowed.
        If badDLL Then Exit Sub
        Regs6951.EnComm = True
        updateEnCommMenu()
        updateCommBox()
    End Sub

    Private Sub DisableToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DisableToolStripMenuItem.Click
        Regs6951.EnComm = False
        updateEnCommMenu()
        updateCommBox()
    End Sub

    ''' <summary>
    ''' Keeps the Enable and Disable menu items as a mutually exclusive pair that mirrors EnComm.
    ''' </summary>
    Private Sub updateEnCommMenu()
        With Regs6951
            EnableToolStripMenuItem.Checked = .EnComm
            DisableToolStripMenuItem.Checked = Not .EnComm
        End With
    End Sub

    '***********************************************************************************

    Private Sub CommunicationToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CommunicationToolStripMenuItem.Click
        ' Re-syncs the check marks whenever the menu opens, in case EnComm was changed elsewhere.
        updateEnCommMenu()
    End Sub

    '***********************************************************************************

    'set to Part CALVERIO-1
    Private Sub ToolStripPart51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPart51.Click

        ' The part can only be changed while communication is off. Settings, the EEPROM index and
        ' PART are all set from the same index so they agree.
        With Regs6951

            If Not .EnComm Then
                settings.partIndex = 0
                .EEpartIndex = CByte(settings.partIndex)
                .PART = dC.PARTNUMS(settings.partIndex)
                updatePartChange()
            End If

        End With
    End Sub

    'set to Part CALVERIO-2
    Private Sub ToolStripPart511_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPart511.Click

        ' Same sequence as the handler above, using part index 1.
        With Regs6951

            If Not .EnComm Then

                settings.partIndex = 1
                .EEpartIndex = CByte(settings.partIndex)
                .PART = dC.PARTNUMS(settings.partIndex)
                updatePartChange()
            End If

        End With
    End Sub

    '******************************************************************************

    Private Sub updatePartChange()

        'just refresh all the panels....overkill but easier
        Select Case MainTabControl.SelectedIndex
            ' Only the visible tab is redrawn here; the other tabs redraw themselves through their
            ' Enter handlers when the user switches to them.
            Case 0
                updateAllSysBoxes(False)
            Case 1
                updateAllLoopBoxes(False)
            Case 2
                updateAllRegBoxes(False)
        End Select

    End Sub

    '****************************************************************************
    'for file saving
    Private Sub SaveFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk

        ' Runs after the user confirms a file name. The settings and register values are written
        ' through the helper.
        saveSettingsToFile(SaveFileDialog1, settings, Regs6951)

    End Sub

    '**************************************************************************

    Sub OpenFileDialog1_FileOk(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.ComponentModel.CancelEventArgs = Nothing, Optional ByVal fileNameStr As String = "") Handles OpenFileDialog1.FileOk

        ' The optional fileNameStr lets code call this without the dialog; a non-empty name
        ' replaces the dialog's file name before loading.
        If fileNameStr <> "" Then OpenFileDialog1.FileName = fileNameStr
        msgForm.Owner = Me

        ' The loaded settings may turn communication on, so badDLL is checked right after and
        ' forces it off again if needed.
        loadSettingsFromFile(OpenFileDialog1, settings, Regs6951)
        If badDLL Then

            Regs6951.EnComm = False

        End If

        ' Menus are synced to the newly loaded settings before any hardware access.
        updateRecBWMenu()
        updateEnAlertsMenu()


        'now we communicate
        With Regs6951
            ' With communication enabled, auto write is switched off first. The loaded registers
            ' are then written in one block and read back, so the boxes show what the part
            ' actually holds.
            If .EnComm Then
                'disable auto write
                .AutoWrite = False
                .writeRegs(1, 18, False, True)
                .readRegs(1, 18, False, True, False)

            End If

            ' Always refreshes the visible tab and the comm box, whether or not anything was sent
            ' to the part.
            updatePartChange()
            updateCommBox()

        End With

    End Sub

    '*************************************************************************************
    'rather than using file load top level menus
    Private Sub SaveSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSettingsToolStripMenuItem.Click
        ' Saving itself happens in the FileOk handler.
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub LoadSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadSettingsToolStripMenuItem.Click
        ' Loading happens in OpenFileDialog1_FileOk once a file is confirmed.
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub ImportRefNoiseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportRefNoiseToolStripMenuItem.Click


        If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            With settings
                ' RefNoiseImported is set to the negation of loadNoiseData's return. When it comes
                ' out True, the reference noise is also switched into use.
                .RefNoiseImported = Not loadNoiseData(OpenFileDialog2, settings, 0)
                If .RefNoiseImported Then .UseRefNoise = True
            End With
            ' The check box and the reference parameters are refreshed after every confirmed
            ' dialog, whether or not the import succeeded.
            updateRefNoiseCheckBox(True)
            'update settings
            stuffRefParams()
        End If

    End Sub

    Private Sub ExportRefNoiseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportRefNoiseToolStripMenuItem.Click


        If SaveFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            With settings
                ' The last argument picks which noise data is written: 0 here, 2 for total noise
                ' below.
                saveNoiseData(SaveFileDialog2, settings, 0)
            End With
        End If

    End Sub

    Private Sub ExportTotalNoiseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportTotalNoiseToolStripMenuItem.Click

        If SaveFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            With settings
                saveNoiseData(SaveFileDialog2, settings, 2)
            End With
        End If

    End Sub

    Private Sub ExportRegsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportRegsMenuItem.Click
        If SaveFileDialog3.ShowDialog = Windows.Forms.DialogResult.OK Then
            With settings
                ' Writes the current register values to the chosen file.
                saveRegVals(SaveFileDialog3, Regs6951)
            End With
        End If

    End Sub


    '******************************************************************************
    Private Sub PrintOptionsMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintOptionsMenuItem.Click

        ' The page setup dialog edits PrintDocument1, so its printer, margins and orientation are
        ' copied onto PrintForm1, which does the printing.
        If PageSetupDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            'set the print document copy to what the user selected
            PrintForm1.PrinterSettings = PrintDocument1.PrinterSettings
            PrintForm1.PrinterSettings.DefaultPageSettings.Margins = PrintDocument1.DefaultPageSettings.Margins
            PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = PrintDocument1.DefaultPageSettings.Landscape

        End If

    End Sub


    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click

        ' Repaints first so that the captured window image is up to date.
        Me.Refresh()
        PrintForm1.PrintAction = Drawing.Printing.PrintAction.PrintToPreview
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)


    End Sub

    Private Sub PrintFormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintFormToolStripMenuItem.Click

        ' Prints only if the user confirms the printer dialog.
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Refresh()
            PrintForm1.PrintAction = Drawing.Printing.PrintAction.PrintToPrinter
            PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click

        ' Shown modeless, so the form stays usable while it is open.
        AboutBox1.Show()

    End Sub

    '*****************************************************************************************************

    Private Sub PlotButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlotButton.Click


        'make sure Regs6951 is not reading EEPROM from any previous mistake
        Regs6951.AutoRead = False

        ToolStripStatusText.Text = "Plotting..."

        ' Exactly one plot type is drawn, chosen by the checked radio button. isBode is True only
        ' for the open-loop plot and False for the others.
        If RefNoiseButton.Checked Then

            isBode = False
            plotting.plotRefNoise(plotChart1, settings, True)

        ElseIf VCONoiseButton.Checked Then

            isBode = False
            plotting.plotVCONoise(plotChart1, settings, True)

        ElseIf OpenLoopButton.Checked Then

            isBode = True
            plotting.plotOpenLoop(plotChart1, settings)

        ElseIf ClosedLoopButton.Checked Then

            isBode = False
            plotting.plotClosedLoop(plotChart1, settings)

        ElseIf TotalNoiseButton.Checked Then

            isBode = False
            plotting.plotTotalNoise(plotChart1, settings, True)

        End If

    End Sub

    '*****************************************************************************************

    Private Sub plotChart1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles plotChart1.MouseClick

        ' Clicking a data point moves both chart cursors onto it and shows its coordinates in the
        ' "pointText" annotation. Clicking anywhere else hides the annotation and the cursors.
        Dim result As DataVisualization.Charting.HitTestResult = New DataVisualization.Charting.HitTestResult
        Dim pointText As DataVisualization.Charting.TextAnnotation = New DataVisualization.Charting.TextAnnotation

        With plotChart1

            ' HitTest tells whether the click landed on a data point or on another chart element.
            result = .HitTest(e.X, e.Y)
            Dim chartArea As DataVisualization.Charting.ChartArea = .ChartAreas(0)

            If result.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then


                'get the point
                Dim pt As DataVisualization.Charting.DataPoint = CType(result.Object, DataVisualization.Charting.DataPoint)
                Dim chartX As Double = pt.XValue
                Dim chartY As Double = pt.YValues(0)

                'build the point text
                Dim ptText As String = "(" & stringRound(chartX, 4, False, False, True) & _
                ", " & stringRound(chartY, 4, False, False, False) & ")"

                'set cursor values
                If chartArea.AxisX.IsLogarithmic Then
                    ' On a logarithmic axis the cursor position is given as the exponent, so an X
                    ' value of 1000 becomes 3.
                    chartArea.CursorX.SetCursorPosition(Log10(chartX))

                Else
                    chartArea.CursorX.SetCursorPosition(chartX)

                End If

                chartArea.CursorY.SetCursorPosition(chartY)

                ' The annotation is looked up by name and must already exist on the chart.
                pointText = CType(plotChart1.Annotations("pointText"), DataVisualization.Charting.TextAnnotation)
                pointText.Text = ptText
                pointText.Visible = True

                pt.Dispose()

            Else
                'no data point chosen
                pointText = CType(plotChart1.Annotations("pointText"), DataVisualization.Charting.TextAnnotation)
                pointText.Visible = False

                ' NaN removes the cursor lines.
                chartArea.CursorY.SetCursorPosition(Double.NaN)
                chartArea.CursorX.SetCursorPosition(Double.NaN)
            End If


            chartArea = Nothing


            ' Redraws the cursors and the chart at once rather than waiting for the next paint.
            .UpdateCursor()
            .Invalidate()
            .Update()

        End With

    End Sub

    '********************************************************************************************
    'this code allows the loopDesignSimTab to be put in background as if it was another form
    'it is important when using Virtual I/O over R/C, because some events may not fire before the form
    'loses focus.  When the form loses focus, the event code being executed may disappear because of Virtual I/O
    'disconnecting the Rohde Shwartz scope or the SA downconverter
    Private Sub DesignTabPage_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DesignTabPage.Enter
        ' Entering the Design or Sim tab puts LoopDesignSimTab behind other controls, and entering
        ' the Scope tab brings it forward.
        LoopDesignSimTab.SendToBack()
    End Sub

    Private Sub SimTabPage_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimTabPage.Enter
        LoopDesignSimTab.SendToBack()
    End Sub

    Private Sub ScopeTabPage_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScopeTabPage.Enter
        LoopDesignSimTab.BringToFront()
    End Sub

    '*****************************************************************************************************
    Private Sub plotTimeButton_Click(sender As System.Object, e As System.EventArgs) Handles plotTimeButton.Click
        ' After a new trace is drawn, the cursor readouts are recomputed against it.
        Plotting.plotTime(oscChart, oscChartNotesBox, settings, True)
        updateOscChartCursorBoxes()
    End Sub

    '*****************************************************************************************************

    Private Sub oscChart_AxisViewChanged(sender As Object, e As DataVisualization.Charting.ViewEventArgs) Handles oscChart.AxisViewChanged

        ' Rescales the X grid whenever the user zooms or scrolls the axis view.
        Plotting.sizeXgrid(oscChart, False)

    End Sub


    '*****************************************************************************************************
    Private Sub oscChart_CursorChanged(sender As Object, e As EventArgs) Handles oscChart.CursorPositionChanged
        ' Keeps the X1 readout and its derived values in step with the cursor.
        updateOscChartCursorBoxes()
    End Sub

    '*****************************************************************************************************

    Private Sub oscChart_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles oscChart.MouseDown

        ' Only the middle button places a marker. The last series in the chart is used as the
        ' marker series.
        If e.Button = Windows.Forms.MouseButtons.Middle Then

            Dim seriesNum As Integer = oscChart.Series.Count - 1

            If seriesNum >= 0 Then

                'middle mouse button, place a marker...
                Dim chartArea As DataVisualization.Charting.ChartArea = oscChart.ChartAreas(0)
                ' The pixel is converted to an axis value. Clicks outside the visible range clear
                ' the old marker without drawing a new one.
                Dim XValue As Double = chartArea.AxisX.PixelPositionToValue(e.X)
                Dim viewMin As Double = chartArea.AxisX.ScaleView.ViewMinimum
                Dim viewMax As Double = chartArea.AxisX.ScaleView.ViewMaximum

                'clear any present marker
                oscChart.Series(seriesNum).Points.Clear()

                'set a new marker
                If XValue >= viewMin And XValue <= viewMax Then

                    'get closest to the marked X value at which y exists
                    XValue = findXvalDataPoint(XValue, oscChart.Series(0))


                    'top line
                    oscChart.Series(seriesNum).Points.AddXY(XValue, 0)

                    'bottom line
                    oscChart.Series(seriesNum).Points.AddXY(XValue, 20)

                End If

                ' Refreshes the readout even when no marker was placed, so X2 clears.
                updateOscChartCursorBoxes()
                chartArea = Nothing

            End If
        End If

    End Sub
    '*****************************************************************************************************

    Private Sub oscChart_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles oscChart.MouseDoubleClick


        'unzoom the scale
        Dim chartArea As DataVisualization.Charting.ChartArea = oscChart.ChartAreas(0)
        ' Double-click undoes every zoom level at once, hides the cursor and removes the marker,
        ' returning the chart to its plain state.
        Dim scaleView As DataVisualization.Charting.AxisScaleView = chartArea.AxisX.ScaleView

        If scaleView.IsZoomed Then
            ' ZoomReset(0) resets all stored zoom levels.
            scaleView.ZoomReset(0)
        End If

        Plotting.sizeXgrid(oscChart, False)

        chartArea.CursorX.SetCursorPosition(Double.NaN)

        'clear any present marker
        Dim seriesNum As Integer = oscChart.Series.Count - 1

        If seriesNum >= 0 Then
            oscChart.Series(seriesNum).Points.Clear()

        End If

        updateOscChartCursorBoxes()
        chartArea = Nothing

    End Sub


    '*************************************************************************************************************

    'find the xValue (could be a vector) which is closest to the given xVal (increasing xValues only)
    Private Function findXvalDataPoint(ByVal xVal As Double, ByRef series As DataVisualization.Charting.Series) As Double


        Dim currDist As Double = Double.MaxValue
        Dim prevDist As Double
        Dim prevXval As Double
        Dim pts As DataVisualization.Charting.DataPointCollection
        Dim count As Integer
        Dim i As Integer
        pts = series.Points
        count = series.Points.Count

        If count > 1 Then

            currDist = Abs(xVal - pts(0).XValue)
            prevXval = pts(0).XValue

            For i = 1 To count - 1

                prevDist = Abs(xVal - pts(i).XValue)
                If prevDist < currDist Then

                    'update values because distance to requested value is getting smaller
                    prevXval = pts(i).XValue
                    currDist = prevDist

                Else

                    'current value is further from X, therefore previous value must be closest
                    Exit For

                End If
            Next

            Return prevXval
        Else
            'no data

            Return Double.NaN

        End If

    End Function

    '*************************************************************************************************************
    Private Sub updateOscChartCursorBoxes()

        Dim x1Exists As Boolean = False
        Dim x2Exists As Boolean = False
        Dim X1, X2, X1X2, freq As Double
        Dim seriesNum As Integer
        With oscChart

            'get latest series
            seriesNum = .Series.Count - 1

            ' X2 keeps its default 0 when there is no marker series or the series has no points.
            ' In that case x2Exists is True.
            If seriesNum >= 0 Then
                If .Series(seriesNum).Points.Count > 0 Then
                    X2 = .Series(seriesNum).Points(0).XValue
                    x2Exists = Not Double.IsNaN(X2)

                End If
            End If

            X1 = .ChartAreas(0).CursorX.Position
            x1Exists = Not Double.IsNaN(X1)


            If x1Exists Then
                oscChartX1Box.Text = stringRound(X1, 5, False, True, False)
            Else
                oscChartX1Box.Text = ""
            End If

            If x2Exists Then
                oscChartX2Box.Text = stringRound(X2, 5, False, True, False)

            ElseIf Not Double.IsPositiveInfinity(X2) Then

                oscChartX2Box.Text = ""

            End If

            If x1Exists And x2Exists Then

                oscChartX2X1Box.Text = stringRound(X2 - X1, 5, False, True, False)

                ' A zero spacing would divide by zero, so the frequency box is blanked instead.
                ' Example: X2 - X1 = 2 gives 1000 / 2 = 500.
                If X2 - X1 <> 0 Then

                    freq = 1000 / Math.Abs(X2 - X1)
                    oscChartFreqBox.Text = stringRound(freq, 5, False, True, False)

                Else
                    oscChartFreqBox.Text = ""

                End If

            Else

                oscChartX2X1Box.Text = ""
                oscChartFreqBox.Text = ""

            End If
        End With
    End Sub

    '*****************************************************************************************
    'calculates the BW suggestions when required
    Private Sub FrefDsgnBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FrefDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateFrefDsgnBox()
            updateReff0Box()
            updateCalcFreqs()
            checkBWFreq(0, 0)
        End If
    End Sub

    Private Sub FrefDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles FrefDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateFrefDsgnBox()
        updateReff0Box()
        updateCalcFreqs()
    End Sub

    ''' <summary>
    ''' With getSettings the value comes from settings; otherwise the box text is parsed and clamped
    ''' to between 1.0 and the FrefMax resource. Either way it is written back formatted.
    ''' </summary>
    Private Sub updateFrefDsgnBox(Optional ByVal getSettings As Boolean = False)

        Dim Fref As Decimal
        With settings


            If getSettings Then

                Fref = .FrefMHz

            Else

                Fref = CDec(limit(parseDec(Trim(FrefDsgnBox.Text)), 1.0, Val(My.Resources.FrefMax)))

            End If

        End With

        With FrefDsgnBox
            .Text = stringRound(Fref, 4, True, True, False)
            ' A changed reference resets the BW suggestion to "NA" and zeroes optLBWkHz, because
            ' the old suggestion no longer fits. This is skipped while events are suspended.
            If settings.FrefMHz <> Fref Then
                settings.FrefMHz = Fref

                If Not SuspendEvents Then
                    updateBWSuggestionDsgnBoxes(False)
                End If
            End If
            ' Values below the FrefMin resource are still accepted, since the clamp floor is 1.0,
            ' but are shown in bold red.
            If Fref < Val(My.Resources.FrefMin) Then

                .ForeColor = Color.Red
                ' Creating a new Font is required because an existing Font's style cannot be
                ' changed.
                .Font = New Font(.Font, FontStyle.Bold)

            Else

                .ForeColor = Color.Black
                .Font = New Font(.Font, FontStyle.Regular)

            End If

        End With

    End Sub


    '**********************************************************************************
    Private Sub BWDsgnBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BWDsgnBox.KeyDown
        ' Enter and leaving the box both commit the BW goal through updateBWDsgnBox.
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateBWDsgnBox()

        End If
    End Sub

    Private Sub BWDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles BWDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateBWDsgnBox()

    End Sub

    ''' <summary>
    ''' Parses the text, clamps it to between 0.01 and 10000, writes it back with 3-digit rounding
    ''' and stores it in BWgoalKHz. Example: typing 20000 stores 10000.
    ''' </summary>
    Private Sub updateBWDsgnBox(Optional ByVal getSettings As Boolean = False)

        Dim BW As Double

        With BWDsgnBox
            If getSettings Then

                BW = settings.BWgoalKHz

            Else

                BW = parseDbl(Trim(.Text))
                BW = limit(BW, 0.01, 10000.0)

            End If

            .Text = stringRound(BW, 3, False, True, False)
            settings.BWgoalKHz = BW

        End With

    End Sub

    '*************************************************************************************
    'Update BW Noise Box - displays the lowest Noise BW 
    'calculated by the search routine calcBWNoise(CALVERIO routine)
    'it is for info only
    Private Sub updateBWSuggestionDsgnBoxes(ByVal recBW As Boolean)


        ' With recBW the box shows optLBWkHz. Otherwise it shows "NA" and optLBWkHz is zeroed,
        ' which also stops the double-click copy below.
        With BWNoiseDsgnBox

            If recBW Then

                .Text = stringRound(optLBWkHz, 3, False, False, False)

            Else

                .Text = "NA"
                optLBWkHz = 0

            End If

        End With

    End Sub


    '*************************************************************************************
    'clicking on the BW Suggestion label copies the suggestion into the BW Box
    Private Sub BWNoiseDsgnBox_DoubleClick(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles BWNoiseDsgnBox.DoubleClick
        ' Copies only when suggestions are enabled and a non-zero suggestion exists. The copied
        ' text then goes through the same parse and clamp as typed input.
        If Not settings.RecBW Or optLBWkHz = 0 Then Exit Sub
        With BWNoiseDsgnBox
            BWDsgnBox.Text = Trim(.Text)
            updateBWDsgnBox()
        End With
    End Sub

    '*************************************************************************************

    Private Sub OutputsDsgnBox_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles OutputsDsgnBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub

        ' A new output mode changes how every output box behaves, so all five are reloaded from
        ' settings.
        updateOutputsDsgnBox()
        updateFoutDsgnBoxes(True)

    End Sub

    ''' <summary>
    ''' Direction depends on getSetting: True moves settings into the combo box, and False stores
    ''' the combo box's index in settings.
    ''' </summary>
    Private Sub updateOutputsDsgnBox(Optional ByVal getSetting As Boolean = False)
        If getSetting Then

            OutputsDsgnBox.SelectedIndex = CInt(settings.OutputDsgnSel)

        Else

            settings.OutputDsgnSel = CByte(OutputsDsgnBox.SelectedIndex)

        End If

    End Sub


    '**************************************************************************************************

    Private Sub FoutDsgnBox_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) _
    Handles F3DsgnBox.SelectedIndexChanged, F2DsgnBox.SelectedIndexChanged, F1DsgnBox.SelectedIndexChanged,
    F4DsgnBox.SelectedIndexChanged, F0DsgnBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        Dim srcBox As ComboBox
        Dim name As String
        Dim index As Short

        srcBox = CType(sender, ComboBox)
        name = srcBox.Name
        ' The box index is the second character of the control name, for example "F3DsgnBox" gives
        ' 3. Any new box here must follow that naming.
        index = CShort((Val(Mid(name, 2, 1))))


        updateFoutDsgnBox(index)

        'if we are changing F0, suspend events while we auto set F1 - F3
        If index = 0 Then

            ' Events stay suspended while the boxes are reloaded; otherwise each reloaded box's
            ' SelectedIndexChanged would fire this handler again.
            SuspendEvents = True
            updateFoutDsgnBoxes(True)
            SuspendEvents = False

        End If

    End Sub
    '****************************************************************
    Private Sub FoutDsgnBox_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) _
           Handles F3DsgnBox.KeyDown, F2DsgnBox.KeyDown, F1DsgnBox.KeyDown, F4DsgnBox.KeyDown, F0DsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        ' Commits the box only when Enter is pressed.
        If e.KeyCode = Keys.Enter Then
            Dim srcBox As ComboBox
            Dim name As String
            Dim index As Short

            srcBox = CType(sender, ComboBox)
            name = srcBox.Name
            index = CShort((Val(Mid(name, 2, 1))))


            updateFoutDsgnBox(index)

            'if we are changing F0, suspend events while we auto set F1 - F3
            If settings.OutputDsgnSel = 0 Then
                If index = 0 Then

                    SuspendEvents = True
                    updateFoutDsgnBoxes(True)
                    SuspendEvents = False

                End If
            End If


        End If
    End Sub

    Private Sub FoutDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) _
        Handles F3DsgnBox.Leave, F2DsgnBox.Leave, F1DsgnBox.Leave, F4DsgnBox.Leave, F0DsgnBox.Leave
        ' Commits the box's value when it loses focus, the same way as Enter.
        If SuspendEvents Then Exit Sub
        Dim srcBox As ComboBox
        Dim name As String
        Dim index As Short

        srcBox = CType(sender, ComboBox)
        name = srcBox.Name
        index = CShort((Val(Mid(name, 2, 1))))

        updateFoutDsgnBox(index)

        'if we are changing F0, suspend events while we auto set F1 - F3
        If settings.OutputDsgnSel = 0 Then
            If index = 0 Then
                SuspendEvents = True
                updateFoutDsgnBoxes(True)
                SuspendEvents = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Loads one output box from settings or stores its edited value, then formats its text. A
    ''' value of 0 is shown as the combo box's first item.
    ''' </summary>
    Private Sub updateFoutDsgnBox(ByVal index As Short, Optional ByVal getSettings As Boolean = False)

        Dim foutVal As Double
        Dim maxVal As Double
        Dim str As String
        With settings
            If getSettings Then
                Select Case .OutputDsgnSel
                    ' In mode 0 only box 0 is editable. Each other box is disabled and, when F0 is
                    ' non-zero, has F0 copied into its setting, so a zero F0 leaves their stored
                    ' values unchanged. Mode 1 enables every box with its own value.
                    Case 0

                        foutVal = CDbl(.FoutMHz(0))
                        If index = 0 Then
                            FoutDsgnBoxes(index).Enabled = True
                        Else

                            foutVal = CDbl(.FoutMHz(0))
                            If foutVal <> 0 Then .FoutMHz(index) = CDec(foutVal)
                            FoutDsgnBoxes(index).Enabled = False
                        End If

                    Case 1

                        foutVal = CDbl(.FoutMHz(index))
                        FoutDsgnBoxes(index).Enabled = True

                End Select

            Else

                ' Boxes 0 to 3 are limited by the FoutMax resource and box 4 by FlvdsMax.
                If index < 4 Then
                    maxVal = Val(My.Resources.FoutMax)
                Else
                    maxVal = Val(My.Resources.FlvdsMax)
                End If

                ' Picking any list item stores 0. Only typed text is parsed, and it is clamped to
                ' between 0.1 and the maximum.
                If FoutDsgnBoxes(index).SelectedIndex >= 0 Then
                    foutVal = 0
                Else
                    foutVal = parseTextLimit(FoutDsgnBoxes(index).Text, 0.1, maxVal)
                End If

                .FoutMHz(index) = CDec(foutVal)

            End If


            With FoutDsgnBoxes(index)

                If foutVal = 0 Then
                    .SelectedIndex = 0
                    str = CType(.Items(0), String)
                Else
                    str = stringRound(foutVal, 7, False, True, False)
                End If

                'left adjust the string, or right adjust if it is column 0 which has no "none" selection
                If Strings.Left(str, 1) <> " " Then
                    ' Text that does not begin with a space is padded with leading spaces to the
                    ' drop-down width, so numbers line up to the right.
                    str = justifyStr(str, .Font, .DropDownWidth)
                End If

                FoutDsgnBoxes(index).Text = str 'putting text in cause this to go black

                ' Written again here so the stored value matches what the box displays in both
                ' directions.
                settings.FoutMHz(index) = CDec(foutVal)

            End With

        End With

    End Sub
    ''' <summary>
    ''' Pads srcStr with leading spaces until its measured width nears pixSize; with center, half
    ''' the spaces go on each side. Example: pixSize 100, text width 40 and a space width of 4 give
    ''' 15 leading spaces. No padding is added if the text is already too wide.
    ''' </summary>
    Private Function justifyStr(ByVal srcStr As String, ByVal font As Font, ByVal pixSize As Integer, Optional ByVal center As Boolean = False) As String

        Dim str As String
        Dim pSize As Single
        Dim numSp As Single
        Dim sp As String = "  "


        If g Is Nothing Then
            g = CreateGraphics()
            g.PageUnit = GraphicsUnit.Pixel
        End If

        ' The space width is taken as the difference between " !" and "!", because a lone space
        ' measures poorly on its own.
        h = g.MeasureString(" !", font).Width - g.MeasureString("!", font).Width

        pSize = g.MeasureString(srcStr, font).Width

        numSp = (pixSize - pSize) / h
        If center Then numSp /= 2

        If numSp >= 1 Then

            ' CInt rounds the fractional count, so the padded text can overshoot pixSize by up to
            ' half a space.
            str = StrDup(CInt(numSp), " ") & srcStr
            If center Then str = str & StrDup(CInt(numSp), " ")

        Else
            str = srcStr
        End If

        Return str

    End Function
    '*************************************************************************

    Private Sub updateFoutDsgnBoxes(Optional ByVal getSettings As Boolean = False)

        Dim i As Short

        ' Covers all five output boxes, F0 to F4, in order. F0 comes first, so the other boxes
        ' copy its freshly stored value in mode 0.
        For i = 0 To 4

            Call updateFoutDsgnBox(i, getSettings)

        Next

    End Sub
End Class
