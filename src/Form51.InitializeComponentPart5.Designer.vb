Partial Class Form51
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form51))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.ScopeTabPage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ScopeTabPage.Controls.Add(Me.oscChartNotesBox)
        Me.ScopeTabPage.Controls.Add(Me.oscChart)
        Me.ScopeTabPage.Controls.Add(Me.GroupBox26)
        Me.ScopeTabPage.Controls.Add(Me.plotTimeButton)
        Me.ScopeTabPage.Name = "ScopeTabPage"
        '
        'oscChartNotesBox
        '
        Me.oscChartNotesBox.AcceptsTab = True
        Me.oscChartNotesBox.BackColor = System.Drawing.Color.White
        Me.oscChartNotesBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.oscChartNotesBox.DetectUrls = False
        resources.ApplyResources(Me.oscChartNotesBox, "oscChartNotesBox")
        Me.oscChartNotesBox.Name = "oscChartNotesBox"
        Me.oscChartNotesBox.ReadOnly = True
        Me.oscChartNotesBox.TabStop = False
        '
        'oscChart
        '
        Me.oscChart.AntiAliasing = System.Windows.Forms.DataVisualization.Charting.AntiAliasingStyles.Text
        resources.ApplyResources(Me.oscChart, "oscChart")
        Me.oscChart.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Unscaled
        ChartArea1.AxisX.Interval = 1.0R
        ChartArea1.AxisX.IntervalOffset = 0.5R
        ChartArea1.AxisX.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisX.LabelAutoFitMaxFontSize = 9
        ChartArea1.AxisX.LabelAutoFitStyle = CType((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea1.AxisX.LabelStyle.Format = "0.###"
        ChartArea1.AxisX.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisX.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea1.AxisX.MajorTickMark.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisX.MajorTickMark.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisX.MajorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.InsideArea
        ChartArea1.AxisX.ScrollBar.IsPositionedInside = False
        ChartArea1.AxisX.Title = "Time (ns)"
        ChartArea1.AxisY.Interval = 1.0R
        ChartArea1.AxisY.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap
        ChartArea1.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisY.LabelStyle.Format = "0.##"
        ChartArea1.AxisY.MajorGrid.Enabled = False
        ChartArea1.AxisY.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea1.AxisY.MajorTickMark.Enabled = False
        ChartArea1.AxisY.MajorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.InsideArea
        ChartArea1.AxisY.ScaleView.Zoomable = False
        ChartArea1.AxisY.ScrollBar.Enabled = False
        ChartArea1.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Unscaled
        ChartArea1.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea1.CursorX.AutoScroll = False
        ChartArea1.CursorX.Interval = 5.0E-10R
        ChartArea1.CursorX.IsUserEnabled = True
        ChartArea1.CursorX.IsUserSelectionEnabled = True
        ChartArea1.CursorY.AutoScroll = False
        ChartArea1.InnerPlotPosition.Auto = False
        ChartArea1.InnerPlotPosition.Height = 87.0!
        ChartArea1.InnerPlotPosition.Width = 88.5!
        ChartArea1.InnerPlotPosition.X = 11.5!
        ChartArea1.Name = "oscChartArea"
        ChartArea1.Position.Auto = False
        ChartArea1.Position.Height = 95.0!
        ChartArea1.Position.Width = 97.0!
        ChartArea1.Position.X = 1.5!
        ChartArea1.Position.Y = 3.0!
        Me.oscChart.ChartAreas.Add(ChartArea1)
        Me.oscChart.IsSoftShadows = False
        Legend1.Enabled = False
        Legend1.Name = "Legend1"
        Me.oscChart.Legends.Add(Legend1)
        Me.oscChart.Name = "oscChart"
        Series1.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series1.BorderWidth = 3
        Series1.ChartArea = "oscChartArea"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StepLine
        Series1.Color = System.Drawing.Color.Maroon
        Series1.CustomProperties = "dTickScale=0.5"
        Series1.Legend = "Legend1"
        Series1.Name = "Series0"
        Series1.SmartLabelStyle.Enabled = False
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series1.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series2.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series2.BorderWidth = 3
        Series2.ChartArea = "oscChartArea"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StepLine
        Series2.Color = System.Drawing.Color.Blue
        Series2.CustomProperties = "dTickScale=0.5"
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Series2.SmartLabelStyle.Enabled = False
        Series2.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series2.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series3.BorderWidth = 3
        Series3.ChartArea = "oscChartArea"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StepLine
        Series3.Color = System.Drawing.Color.Maroon
        Series3.CustomProperties = "dTickScale=0.5"
        Series3.Legend = "Legend1"
        Series3.Name = "Series2"
        Series3.SmartLabelStyle.Enabled = False
        Series3.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series3.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series4.BorderWidth = 3
        Series4.ChartArea = "oscChartArea"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StepLine
        Series4.Color = System.Drawing.Color.Maroon
        Series4.CustomProperties = "dTickScale=0.5"
        Series4.Legend = "Legend1"
        Series4.Name = "Series3"
        Series4.SmartLabelStyle.Enabled = False
        Series4.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series4.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series5.BorderWidth = 3
        Series5.ChartArea = "oscChartArea"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StepLine
        Series5.Color = System.Drawing.Color.Maroon
        Series5.CustomProperties = "dTickScale=0.5"
        Series5.Legend = "Legend1"
        Series5.Name = "Series4"
        Series5.SmartLabelStyle.Enabled = False
        Series5.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series5.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series6.BorderWidth = 3
        Series6.ChartArea = "oscChartArea"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StepLine
        Series6.Color = System.Drawing.Color.Maroon
        Series6.CustomProperties = "dTickScale=0.5"
        Series6.Legend = "Legend1"
        Series6.Name = "Series5"
        Series6.SmartLabelStyle.Enabled = False
        Series6.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series6.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series7.BorderWidth = 3
        Series7.ChartArea = "oscChartArea"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StepLine
        Series7.Color = System.Drawing.Color.Maroon
        Series7.CustomProperties = "dTickScale=0.5"
        Series7.Legend = "Legend1"
        Series7.Name = "Series6"
        Series7.SmartLabelStyle.Enabled = False
        Series7.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series7.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series8.ChartArea = "oscChartArea"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StepLine
        Series8.Color = System.Drawing.Color.Magenta
        Series8.Legend = "Legend1"
        Series8.Name = "Series8"
        Me.oscChart.Series.Add(Series1)
        Me.oscChart.Series.Add(Series2)
        Me.oscChart.Series.Add(Series3)
        Me.oscChart.Series.Add(Series4)
        Me.oscChart.Series.Add(Series5)
        Me.oscChart.Series.Add(Series6)
        Me.oscChart.Series.Add(Series7)
        Me.oscChart.Series.Add(Series8)
        Me.oscChart.SuppressExceptions = True
        Me.ToolTip1.SetToolTip(Me.oscChart, resources.GetString("oscChart.ToolTip"))
        '
        'GroupBox26
        '
        Me.GroupBox26.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.GroupBox26, "GroupBox26")
        Me.GroupBox26.Controls.Add(Me.oscChartFreqBox)
        Me.GroupBox26.Controls.Add(Me.Label71)
        Me.GroupBox26.Controls.Add(Me.Label124)
        Me.GroupBox26.Controls.Add(Me.Label123)
        Me.GroupBox26.Controls.Add(Me.Label122)
        Me.GroupBox26.Controls.Add(Me.Label89)
        Me.GroupBox26.Controls.Add(Me.Label22)
        Me.GroupBox26.Controls.Add(Me.oscChartX2X1Box)
        Me.GroupBox26.Controls.Add(Me.Label21)
        Me.GroupBox26.Controls.Add(Me.oscChartX2Box)
        Me.GroupBox26.Controls.Add(Me.Label20)
        Me.GroupBox26.Controls.Add(Me.oscChartX1Box)
        Me.GroupBox26.Controls.Add(Me.Label19)
        Me.GroupBox26.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.TabStop = False
        '
        'oscChartFreqBox
        '
        Me.oscChartFreqBox.BackColor = System.Drawing.SystemColors.Window
        Me.oscChartFreqBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.oscChartFreqBox, "oscChartFreqBox")
        Me.oscChartFreqBox.Name = "oscChartFreqBox"
        Me.oscChartFreqBox.ReadOnly = True
        Me.oscChartFreqBox.TabStop = False
        '
        'Label71
        '
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label71.Name = "Label71"
        '
        'Label124
        '
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label124.Name = "Label124"
        '
        'Label123
        '
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label123.Name = "Label123"
        '
        'Label122
        '
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label122.Name = "Label122"
        '
        'Label89
        '
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label89.Name = "Label89"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Name = "Label22"
        '
        'oscChartX2X1Box
        '
        Me.oscChartX2X1Box.BackColor = System.Drawing.SystemColors.Window
        Me.oscChartX2X1Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.oscChartX2X1Box, "oscChartX2X1Box")
        Me.oscChartX2X1Box.Name = "oscChartX2X1Box"
        Me.oscChartX2X1Box.ReadOnly = True
        Me.oscChartX2X1Box.TabStop = False
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Name = "Label21"
        '
        'oscChartX2Box
        '
        Me.oscChartX2Box.BackColor = System.Drawing.SystemColors.Window
        Me.oscChartX2Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.oscChartX2Box, "oscChartX2Box")
        Me.oscChartX2Box.Name = "oscChartX2Box"
        Me.oscChartX2Box.ReadOnly = True
        Me.oscChartX2Box.TabStop = False
        Me.ToolTip1.SetToolTip(Me.oscChartX2Box, resources.GetString("oscChartX2Box.ToolTip"))
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Name = "Label20"
        Me.ToolTip1.SetToolTip(Me.Label20, resources.GetString("Label20.ToolTip"))
        '
        'oscChartX1Box
        '
        Me.oscChartX1Box.BackColor = System.Drawing.SystemColors.Window
        Me.oscChartX1Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.oscChartX1Box, "oscChartX1Box")
        Me.oscChartX1Box.Name = "oscChartX1Box"
        Me.oscChartX1Box.ReadOnly = True
        Me.oscChartX1Box.TabStop = False
        Me.ToolTip1.SetToolTip(Me.oscChartX1Box, resources.GetString("oscChartX1Box.ToolTip"))
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Name = "Label19"
        Me.ToolTip1.SetToolTip(Me.Label19, resources.GetString("Label19.ToolTip"))
        '
        'plotTimeButton
        '
        resources.ApplyResources(Me.plotTimeButton, "plotTimeButton")
        Me.plotTimeButton.Name = "plotTimeButton"
        Me.plotTimeButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.plotTimeButton, resources.GetString("plotTimeButton.ToolTip"))
        Me.plotTimeButton.UseVisualStyleBackColor = True
        '
        'RegisterTabPage
        '
        Me.RegisterTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RegisterTabPage.Controls.Add(Me.Label14)
        Me.RegisterTabPage.Controls.Add(Me.GroupBox12)
        Me.RegisterTabPage.Controls.Add(Me.WrAllButton)
        Me.RegisterTabPage.Controls.Add(Me.RdAllButton)
        Me.RegisterTabPage.Controls.Add(Me.GroupBox10)
        resources.ApplyResources(Me.RegisterTabPage, "RegisterTabPage")
        Me.RegisterTabPage.Name = "RegisterTabPage"
        Me.RegisterTabPage.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Name = "Label14"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox12.Controls.Add(Me.BB131)
        Me.GroupBox12.Controls.Add(Me.BB121)
        Me.GroupBox12.Controls.Add(Me.BB111)
        Me.GroupBox12.Controls.Add(Me.BB101)
        Me.GroupBox12.Controls.Add(Me.BB0F1)
        Me.GroupBox12.Controls.Add(Me.BB0E1)
        Me.GroupBox12.Controls.Add(Me.BB0D1)
        Me.GroupBox12.Controls.Add(Me.BB0C1)
        Me.GroupBox12.Controls.Add(Me.BB0B1)
        Me.GroupBox12.Controls.Add(Me.BB133)
        Me.GroupBox12.Controls.Add(Me.BB123)
        Me.GroupBox12.Controls.Add(Me.BB113)
        Me.GroupBox12.Controls.Add(Me.BB103)
        Me.GroupBox12.Controls.Add(Me.BB0F3)
        Me.GroupBox12.Controls.Add(Me.BB0E3)
        Me.GroupBox12.Controls.Add(Me.BB0D3)
        Me.GroupBox12.Controls.Add(Me.BB0C3)
        Me.GroupBox12.Controls.Add(Me.BB0B3)
        Me.GroupBox12.Controls.Add(Me.BB132)
        Me.GroupBox12.Controls.Add(Me.BB122)
        Me.GroupBox12.Controls.Add(Me.BB112)
        Me.GroupBox12.Controls.Add(Me.BB102)
        Me.GroupBox12.Controls.Add(Me.BB0F2)
        Me.GroupBox12.Controls.Add(Me.BB0E2)
        Me.GroupBox12.Controls.Add(Me.BB0D2)
        Me.GroupBox12.Controls.Add(Me.BB0C2)
        Me.GroupBox12.Controls.Add(Me.BB0B2)
        Me.GroupBox12.Controls.Add(Me.BB130)
        Me.GroupBox12.Controls.Add(Me.BB120)
        Me.GroupBox12.Controls.Add(Me.BB110)
        Me.GroupBox12.Controls.Add(Me.BB100)
        Me.GroupBox12.Controls.Add(Me.BB0F0)
        Me.GroupBox12.Controls.Add(Me.BB0E0)
        Me.GroupBox12.Controls.Add(Me.BB0D0)
        Me.GroupBox12.Controls.Add(Me.BB0C0)
        Me.GroupBox12.Controls.Add(Me.BB0B0)
        Me.GroupBox12.Controls.Add(Me.BB077)
        Me.GroupBox12.Controls.Add(Me.BB076)
        Me.GroupBox12.Controls.Add(Me.BB075)
        Me.GroupBox12.Controls.Add(Me.BB074)
        Me.GroupBox12.Controls.Add(Me.BB073)
        Me.GroupBox12.Controls.Add(Me.BB072)
        Me.GroupBox12.Controls.Add(Me.BB071)
        Me.GroupBox12.Controls.Add(Me.BB067)
        Me.GroupBox12.Controls.Add(Me.BB066)
        Me.GroupBox12.Controls.Add(Me.BB065)
        Me.GroupBox12.Controls.Add(Me.BB064)
        Me.GroupBox12.Controls.Add(Me.BB063)
        Me.GroupBox12.Controls.Add(Me.BB062)
        Me.GroupBox12.Controls.Add(Me.BB061)
        Me.GroupBox12.Controls.Add(Me.BB060)
        Me.GroupBox12.Controls.Add(Me.BB057)
        Me.GroupBox12.Controls.Add(Me.BB056)
        Me.GroupBox12.Controls.Add(Me.BB055)
        Me.GroupBox12.Controls.Add(Me.BB054)
        Me.GroupBox12.Controls.Add(Me.BB053)
        Me.GroupBox12.Controls.Add(Me.BB052)
        Me.GroupBox12.Controls.Add(Me.BB051)
        Me.GroupBox12.Controls.Add(Me.BB040)
        Me.GroupBox12.Controls.Add(Me.BB041)
        Me.GroupBox12.Controls.Add(Me.BB042)
        Me.GroupBox12.Controls.Add(Me.BB043)
        Me.GroupBox12.Controls.Add(Me.BB044)
        Me.GroupBox12.Controls.Add(Me.BB045)
        Me.GroupBox12.Controls.Add(Me.BB046)
        Me.GroupBox12.Controls.Add(Me.BB047)
        Me.GroupBox12.Controls.Add(Me.BB037)
        Me.GroupBox12.Controls.Add(Me.BB036)
        Me.GroupBox12.Controls.Add(Me.BB035)
        Me.GroupBox12.Controls.Add(Me.BB034)
        Me.GroupBox12.Controls.Add(Me.BB033)
        Me.GroupBox12.Controls.Add(Me.BB032)
        Me.GroupBox12.Controls.Add(Me.BB136)
        Me.GroupBox12.Controls.Add(Me.BB126)
        Me.GroupBox12.Controls.Add(Me.BB116)
        Me.GroupBox12.Controls.Add(Me.BB106)
        Me.GroupBox12.Controls.Add(Me.BB0F6)
        Me.GroupBox12.Controls.Add(Me.BB0E6)
        Me.GroupBox12.Controls.Add(Me.BB0D6)
        Me.GroupBox12.Controls.Add(Me.BB0C6)
        Me.GroupBox12.Controls.Add(Me.BB0B6)
        Me.GroupBox12.Controls.Add(Me.BB137)
        Me.GroupBox12.Controls.Add(Me.BB134)
        Me.GroupBox12.Controls.Add(Me.BB127)
        Me.GroupBox12.Controls.Add(Me.BB124)
        Me.GroupBox12.Controls.Add(Me.BB117)
        Me.GroupBox12.Controls.Add(Me.BB114)
        Me.GroupBox12.Controls.Add(Me.BB107)
        Me.GroupBox12.Controls.Add(Me.BB104)
        Me.GroupBox12.Controls.Add(Me.BB0F7)
        Me.GroupBox12.Controls.Add(Me.BB0F4)
        Me.GroupBox12.Controls.Add(Me.BB0E7)
        Me.GroupBox12.Controls.Add(Me.BB0E4)
        Me.GroupBox12.Controls.Add(Me.BB125)
        Me.GroupBox12.Controls.Add(Me.BB0D7)
        Me.GroupBox12.Controls.Add(Me.BB115)
        Me.GroupBox12.Controls.Add(Me.BB0D4)
        Me.GroupBox12.Controls.Add(Me.BB105)
        Me.GroupBox12.Controls.Add(Me.BB0C7)
        Me.GroupBox12.Controls.Add(Me.BB0F5)
        Me.GroupBox12.Controls.Add(Me.BB135)
        Me.GroupBox12.Controls.Add(Me.BB0E5)
        Me.GroupBox12.Controls.Add(Me.BB0C4)
        Me.GroupBox12.Controls.Add(Me.BB0D5)
        Me.GroupBox12.Controls.Add(Me.BB0B7)
        Me.GroupBox12.Controls.Add(Me.BB0C5)
        Me.GroupBox12.Controls.Add(Me.BB0B4)
        Me.GroupBox12.Controls.Add(Me.BB0B5)
        Me.GroupBox12.Controls.Add(Me.BB0A6)
        Me.GroupBox12.Controls.Add(Me.BB0A7)
        Me.GroupBox12.Controls.Add(Me.BB0A4)
        Me.GroupBox12.Controls.Add(Me.BB0A5)
        Me.GroupBox12.Controls.Add(Me.BB0A2)
        Me.GroupBox12.Controls.Add(Me.BB0A3)
        Me.GroupBox12.Controls.Add(Me.BB0A0)
        Me.GroupBox12.Controls.Add(Me.BB0A1)
        Me.GroupBox12.Controls.Add(Me.BB096)
        Me.GroupBox12.Controls.Add(Me.BB097)
        Me.GroupBox12.Controls.Add(Me.BB094)
        Me.GroupBox12.Controls.Add(Me.BB095)
        Me.GroupBox12.Controls.Add(Me.BB092)
        Me.GroupBox12.Controls.Add(Me.BB093)
        Me.GroupBox12.Controls.Add(Me.BB090)
        Me.GroupBox12.Controls.Add(Me.BB091)
        Me.GroupBox12.Controls.Add(Me.BB086)
        Me.GroupBox12.Controls.Add(Me.BB087)
        Me.GroupBox12.Controls.Add(Me.BB084)
        Me.GroupBox12.Controls.Add(Me.BB085)
        Me.GroupBox12.Controls.Add(Me.BB082)
        Me.GroupBox12.Controls.Add(Me.BB083)
        Me.GroupBox12.Controls.Add(Me.BB080)
        Me.GroupBox12.Controls.Add(Me.BB081)
        Me.GroupBox12.Controls.Add(Me.BB070)
        Me.GroupBox12.Controls.Add(Me.BB050)
        Me.GroupBox12.Controls.Add(Me.BB030)
        Me.GroupBox12.Controls.Add(Me.BB031)
        Me.GroupBox12.Controls.Add(Me.BB016)
        Me.GroupBox12.Controls.Add(Me.BB017)
        Me.GroupBox12.Controls.Add(Me.BB014)
        Me.GroupBox12.Controls.Add(Me.BB015)
        Me.GroupBox12.Controls.Add(Me.BB012)
        Me.GroupBox12.Controls.Add(Me.BB013)
        Me.GroupBox12.Controls.Add(Me.BB010)
        Me.GroupBox12.Controls.Add(Me.BB011)
        Me.GroupBox12.Controls.Add(Me.BB006)
        Me.GroupBox12.Controls.Add(Me.BB007)
        Me.GroupBox12.Controls.Add(Me.BB004)
        Me.GroupBox12.Controls.Add(Me.BB005)
        Me.GroupBox12.Controls.Add(Me.BB002)
        Me.GroupBox12.Controls.Add(Me.BB003)
        Me.GroupBox12.Controls.Add(Me.BB000)
        Me.GroupBox12.Controls.Add(Me.BB001)
        Me.GroupBox12.Controls.Add(Me.TextBox13)
        Me.GroupBox12.Controls.Add(Me.TextBox14)
        Me.GroupBox12.Controls.Add(Me.TextBox16)
        Me.GroupBox12.Controls.Add(Me.TextBox18)
        Me.GroupBox12.Controls.Add(Me.TextBox20)
        Me.GroupBox12.Controls.Add(Me.TextBox22)
        Me.GroupBox12.Controls.Add(Me.TextBox24)
        Me.GroupBox12.Controls.Add(Me.TextBox26)
        Me.GroupBox12.Controls.Add(Me.BB026)
        Me.GroupBox12.Controls.Add(Me.BB027)
        Me.GroupBox12.Controls.Add(Me.BB024)
        Me.GroupBox12.Controls.Add(Me.BB025)
        Me.GroupBox12.Controls.Add(Me.BB022)
        Me.GroupBox12.Controls.Add(Me.BB023)
        Me.GroupBox12.Controls.Add(Me.BB020)
        Me.GroupBox12.Controls.Add(Me.BB021)
        resources.ApplyResources(Me.GroupBox12, "GroupBox12")
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.TabStop = False
        '
        'BB131
        '
        Me.BB131.BackColor = System.Drawing.SystemColors.Control
        Me.BB131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB131.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB131, "BB131")
        Me.BB131.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB131.Name = "BB131"
        Me.BB131.ReadOnly = True
        Me.BB131.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB131, resources.GetString("BB131.ToolTip"))
        '
        'BB121
        '
        Me.BB121.BackColor = System.Drawing.SystemColors.Control
        Me.BB121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB121.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB121, "BB121")
        Me.BB121.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB121.Name = "BB121"
        Me.BB121.ReadOnly = True
        Me.BB121.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB121, resources.GetString("BB121.ToolTip"))
        '
        'BB111
        '
        Me.BB111.BackColor = System.Drawing.SystemColors.Control
        Me.BB111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB111.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB111, "BB111")
        Me.BB111.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB111.Name = "BB111"
        Me.BB111.ReadOnly = True
        Me.BB111.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB111, resources.GetString("BB111.ToolTip"))
        '
        'BB101
        '
        Me.BB101.BackColor = System.Drawing.SystemColors.Control
        Me.BB101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB101.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB101, "BB101")
        Me.BB101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB101.Name = "BB101"
        Me.BB101.ReadOnly = True
        Me.BB101.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB101, resources.GetString("BB101.ToolTip"))
        '
        'BB0F1
        '
        Me.BB0F1.BackColor = System.Drawing.SystemColors.Control
        Me.BB0F1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0F1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0F1, "BB0F1")
        Me.BB0F1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0F1.Name = "BB0F1"
        Me.BB0F1.ReadOnly = True
        Me.BB0F1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0F1, resources.GetString("BB0F1.ToolTip"))
        '
        'BB0E1
        '
        Me.BB0E1.BackColor = System.Drawing.SystemColors.Control
        Me.BB0E1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0E1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0E1, "BB0E1")
        Me.BB0E1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0E1.Name = "BB0E1"
        Me.BB0E1.ReadOnly = True
        Me.BB0E1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0E1, resources.GetString("BB0E1.ToolTip"))
        '
        'BB0D1
        '
        Me.BB0D1.BackColor = System.Drawing.SystemColors.Control
        Me.BB0D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0D1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0D1, "BB0D1")
        Me.BB0D1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0D1.Name = "BB0D1"
        Me.BB0D1.ReadOnly = True
        Me.BB0D1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0D1, resources.GetString("BB0D1.ToolTip"))
        '
        'BB0C1
        '
        Me.BB0C1.BackColor = System.Drawing.SystemColors.Control
        Me.BB0C1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0C1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0C1, "BB0C1")
        Me.BB0C1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0C1.Name = "BB0C1"
        Me.BB0C1.ReadOnly = True
        Me.BB0C1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0C1, resources.GetString("BB0C1.ToolTip"))
        '
        'BB0B1
        '
        Me.BB0B1.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0B1, "BB0B1")
        Me.BB0B1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B1.Name = "BB0B1"
        Me.BB0B1.ReadOnly = True
        Me.BB0B1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0B1, resources.GetString("BB0B1.ToolTip"))
        '
        'BB133
        '
        Me.BB133.BackColor = System.Drawing.SystemColors.Control
        Me.BB133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB133.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB133, "BB133")
        Me.BB133.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB133.Name = "BB133"
        Me.BB133.ReadOnly = True
        Me.BB133.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB133, resources.GetString("BB133.ToolTip"))
        '
        'BB123
        '
        Me.BB123.BackColor = System.Drawing.SystemColors.Control
        Me.BB123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB123.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB123, "BB123")
        Me.BB123.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB123.Name = "BB123"
        Me.BB123.ReadOnly = True
        Me.BB123.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB123, resources.GetString("BB123.ToolTip"))
        '
        'BB113
        '
        Me.BB113.BackColor = System.Drawing.SystemColors.Control
        Me.BB113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB113.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB113, "BB113")
        Me.BB113.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB113.Name = "BB113"
        Me.BB113.ReadOnly = True
        Me.BB113.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB113, resources.GetString("BB113.ToolTip"))
        '
        'BB103
        '
        Me.BB103.BackColor = System.Drawing.SystemColors.Control
        Me.BB103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB103.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB103, "BB103")
        Me.BB103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB103.Name = "BB103"
        Me.BB103.ReadOnly = True
        Me.BB103.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB103, resources.GetString("BB103.ToolTip"))
        '
        'BB0F3
        '
        Me.BB0F3.BackColor = System.Drawing.SystemColors.Control
        Me.BB0F3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0F3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0F3, "BB0F3")
        Me.BB0F3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0F3.Name = "BB0F3"
        Me.BB0F3.ReadOnly = True
        Me.BB0F3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0F3, resources.GetString("BB0F3.ToolTip"))
        '
        'BB0E3
        '
        Me.BB0E3.BackColor = System.Drawing.SystemColors.Control
        Me.BB0E3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0E3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0E3, "BB0E3")
        Me.BB0E3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0E3.Name = "BB0E3"
        Me.BB0E3.ReadOnly = True
        Me.BB0E3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0E3, resources.GetString("BB0E3.ToolTip"))
        '
        'BB0D3
        '
        Me.BB0D3.BackColor = System.Drawing.SystemColors.Control
        Me.BB0D3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0D3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0D3, "BB0D3")
        Me.BB0D3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0D3.Name = "BB0D3"
        Me.BB0D3.ReadOnly = True
        Me.BB0D3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0D3, resources.GetString("BB0D3.ToolTip"))
        '
        'BB0C3
        '
        Me.BB0C3.BackColor = System.Drawing.SystemColors.Control
        Me.BB0C3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0C3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0C3, "BB0C3")
        Me.BB0C3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0C3.Name = "BB0C3"
        Me.BB0C3.ReadOnly = True
        Me.BB0C3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0C3, resources.GetString("BB0C3.ToolTip"))
        '
        'BB0B3
        '
        Me.BB0B3.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0B3, "BB0B3")
        Me.BB0B3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B3.Name = "BB0B3"
        Me.BB0B3.ReadOnly = True
        Me.BB0B3.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB0B3, resources.GetString("BB0B3.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.BB0B3, resources.GetString("BB0B3.ToolTip1"))
        '
        'BB132
        '
        Me.BB132.BackColor = System.Drawing.SystemColors.Control
        Me.BB132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB132.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB132, "BB132")
        Me.BB132.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB132.Name = "BB132"
        Me.BB132.ReadOnly = True
        Me.BB132.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB132, resources.GetString("BB132.ToolTip"))
        '
        'BB122
        '
        Me.BB122.BackColor = System.Drawing.SystemColors.Control
        Me.BB122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB122.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB122, "BB122")
        Me.BB122.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB122.Name = "BB122"
        Me.BB122.ReadOnly = True
        Me.BB122.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB122, resources.GetString("BB122.ToolTip"))
        '
        'BB112
        '
        Me.BB112.BackColor = System.Drawing.SystemColors.Control
        Me.BB112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB112.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB112, "BB112")
        Me.BB112.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB112.Name = "BB112"
        Me.BB112.ReadOnly = True
        Me.BB112.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB112, resources.GetString("BB112.ToolTip"))
        '
        'BB102
        '
        Me.BB102.BackColor = System.Drawing.SystemColors.Control
        Me.BB102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB102.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB102, "BB102")
        Me.BB102.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB102.Name = "BB102"
        Me.BB102.ReadOnly = True
        Me.BB102.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB102, resources.GetString("BB102.ToolTip"))
        '
        'BB0F2
        '
        Me.BB0F2.BackColor = System.Drawing.SystemColors.Control
        Me.BB0F2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0F2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0F2, "BB0F2")
        Me.BB0F2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0F2.Name = "BB0F2"
        Me.BB0F2.ReadOnly = True
        Me.BB0F2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0F2, resources.GetString("BB0F2.ToolTip"))
        '
        'BB0E2
        '
        Me.BB0E2.BackColor = System.Drawing.SystemColors.Control
        Me.BB0E2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0E2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0E2, "BB0E2")
        Me.BB0E2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0E2.Name = "BB0E2"
        Me.BB0E2.ReadOnly = True
        Me.BB0E2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0E2, resources.GetString("BB0E2.ToolTip"))
        '
        'BB0D2
        '
        Me.BB0D2.BackColor = System.Drawing.SystemColors.Control
        Me.BB0D2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0D2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0D2, "BB0D2")
        Me.BB0D2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0D2.Name = "BB0D2"
        Me.BB0D2.ReadOnly = True
        Me.BB0D2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0D2, resources.GetString("BB0D2.ToolTip"))
        '
        'BB0C2
        '
        Me.BB0C2.BackColor = System.Drawing.SystemColors.Control
        Me.BB0C2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0C2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0C2, "BB0C2")
        Me.BB0C2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0C2.Name = "BB0C2"
        Me.BB0C2.ReadOnly = True
        Me.BB0C2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0C2, resources.GetString("BB0C2.ToolTip"))
        '
        'BB0B2
        '
        Me.BB0B2.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0B2, "BB0B2")
        Me.BB0B2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B2.Name = "BB0B2"
        Me.BB0B2.ReadOnly = True
        Me.BB0B2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0B2, resources.GetString("BB0B2.ToolTip"))
        '
        'BB130
        '
        Me.BB130.BackColor = System.Drawing.SystemColors.Control
        Me.BB130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB130.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB130, "BB130")
        Me.BB130.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB130.Name = "BB130"
        Me.BB130.ReadOnly = True
        Me.BB130.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB130, resources.GetString("BB130.ToolTip"))
        '
        'BB120
        '
        Me.BB120.BackColor = System.Drawing.SystemColors.Control
        Me.BB120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB120.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB120, "BB120")
        Me.BB120.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB120.Name = "BB120"
        Me.BB120.ReadOnly = True
        Me.BB120.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB120, resources.GetString("BB120.ToolTip"))
        '
        'BB110
        '
        Me.BB110.BackColor = System.Drawing.SystemColors.Control
        Me.BB110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB110.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB110, "BB110")
        Me.BB110.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB110.Name = "BB110"
        Me.BB110.ReadOnly = True
        Me.BB110.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB110, resources.GetString("BB110.ToolTip"))
        '
        'BB100
        '
        Me.BB100.BackColor = System.Drawing.SystemColors.Control
        Me.BB100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB100.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB100, "BB100")
        Me.BB100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB100.Name = "BB100"
        Me.BB100.ReadOnly = True
        Me.BB100.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB100, resources.GetString("BB100.ToolTip"))
        '
        'BB0F0
        '
        Me.BB0F0.BackColor = System.Drawing.SystemColors.Control
        Me.BB0F0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0F0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0F0, "BB0F0")
        Me.BB0F0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0F0.Name = "BB0F0"
        Me.BB0F0.ReadOnly = True
        Me.BB0F0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0F0, resources.GetString("BB0F0.ToolTip"))
        '
        'BB0E0
        '
        Me.BB0E0.BackColor = System.Drawing.SystemColors.Control
        Me.BB0E0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0E0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0E0, "BB0E0")
        Me.BB0E0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0E0.Name = "BB0E0"
        Me.BB0E0.ReadOnly = True
        Me.BB0E0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0E0, resources.GetString("BB0E0.ToolTip"))
        '
        'BB0D0
        '
        Me.BB0D0.BackColor = System.Drawing.SystemColors.Control
        Me.BB0D0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0D0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0D0, "BB0D0")
        Me.BB0D0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0D0.Name = "BB0D0"
        Me.BB0D0.ReadOnly = True
        Me.BB0D0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0D0, resources.GetString("BB0D0.ToolTip"))
        '
        'BB0C0
        '
        Me.BB0C0.BackColor = System.Drawing.SystemColors.Control
        Me.BB0C0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0C0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0C0, "BB0C0")
        Me.BB0C0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0C0.Name = "BB0C0"
        Me.BB0C0.ReadOnly = True
        Me.BB0C0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0C0, resources.GetString("BB0C0.ToolTip"))
        '
        'BB0B0
        '
        Me.BB0B0.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0B0, "BB0B0")
        Me.BB0B0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B0.Name = "BB0B0"
        Me.BB0B0.ReadOnly = True
        Me.BB0B0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0B0, resources.GetString("BB0B0.ToolTip"))
        '
        'BB077
        '
        Me.BB077.BackColor = System.Drawing.SystemColors.Control
        Me.BB077.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB077.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB077, "BB077")
        Me.BB077.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB077.Name = "BB077"
        Me.BB077.ReadOnly = True
        Me.BB077.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB077, resources.GetString("BB077.ToolTip"))
        '
        'BB076
        '
        Me.BB076.BackColor = System.Drawing.SystemColors.Control
        Me.BB076.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB076.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB076, "BB076")
        Me.BB076.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB076.Name = "BB076"
        Me.BB076.ReadOnly = True
        Me.BB076.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB076, resources.GetString("BB076.ToolTip"))
        '
        'BB075
        '
        Me.BB075.BackColor = System.Drawing.SystemColors.Control
        Me.BB075.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB075.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB075, "BB075")
        Me.BB075.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB075.Name = "BB075"
        Me.BB075.ReadOnly = True
        Me.BB075.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB075, resources.GetString("BB075.ToolTip"))
        '
        'BB074
        '
        Me.BB074.BackColor = System.Drawing.SystemColors.Control
        Me.BB074.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB074.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB074, "BB074")
        Me.BB074.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB074.Name = "BB074"
        Me.BB074.ReadOnly = True
        Me.BB074.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB074, resources.GetString("BB074.ToolTip"))
        '
        'BB073
        '
        Me.BB073.BackColor = System.Drawing.SystemColors.Control
        Me.BB073.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB073.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB073, "BB073")
        Me.BB073.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB073.Name = "BB073"
        Me.BB073.ReadOnly = True
        Me.BB073.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB073, resources.GetString("BB073.ToolTip"))
        '
        'BB072
        '
        Me.BB072.BackColor = System.Drawing.SystemColors.Control
        Me.BB072.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB072.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB072, "BB072")
        Me.BB072.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB072.Name = "BB072"
        Me.BB072.ReadOnly = True
        Me.BB072.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB072, resources.GetString("BB072.ToolTip"))
        '
        'BB071
        '
        Me.BB071.BackColor = System.Drawing.SystemColors.Control
        Me.BB071.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB071.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB071, "BB071")
        Me.BB071.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB071.Name = "BB071"
        Me.BB071.ReadOnly = True
        Me.BB071.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB071, resources.GetString("BB071.ToolTip"))
        '
        'BB067
        '
        Me.BB067.BackColor = System.Drawing.SystemColors.Control
        Me.BB067.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB067.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB067, "BB067")
        Me.BB067.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB067.Name = "BB067"
        Me.BB067.ReadOnly = True
        Me.BB067.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB067, resources.GetString("BB067.ToolTip"))
        '
        'BB066
        '
        Me.BB066.BackColor = System.Drawing.SystemColors.Control
        Me.BB066.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB066.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB066, "BB066")
        Me.BB066.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB066.Name = "BB066"
        Me.BB066.ReadOnly = True
        Me.BB066.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB066, resources.GetString("BB066.ToolTip"))
        '
        'BB065
        '
        Me.BB065.BackColor = System.Drawing.SystemColors.Control
        Me.BB065.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB065.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB065, "BB065")
        Me.BB065.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB065.Name = "BB065"
        Me.BB065.ReadOnly = True
        Me.BB065.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB065, resources.GetString("BB065.ToolTip"))
        '
        'BB064
        '
        Me.BB064.BackColor = System.Drawing.SystemColors.Control
        Me.BB064.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB064.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB064, "BB064")
        Me.BB064.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB064.Name = "BB064"
        Me.BB064.ReadOnly = True
        Me.BB064.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB064, resources.GetString("BB064.ToolTip"))
        '
        'BB063
        '
        Me.BB063.BackColor = System.Drawing.SystemColors.Control
        Me.BB063.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB063.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB063, "BB063")
        Me.BB063.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB063.Name = "BB063"
        Me.BB063.ReadOnly = True
        Me.BB063.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB063, resources.GetString("BB063.ToolTip"))
        '
        'BB062
        '
        Me.BB062.BackColor = System.Drawing.SystemColors.Control
        Me.BB062.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB062.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB062, "BB062")
        Me.BB062.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB062.Name = "BB062"
        Me.BB062.ReadOnly = True
        Me.BB062.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB062, resources.GetString("BB062.ToolTip"))
        '
        'BB061
        '
        Me.BB061.BackColor = System.Drawing.SystemColors.Control
        Me.BB061.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB061.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB061, "BB061")
        Me.BB061.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB061.Name = "BB061"
    End Sub

End Class
