' Drives the Loop and Scope tabs of the main window through the harness: Type fills a box and
' presses a key, Closing answers any dialog and returns its text, Raise fires mouse and paint-free
' input handlers, and the assertions read back both the window's boxes and its settings object.
' xUnit builds each test class anew per test but passes in the same PlainWindow, so every
' LoopTests test starts from whatever state earlier ones left. For that reason each test fills the
' boxes it relies on through Plan, and puts back the selections and noise values it changes.
' PhaseNoiseTests gets a window of its own, so its plot starts from the start-up design.
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

' Jobs 10 to 15 (14 below): the Loop tab's design and simulation and the Scope tab, on a window that
' found no DC590 (these jobs work on the settings, not on the part); and the number and noise-file
' parsing that the window's boxes and imports rest on.
Public Class LoopTests
    Implements IClassFixture(Of PlainWindow)
    Private ReadOnly f As Form51

    ''' <summary>
    ''' The constructor runs before every test, so each one begins on the design page even when an
    ''' earlier test left the Sim or Scope page selected.
    ''' </summary>
    Sub New(w As PlainWindow)
        f = w.Form
        f.MainTabControl.SelectedTab = f.LoopTabPage
        f.LoopDesignSimTab.SelectedTab = f.DesignTabPage
    End Sub

    ' A plan: Fref, then the targets of outputs 0 and 1 with the other outputs off; Suggest.
    Private Function Plan(fref As String, out0 As String, out1 As String) As List(Of String)
        Type(f.FrefDsgnBox, fref)
        f.OutputsDsgnBox.SelectedIndex = 1
        Type(f.F0DsgnBox, out0)
        Type(f.F1DsgnBox, out1)
        ' Index 0 turns outputs 2 to 4 off, which is why Outs reads 0 for them.
        For i = 2 To 4
            f.FoutDsgnBoxes(i).SelectedIndex = 0
        Next
        ' The messages are returned so that a caller can check the last one Suggest gave, as Job10
        ' does for an impossible plan.
        Return Closing(Sub() f.SuggestButton.PerformClick())
    End Function

    ''' <summary>
    ''' Reads the computed frequency of all five outputs, in the same order as the targets they are
    ''' compared with.
    ''' </summary>
    Private Function Outs() As Decimal()
        Return Enumerable.Range(0, 5).Select(Function(i) f.settings.CalcFoutMHz(i)).ToArray()
    End Function

    <Fact>
    Public Sub Job10_SuggestFindsDividersForThePlan()
        Plan("100", "250", "125")
        Assert.Equal({250D, 125D, 0D, 0D, 0D}, Outs())
        Assert.Equal(CStr(f.settings.N), f.NDsgnBox.Text)
        Assert.StartsWith("250.000", f.Fout0CalcBox.Text)
        ' With R locked at 2, Suggest must still meet the 122.88 MHz plan exactly. Unlocking
        ' afterwards leaves settings.R at the locked value.
        f.RDsgnLockBox.Checked = True
        Type(f.RDsgnBox, "2")
        Plan("122.88", "491.52", "245.76")
        f.RDsgnLockBox.Checked = False
        Assert.Equal(2UI, f.settings.R)
        Assert.Equal({491.52D, 245.76D, 0D, 0D, 0D}, Outs())
        ' 250 and 249 MHz together have no solution, so the last message of this plan says so.
        Assert.Contains("Solution Not Found.", Plan("100", "250", "249").Last())
        f.DelMdDsgnBox.SelectedIndex = 1
        f.Sync1DsgnBox.SelectedIndex = 1
        f.DlyTargUnit1Box.SelectedIndex = 0
        Type(f.DlyTarg1DsgnBox, "40")
        Plan("100", "250", "125")
        ' With RAO a delay is rounded down to 18 plus whole periods of N · M0 clocks (5 · 8 here).
        Assert.Equal(18, f.settings.DLY(1))
        ' The delay selections go back to index 0 so that later plans on this shared window carry
        ' no delay.
        f.Sync1DsgnBox.SelectedIndex = 0
        f.DelMdDsgnBox.SelectedIndex = 0
    End Sub

    <Fact>
    Public Sub Job11_LoopFilterDesignAndBandwidthSuggestion()
        Plan("100", "250", "125")
        Assert.NotEqual("NA", f.BWNoiseDsgnBox.Text)
        ' Double-clicking the suggested-bandwidth box copies its value into BWgoalKHz.
        Raise(f.BWNoiseDsgnBox, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(CDbl(f.BWNoiseDsgnBox.Text), f.settings.BWgoalKHz)
        Type(f.BWDsgnBox, "100")
        Dim parts As New List(Of String)
        ' Each filter radio button is checked before Loop Design. The digit at index 10 of its
        ' name ('1' in "FilterType1Button") must match FiltType.
        For Each b In {f.FilterType1Button, f.FilterType2Button}
            b.Checked = True
            Closing(Sub() f.LoopDesignButton.PerformClick())
            With f.settings.FiltParams(f.settings.FiltType)
                Assert.Equal(CInt(b.Name(10).ToString()), CInt(f.settings.FiltType))
                Assert.True(.RzOhms > 0 And .CpNF > 0 And .CiNF > 0)
                Assert.Equal(f.stringRound(.RzOhms, 3, False), f.RzDsgnBox.Text)
            End With
            parts.Add(f.FiltValsTextBox.Text)
        Next
        ' Only the second filter type's value list has an R1 line.
        Assert.DoesNotContain("R1:", parts(0))
        Assert.Contains("R1:", parts(1))
        ' A 9000 kHz goal with R at 8 is refused with a message. The goal is reset to 100
        ' afterwards for later tests.
        Type(f.BWDsgnBox, "9000")
        Type(f.RDsgnBox, "8")
        Assert.Contains(Closing(Sub() f.LoopDesignButton.PerformClick()), Function(m) m.Contains("Loop Bandwidth Too High"))
        Type(f.BWDsgnBox, "100")
    End Sub

    <Fact>
    Public Sub Job12_CalculatedValuesFollowTheDesign()
        Plan("100", "250", "125")
        ' Update fills the calculated boxes from settings through stringRound. Output 2 shows
        ' PwrDwn because Plan turned it off.
        Closing(Sub() f.CalcFreqUpdateButton.PerformClick())
        With f.settings
            Assert.Equal(f.stringRound(.CalcFvcoMHz, 8, False, False, False), f.FvcoCalcBox.Text)
            Assert.Equal(f.stringRound(.CalcFcalMHz * 1000, 4, False, False, False), f.FcalCalcBox.Text)
            Assert.Equal(f.stringRound(.CalcKvcoMHzV, 4), f.KvcoCalcBox.Text)
            Assert.StartsWith("125.000", f.Fout1CalcBox.Text)
            Assert.Equal("PwrDwn", f.Fout2CalcBox.Text)
        End With
        ' Update also moves to the Sim page and draws the noise plot.
        Assert.Same(f.SimTabPage, f.LoopDesignSimTab.SelectedTab)
        Assert.True(f.plotChart1.Series.Count > 0)
    End Sub

    <Fact>
    Public Sub Job13_NoiseParametersAndDelayDesignBoxes()
        ' old keeps the three noise boxes' texts so the end of the test can restore them for the
        ' tests that follow.
        Dim p As Integer = f.settings.PartIndex, boxes = {f.VCOPnBox, f.RefPnBox, f.VCONoiseFloorBox}
        Dim old = boxes.Select(Function(b) b.Text).ToArray()
        Type(f.VCOPnBox, "-120")
        Type(f.RefPnBox, "-150")
        Assert.Equal({-120.0, -150.0}, {f.settings.VCOparamsA(p).LmDBc, f.settings.REFparams.LmDBc})
        ' A floor of -50 is stored as -100, not as typed.
        Type(f.VCONoiseFloorBox, "-50")
        Assert.Equal(-100.0, f.settings.VCOparamsA(p).LmFloorDBc)
        f.SyncMDDsgnBox.SelectedIndex = 1
        f.Sync1DsgnBox.SelectedIndex = 1
        f.DlyTargUnit1Box.SelectedIndex = 0
        ' A target of 300 is held at 255 in settings.
        Type(f.DlyTarg1DsgnBox, "300")
        Assert.Equal(255.0, f.settings.DlyTarg(1))
        ' Turning output 1's sync off clears its target: the box shows NA and settings holds 0.
        f.Sync1DsgnBox.SelectedIndex = 0
        Assert.Equal({"NA", 0.0}, {f.DlyTarg1DsgnBox.Text, f.settings.DlyTarg(1)})
        For i = 0 To 2
            Type(boxes(i), old(i))
        Next
    End Sub

    <Fact>
    Public Sub Job15_TimePlotCursorsZoomAndDoubleClick()
        f.LoopDesignSimTab.SelectedTab = f.ScopeTabPage
        Closing(Sub() f.plotTimeButton.PerformClick())
        Dim c As Chart = f.oscChart
        Assert.True(c.Series(0).Points.Count > 0)
        Assert.NotEqual("", f.oscChartNotesBox.Text)
        ' Builds mouse events at the chart's vertical middle, so each position is given as a share
        ' of the width.
        Dim mouse = Sub(name As String, b As MouseButtons, px As Integer) Raise(c, name, New MouseEventArgs(b, 1, px, c.Height \ 2, 0))
        ' A left click without a move places cursor X1 at a third of the width.
        mouse("OnMouseDown", MouseButtons.Left, c.Width \ 3)
        mouse("OnMouseUp", MouseButtons.Left, c.Width \ 3)
        Assert.NotEqual("", f.oscChartX1Box.Text)
        ' A middle click sets X2. The gap and frequency boxes then show x2 − x1 and 1000 / |x2 −
        ' x1|, so a gap of 2 shows 500.
        mouse("OnMouseDown", MouseButtons.Middle, c.Width \ 2)
        Dim x1 = CDbl(f.oscChartX1Box.Text), x2 = CDbl(f.oscChartX2Box.Text)
        Assert.Equal(f.stringRound(x2 - x1, 5, False), f.oscChartX2X1Box.Text)
        Assert.Equal(f.stringRound(1000 / Math.Abs(x2 - x1), 5, False), f.oscChartFreqBox.Text)
        ' A left drag zooms the X axis. A double-click unzooms it and empties both cursor boxes.
        mouse("OnMouseDown", MouseButtons.Left, c.Width \ 3)
        mouse("OnMouseMove", MouseButtons.Left, c.Width \ 2)
        mouse("OnMouseUp", MouseButtons.Left, c.Width \ 2)
        Assert.True(c.ChartAreas(0).AxisX.ScaleView.IsZoomed)
        mouse("OnMouseDoubleClick", MouseButtons.Left, c.Width \ 2)
        Assert.False(c.ChartAreas(0).AxisX.ScaleView.IsZoomed)
        Assert.Equal({"", ""}, {f.oscChartX1Box.Text, f.oscChartX2Box.Text})
        ' A system whose decimal separator is a comma plots it too.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' de-DE writes decimals with a comma, and plotting under it must raise no dialog. Finally
        ' restores the culture so a failure cannot leak it into later tests.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Assert.Empty(Closing(Sub() f.plotTimeButton.PerformClick()))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub NumbersParseRoundAndStayInRange()
        ' parseTextLimit trims spaces, gives the lower limit 1 for text it cannot read, and holds
        ' 1e9 at 100.
        Assert.Equal({12.5, 1, 100}, {f.parseTextLimit(" 12.5 ", 1, 100), f.parseTextLimit("abc", 1, 100), f.parseTextLimit("1e9", 1, 100)})
        Assert.Equal({3.0, 0, 1.5}, {CDbl(f.limit(5, 1, 3)), CDbl(f.limit(-1, 0, 2)), CDbl(f.limit(1.5, 1, 2))})
        Dim d As Decimal = 1.23456D
        ' With 4, stringRound gives 123.5 and 12346, so whole digits beyond four are kept. With
        ' the two further flags True, 1234567 is grouped with commas.
        Assert.Equal({"123.5", "12346", "0.012", "1,234,567", "1.23"},
                     {f.stringRound(123.456D, 4, False), f.stringRound(12345.6D, 4, False), f.stringRound(0.01234D, 4, False),
                      f.stringRound(1234567D, 7, False, True, True), f.stringRound(d, 2)})
        ' d now holds 1.23, so stringRound rounded its argument in place. 2.5 at 0 places gives 3,
        ' away from zero.
        Assert.Equal({1.23D, "3"}, {d, f.stringRound(2.5D, 0)})
        f.MainTabControl.SelectedTab = f.RegisterTabPage
        ' Writes text into register 9's box, presses Write and reads back the byte the register
        ' map holds.
        Dim reg9 = Function(text As String) As Byte
                       f.TBR9.Text = text
                       f.Wr09Button.PerformClick()
                       Return f.Regs6951.regs(9)
                   End Function
        f.DecButton.Checked = True
        ' In decimal mode "0x1F" still reads as 31, -5 becomes 255, 12.7 loses its fraction, and
        ' "abc" gives 0.
        Assert.Equal({31, 255, 12, 0}, {reg9("0x1F"), reg9("-5"), reg9("12.7"), reg9("abc")})
        f.HexButton.Checked = True
        ' In hex mode "zz" gives 0, "h1F" gives 31, and FFFFFFFF is held at 255.
        Assert.Equal({0, 31, 255}, {reg9("zz"), reg9("h1F"), reg9("FFFFFFFF")})
        f.MainTabControl.SelectedTab = f.SystemTabPage
        ' The System tab's boxes are held to range, so 70 comes back as 63 and 5 as 32.
        Type(f.RTextBox, "70")
        Type(f.NTextBox, "5")
        Assert.Equal({"63", "32"}, {f.RTextBox.Text, f.NTextBox.Text})
        f.MainTabControl.SelectedTab = f.LoopTabPage
        Type(f.RDsgnBox, "10")
        Type(f.NDsgnBox, "100")
        Assert.Equal({10UI, 100UI}, {f.settings.R, f.settings.N})
    End Sub

    <Fact>
    Public Sub NoiseFileBadLinesStopTheImport()
        ' The temp file is rewritten for each case. load joins the single message caught with
        ' loadNoiseData's result. A fresh settingsClass keeps the window's settings untouched.
        Dim dlg As New OpenFileDialog With {.FileName = Path.GetTempFileName()}, s As New settingsClass, bad As Boolean
        Dim load = Function(text As String) As String
                       File.WriteAllText(dlg.FileName, text)
                       Return Closing(Sub() bad = loadNoiseData(dlg, s, 0)).SingleOrDefault() & "|" & bad
                   End Function
        ' Points count from 0. The "#" line is not counted, so "1000 5" is point 0, and 1500 after
        ' 2000 is point 2.
        Assert.Equal("X-value out of range at data point 1" & vbCrLf & "Exiting ...|True", load("1000 -100" & vbLf & "0 -100"))
        Assert.Equal("Y-value out of range at data point 0" & vbCrLf & "Exiting ...|True", load("# f L" & vbLf & "1000 5"))
        Assert.Equal("X-value not in increasing order at point 2" & vbCrLf & "Exiting ...|True", load("1000 -100" & vbLf & "2000 -110" & vbLf & "1500 -120"))
        ' 2001 lines exceed the limit, and afterwards the noise curve holds 1999 points.
        Assert.StartsWith("Number of points exceeds 2000.", load(String.Join(vbLf, Enumerable.Range(1, 2001).Select(Function(i) i & " -100"))))
        Assert.Equal(1999, s.RefNoise.numPoints)
        ' A stray quote before a number also stops the import.
        Assert.EndsWith("|True", load("1000 -100" & vbLf & """2000 -110"))
        ' An empty file name also returns True.
        dlg.FileName = ""
        Assert.True(loadNoiseData(dlg, s, 0))
    End Sub
End Class

' Job 14 on a window of its own, so that it plots the start-up design.
Public Class PhaseNoiseTests
    Implements IClassFixture(Of PlainWindow)
    Private ReadOnly f As Form51

    Sub New(w As PlainWindow)
        f = w.Form
        f.MainTabControl.SelectedTab = f.LoopTabPage
        f.LoopDesignSimTab.SelectedTab = f.SimTabPage
    End Sub

    <Fact>
    Public Sub Job14_PhaseNoisePlotFollowsTheGraphSettings()
        ' Point 60 of 121, spread by log from 1000 to 1e7, lands at 10^(3 + 4·60/120) = 100000.
        Type(f.StartGraphBox, "1")
        Type(f.StopGraphBox, "10")
        Type(f.PointsGraphBox, "121")
        ' With item 1 unchecked, series 1 stays empty while OUT0 is plotted.
        f.OutputPlotListBox.SetItemChecked(1, False)
        f.TotalNoiseButton.Checked = True
        Closing(Sub() f.PlotButton.PerformClick())
        Dim s0 As Series = f.plotChart1.Series(0)
        Assert.Equal({"OUT0", "121", "1000", "10000000"}, {s0.LegendText, CStr(s0.Points.Count), CStr(s0.Points(0).XValue), CStr(s0.Points.Last().XValue)})
        ' The start-up design's OUT0 (Fref 100 MHz, R 1, N 48, P 2, filter type 2) at 100 kHz, worked
        ' out by hand from the program's noise formulas.
        Assert.Equal({"100000", "-114.640"}, {CStr(s0.Points(60).XValue), s0.Points(60).YValues(0).ToString("0.000")})
        Assert.Equal(0, f.plotChart1.Series(1).Points.Count)
        f.OutputPlotListBox.SetItemChecked(1, True)
        f.RefNoiseButton.Checked = True
        Closing(Sub() f.PlotButton.PerformClick())
        Assert.Equal("Ref @ Fref", f.plotChart1.Series(0).LegendText)
        ' Scans down the middle column for the first pixel HitTest reports as a data point, then
        ' clicks there so the pointText annotation appears.
        Dim x As Integer = f.plotChart1.Width \ 2
        Dim y = Enumerable.Range(0, f.plotChart1.Height).First(Function(v) f.plotChart1.HitTest(x, v).ChartElementType = ChartElementType.DataPoint)
        Raise(f.plotChart1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
        Dim pointText As Annotation = f.plotChart1.Annotations("pointText")
        Assert.True(pointText.Visible)
        Assert.StartsWith("(", CType(pointText, TextAnnotation).Text)
    End Sub
End Class
