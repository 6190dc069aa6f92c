Partial Public Class Form51
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form51))
        Dim TextAnnotation25 As System.Windows.Forms.DataVisualization.Charting.TextAnnotation = New System.Windows.Forms.DataVisualization.Charting.TextAnnotation()
        Dim TextAnnotation26 As System.Windows.Forms.DataVisualization.Charting.TextAnnotation = New System.Windows.Forms.DataVisualization.Charting.TextAnnotation()
        Dim AnnotationGroup3 As System.Windows.Forms.DataVisualization.Charting.AnnotationGroup = New System.Windows.Forms.DataVisualization.Charting.AnnotationGroup()
        Dim TextAnnotation27 As System.Windows.Forms.DataVisualization.Charting.TextAnnotation = New System.Windows.Forms.DataVisualization.Charting.TextAnnotation()
        Dim TextAnnotation28 As System.Windows.Forms.DataVisualization.Charting.TextAnnotation = New System.Windows.Forms.DataVisualization.Charting.TextAnnotation()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.GroupBox2.Controls.Add(Me.TabControl1)
        Me.GroupBox2.Controls.Add(Me.SuggestButton)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.GroupBox24)
        Me.TabPage1.Controls.Add(Me.GroupBox22)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.PDsgnBox)
        Me.GroupBox24.Controls.Add(Me.Label95)
        Me.GroupBox24.Controls.Add(Me.Label70)
        Me.GroupBox24.Controls.Add(Me.PDsgnLockBox)
        Me.GroupBox24.Controls.Add(Me.Label30)
        Me.GroupBox24.Controls.Add(Me.Label136)
        Me.GroupBox24.Controls.Add(Me.Label112)
        Me.GroupBox24.Controls.Add(Me.M3DsgnBox)
        Me.GroupBox24.Controls.Add(Me.Label113)
        Me.GroupBox24.Controls.Add(Me.M4DsgnBox)
        Me.GroupBox24.Controls.Add(Me.M0DsgnLockBox)
        Me.GroupBox24.Controls.Add(Me.M2DsgnBox)
        Me.GroupBox24.Controls.Add(Me.M1DsgnLockBox)
        Me.GroupBox24.Controls.Add(Me.M1DsgnBox)
        Me.GroupBox24.Controls.Add(Me.M2DsgnLockBox)
        Me.GroupBox24.Controls.Add(Me.M0DsgnBox)
        Me.GroupBox24.Controls.Add(Me.M3DsgnLockBox)
        Me.GroupBox24.Controls.Add(Me.M4DsgnLockBox)
        resources.ApplyResources(Me.GroupBox24, "GroupBox24")
        Me.GroupBox24.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.TabStop = False
        '
        'PDsgnBox
        '
        Me.PDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.PDsgnBox, "PDsgnBox")
        Me.PDsgnBox.FormattingEnabled = True
        Me.PDsgnBox.Items.AddRange(New Object() {resources.GetString("PDsgnBox.Items"), resources.GetString("PDsgnBox.Items1"), resources.GetString("PDsgnBox.Items2"), resources.GetString("PDsgnBox.Items3"), resources.GetString("PDsgnBox.Items4"), resources.GetString("PDsgnBox.Items5"), resources.GetString("PDsgnBox.Items6"), resources.GetString("PDsgnBox.Items7"), resources.GetString("PDsgnBox.Items8"), resources.GetString("PDsgnBox.Items9"), resources.GetString("PDsgnBox.Items10"), resources.GetString("PDsgnBox.Items11")})
        Me.PDsgnBox.Name = "PDsgnBox"
        Me.ToolTip1.SetToolTip(Me.PDsgnBox, resources.GetString("PDsgnBox.ToolTip"))
        '
        'Label95
        '
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label95.Name = "Label95"
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Name = "Label70"
        '
        'PDsgnLockBox
        '
        resources.ApplyResources(Me.PDsgnLockBox, "PDsgnLockBox")
        Me.PDsgnLockBox.Name = "PDsgnLockBox"
        Me.PDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PDsgnLockBox, resources.GetString("PDsgnLockBox.ToolTip"))
        Me.PDsgnLockBox.UseVisualStyleBackColor = True
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Name = "Label30"
        '
        'Label136
        '
        resources.ApplyResources(Me.Label136, "Label136")
        Me.Label136.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label136.Name = "Label136"
        '
        'Label112
        '
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label112.Name = "Label112"
        '
        'M3DsgnBox
        '
        Me.M3DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.M3DsgnBox, "M3DsgnBox")
        Me.M3DsgnBox.FormattingEnabled = True
        Me.M3DsgnBox.Name = "M3DsgnBox"
        Me.ToolTip1.SetToolTip(Me.M3DsgnBox, resources.GetString("M3DsgnBox.ToolTip"))
        '
        'Label113
        '
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label113.Name = "Label113"
        '
        'M4DsgnBox
        '
        Me.M4DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.M4DsgnBox, "M4DsgnBox")
        Me.M4DsgnBox.FormattingEnabled = True
        Me.M4DsgnBox.Name = "M4DsgnBox"
        Me.ToolTip1.SetToolTip(Me.M4DsgnBox, resources.GetString("M4DsgnBox.ToolTip"))
        '
        'M0DsgnLockBox
        '
        resources.ApplyResources(Me.M0DsgnLockBox, "M0DsgnLockBox")
        Me.M0DsgnLockBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.M0DsgnLockBox.Name = "M0DsgnLockBox"
        Me.M0DsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.M0DsgnLockBox, resources.GetString("M0DsgnLockBox.ToolTip"))
        Me.M0DsgnLockBox.UseVisualStyleBackColor = True
        '
        'M2DsgnBox
        '
        Me.M2DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.M2DsgnBox, "M2DsgnBox")
        Me.M2DsgnBox.FormattingEnabled = True
        Me.M2DsgnBox.Name = "M2DsgnBox"
        Me.ToolTip1.SetToolTip(Me.M2DsgnBox, resources.GetString("M2DsgnBox.ToolTip"))
        '
        'M1DsgnLockBox
        '
        resources.ApplyResources(Me.M1DsgnLockBox, "M1DsgnLockBox")
        Me.M1DsgnLockBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.M1DsgnLockBox.Name = "M1DsgnLockBox"
        Me.M1DsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.M1DsgnLockBox, resources.GetString("M1DsgnLockBox.ToolTip"))
        Me.M1DsgnLockBox.UseVisualStyleBackColor = True
        '
        'M1DsgnBox
        '
        Me.M1DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.M1DsgnBox, "M1DsgnBox")
        Me.M1DsgnBox.FormattingEnabled = True
        Me.M1DsgnBox.Name = "M1DsgnBox"
        Me.ToolTip1.SetToolTip(Me.M1DsgnBox, resources.GetString("M1DsgnBox.ToolTip"))
        '
        'M2DsgnLockBox
        '
        resources.ApplyResources(Me.M2DsgnLockBox, "M2DsgnLockBox")
        Me.M2DsgnLockBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.M2DsgnLockBox.Name = "M2DsgnLockBox"
        Me.M2DsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.M2DsgnLockBox, resources.GetString("M2DsgnLockBox.ToolTip"))
        Me.M2DsgnLockBox.UseVisualStyleBackColor = True
        '
        'M0DsgnBox
        '
        Me.M0DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.M0DsgnBox, "M0DsgnBox")
        Me.M0DsgnBox.FormattingEnabled = True
        Me.M0DsgnBox.Name = "M0DsgnBox"
        Me.ToolTip1.SetToolTip(Me.M0DsgnBox, resources.GetString("M0DsgnBox.ToolTip"))
        '
        'M3DsgnLockBox
        '
        resources.ApplyResources(Me.M3DsgnLockBox, "M3DsgnLockBox")
        Me.M3DsgnLockBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.M3DsgnLockBox.Name = "M3DsgnLockBox"
        Me.M3DsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.M3DsgnLockBox, resources.GetString("M3DsgnLockBox.ToolTip"))
        Me.M3DsgnLockBox.UseVisualStyleBackColor = True
        '
        'M4DsgnLockBox
        '
        resources.ApplyResources(Me.M4DsgnLockBox, "M4DsgnLockBox")
        Me.M4DsgnLockBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.M4DsgnLockBox.Name = "M4DsgnLockBox"
        Me.M4DsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.M4DsgnLockBox, resources.GetString("M4DsgnLockBox.ToolTip"))
        Me.M4DsgnLockBox.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Label29)
        Me.GroupBox22.Controls.Add(Me.RDsgnBox)
        Me.GroupBox22.Controls.Add(Me.NDsgnBox)
        Me.GroupBox22.Controls.Add(Me.Label27)
        Me.GroupBox22.Controls.Add(Me.NDsgnLockBox)
        Me.GroupBox22.Controls.Add(Me.RDsgnLockBox)
        resources.ApplyResources(Me.GroupBox22, "GroupBox22")
        Me.GroupBox22.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.TabStop = False
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Name = "Label29"
        '
        'RDsgnBox
        '
        resources.ApplyResources(Me.RDsgnBox, "RDsgnBox")
        Me.RDsgnBox.Name = "RDsgnBox"
        Me.ToolTip1.SetToolTip(Me.RDsgnBox, resources.GetString("RDsgnBox.ToolTip"))
        '
        'NDsgnBox
        '
        resources.ApplyResources(Me.NDsgnBox, "NDsgnBox")
        Me.NDsgnBox.Name = "NDsgnBox"
        Me.ToolTip1.SetToolTip(Me.NDsgnBox, resources.GetString("NDsgnBox.ToolTip"))
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Name = "Label27"
        '
        'NDsgnLockBox
        '
        resources.ApplyResources(Me.NDsgnLockBox, "NDsgnLockBox")
        Me.NDsgnLockBox.Name = "NDsgnLockBox"
        Me.NDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.NDsgnLockBox, resources.GetString("NDsgnLockBox.ToolTip"))
        Me.NDsgnLockBox.UseVisualStyleBackColor = True
        '
        'RDsgnLockBox
        '
        resources.ApplyResources(Me.RDsgnLockBox, "RDsgnLockBox")
        Me.RDsgnLockBox.Name = "RDsgnLockBox"
        Me.RDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.RDsgnLockBox, resources.GetString("RDsgnLockBox.ToolTip"))
        Me.RDsgnLockBox.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.Controls.Add(Me.SYNCEN4DsgnBox)
        Me.TabPage2.Controls.Add(Me.SYNCEN3DsgnBox)
        Me.TabPage2.Controls.Add(Me.SYNCEN2DsgnBox)
        Me.TabPage2.Controls.Add(Me.SYNCEN1DsgnBox)
        Me.TabPage2.Controls.Add(Me.SYNCEN0DsgnBox)
        Me.TabPage2.Controls.Add(Me.SRDsgnBox)
        Me.TabPage2.Controls.Add(Me.Label166)
        Me.TabPage2.Controls.Add(Me.SNDsgnBox)
        Me.TabPage2.Controls.Add(Me.Label165)
        Me.TabPage2.Controls.Add(Me.RAODsgnBox)
        Me.TabPage2.Controls.Add(Me.Label164)
        Me.TabPage2.Controls.Add(Me.DLY4DsgnBox)
        Me.TabPage2.Controls.Add(Me.Label170)
        Me.TabPage2.Controls.Add(Me.DLY3DsgnBox)
        Me.TabPage2.Controls.Add(Me.Label169)
        Me.TabPage2.Controls.Add(Me.DLY2DsgnBox)
        Me.TabPage2.Controls.Add(Me.Label168)
        Me.TabPage2.Controls.Add(Me.DLY1DsgnBox)
        Me.TabPage2.Controls.Add(Me.Label167)
        Me.TabPage2.Controls.Add(Me.DLY0DsgnBox)
        Me.TabPage2.Controls.Add(Me.Label163)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        '
        'SYNCEN4DsgnBox
        '
        resources.ApplyResources(Me.SYNCEN4DsgnBox, "SYNCEN4DsgnBox")
        Me.SYNCEN4DsgnBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SYNCEN4DsgnBox.Name = "SYNCEN4DsgnBox"
        Me.SYNCEN4DsgnBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SYNCEN4DsgnBox, resources.GetString("SYNCEN4DsgnBox.ToolTip"))
        Me.SYNCEN4DsgnBox.UseVisualStyleBackColor = True
        '
        'SYNCEN3DsgnBox
        '
        resources.ApplyResources(Me.SYNCEN3DsgnBox, "SYNCEN3DsgnBox")
        Me.SYNCEN3DsgnBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SYNCEN3DsgnBox.Name = "SYNCEN3DsgnBox"
        Me.SYNCEN3DsgnBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SYNCEN3DsgnBox, resources.GetString("SYNCEN3DsgnBox.ToolTip"))
        Me.SYNCEN3DsgnBox.UseVisualStyleBackColor = True
        '
        'SYNCEN2DsgnBox
        '
        resources.ApplyResources(Me.SYNCEN2DsgnBox, "SYNCEN2DsgnBox")
        Me.SYNCEN2DsgnBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SYNCEN2DsgnBox.Name = "SYNCEN2DsgnBox"
        Me.SYNCEN2DsgnBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SYNCEN2DsgnBox, resources.GetString("SYNCEN2DsgnBox.ToolTip"))
        Me.SYNCEN2DsgnBox.UseVisualStyleBackColor = True
        '
        'SYNCEN1DsgnBox
        '
        resources.ApplyResources(Me.SYNCEN1DsgnBox, "SYNCEN1DsgnBox")
        Me.SYNCEN1DsgnBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SYNCEN1DsgnBox.Name = "SYNCEN1DsgnBox"
        Me.SYNCEN1DsgnBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SYNCEN1DsgnBox, resources.GetString("SYNCEN1DsgnBox.ToolTip"))
        Me.SYNCEN1DsgnBox.UseVisualStyleBackColor = True
        '
        'SYNCEN0DsgnBox
        '
        resources.ApplyResources(Me.SYNCEN0DsgnBox, "SYNCEN0DsgnBox")
        Me.SYNCEN0DsgnBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SYNCEN0DsgnBox.Name = "SYNCEN0DsgnBox"
        Me.SYNCEN0DsgnBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SYNCEN0DsgnBox, resources.GetString("SYNCEN0DsgnBox.ToolTip"))
        Me.SYNCEN0DsgnBox.UseVisualStyleBackColor = True
        '
        'SRDsgnBox
        '
        Me.SRDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.SRDsgnBox, "SRDsgnBox")
        Me.SRDsgnBox.FormattingEnabled = True
        Me.SRDsgnBox.Items.AddRange(New Object() {resources.GetString("SRDsgnBox.Items"), resources.GetString("SRDsgnBox.Items1")})
        Me.SRDsgnBox.Name = "SRDsgnBox"
        Me.ToolTip1.SetToolTip(Me.SRDsgnBox, resources.GetString("SRDsgnBox.ToolTip"))
        '
        'Label166
        '
        resources.ApplyResources(Me.Label166, "Label166")
        Me.Label166.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label166.Name = "Label166"
        '
        'SNDsgnBox
        '
        Me.SNDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.SNDsgnBox, "SNDsgnBox")
        Me.SNDsgnBox.FormattingEnabled = True
        Me.SNDsgnBox.Items.AddRange(New Object() {resources.GetString("SNDsgnBox.Items"), resources.GetString("SNDsgnBox.Items1")})
        Me.SNDsgnBox.Name = "SNDsgnBox"
        Me.ToolTip1.SetToolTip(Me.SNDsgnBox, resources.GetString("SNDsgnBox.ToolTip"))
        '
        'Label165
        '
        resources.ApplyResources(Me.Label165, "Label165")
        Me.Label165.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label165.Name = "Label165"
        '
        'RAODsgnBox
        '
        Me.RAODsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.RAODsgnBox, "RAODsgnBox")
        Me.RAODsgnBox.FormattingEnabled = True
        Me.RAODsgnBox.Items.AddRange(New Object() {resources.GetString("RAODsgnBox.Items"), resources.GetString("RAODsgnBox.Items1")})
        Me.RAODsgnBox.Name = "RAODsgnBox"
        Me.ToolTip1.SetToolTip(Me.RAODsgnBox, resources.GetString("RAODsgnBox.ToolTip"))
        '
        'Label164
        '
        resources.ApplyResources(Me.Label164, "Label164")
        Me.Label164.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label164.Name = "Label164"
        '
        'DLY4DsgnBox
        '
        resources.ApplyResources(Me.DLY4DsgnBox, "DLY4DsgnBox")
        Me.DLY4DsgnBox.Name = "DLY4DsgnBox"
        Me.ToolTip1.SetToolTip(Me.DLY4DsgnBox, resources.GetString("DLY4DsgnBox.ToolTip"))
        '
        'Label170
        '
        resources.ApplyResources(Me.Label170, "Label170")
        Me.Label170.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label170.Name = "Label170"
        '
        'DLY3DsgnBox
        '
        resources.ApplyResources(Me.DLY3DsgnBox, "DLY3DsgnBox")
        Me.DLY3DsgnBox.Name = "DLY3DsgnBox"
        Me.ToolTip1.SetToolTip(Me.DLY3DsgnBox, resources.GetString("DLY3DsgnBox.ToolTip"))
        '
        'Label169
        '
        resources.ApplyResources(Me.Label169, "Label169")
        Me.Label169.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label169.Name = "Label169"
        '
        'DLY2DsgnBox
        '
        resources.ApplyResources(Me.DLY2DsgnBox, "DLY2DsgnBox")
        Me.DLY2DsgnBox.Name = "DLY2DsgnBox"
        Me.ToolTip1.SetToolTip(Me.DLY2DsgnBox, resources.GetString("DLY2DsgnBox.ToolTip"))
        '
        'Label168
        '
        resources.ApplyResources(Me.Label168, "Label168")
        Me.Label168.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label168.Name = "Label168"
        '
        'DLY1DsgnBox
        '
        resources.ApplyResources(Me.DLY1DsgnBox, "DLY1DsgnBox")
        Me.DLY1DsgnBox.Name = "DLY1DsgnBox"
        Me.ToolTip1.SetToolTip(Me.DLY1DsgnBox, resources.GetString("DLY1DsgnBox.ToolTip"))
        '
        'Label167
        '
        resources.ApplyResources(Me.Label167, "Label167")
        Me.Label167.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label167.Name = "Label167"
        '
        'DLY0DsgnBox
        '
        resources.ApplyResources(Me.DLY0DsgnBox, "DLY0DsgnBox")
        Me.DLY0DsgnBox.Name = "DLY0DsgnBox"
        Me.ToolTip1.SetToolTip(Me.DLY0DsgnBox, resources.GetString("DLY0DsgnBox.ToolTip"))
        '
        'Label163
        '
        resources.ApplyResources(Me.Label163, "Label163")
        Me.Label163.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label163.Name = "Label163"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage3.Controls.Add(Me.OINV4DsgnBox)
        Me.TabPage3.Controls.Add(Me.Label142)
        Me.TabPage3.Controls.Add(Me.OINV3DsgnBox)
        Me.TabPage3.Controls.Add(Me.Label128)
        Me.TabPage3.Controls.Add(Me.OINV2DsgnBox)
        Me.TabPage3.Controls.Add(Me.Label127)
        Me.TabPage3.Controls.Add(Me.OINV1DsgnBox)
        Me.TabPage3.Controls.Add(Me.Label126)
        Me.TabPage3.Controls.Add(Me.OINV0DsgnBox)
        Me.TabPage3.Controls.Add(Me.Label125)
        Me.TabPage3.Controls.Add(Me.FILTDsgnBox)
        Me.TabPage3.Controls.Add(Me.LKWINDsgnLockBox)
        Me.TabPage3.Controls.Add(Me.BDsgnLabel)
        Me.TabPage3.Controls.Add(Me.BDsgnLockBox)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.FILTDsgnLockBox)
        Me.TabPage3.Controls.Add(Me.BDsgnBox)
        Me.TabPage3.Controls.Add(Me.LKWINDsgnBox)
        Me.TabPage3.Controls.Add(Me.Label31)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        '
        'OINV4DsgnBox
        '
        Me.OINV4DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.OINV4DsgnBox, "OINV4DsgnBox")
        Me.OINV4DsgnBox.FormattingEnabled = True
        Me.OINV4DsgnBox.Items.AddRange(New Object() {resources.GetString("OINV4DsgnBox.Items"), resources.GetString("OINV4DsgnBox.Items1")})
        Me.OINV4DsgnBox.Name = "OINV4DsgnBox"
        Me.ToolTip1.SetToolTip(Me.OINV4DsgnBox, resources.GetString("OINV4DsgnBox.ToolTip"))
        '
        'Label142
        '
        resources.ApplyResources(Me.Label142, "Label142")
        Me.Label142.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label142.Name = "Label142"
        '
        'OINV3DsgnBox
        '
        Me.OINV3DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.OINV3DsgnBox, "OINV3DsgnBox")
        Me.OINV3DsgnBox.FormattingEnabled = True
        Me.OINV3DsgnBox.Items.AddRange(New Object() {resources.GetString("OINV3DsgnBox.Items"), resources.GetString("OINV3DsgnBox.Items1")})
        Me.OINV3DsgnBox.Name = "OINV3DsgnBox"
        Me.ToolTip1.SetToolTip(Me.OINV3DsgnBox, resources.GetString("OINV3DsgnBox.ToolTip"))
        '
        'Label128
        '
        resources.ApplyResources(Me.Label128, "Label128")
        Me.Label128.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label128.Name = "Label128"
        '
        'OINV2DsgnBox
        '
        Me.OINV2DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.OINV2DsgnBox, "OINV2DsgnBox")
        Me.OINV2DsgnBox.FormattingEnabled = True
        Me.OINV2DsgnBox.Items.AddRange(New Object() {resources.GetString("OINV2DsgnBox.Items"), resources.GetString("OINV2DsgnBox.Items1")})
        Me.OINV2DsgnBox.Name = "OINV2DsgnBox"
        Me.ToolTip1.SetToolTip(Me.OINV2DsgnBox, resources.GetString("OINV2DsgnBox.ToolTip"))
        '
        'Label127
        '
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label127.Name = "Label127"
        '
        'OINV1DsgnBox
        '
        Me.OINV1DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.OINV1DsgnBox, "OINV1DsgnBox")
        Me.OINV1DsgnBox.FormattingEnabled = True
        Me.OINV1DsgnBox.Items.AddRange(New Object() {resources.GetString("OINV1DsgnBox.Items"), resources.GetString("OINV1DsgnBox.Items1")})
        Me.OINV1DsgnBox.Name = "OINV1DsgnBox"
        Me.ToolTip1.SetToolTip(Me.OINV1DsgnBox, resources.GetString("OINV1DsgnBox.ToolTip"))
        '
        'Label126
        '
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label126.Name = "Label126"
        '
        'OINV0DsgnBox
        '
        Me.OINV0DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.OINV0DsgnBox, "OINV0DsgnBox")
        Me.OINV0DsgnBox.FormattingEnabled = True
        Me.OINV0DsgnBox.Items.AddRange(New Object() {resources.GetString("OINV0DsgnBox.Items"), resources.GetString("OINV0DsgnBox.Items1")})
        Me.OINV0DsgnBox.Name = "OINV0DsgnBox"
        Me.ToolTip1.SetToolTip(Me.OINV0DsgnBox, resources.GetString("OINV0DsgnBox.ToolTip"))
        '
        'Label125
        '
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label125.Name = "Label125"
        '
        'FILTDsgnBox
        '
        Me.FILTDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.FILTDsgnBox, "FILTDsgnBox")
        Me.FILTDsgnBox.FormattingEnabled = True
        Me.FILTDsgnBox.Items.AddRange(New Object() {resources.GetString("FILTDsgnBox.Items"), resources.GetString("FILTDsgnBox.Items1")})
        Me.FILTDsgnBox.Name = "FILTDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FILTDsgnBox, resources.GetString("FILTDsgnBox.ToolTip"))
        '
        'LKWINDsgnLockBox
        '
        Me.LKWINDsgnLockBox.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LKWINDsgnLockBox, "LKWINDsgnLockBox")
        Me.LKWINDsgnLockBox.Name = "LKWINDsgnLockBox"
        Me.LKWINDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.LKWINDsgnLockBox, resources.GetString("LKWINDsgnLockBox.ToolTip"))
        Me.LKWINDsgnLockBox.UseVisualStyleBackColor = True
        '
        'BDsgnLabel
        '
        resources.ApplyResources(Me.BDsgnLabel, "BDsgnLabel")
        Me.BDsgnLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BDsgnLabel.Name = "BDsgnLabel"
        '
        'BDsgnLockBox
        '
        Me.BDsgnLockBox.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.BDsgnLockBox, "BDsgnLockBox")
        Me.BDsgnLockBox.Name = "BDsgnLockBox"
        Me.BDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BDsgnLockBox, resources.GetString("BDsgnLockBox.ToolTip"))
        Me.BDsgnLockBox.UseVisualStyleBackColor = True
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Name = "Label26"
        '
        'FILTDsgnLockBox
        '
        Me.FILTDsgnLockBox.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.FILTDsgnLockBox, "FILTDsgnLockBox")
        Me.FILTDsgnLockBox.Name = "FILTDsgnLockBox"
        Me.FILTDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FILTDsgnLockBox, resources.GetString("FILTDsgnLockBox.ToolTip"))
        Me.FILTDsgnLockBox.UseVisualStyleBackColor = True
        '
        'BDsgnBox
        '
        Me.BDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.BDsgnBox, "BDsgnBox")
        Me.BDsgnBox.FormattingEnabled = True
        Me.BDsgnBox.Items.AddRange(New Object() {resources.GetString("BDsgnBox.Items"), resources.GetString("BDsgnBox.Items1"), resources.GetString("BDsgnBox.Items2"), resources.GetString("BDsgnBox.Items3"), resources.GetString("BDsgnBox.Items4"), resources.GetString("BDsgnBox.Items5"), resources.GetString("BDsgnBox.Items6"), resources.GetString("BDsgnBox.Items7"), resources.GetString("BDsgnBox.Items8"), resources.GetString("BDsgnBox.Items9"), resources.GetString("BDsgnBox.Items10"), resources.GetString("BDsgnBox.Items11")})
        Me.BDsgnBox.Name = "BDsgnBox"
        Me.ToolTip1.SetToolTip(Me.BDsgnBox, resources.GetString("BDsgnBox.ToolTip"))
        '
        'LKWINDsgnBox
        '
        Me.LKWINDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.LKWINDsgnBox, "LKWINDsgnBox")
        Me.LKWINDsgnBox.FormattingEnabled = True
        Me.LKWINDsgnBox.Items.AddRange(New Object() {resources.GetString("LKWINDsgnBox.Items"), resources.GetString("LKWINDsgnBox.Items1"), resources.GetString("LKWINDsgnBox.Items2"), resources.GetString("LKWINDsgnBox.Items3"), resources.GetString("LKWINDsgnBox.Items4"), resources.GetString("LKWINDsgnBox.Items5"), resources.GetString("LKWINDsgnBox.Items6"), resources.GetString("LKWINDsgnBox.Items7")})
        Me.LKWINDsgnBox.Name = "LKWINDsgnBox"
        Me.ToolTip1.SetToolTip(Me.LKWINDsgnBox, resources.GetString("LKWINDsgnBox.ToolTip"))
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Name = "Label31"
        '
        'SuggestButton
        '
        Me.SuggestButton.BackColor = System.Drawing.Color.Transparent
        Me.SuggestButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SuggestButton.Image = My.Resources.Resources.compute
        resources.ApplyResources(Me.SuggestButton, "SuggestButton")
        Me.SuggestButton.Name = "SuggestButton"
        Me.ToolTip1.SetToolTip(Me.SuggestButton, resources.GetString("SuggestButton.ToolTip"))
        Me.SuggestButton.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.LoopDesignButton)
        Me.GroupBox3.Controls.Add(Me.GroupBox16)
        Me.GroupBox3.Controls.Add(Me.KvcoCalcBox)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.IcpDsgnBox)
        Me.GroupBox3.Controls.Add(Me.Label39)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'LoopDesignButton
        '
        Me.LoopDesignButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LoopDesignButton.Image = My.Resources.Resources.filter
        resources.ApplyResources(Me.LoopDesignButton, "LoopDesignButton")
        Me.LoopDesignButton.Name = "LoopDesignButton"
        Me.ToolTip1.SetToolTip(Me.LoopDesignButton, resources.GetString("LoopDesignButton.ToolTip"))
        Me.LoopDesignButton.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label43)
        Me.GroupBox16.Controls.Add(Me.Label101)
        Me.GroupBox16.Controls.Add(Me.Label42)
        Me.GroupBox16.Controls.Add(Me.L1DsgnLockBox)
        Me.GroupBox16.Controls.Add(Me.Label100)
        Me.GroupBox16.Controls.Add(Me.Label41)
        Me.GroupBox16.Controls.Add(Me.Label99)
        Me.GroupBox16.Controls.Add(Me.Label36)
        Me.GroupBox16.Controls.Add(Me.L1DsgnBox)
        Me.GroupBox16.Controls.Add(Me.CpDsgnBox)
        Me.GroupBox16.Controls.Add(Me.Label98)
        Me.GroupBox16.Controls.Add(Me.Label37)
        Me.GroupBox16.Controls.Add(Me.C2DsgnBox)
        Me.GroupBox16.Controls.Add(Me.CiDsgnBox)
        Me.GroupBox16.Controls.Add(Me.Label97)
        Me.GroupBox16.Controls.Add(Me.Label38)
        Me.GroupBox16.Controls.Add(Me.R1DsgnBox)
        Me.GroupBox16.Controls.Add(Me.RzDsgnBox)
        Me.GroupBox16.ForeColor = System.Drawing.Color.Maroon
        resources.ApplyResources(Me.GroupBox16, "GroupBox16")
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.TabStop = False
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Name = "Label43"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Name = "Label101"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Name = "Label42"
        '
        'L1DsgnLockBox
        '
        resources.ApplyResources(Me.L1DsgnLockBox, "L1DsgnLockBox")
        Me.L1DsgnLockBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.L1DsgnLockBox.Name = "L1DsgnLockBox"
        Me.L1DsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.L1DsgnLockBox, resources.GetString("L1DsgnLockBox.ToolTip"))
        Me.L1DsgnLockBox.UseVisualStyleBackColor = True
        '
        'Label100
        '
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label100.Name = "Label100"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Name = "Label41"
        '
        'Label99
        '
        Me.Label99.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.Name = "Label99"
        '
        'Label36
        '
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'L1DsgnBox
        '
        resources.ApplyResources(Me.L1DsgnBox, "L1DsgnBox")
        Me.L1DsgnBox.Name = "L1DsgnBox"
        Me.ToolTip1.SetToolTip(Me.L1DsgnBox, resources.GetString("L1DsgnBox.ToolTip"))
        '
        'CpDsgnBox
        '
        resources.ApplyResources(Me.CpDsgnBox, "CpDsgnBox")
        Me.CpDsgnBox.Name = "CpDsgnBox"
        Me.ToolTip1.SetToolTip(Me.CpDsgnBox, resources.GetString("CpDsgnBox.ToolTip"))
        '
        'Label98
        '
        Me.Label98.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.Name = "Label98"
        '
        'Label37
        '
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'C2DsgnBox
        '
        resources.ApplyResources(Me.C2DsgnBox, "C2DsgnBox")
        Me.C2DsgnBox.Name = "C2DsgnBox"
        Me.ToolTip1.SetToolTip(Me.C2DsgnBox, resources.GetString("C2DsgnBox.ToolTip"))
        '
        'CiDsgnBox
        '
        resources.ApplyResources(Me.CiDsgnBox, "CiDsgnBox")
        Me.CiDsgnBox.Name = "CiDsgnBox"
        Me.ToolTip1.SetToolTip(Me.CiDsgnBox, resources.GetString("CiDsgnBox.ToolTip"))
        '
        'Label97
        '
        Me.Label97.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.Name = "Label97"
        '
        'Label38
        '
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        '
        'R1DsgnBox
        '
        resources.ApplyResources(Me.R1DsgnBox, "R1DsgnBox")
        Me.R1DsgnBox.Name = "R1DsgnBox"
        Me.ToolTip1.SetToolTip(Me.R1DsgnBox, resources.GetString("R1DsgnBox.ToolTip"))
        '
        'RzDsgnBox
        '
        resources.ApplyResources(Me.RzDsgnBox, "RzDsgnBox")
        Me.RzDsgnBox.Name = "RzDsgnBox"
        Me.ToolTip1.SetToolTip(Me.RzDsgnBox, resources.GetString("RzDsgnBox.ToolTip"))
        '
        'KvcoCalcBox
        '
        Me.KvcoCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.KvcoCalcBox, "KvcoCalcBox")
        Me.KvcoCalcBox.Name = "KvcoCalcBox"
        Me.KvcoCalcBox.ReadOnly = True
        Me.KvcoCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.KvcoCalcBox, resources.GetString("KvcoCalcBox.ToolTip"))
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Name = "Label35"
        '
        'Label45
        '
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Name = "Label40"
        '
        'IcpDsgnBox
        '
        Me.IcpDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.IcpDsgnBox, "IcpDsgnBox")
        Me.IcpDsgnBox.FormattingEnabled = True
        Me.IcpDsgnBox.Items.AddRange(New Object() {resources.GetString("IcpDsgnBox.Items"), resources.GetString("IcpDsgnBox.Items1"), resources.GetString("IcpDsgnBox.Items2"), resources.GetString("IcpDsgnBox.Items3"), resources.GetString("IcpDsgnBox.Items4"), resources.GetString("IcpDsgnBox.Items5"), resources.GetString("IcpDsgnBox.Items6"), resources.GetString("IcpDsgnBox.Items7")})
        Me.IcpDsgnBox.Name = "IcpDsgnBox"
        Me.ToolTip1.SetToolTip(Me.IcpDsgnBox, resources.GetString("IcpDsgnBox.ToolTip"))
        '
        'Label39
        '
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        '
        'SimTabPage
        '
        Me.SimTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.SimTabPage, "SimTabPage")
        Me.SimTabPage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SimTabPage.Controls.Add(Me.plotChart1)
        Me.SimTabPage.Controls.Add(Me.GroupBox5)
        Me.SimTabPage.Controls.Add(Me.PlotButton)
        Me.SimTabPage.Controls.Add(Me.OutputGroupBox)
        Me.SimTabPage.Controls.Add(Me.GroupBox4)
        Me.SimTabPage.Name = "SimTabPage"
        '
        'plotChart1
        '
        TextAnnotation25.Alignment = System.Drawing.ContentAlignment.BottomLeft
        TextAnnotation25.AnchorAlignment = System.Drawing.ContentAlignment.MiddleCenter
        TextAnnotation25.Height = 5.0R
        TextAnnotation25.Name = "pointText"
        TextAnnotation25.Text = "(0.0, 0.0)"
        TextAnnotation25.Visible = False
        TextAnnotation25.Width = 20.0R
        TextAnnotation25.X = 0.5R
        TextAnnotation25.Y = 94.5R
        TextAnnotation26.Alignment = System.Drawing.ContentAlignment.TopLeft
        TextAnnotation26.Height = 5.0R
        TextAnnotation26.Name = "statFreq"
        TextAnnotation26.Text = "1234.5678"
        TextAnnotation26.Visible = False
        TextAnnotation26.Width = 14.0R
        TextAnnotation26.X = 85.5R
        TextAnnotation26.Y = 0.5R
        TextAnnotation27.Alignment = System.Drawing.ContentAlignment.TopLeft
        TextAnnotation27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        TextAnnotation27.Height = 10.0R
        TextAnnotation27.Name = "statTitle"
        TextAnnotation27.Text = "DSB Noise"
        TextAnnotation27.Width = 100.0R
        TextAnnotation27.X = 0.0R
        TextAnnotation27.Y = 0.0R
        TextAnnotation28.Alignment = System.Drawing.ContentAlignment.TopLeft
        TextAnnotation28.Height = 80.0R
        TextAnnotation28.IsMultiline = True
        TextAnnotation28.Name = "statData"
        TextAnnotation28.Text = "statData"
        TextAnnotation28.Width = 100.0R
        TextAnnotation28.X = 0.0R
        TextAnnotation28.Y = 10.5R
        AnnotationGroup3.Annotations.Add(TextAnnotation27)
        AnnotationGroup3.Annotations.Add(TextAnnotation28)
        AnnotationGroup3.Height = 40.0R
        AnnotationGroup3.Name = "statGroup"
        AnnotationGroup3.Visible = False
        AnnotationGroup3.Width = 14.0R
        AnnotationGroup3.X = 85.5R
        AnnotationGroup3.Y = 5.8R
        Me.plotChart1.Annotations.Add(TextAnnotation25)
        Me.plotChart1.Annotations.Add(TextAnnotation26)
        Me.plotChart1.Annotations.Add(AnnotationGroup3)
        Me.plotChart1.BorderlineColor = System.Drawing.Color.Transparent
        ChartArea3.AxisX.IsLabelAutoFit = False
        ChartArea3.AxisX.LabelAutoFitMaxFontSize = 9
        ChartArea3.AxisX.LabelAutoFitMinFontSize = 7
        ChartArea3.AxisX.LabelStyle.Format = "0.#"
        ChartArea3.AxisX.MajorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea3.AxisX.MinorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea3.AxisX.Title = "Offset Frequency (Hz)"
        ChartArea3.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea3.AxisY.IsLabelAutoFit = False
        ChartArea3.AxisY.LabelAutoFitMaxFontSize = 9
        ChartArea3.AxisY.LabelAutoFitMinFontSize = 7
        ChartArea3.AxisY.MajorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea3.AxisY.MinorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea3.AxisY.MinorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea3.AxisY.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Rotated270
        ChartArea3.AxisY.Title = "( dBc )"
        ChartArea3.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea3.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea3.CursorX.AutoScroll = False
        ChartArea3.CursorX.Interval = 0.05R
        ChartArea3.CursorX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea3.CursorY.AutoScroll = False
        ChartArea3.CursorY.Interval = 0.05R
        ChartArea3.CursorY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea3.InnerPlotPosition.Auto = False
        ChartArea3.InnerPlotPosition.Height = 79.0!
        ChartArea3.InnerPlotPosition.Width = 89.0!
        ChartArea3.InnerPlotPosition.X = 11.0!
        ChartArea3.InnerPlotPosition.Y = 9.0!
        ChartArea3.Name = "ChartArea1"
        ChartArea3.Position.Auto = False
        ChartArea3.Position.Height = 100.0!
        ChartArea3.Position.Width = 83.0!
        Me.plotChart1.ChartAreas.Add(ChartArea3)
        Me.plotChart1.Cursor = System.Windows.Forms.Cursors.Cross
        Legend3.Alignment = System.Drawing.StringAlignment.Center
        Legend3.BorderColor = System.Drawing.Color.DarkGray
        Legend3.DockedToChartArea = "ChartArea1"
        Legend3.Enabled = False
        Legend3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.3!)
        Legend3.IsDockedInsideChartArea = False
        Legend3.IsTextAutoFit = False
        Legend3.Name = "Legend1"
        Legend3.TableStyle = System.Windows.Forms.DataVisualization.Charting.LegendTableStyle.Tall
        Me.plotChart1.Legends.Add(Legend3)
        resources.ApplyResources(Me.plotChart1, "plotChart1")
        Me.plotChart1.Name = "plotChart1"
        Series1.BorderWidth = 3
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.Red
        Series1.IsVisibleInLegend = False
        Series1.Legend = "Legend1"
        Series1.Name = "series0"
        Series2.BorderWidth = 3
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Color = System.Drawing.Color.Blue
        Series2.Legend = "Legend1"
        Series2.Name = "series1"
        Series3.BorderWidth = 3
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Color = System.Drawing.Color.Magenta
        Series3.Legend = "Legend1"
        Series3.Name = "series2"
        Series4.BorderWidth = 3
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Color = System.Drawing.Color.Cyan
        Series4.Legend = "Legend1"
        Series4.Name = "series3"
        Series5.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series5.BorderWidth = 3
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Color = System.Drawing.Color.Green
        Series5.Legend = "Legend1"
        Series5.Name = "series4"
        Series6.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.DashDot
        Series6.BorderWidth = 3
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Color = System.Drawing.Color.Orange
        Series6.Legend = "Legend1"
        Series6.Name = "series5"
        Series7.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.DashDotDot
        Series7.BorderWidth = 3
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series7.Color = System.Drawing.Color.Purple
        Series7.Legend = "Legend1"
        Series7.Name = "series6"
        Series8.BorderWidth = 0
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series8.IsVisibleInLegend = False
        Series8.Legend = "Legend1"
        Series8.Name = "axisX"
        Me.plotChart1.Series.Add(Series1)
        Me.plotChart1.Series.Add(Series2)
        Me.plotChart1.Series.Add(Series3)
        Me.plotChart1.Series.Add(Series4)
        Me.plotChart1.Series.Add(Series5)
        Me.plotChart1.Series.Add(Series6)
        Me.plotChart1.Series.Add(Series7)
        Me.plotChart1.Series.Add(Series8)
        Me.ToolTip1.SetToolTip(Me.plotChart1, resources.GetString("plotChart1.ToolTip"))
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.Label73)
        Me.GroupBox5.Controls.Add(Me.DivisionsGraphBox)
        Me.GroupBox5.Controls.Add(Me.YScaleGraphBox)
        Me.GroupBox5.Controls.Add(Me.Label78)
        Me.GroupBox5.Controls.Add(Me.Label80)
        Me.GroupBox5.Controls.Add(Me.YMinGraphBox)
        Me.GroupBox5.Controls.Add(Me.Label82)
        Me.GroupBox5.Controls.Add(Me.YMaxGraphBox)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label73.Name = "Label73"
        '
        'DivisionsGraphBox
        '
        resources.ApplyResources(Me.DivisionsGraphBox, "DivisionsGraphBox")
        Me.DivisionsGraphBox.Name = "DivisionsGraphBox"
        Me.DivisionsGraphBox.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.DivisionsGraphBox, resources.GetString("DivisionsGraphBox.ToolTip"))
        '
        'YScaleGraphBox
        '
        Me.YScaleGraphBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.YScaleGraphBox, "YScaleGraphBox")
        Me.YScaleGraphBox.FormattingEnabled = True
        Me.YScaleGraphBox.Items.AddRange(New Object() {resources.GetString("YScaleGraphBox.Items"), resources.GetString("YScaleGraphBox.Items1")})
        Me.YScaleGraphBox.Name = "YScaleGraphBox"
        Me.YScaleGraphBox.Sorted = True
        Me.ToolTip1.SetToolTip(Me.YScaleGraphBox, resources.GetString("YScaleGraphBox.ToolTip"))
        '
        'Label78
        '
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label78.Name = "Label78"
        '
        'Label80
        '
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label80.Name = "Label80"
        '
        'YMinGraphBox
        '
        resources.ApplyResources(Me.YMinGraphBox, "YMinGraphBox")
        Me.YMinGraphBox.Name = "YMinGraphBox"
        Me.YMinGraphBox.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.YMinGraphBox, resources.GetString("YMinGraphBox.ToolTip"))
        '
        'Label82
        '
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label82.Name = "Label82"
        '
        'YMaxGraphBox
        '
        resources.ApplyResources(Me.YMaxGraphBox, "YMaxGraphBox")
        Me.YMaxGraphBox.Name = "YMaxGraphBox"
        Me.YMaxGraphBox.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.YMaxGraphBox, resources.GetString("YMaxGraphBox.ToolTip"))
        '
        'PlotButton
        '
        resources.ApplyResources(Me.PlotButton, "PlotButton")
        Me.PlotButton.Image = My.Resources.Resources.graph_trace
        Me.PlotButton.Name = "PlotButton"
        Me.ToolTip1.SetToolTip(Me.PlotButton, resources.GetString("PlotButton.ToolTip"))
        Me.PlotButton.UseVisualStyleBackColor = True
        '
        'OutputGroupBox
        '
        Me.OutputGroupBox.BackColor = System.Drawing.Color.Transparent
        Me.OutputGroupBox.Controls.Add(Me.OutputPlotListBox)
        Me.OutputGroupBox.Controls.Add(Me.TotalNoiseButton)
        Me.OutputGroupBox.Controls.Add(Me.VCONoiseButton)
        Me.OutputGroupBox.Controls.Add(Me.RefNoiseButton)
        Me.OutputGroupBox.Controls.Add(Me.ClosedLoopButton)
        Me.OutputGroupBox.Controls.Add(Me.OpenLoopButton)
        resources.ApplyResources(Me.OutputGroupBox, "OutputGroupBox")
        Me.OutputGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.OutputGroupBox.Name = "OutputGroupBox"
        Me.OutputGroupBox.TabStop = False
        '
        'OutputPlotListBox
        '
        Me.OutputPlotListBox.CheckOnClick = True
        resources.ApplyResources(Me.OutputPlotListBox, "OutputPlotListBox")
        Me.OutputPlotListBox.FormattingEnabled = True
        Me.OutputPlotListBox.Items.AddRange(New Object() {resources.GetString("OutputPlotListBox.Items"), resources.GetString("OutputPlotListBox.Items1"), resources.GetString("OutputPlotListBox.Items2"), resources.GetString("OutputPlotListBox.Items3"), resources.GetString("OutputPlotListBox.Items4"), resources.GetString("OutputPlotListBox.Items5"), resources.GetString("OutputPlotListBox.Items6")})
        Me.OutputPlotListBox.Name = "OutputPlotListBox"
        Me.ToolTip1.SetToolTip(Me.OutputPlotListBox, resources.GetString("OutputPlotListBox.ToolTip"))
        '
        'TotalNoiseButton
        '
        resources.ApplyResources(Me.TotalNoiseButton, "TotalNoiseButton")
        Me.TotalNoiseButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TotalNoiseButton.Name = "TotalNoiseButton"
        Me.TotalNoiseButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.TotalNoiseButton, resources.GetString("TotalNoiseButton.ToolTip"))
        Me.TotalNoiseButton.UseVisualStyleBackColor = True
        '
        'VCONoiseButton
        '
        resources.ApplyResources(Me.VCONoiseButton, "VCONoiseButton")
        Me.VCONoiseButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VCONoiseButton.Name = "VCONoiseButton"
        Me.VCONoiseButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.VCONoiseButton, resources.GetString("VCONoiseButton.ToolTip"))
        Me.VCONoiseButton.UseVisualStyleBackColor = True
        '
        'RefNoiseButton
        '
        resources.ApplyResources(Me.RefNoiseButton, "RefNoiseButton")
        Me.RefNoiseButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RefNoiseButton.Name = "RefNoiseButton"
        Me.RefNoiseButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.RefNoiseButton, resources.GetString("RefNoiseButton.ToolTip"))
        Me.RefNoiseButton.UseVisualStyleBackColor = True
        '
        'ClosedLoopButton
        '
        resources.ApplyResources(Me.ClosedLoopButton, "ClosedLoopButton")
        Me.ClosedLoopButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ClosedLoopButton.Name = "ClosedLoopButton"
        Me.ClosedLoopButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.ClosedLoopButton, resources.GetString("ClosedLoopButton.ToolTip"))
        Me.ClosedLoopButton.UseVisualStyleBackColor = True
        '
        'OpenLoopButton
        '
        resources.ApplyResources(Me.OpenLoopButton, "OpenLoopButton")
        Me.OpenLoopButton.Checked = True
        Me.OpenLoopButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpenLoopButton.Name = "OpenLoopButton"
        Me.OpenLoopButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.OpenLoopButton, resources.GetString("OpenLoopButton.ToolTip"))
        Me.OpenLoopButton.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.XscaleGraphBox)
        Me.GroupBox4.Controls.Add(Me.Label47)
        Me.GroupBox4.Controls.Add(Me.Label49)
        Me.GroupBox4.Controls.Add(Me.PointsGraphBox)
        Me.GroupBox4.Controls.Add(Me.Label51)
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Controls.Add(Me.StopGraphBox)
        Me.GroupBox4.Controls.Add(Me.Label53)
        Me.GroupBox4.Controls.Add(Me.Label54)
        Me.GroupBox4.Controls.Add(Me.StartGraphBox)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'XscaleGraphBox
        '
        Me.XscaleGraphBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.XscaleGraphBox, "XscaleGraphBox")
        Me.XscaleGraphBox.FormattingEnabled = True
        Me.XscaleGraphBox.Items.AddRange(New Object() {resources.GetString("XscaleGraphBox.Items"), resources.GetString("XscaleGraphBox.Items1")})
        Me.XscaleGraphBox.Name = "XscaleGraphBox"
        Me.ToolTip1.SetToolTip(Me.XscaleGraphBox, resources.GetString("XscaleGraphBox.ToolTip"))
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Name = "Label47"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Name = "Label49"
        '
        'PointsGraphBox
        '
        resources.ApplyResources(Me.PointsGraphBox, "PointsGraphBox")
        Me.PointsGraphBox.Name = "PointsGraphBox"
        Me.ToolTip1.SetToolTip(Me.PointsGraphBox, resources.GetString("PointsGraphBox.ToolTip"))
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Name = "Label51"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Name = "Label52"
        '
        'StopGraphBox
        '
        resources.ApplyResources(Me.StopGraphBox, "StopGraphBox")
        Me.StopGraphBox.Name = "StopGraphBox"
        Me.ToolTip1.SetToolTip(Me.StopGraphBox, resources.GetString("StopGraphBox.ToolTip"))
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Name = "Label53"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Name = "Label54"
        '
        'StartGraphBox
        '
        resources.ApplyResources(Me.StartGraphBox, "StartGraphBox")
        Me.StartGraphBox.Name = "StartGraphBox"
        Me.ToolTip1.SetToolTip(Me.StartGraphBox, resources.GetString("StartGraphBox.ToolTip"))
        '
        'ScopeTabPage
        '
        Me.ScopeTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.ScopeTabPage, "ScopeTabPage")
    End Sub

End Class
