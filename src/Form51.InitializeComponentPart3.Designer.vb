Partial Class Form51
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form51))
        Me.ShapeContainer2.TabStop = False
        resources.ApplyResources(Me.NoRAOLineShape, "NoRAOLineShape")
        Me.NoRAOLineShape.Name = "NoRAOLineShape"
        resources.ApplyResources(Me.RAOLineShape, "RAOLineShape")
        Me.RAOLineShape.Name = "RAOLineShape"
        Me.LoopTabPage.BackColor = System.Drawing.SystemColors.Window
        Me.LoopTabPage.BackgroundImage = My.Resources.Resources.filters_background4
        resources.ApplyResources(Me.LoopTabPage, "LoopTabPage")
        Me.LoopTabPage.Controls.Add(Me.LoopFilterBox)
        Me.LoopTabPage.Controls.Add(Me.LoopDesignSimTab)
        Me.LoopTabPage.Name = "LoopTabPage"
        Me.LoopTabPage.UseVisualStyleBackColor = True
        '
        'LoopFilterBox
        '
        Me.LoopFilterBox.BackColor = System.Drawing.Color.Transparent
        Me.LoopFilterBox.Controls.Add(Me.FiltValsTextBox)
        Me.LoopFilterBox.Controls.Add(Me.FilterType3Button)
        Me.LoopFilterBox.Controls.Add(Me.FilterType1Button)
        Me.LoopFilterBox.Controls.Add(Me.FilterType2Button)
        resources.ApplyResources(Me.LoopFilterBox, "LoopFilterBox")
        Me.LoopFilterBox.ForeColor = System.Drawing.Color.Maroon
        Me.LoopFilterBox.Name = "LoopFilterBox"
        Me.LoopFilterBox.TabStop = False
        '
        'FiltValsTextBox
        '
        Me.FiltValsTextBox.AcceptsTab = True
        Me.FiltValsTextBox.BackColor = System.Drawing.Color.White
        Me.FiltValsTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FiltValsTextBox.DetectUrls = False
        resources.ApplyResources(Me.FiltValsTextBox, "FiltValsTextBox")
        Me.FiltValsTextBox.Name = "FiltValsTextBox"
        Me.FiltValsTextBox.ReadOnly = True
        Me.FiltValsTextBox.TabStop = False
        '
        'FilterType3Button
        '
        resources.ApplyResources(Me.FilterType3Button, "FilterType3Button")
        Me.FilterType3Button.BackColor = System.Drawing.Color.Transparent
        Me.FilterType3Button.Checked = True
        Me.FilterType3Button.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.FilterType3Button.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FilterType3Button.Name = "FilterType3Button"
        Me.FilterType3Button.TabStop = True
        Me.FilterType3Button.UseVisualStyleBackColor = False
        '
        'FilterType1Button
        '
        resources.ApplyResources(Me.FilterType1Button, "FilterType1Button")
        Me.FilterType1Button.BackColor = System.Drawing.Color.Transparent
        Me.FilterType1Button.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.FilterType1Button.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FilterType1Button.Name = "FilterType1Button"
        Me.FilterType1Button.UseVisualStyleBackColor = False
        '
        'FilterType2Button
        '
        resources.ApplyResources(Me.FilterType2Button, "FilterType2Button")
        Me.FilterType2Button.BackColor = System.Drawing.Color.Transparent
        Me.FilterType2Button.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.FilterType2Button.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FilterType2Button.Name = "FilterType2Button"
        Me.FilterType2Button.UseVisualStyleBackColor = False
        '
        'LoopDesignSimTab
        '
        resources.ApplyResources(Me.LoopDesignSimTab, "LoopDesignSimTab")
        Me.LoopDesignSimTab.Controls.Add(Me.DesignTabPage)
        Me.LoopDesignSimTab.Controls.Add(Me.SimTabPage)
        Me.LoopDesignSimTab.Controls.Add(Me.ScopeTabPage)
        Me.LoopDesignSimTab.HotTrack = True
        Me.LoopDesignSimTab.Name = "LoopDesignSimTab"
        Me.LoopDesignSimTab.SelectedIndex = 0
        Me.LoopDesignSimTab.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        '
        'DesignTabPage
        '
        Me.DesignTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.DesignTabPage, "DesignTabPage")
        Me.DesignTabPage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DesignTabPage.Controls.Add(Me.GroupBox1)
        Me.DesignTabPage.Controls.Add(Me.DesignTabControl)
        Me.DesignTabPage.Controls.Add(Me.GroupBox2)
        Me.DesignTabPage.Controls.Add(Me.GroupBox3)
        Me.DesignTabPage.Name = "DesignTabPage"
        Me.DesignTabPage.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TdstepCalcBox)
        Me.GroupBox1.Controls.Add(Me.Label121)
        Me.GroupBox1.Controls.Add(Me.FpdCalcBox)
        Me.GroupBox1.Controls.Add(Me.Label106)
        Me.GroupBox1.Controls.Add(Me.Label104)
        Me.GroupBox1.Controls.Add(Me.Label105)
        Me.GroupBox1.Controls.Add(Me.Label96)
        Me.GroupBox1.Controls.Add(Me.Label119)
        Me.GroupBox1.Controls.Add(Me.Label117)
        Me.GroupBox1.Controls.Add(Me.Label115)
        Me.GroupBox1.Controls.Add(Me.Label103)
        Me.GroupBox1.Controls.Add(Me.Fout4CalcBox)
        Me.GroupBox1.Controls.Add(Me.Label120)
        Me.GroupBox1.Controls.Add(Me.Fout3CalcBox)
        Me.GroupBox1.Controls.Add(Me.Label118)
        Me.GroupBox1.Controls.Add(Me.Fout2CalcBox)
        Me.GroupBox1.Controls.Add(Me.Label116)
        Me.GroupBox1.Controls.Add(Me.Fout1CalcBox)
        Me.GroupBox1.Controls.Add(Me.Label114)
        Me.GroupBox1.Controls.Add(Me.Fout0CalcBox)
        Me.GroupBox1.Controls.Add(Me.Label133)
        Me.GroupBox1.Controls.Add(Me.FvcoCalcBox)
        Me.GroupBox1.Controls.Add(Me.Label76)
        Me.GroupBox1.Controls.Add(Me.Label77)
        Me.GroupBox1.Controls.Add(Me.CalcFreqUpdateButton)
        Me.GroupBox1.Controls.Add(Me.TcalCalcLabel)
        Me.GroupBox1.Controls.Add(Me.FcalCalcLabel)
        Me.GroupBox1.Controls.Add(Me.TcalCalcUnitsLabel)
        Me.GroupBox1.Controls.Add(Me.FcalCalcUnitsLabel)
        Me.GroupBox1.Controls.Add(Me.TcalCalcBox)
        Me.GroupBox1.Controls.Add(Me.FcalCalcBox)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.FpfdCalcBox)
        Me.GroupBox1.Controls.Add(Me.FpfdDsgnLabel)
        Me.GroupBox1.Controls.Add(Me.BWDsgnLabel)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.BWCalcBox)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'TdstepCalcBox
        '
        Me.TdstepCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.TdstepCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TdstepCalcBox, "TdstepCalcBox")
        Me.TdstepCalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TdstepCalcBox.Name = "TdstepCalcBox"
        Me.TdstepCalcBox.ReadOnly = True
        Me.TdstepCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TdstepCalcBox, resources.GetString("TdstepCalcBox.ToolTip"))
        '
        'Label121
        '
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label121.Name = "Label121"
        '
        'FpdCalcBox
        '
        Me.FpdCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FpdCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FpdCalcBox, "FpdCalcBox")
        Me.FpdCalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FpdCalcBox.Name = "FpdCalcBox"
        Me.FpdCalcBox.ReadOnly = True
        Me.FpdCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FpdCalcBox, resources.GetString("FpdCalcBox.ToolTip"))
        '
        'Label106
        '
        Me.Label106.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.Name = "Label106"
        '
        'Label104
        '
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label104.Name = "Label104"
        '
        'Label105
        '
        Me.Label105.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.Name = "Label105"
        '
        'Label96
        '
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.Name = "Label96"
        Me.ToolTip1.SetToolTip(Me.Label96, resources.GetString("Label96.ToolTip"))
        '
        'Label119
        '
        Me.Label119.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.Name = "Label119"
        '
        'Label117
        '
        Me.Label117.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.Name = "Label117"
        '
        'Label115
        '
        Me.Label115.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.Name = "Label115"
        '
        'Label103
        '
        Me.Label103.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.Name = "Label103"
        '
        'Fout4CalcBox
        '
        Me.Fout4CalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.Fout4CalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Fout4CalcBox, "Fout4CalcBox")
        Me.Fout4CalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Fout4CalcBox.Name = "Fout4CalcBox"
        Me.Fout4CalcBox.ReadOnly = True
        Me.Fout4CalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Fout4CalcBox, resources.GetString("Fout4CalcBox.ToolTip"))
        '
        'Label120
        '
        resources.ApplyResources(Me.Label120, "Label120")
        Me.Label120.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label120.Name = "Label120"
        '
        'Fout3CalcBox
        '
        Me.Fout3CalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.Fout3CalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Fout3CalcBox, "Fout3CalcBox")
        Me.Fout3CalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Fout3CalcBox.Name = "Fout3CalcBox"
        Me.Fout3CalcBox.ReadOnly = True
        Me.Fout3CalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Fout3CalcBox, resources.GetString("Fout3CalcBox.ToolTip"))
        '
        'Label118
        '
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label118.Name = "Label118"
        '
        'Fout2CalcBox
        '
        Me.Fout2CalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.Fout2CalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Fout2CalcBox, "Fout2CalcBox")
        Me.Fout2CalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Fout2CalcBox.Name = "Fout2CalcBox"
        Me.Fout2CalcBox.ReadOnly = True
        Me.Fout2CalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Fout2CalcBox, resources.GetString("Fout2CalcBox.ToolTip"))
        '
        'Label116
        '
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label116.Name = "Label116"
        '
        'Fout1CalcBox
        '
        Me.Fout1CalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.Fout1CalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Fout1CalcBox, "Fout1CalcBox")
        Me.Fout1CalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Fout1CalcBox.Name = "Fout1CalcBox"
        Me.Fout1CalcBox.ReadOnly = True
        Me.Fout1CalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Fout1CalcBox, resources.GetString("Fout1CalcBox.ToolTip"))
        '
        'Label114
        '
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label114.Name = "Label114"
        '
        'Fout0CalcBox
        '
        Me.Fout0CalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.Fout0CalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Fout0CalcBox, "Fout0CalcBox")
        Me.Fout0CalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Fout0CalcBox.Name = "Fout0CalcBox"
        Me.Fout0CalcBox.ReadOnly = True
        Me.Fout0CalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Fout0CalcBox, resources.GetString("Fout0CalcBox.ToolTip"))
        '
        'Label133
        '
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label133.Name = "Label133"
        '
        'FvcoCalcBox
        '
        Me.FvcoCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FvcoCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FvcoCalcBox, "FvcoCalcBox")
        Me.FvcoCalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FvcoCalcBox.Name = "FvcoCalcBox"
        Me.FvcoCalcBox.ReadOnly = True
        Me.FvcoCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FvcoCalcBox, resources.GetString("FvcoCalcBox.ToolTip"))
        '
        'Label76
        '
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.Name = "Label76"
        '
        'Label77
        '
        Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.Name = "Label77"
        '
        'CalcFreqUpdateButton
        '
        Me.CalcFreqUpdateButton.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.CalcFreqUpdateButton, "CalcFreqUpdateButton")
        Me.CalcFreqUpdateButton.Name = "CalcFreqUpdateButton"
        Me.ToolTip1.SetToolTip(Me.CalcFreqUpdateButton, resources.GetString("CalcFreqUpdateButton.ToolTip"))
        Me.CalcFreqUpdateButton.UseVisualStyleBackColor = True
        '
        'TcalCalcLabel
        '
        Me.TcalCalcLabel.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.TcalCalcLabel, "TcalCalcLabel")
        Me.TcalCalcLabel.Name = "TcalCalcLabel"
        '
        'FcalCalcLabel
        '
        Me.FcalCalcLabel.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.FcalCalcLabel, "FcalCalcLabel")
        Me.FcalCalcLabel.Name = "FcalCalcLabel"
        '
        'TcalCalcUnitsLabel
        '
        resources.ApplyResources(Me.TcalCalcUnitsLabel, "TcalCalcUnitsLabel")
        Me.TcalCalcUnitsLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TcalCalcUnitsLabel.Name = "TcalCalcUnitsLabel"
        '
        'FcalCalcUnitsLabel
        '
        resources.ApplyResources(Me.FcalCalcUnitsLabel, "FcalCalcUnitsLabel")
        Me.FcalCalcUnitsLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FcalCalcUnitsLabel.Name = "FcalCalcUnitsLabel"
        '
        'TcalCalcBox
        '
        Me.TcalCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.TcalCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TcalCalcBox, "TcalCalcBox")
        Me.TcalCalcBox.Name = "TcalCalcBox"
        Me.TcalCalcBox.ReadOnly = True
        Me.TcalCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TcalCalcBox, resources.GetString("TcalCalcBox.ToolTip"))
        '
        'FcalCalcBox
        '
        Me.FcalCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FcalCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FcalCalcBox, "FcalCalcBox")
        Me.FcalCalcBox.Name = "FcalCalcBox"
        Me.FcalCalcBox.ReadOnly = True
        Me.FcalCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FcalCalcBox, resources.GetString("FcalCalcBox.ToolTip"))
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Name = "Label24"
        '
        'FpfdCalcBox
        '
        Me.FpfdCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FpfdCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FpfdCalcBox, "FpfdCalcBox")
        Me.FpfdCalcBox.Name = "FpfdCalcBox"
        Me.FpfdCalcBox.ReadOnly = True
        Me.FpfdCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FpfdCalcBox, resources.GetString("FpfdCalcBox.ToolTip"))
        '
        'FpfdDsgnLabel
        '
        resources.ApplyResources(Me.FpfdDsgnLabel, "FpfdDsgnLabel")
        Me.FpfdDsgnLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FpfdDsgnLabel.Name = "FpfdDsgnLabel"
        '
        'BWDsgnLabel
        '
        resources.ApplyResources(Me.BWDsgnLabel, "BWDsgnLabel")
        Me.BWDsgnLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BWDsgnLabel.Name = "BWDsgnLabel"
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'BWCalcBox
        '
        Me.BWCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.BWCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BWCalcBox, "BWCalcBox")
        Me.BWCalcBox.Name = "BWCalcBox"
        Me.BWCalcBox.ReadOnly = True
        Me.BWCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BWCalcBox, resources.GetString("BWCalcBox.ToolTip"))
        '
        'DesignTabControl
        '
        Me.DesignTabControl.Controls.Add(Me.FreqTabPage)
        Me.DesignTabControl.Controls.Add(Me.SyncTabPage)
        Me.DesignTabControl.Controls.Add(Me.RefTabPage)
        Me.DesignTabControl.Controls.Add(Me.VCOParamsTabPage)
        Me.DesignTabControl.Controls.Add(Me.VCOLmTabPage)
        Me.DesignTabControl.HotTrack = True
        resources.ApplyResources(Me.DesignTabControl, "DesignTabControl")
        Me.DesignTabControl.Multiline = True
        Me.DesignTabControl.Name = "DesignTabControl"
        Me.DesignTabControl.SelectedIndex = 0
        Me.DesignTabControl.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.DesignTabControl.TabStop = False
        Me.ToolTip1.SetToolTip(Me.DesignTabControl, resources.GetString("DesignTabControl.ToolTip"))
        '
        'FreqTabPage
        '
        Me.FreqTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FreqTabPage.Controls.Add(Me.GroupBox6)
        Me.FreqTabPage.Controls.Add(Me.FrefDsgnBox)
        Me.FreqTabPage.Controls.Add(Me.Label16)
        Me.FreqTabPage.Controls.Add(Me.Label15)
        resources.ApplyResources(Me.FreqTabPage, "FreqTabPage")
        Me.FreqTabPage.Name = "FreqTabPage"
        Me.ToolTip1.SetToolTip(Me.FreqTabPage, resources.GetString("FreqTabPage.ToolTip"))
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.Label135)
        Me.GroupBox6.Controls.Add(Me.GroupBox15)
        Me.GroupBox6.Controls.Add(Me.BWNoiseDsgnBox)
        Me.GroupBox6.Controls.Add(Me.Label75)
        Me.GroupBox6.Controls.Add(Me.Label134)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.BWDsgnBox)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'Label135
        '
        resources.ApplyResources(Me.Label135, "Label135")
        Me.Label135.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label135.Name = "Label135"
        Me.ToolTip1.SetToolTip(Me.Label135, resources.GetString("Label135.ToolTip"))
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label87)
        Me.GroupBox15.Controls.Add(Me.F4DsgnBox)
        Me.GroupBox15.Controls.Add(Me.F3DsgnBox)
        Me.GroupBox15.Controls.Add(Me.F2DsgnBox)
        Me.GroupBox15.Controls.Add(Me.F1DsgnBox)
        Me.GroupBox15.Controls.Add(Me.F0DsgnBox)
        Me.GroupBox15.Controls.Add(Me.Label84)
        Me.GroupBox15.Controls.Add(Me.Label33)
        Me.GroupBox15.Controls.Add(Me.OutputsDsgnBox)
        Me.GroupBox15.Controls.Add(Me.Label25)
        Me.GroupBox15.Controls.Add(Me.Label94)
        Me.GroupBox15.Controls.Add(Me.Label83)
        Me.GroupBox15.Controls.Add(Me.Label32)
        Me.GroupBox15.Controls.Add(Me.Label85)
        Me.GroupBox15.Controls.Add(Me.Label86)
        Me.GroupBox15.Controls.Add(Me.Label93)
        Me.GroupBox15.ForeColor = System.Drawing.Color.Maroon
        resources.ApplyResources(Me.GroupBox15, "GroupBox15")
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.TabStop = False
        '
        'Label87
        '
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label87.Name = "Label87"
        '
        'F4DsgnBox
        '
        Me.F4DsgnBox.DropDownWidth = 77
        resources.ApplyResources(Me.F4DsgnBox, "F4DsgnBox")
        Me.F4DsgnBox.Items.AddRange(New Object() {resources.GetString("F4DsgnBox.Items")})
        Me.F4DsgnBox.Name = "F4DsgnBox"
        Me.ToolTip1.SetToolTip(Me.F4DsgnBox, resources.GetString("F4DsgnBox.ToolTip"))
        '
        'F3DsgnBox
        '
        Me.F3DsgnBox.DropDownWidth = 77
        resources.ApplyResources(Me.F3DsgnBox, "F3DsgnBox")
        Me.F3DsgnBox.Items.AddRange(New Object() {resources.GetString("F3DsgnBox.Items")})
        Me.F3DsgnBox.Name = "F3DsgnBox"
        Me.ToolTip1.SetToolTip(Me.F3DsgnBox, resources.GetString("F3DsgnBox.ToolTip"))
        '
        'F2DsgnBox
        '
        Me.F2DsgnBox.DropDownWidth = 77
        resources.ApplyResources(Me.F2DsgnBox, "F2DsgnBox")
        Me.F2DsgnBox.Items.AddRange(New Object() {resources.GetString("F2DsgnBox.Items")})
        Me.F2DsgnBox.Name = "F2DsgnBox"
        Me.ToolTip1.SetToolTip(Me.F2DsgnBox, resources.GetString("F2DsgnBox.ToolTip"))
        '
        'F1DsgnBox
        '
        Me.F1DsgnBox.DropDownWidth = 77
        resources.ApplyResources(Me.F1DsgnBox, "F1DsgnBox")
        Me.F1DsgnBox.Items.AddRange(New Object() {resources.GetString("F1DsgnBox.Items")})
        Me.F1DsgnBox.Name = "F1DsgnBox"
        Me.ToolTip1.SetToolTip(Me.F1DsgnBox, resources.GetString("F1DsgnBox.ToolTip"))
        '
        'F0DsgnBox
        '
        Me.F0DsgnBox.DropDownWidth = 77
        resources.ApplyResources(Me.F0DsgnBox, "F0DsgnBox")
        Me.F0DsgnBox.Items.AddRange(New Object() {resources.GetString("F0DsgnBox.Items")})
        Me.F0DsgnBox.Name = "F0DsgnBox"
        Me.ToolTip1.SetToolTip(Me.F0DsgnBox, resources.GetString("F0DsgnBox.ToolTip"))
        '
        'Label84
        '
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label84.Name = "Label84"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Name = "Label33"
        '
        'OutputsDsgnBox
        '
        Me.OutputsDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.OutputsDsgnBox, "OutputsDsgnBox")
        Me.OutputsDsgnBox.FormattingEnabled = True
        Me.OutputsDsgnBox.Items.AddRange(New Object() {resources.GetString("OutputsDsgnBox.Items"), resources.GetString("OutputsDsgnBox.Items1")})
        Me.OutputsDsgnBox.Name = "OutputsDsgnBox"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Name = "Label25"
        '
        'Label94
        '
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label94.Name = "Label94"
        '
        'Label83
        '
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label83.Name = "Label83"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Name = "Label32"
        '
        'Label85
        '
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label85.Name = "Label85"
        '
        'Label86
        '
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label86.Name = "Label86"
        '
        'Label93
        '
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label93.Name = "Label93"
        '
        'BWNoiseDsgnBox
        '
        Me.BWNoiseDsgnBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BWNoiseDsgnBox, "BWNoiseDsgnBox")
        Me.BWNoiseDsgnBox.Name = "BWNoiseDsgnBox"
        Me.BWNoiseDsgnBox.ReadOnly = True
        Me.BWNoiseDsgnBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BWNoiseDsgnBox, resources.GetString("BWNoiseDsgnBox.ToolTip"))
        '
        'Label75
        '
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.Name = "Label75"
        Me.ToolTip1.SetToolTip(Me.Label75, resources.GetString("Label75.ToolTip"))
        '
        'Label134
        '
        resources.ApplyResources(Me.Label134, "Label134")
        Me.Label134.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label134.Name = "Label134"
        Me.ToolTip1.SetToolTip(Me.Label134, resources.GetString("Label134.ToolTip"))
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Name = "Label23"
        Me.ToolTip1.SetToolTip(Me.Label23, resources.GetString("Label23.ToolTip"))
        '
        'BWDsgnBox
        '
        resources.ApplyResources(Me.BWDsgnBox, "BWDsgnBox")
        Me.BWDsgnBox.Name = "BWDsgnBox"
        Me.ToolTip1.SetToolTip(Me.BWDsgnBox, resources.GetString("BWDsgnBox.ToolTip"))
        '
        'FrefDsgnBox
        '
        resources.ApplyResources(Me.FrefDsgnBox, "FrefDsgnBox")
        Me.FrefDsgnBox.Name = "FrefDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FrefDsgnBox, resources.GetString("FrefDsgnBox.ToolTip"))
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        Me.ToolTip1.SetToolTip(Me.Label16, resources.GetString("Label16.ToolTip"))
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        Me.ToolTip1.SetToolTip(Me.Label15, resources.GetString("Label15.ToolTip"))
        '
        'SyncTabPage
        '
        Me.SyncTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SyncTabPage.Controls.Add(Me.SyncOut4GroupBox)
        Me.SyncTabPage.Controls.Add(Me.GroupBox33)
        Me.SyncTabPage.Controls.Add(Me.GroupBox32)
        Me.SyncTabPage.Controls.Add(Me.GroupBox31)
        Me.SyncTabPage.Controls.Add(Me.GroupBox30)
        Me.SyncTabPage.Controls.Add(Me.DelMdDsgnBox)
        Me.SyncTabPage.Controls.Add(Me.SyncMDDsgnBox)
        resources.ApplyResources(Me.SyncTabPage, "SyncTabPage")
        Me.SyncTabPage.Name = "SyncTabPage"
        '
        'SyncOut4GroupBox
        '
        Me.SyncOut4GroupBox.Controls.Add(Me.DlyTargUnit4Box)
        Me.SyncOut4GroupBox.Controls.Add(Me.DlyTarg4DsgnBox)
        Me.SyncOut4GroupBox.Controls.Add(Me.Sync4DsgnBox)
        Me.SyncOut4GroupBox.Controls.Add(Me.Label153)
        resources.ApplyResources(Me.SyncOut4GroupBox, "SyncOut4GroupBox")
        Me.SyncOut4GroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.SyncOut4GroupBox.Name = "SyncOut4GroupBox"
        Me.SyncOut4GroupBox.TabStop = False
        '
        'DlyTargUnit4Box
        '
        Me.DlyTargUnit4Box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.DlyTargUnit4Box, "DlyTargUnit4Box")
        Me.DlyTargUnit4Box.FormattingEnabled = True
        Me.DlyTargUnit4Box.Items.AddRange(New Object() {resources.GetString("DlyTargUnit4Box.Items"), resources.GetString("DlyTargUnit4Box.Items1")})
        Me.DlyTargUnit4Box.Name = "DlyTargUnit4Box"
        '
        'DlyTarg4DsgnBox
        '
        resources.ApplyResources(Me.DlyTarg4DsgnBox, "DlyTarg4DsgnBox")
        Me.DlyTarg4DsgnBox.Name = "DlyTarg4DsgnBox"
        Me.ToolTip1.SetToolTip(Me.DlyTarg4DsgnBox, resources.GetString("DlyTarg4DsgnBox.ToolTip"))
        '
        'Sync4DsgnBox
        '
        Me.Sync4DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Sync4DsgnBox, "Sync4DsgnBox")
        Me.Sync4DsgnBox.Items.AddRange(New Object() {resources.GetString("Sync4DsgnBox.Items"), resources.GetString("Sync4DsgnBox.Items1"), resources.GetString("Sync4DsgnBox.Items2")})
        Me.Sync4DsgnBox.Name = "Sync4DsgnBox"
        Me.ToolTip1.SetToolTip(Me.Sync4DsgnBox, resources.GetString("Sync4DsgnBox.ToolTip"))
        '
        'Label153
        '
        resources.ApplyResources(Me.Label153, "Label153")
        Me.Label153.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label153.Name = "Label153"
        Me.ToolTip1.SetToolTip(Me.Label153, resources.GetString("Label153.ToolTip"))
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.DlyTargUnit3Box)
        Me.GroupBox33.Controls.Add(Me.DlyTarg3DsgnBox)
        Me.GroupBox33.Controls.Add(Me.Sync3DsgnBox)
        Me.GroupBox33.Controls.Add(Me.Label155)
        resources.ApplyResources(Me.GroupBox33, "GroupBox33")
        Me.GroupBox33.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.TabStop = False
        '
        'DlyTargUnit3Box
        '
        Me.DlyTargUnit3Box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.DlyTargUnit3Box, "DlyTargUnit3Box")
        Me.DlyTargUnit3Box.FormattingEnabled = True
        Me.DlyTargUnit3Box.Items.AddRange(New Object() {resources.GetString("DlyTargUnit3Box.Items"), resources.GetString("DlyTargUnit3Box.Items1")})
        Me.DlyTargUnit3Box.Name = "DlyTargUnit3Box"
        '
        'DlyTarg3DsgnBox
        '
        resources.ApplyResources(Me.DlyTarg3DsgnBox, "DlyTarg3DsgnBox")
        Me.DlyTarg3DsgnBox.Name = "DlyTarg3DsgnBox"
        Me.ToolTip1.SetToolTip(Me.DlyTarg3DsgnBox, resources.GetString("DlyTarg3DsgnBox.ToolTip"))
        '
        'Sync3DsgnBox
        '
        Me.Sync3DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Sync3DsgnBox, "Sync3DsgnBox")
        Me.Sync3DsgnBox.Items.AddRange(New Object() {resources.GetString("Sync3DsgnBox.Items"), resources.GetString("Sync3DsgnBox.Items1"), resources.GetString("Sync3DsgnBox.Items2")})
        Me.Sync3DsgnBox.Name = "Sync3DsgnBox"
        Me.ToolTip1.SetToolTip(Me.Sync3DsgnBox, resources.GetString("Sync3DsgnBox.ToolTip"))
        '
        'Label155
        '
        resources.ApplyResources(Me.Label155, "Label155")
        Me.Label155.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label155.Name = "Label155"
        Me.ToolTip1.SetToolTip(Me.Label155, resources.GetString("Label155.ToolTip"))
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.DlyTargUnit2Box)
        Me.GroupBox32.Controls.Add(Me.DlyTarg2DsgnBox)
        Me.GroupBox32.Controls.Add(Me.Sync2DsgnBox)
        Me.GroupBox32.Controls.Add(Me.Label157)
        resources.ApplyResources(Me.GroupBox32, "GroupBox32")
        Me.GroupBox32.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.TabStop = False
        '
        'DlyTargUnit2Box
        '
        Me.DlyTargUnit2Box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.DlyTargUnit2Box, "DlyTargUnit2Box")
        Me.DlyTargUnit2Box.FormattingEnabled = True
        Me.DlyTargUnit2Box.Items.AddRange(New Object() {resources.GetString("DlyTargUnit2Box.Items"), resources.GetString("DlyTargUnit2Box.Items1")})
        Me.DlyTargUnit2Box.Name = "DlyTargUnit2Box"
        '
        'DlyTarg2DsgnBox
        '
        resources.ApplyResources(Me.DlyTarg2DsgnBox, "DlyTarg2DsgnBox")
        Me.DlyTarg2DsgnBox.Name = "DlyTarg2DsgnBox"
        Me.ToolTip1.SetToolTip(Me.DlyTarg2DsgnBox, resources.GetString("DlyTarg2DsgnBox.ToolTip"))
        '
        'Sync2DsgnBox
        '
        Me.Sync2DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Sync2DsgnBox, "Sync2DsgnBox")
        Me.Sync2DsgnBox.Items.AddRange(New Object() {resources.GetString("Sync2DsgnBox.Items"), resources.GetString("Sync2DsgnBox.Items1"), resources.GetString("Sync2DsgnBox.Items2")})
        Me.Sync2DsgnBox.Name = "Sync2DsgnBox"
        Me.ToolTip1.SetToolTip(Me.Sync2DsgnBox, resources.GetString("Sync2DsgnBox.ToolTip"))
        '
        'Label157
        '
        resources.ApplyResources(Me.Label157, "Label157")
        Me.Label157.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label157.Name = "Label157"
        Me.ToolTip1.SetToolTip(Me.Label157, resources.GetString("Label157.ToolTip"))
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.DlyTargUnit1Box)
        Me.GroupBox31.Controls.Add(Me.DlyTarg1DsgnBox)
        Me.GroupBox31.Controls.Add(Me.Sync1DsgnBox)
        Me.GroupBox31.Controls.Add(Me.Label159)
        resources.ApplyResources(Me.GroupBox31, "GroupBox31")
        Me.GroupBox31.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.TabStop = False
        '
        'DlyTargUnit1Box
        '
        Me.DlyTargUnit1Box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.DlyTargUnit1Box, "DlyTargUnit1Box")
        Me.DlyTargUnit1Box.FormattingEnabled = True
        Me.DlyTargUnit1Box.Items.AddRange(New Object() {resources.GetString("DlyTargUnit1Box.Items"), resources.GetString("DlyTargUnit1Box.Items1")})
        Me.DlyTargUnit1Box.Name = "DlyTargUnit1Box"
        '
        'DlyTarg1DsgnBox
        '
        resources.ApplyResources(Me.DlyTarg1DsgnBox, "DlyTarg1DsgnBox")
        Me.DlyTarg1DsgnBox.Name = "DlyTarg1DsgnBox"
        Me.ToolTip1.SetToolTip(Me.DlyTarg1DsgnBox, resources.GetString("DlyTarg1DsgnBox.ToolTip"))
        '
        'Sync1DsgnBox
        '
        Me.Sync1DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Sync1DsgnBox, "Sync1DsgnBox")
        Me.Sync1DsgnBox.Items.AddRange(New Object() {resources.GetString("Sync1DsgnBox.Items"), resources.GetString("Sync1DsgnBox.Items1"), resources.GetString("Sync1DsgnBox.Items2")})
        Me.Sync1DsgnBox.Name = "Sync1DsgnBox"
        Me.ToolTip1.SetToolTip(Me.Sync1DsgnBox, resources.GetString("Sync1DsgnBox.ToolTip"))
        '
        'Label159
        '
        resources.ApplyResources(Me.Label159, "Label159")
        Me.Label159.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label159.Name = "Label159"
        Me.ToolTip1.SetToolTip(Me.Label159, resources.GetString("Label159.ToolTip"))
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.DlyTargUnit0Box)
        Me.GroupBox30.Controls.Add(Me.DlyTarg0DsgnBox)
        Me.GroupBox30.Controls.Add(Me.Sync0DsgnBox)
        Me.GroupBox30.Controls.Add(Me.Label161)
        resources.ApplyResources(Me.GroupBox30, "GroupBox30")
        Me.GroupBox30.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.TabStop = False
        '
        'DlyTargUnit0Box
        '
        Me.DlyTargUnit0Box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.DlyTargUnit0Box, "DlyTargUnit0Box")
        Me.DlyTargUnit0Box.FormattingEnabled = True
        Me.DlyTargUnit0Box.Items.AddRange(New Object() {resources.GetString("DlyTargUnit0Box.Items"), resources.GetString("DlyTargUnit0Box.Items1")})
        Me.DlyTargUnit0Box.Name = "DlyTargUnit0Box"
        '
        'DlyTarg0DsgnBox
        '
        resources.ApplyResources(Me.DlyTarg0DsgnBox, "DlyTarg0DsgnBox")
        Me.DlyTarg0DsgnBox.Name = "DlyTarg0DsgnBox"
        Me.ToolTip1.SetToolTip(Me.DlyTarg0DsgnBox, resources.GetString("DlyTarg0DsgnBox.ToolTip"))
        '
        'Sync0DsgnBox
        '
        Me.Sync0DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Sync0DsgnBox, "Sync0DsgnBox")
        Me.Sync0DsgnBox.Items.AddRange(New Object() {resources.GetString("Sync0DsgnBox.Items"), resources.GetString("Sync0DsgnBox.Items1"), resources.GetString("Sync0DsgnBox.Items2")})
        Me.Sync0DsgnBox.Name = "Sync0DsgnBox"
        Me.ToolTip1.SetToolTip(Me.Sync0DsgnBox, resources.GetString("Sync0DsgnBox.ToolTip"))
        '
        'Label161
        '
        resources.ApplyResources(Me.Label161, "Label161")
        Me.Label161.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label161.Name = "Label161"
        Me.ToolTip1.SetToolTip(Me.Label161, resources.GetString("Label161.ToolTip"))
        '
        'DelMdDsgnBox
        '
        Me.DelMdDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DelMdDsgnBox.DropDownWidth = 185
        resources.ApplyResources(Me.DelMdDsgnBox, "DelMdDsgnBox")
        Me.DelMdDsgnBox.Items.AddRange(New Object() {resources.GetString("DelMdDsgnBox.Items"), resources.GetString("DelMdDsgnBox.Items1"), resources.GetString("DelMdDsgnBox.Items2"), resources.GetString("DelMdDsgnBox.Items3"), resources.GetString("DelMdDsgnBox.Items4")})
        Me.DelMdDsgnBox.Name = "DelMdDsgnBox"
        Me.ToolTip1.SetToolTip(Me.DelMdDsgnBox, resources.GetString("DelMdDsgnBox.ToolTip"))
        '
        'SyncMDDsgnBox
        '
        Me.SyncMDDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SyncMDDsgnBox.DropDownWidth = 185
        resources.ApplyResources(Me.SyncMDDsgnBox, "SyncMDDsgnBox")
        Me.SyncMDDsgnBox.Items.AddRange(New Object() {resources.GetString("SyncMDDsgnBox.Items"), resources.GetString("SyncMDDsgnBox.Items1")})
        Me.SyncMDDsgnBox.Name = "SyncMDDsgnBox"
        Me.ToolTip1.SetToolTip(Me.SyncMDDsgnBox, resources.GetString("SyncMDDsgnBox.ToolTip"))
        '
        'RefTabPage
        '
        Me.RefTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RefTabPage.Controls.Add(Me.RefNoiseCheckBox)
        Me.RefTabPage.Controls.Add(Me.Panel3)
        Me.RefTabPage.Controls.Add(Me.Panel2)
        Me.RefTabPage.Controls.Add(Me.Reff0Box)
        Me.RefTabPage.Controls.Add(Me.Label149)
        Me.RefTabPage.Controls.Add(Me.Label150)
        Me.RefTabPage.Controls.Add(Me.RefNoiseFloorBox)
        Me.RefTabPage.Controls.Add(Me.Label50)
        Me.RefTabPage.Controls.Add(Me.Label55)
        resources.ApplyResources(Me.RefTabPage, "RefTabPage")
        Me.RefTabPage.Name = "RefTabPage"
        Me.ToolTip1.SetToolTip(Me.RefTabPage, resources.GetString("RefTabPage.ToolTip"))
        '
        'RefNoiseCheckBox
        '
        resources.ApplyResources(Me.RefNoiseCheckBox, "RefNoiseCheckBox")
        Me.RefNoiseCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RefNoiseCheckBox.Name = "RefNoiseCheckBox"
        Me.RefNoiseCheckBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.RefNoiseCheckBox, resources.GetString("RefNoiseCheckBox.ToolTip"))
        Me.RefNoiseCheckBox.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.RefFoffsetBox)
        Me.Panel3.Controls.Add(Me.Label60)
        Me.Panel3.Controls.Add(Me.Label61)
        Me.Panel3.Controls.Add(Me.RefPnBox)
        Me.Panel3.Controls.Add(Me.Label56)
        Me.Panel3.Controls.Add(Me.Label57)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'RefFoffsetBox
        '
        resources.ApplyResources(Me.RefFoffsetBox, "RefFoffsetBox")
        Me.RefFoffsetBox.Name = "RefFoffsetBox"
        Me.ToolTip1.SetToolTip(Me.RefFoffsetBox, resources.GetString("RefFoffsetBox.ToolTip"))
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.Name = "Label60"
        Me.ToolTip1.SetToolTip(Me.Label60, resources.GetString("Label60.ToolTip"))
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.Name = "Label61"
        Me.ToolTip1.SetToolTip(Me.Label61, resources.GetString("Label61.ToolTip"))
        '
        'RefPnBox
        '
        resources.ApplyResources(Me.RefPnBox, "RefPnBox")
        Me.RefPnBox.Name = "RefPnBox"
        Me.ToolTip1.SetToolTip(Me.RefPnBox, resources.GetString("RefPnBox.ToolTip"))
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.Name = "Label56"
        Me.ToolTip1.SetToolTip(Me.Label56, resources.GetString("Label56.ToolTip"))
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.Name = "Label57"
        Me.ToolTip1.SetToolTip(Me.Label57, resources.GetString("Label57.ToolTip"))
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label59)
        Me.Panel2.Controls.Add(Me.Label58)
        Me.Panel2.Controls.Add(Me.Ref1fBox)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.Name = "Label59"
        Me.ToolTip1.SetToolTip(Me.Label59, resources.GetString("Label59.ToolTip"))
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.Name = "Label58"
        Me.ToolTip1.SetToolTip(Me.Label58, resources.GetString("Label58.ToolTip"))
        '
        'Ref1fBox
        '
        resources.ApplyResources(Me.Ref1fBox, "Ref1fBox")
        Me.Ref1fBox.Name = "Ref1fBox"
        Me.ToolTipCP.SetToolTip(Me.Ref1fBox, resources.GetString("Ref1fBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.Ref1fBox, resources.GetString("Ref1fBox.ToolTip1"))
        '
        'Reff0Box
        '
        resources.ApplyResources(Me.Reff0Box, "Reff0Box")
        Me.Reff0Box.Name = "Reff0Box"
        Me.Reff0Box.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.Reff0Box, resources.GetString("Reff0Box.ToolTip"))
        '
        'Label149
        '
        Me.Label149.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label149, "Label149")
        Me.Label149.Name = "Label149"
        Me.ToolTip1.SetToolTip(Me.Label149, resources.GetString("Label149.ToolTip"))
        '
        'Label150
        '
        Me.Label150.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label150, "Label150")
        Me.Label150.Name = "Label150"
        Me.ToolTip1.SetToolTip(Me.Label150, resources.GetString("Label150.ToolTip"))
        '
        'RefNoiseFloorBox
        '
        resources.ApplyResources(Me.RefNoiseFloorBox, "RefNoiseFloorBox")
        Me.RefNoiseFloorBox.Name = "RefNoiseFloorBox"
        Me.ToolTip1.SetToolTip(Me.RefNoiseFloorBox, resources.GetString("RefNoiseFloorBox.ToolTip"))
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.Name = "Label50"
        Me.ToolTip1.SetToolTip(Me.Label50, resources.GetString("Label50.ToolTip"))
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.Name = "Label55"
        Me.ToolTip1.SetToolTip(Me.Label55, resources.GetString("Label55.ToolTip"))
        '
        'VCOParamsTabPage
        '
        Me.VCOParamsTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.VCOParamsTabPage.Controls.Add(Me.Panel5)
        Me.VCOParamsTabPage.Controls.Add(Me.FvcoMaxDsgnBox)
        Me.VCOParamsTabPage.Controls.Add(Me.Label46)
        Me.VCOParamsTabPage.Controls.Add(Me.Label48)
        Me.VCOParamsTabPage.Controls.Add(Me.FvcoMinDsgnBox)
        Me.VCOParamsTabPage.Controls.Add(Me.Label18)
        Me.VCOParamsTabPage.Controls.Add(Me.Label17)
        resources.ApplyResources(Me.VCOParamsTabPage, "VCOParamsTabPage")
        Me.VCOParamsTabPage.Name = "VCOParamsTabPage"
        Me.ToolTip1.SetToolTip(Me.VCOParamsTabPage, resources.GetString("VCOParamsTabPage.ToolTip"))
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label44)
        Me.Panel5.Controls.Add(Me.KvcoMinLabel)
        Me.Panel5.Controls.Add(Me.KvcoMinDsgnBox)
        Me.Panel5.Controls.Add(Me.Label34)
        Me.Panel5.Controls.Add(Me.KvcoMaxLabel)
        Me.Panel5.Controls.Add(Me.KvcoMaxDsgnBox)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        Me.ToolTip1.SetToolTip(Me.Label44, resources.GetString("Label44.ToolTip"))
        '
        'KvcoMinLabel
        '
        resources.ApplyResources(Me.KvcoMinLabel, "KvcoMinLabel")
        Me.KvcoMinLabel.Name = "KvcoMinLabel"
        Me.ToolTip1.SetToolTip(Me.KvcoMinLabel, resources.GetString("KvcoMinLabel.ToolTip"))
        '
        'KvcoMinDsgnBox
        '
        resources.ApplyResources(Me.KvcoMinDsgnBox, "KvcoMinDsgnBox")
        Me.KvcoMinDsgnBox.Name = "KvcoMinDsgnBox"
        Me.ToolTip1.SetToolTip(Me.KvcoMinDsgnBox, resources.GetString("KvcoMinDsgnBox.ToolTip"))
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        Me.ToolTip1.SetToolTip(Me.Label34, resources.GetString("Label34.ToolTip"))
        '
        'KvcoMaxLabel
        '
        resources.ApplyResources(Me.KvcoMaxLabel, "KvcoMaxLabel")
        Me.KvcoMaxLabel.Name = "KvcoMaxLabel"
        Me.ToolTip1.SetToolTip(Me.KvcoMaxLabel, resources.GetString("KvcoMaxLabel.ToolTip"))
        '
        'KvcoMaxDsgnBox
        '
        resources.ApplyResources(Me.KvcoMaxDsgnBox, "KvcoMaxDsgnBox")
        Me.KvcoMaxDsgnBox.Name = "KvcoMaxDsgnBox"
        Me.ToolTip1.SetToolTip(Me.KvcoMaxDsgnBox, resources.GetString("KvcoMaxDsgnBox.ToolTip"))
        '
        'FvcoMaxDsgnBox
        '
        resources.ApplyResources(Me.FvcoMaxDsgnBox, "FvcoMaxDsgnBox")
        Me.FvcoMaxDsgnBox.Name = "FvcoMaxDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FvcoMaxDsgnBox, resources.GetString("FvcoMaxDsgnBox.ToolTip"))
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        Me.ToolTip1.SetToolTip(Me.Label46, resources.GetString("Label46.ToolTip"))
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Name = "Label48"
        Me.ToolTip1.SetToolTip(Me.Label48, resources.GetString("Label48.ToolTip"))
        '
        'FvcoMinDsgnBox
        '
        resources.ApplyResources(Me.FvcoMinDsgnBox, "FvcoMinDsgnBox")
        Me.FvcoMinDsgnBox.Name = "FvcoMinDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FvcoMinDsgnBox, resources.GetString("FvcoMinDsgnBox.ToolTip"))
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        Me.ToolTip1.SetToolTip(Me.Label18, resources.GetString("Label18.ToolTip"))
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        Me.ToolTip1.SetToolTip(Me.Label17, resources.GetString("Label17.ToolTip"))
        '
        'VCOLmTabPage
        '
        Me.VCOLmTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.VCOLmTabPage.Controls.Add(Me.VCOf0Box)
        Me.VCOLmTabPage.Controls.Add(Me.Label138)
        Me.VCOLmTabPage.Controls.Add(Me.Label139)
        Me.VCOLmTabPage.Controls.Add(Me.Panel4)
        Me.VCOLmTabPage.Controls.Add(Me.VCONoiseFloorBox)
        Me.VCOLmTabPage.Controls.Add(Me.Label68)
        Me.VCOLmTabPage.Controls.Add(Me.Label69)
        Me.VCOLmTabPage.Controls.Add(Me.Panel1)
        resources.ApplyResources(Me.VCOLmTabPage, "VCOLmTabPage")
        Me.VCOLmTabPage.Name = "VCOLmTabPage"
        Me.ToolTip1.SetToolTip(Me.VCOLmTabPage, resources.GetString("VCOLmTabPage.ToolTip"))
        '
        'VCOf0Box
        '
        resources.ApplyResources(Me.VCOf0Box, "VCOf0Box")
        Me.VCOf0Box.Name = "VCOf0Box"
        Me.ToolTip1.SetToolTip(Me.VCOf0Box, resources.GetString("VCOf0Box.ToolTip"))
        '
        'Label138
        '
        Me.Label138.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label138, "Label138")
        Me.Label138.Name = "Label138"
        Me.ToolTip1.SetToolTip(Me.Label138, resources.GetString("Label138.ToolTip"))
        '
        'Label139
        '
        Me.Label139.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label139, "Label139")
        Me.Label139.Name = "Label139"
        Me.ToolTip1.SetToolTip(Me.Label139, resources.GetString("Label139.ToolTip"))
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.VCOFoffsetBox)
        Me.Panel4.Controls.Add(Me.Label62)
        Me.Panel4.Controls.Add(Me.Label63)
        Me.Panel4.Controls.Add(Me.VCOPnBox)
        Me.Panel4.Controls.Add(Me.Label66)
        Me.Panel4.Controls.Add(Me.Label67)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'VCOFoffsetBox
        '
        resources.ApplyResources(Me.VCOFoffsetBox, "VCOFoffsetBox")
        Me.VCOFoffsetBox.Name = "VCOFoffsetBox"
        Me.ToolTip1.SetToolTip(Me.VCOFoffsetBox, resources.GetString("VCOFoffsetBox.ToolTip"))
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.Name = "Label62"
        Me.ToolTip1.SetToolTip(Me.Label62, resources.GetString("Label62.ToolTip"))
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.Name = "Label63"
        Me.ToolTip1.SetToolTip(Me.Label63, resources.GetString("Label63.ToolTip"))
        '
        'VCOPnBox
        '
        resources.ApplyResources(Me.VCOPnBox, "VCOPnBox")
        Me.VCOPnBox.Name = "VCOPnBox"
        Me.ToolTip1.SetToolTip(Me.VCOPnBox, resources.GetString("VCOPnBox.ToolTip"))
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.Name = "Label66"
        Me.ToolTip1.SetToolTip(Me.Label66, resources.GetString("Label66.ToolTip"))
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.Name = "Label67"
        Me.ToolTip1.SetToolTip(Me.Label67, resources.GetString("Label67.ToolTip"))
        '
        'VCONoiseFloorBox
        '
        resources.ApplyResources(Me.VCONoiseFloorBox, "VCONoiseFloorBox")
        Me.VCONoiseFloorBox.Name = "VCONoiseFloorBox"
        Me.ToolTip1.SetToolTip(Me.VCONoiseFloorBox, resources.GetString("VCONoiseFloorBox.ToolTip"))
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.Name = "Label68"
        Me.ToolTip1.SetToolTip(Me.Label68, resources.GetString("Label68.ToolTip"))
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.Name = "Label69"
        Me.ToolTip1.SetToolTip(Me.Label69, resources.GetString("Label69.ToolTip"))
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label65)
        Me.Panel1.Controls.Add(Me.Label64)
        Me.Panel1.Controls.Add(Me.VCO1fBox)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.Name = "Label65"
        Me.ToolTip1.SetToolTip(Me.Label65, resources.GetString("Label65.ToolTip"))
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.Name = "Label64"
        Me.ToolTip1.SetToolTip(Me.Label64, resources.GetString("Label64.ToolTip"))
        '
        'VCO1fBox
        '
        resources.ApplyResources(Me.VCO1fBox, "VCO1fBox")
        Me.VCO1fBox.Name = "VCO1fBox"
        Me.ToolTipCP.SetToolTip(Me.VCO1fBox, resources.GetString("VCO1fBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.VCO1fBox, resources.GetString("VCO1fBox.ToolTip1"))
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent

    End Sub
End Class
