Partial Class Form51
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form51))
        Me.SystemTabPage.BackColor = System.Drawing.Color.Transparent
        Me.SystemTabPage.BackgroundImage = My.Resources.Resources.CALVERIO_diag_wizard
        resources.ApplyResources(Me.SystemTabPage, "SystemTabPage")
        Me.SystemTabPage.Controls.Add(Me.Label91)
        Me.SystemTabPage.Controls.Add(Me.Label92)
        Me.SystemTabPage.Controls.Add(Me.MUTE4Box)
        Me.SystemTabPage.Controls.Add(Me.Label12)
        Me.SystemTabPage.Controls.Add(Me.MUTE3Box)
        Me.SystemTabPage.Controls.Add(Me.Label4)
        Me.SystemTabPage.Controls.Add(Me.MUTE2Box)
        Me.SystemTabPage.Controls.Add(Me.Label3)
        Me.SystemTabPage.Controls.Add(Me.MUTE1Box)
        Me.SystemTabPage.Controls.Add(Me.Label1)
        Me.SystemTabPage.Controls.Add(Me.MUTE0Box)
        Me.SystemTabPage.Controls.Add(Me.GroupBox20)
        Me.SystemTabPage.Controls.Add(Me.RAOBox)
        Me.SystemTabPage.Controls.Add(Me.PBox)
        Me.SystemTabPage.Controls.Add(Me.MC4Box)
        Me.SystemTabPage.Controls.Add(Me.MC3Box)
        Me.SystemTabPage.Controls.Add(Me.MC2Box)
        Me.SystemTabPage.Controls.Add(Me.MC1Box)
        Me.SystemTabPage.Controls.Add(Me.MC0Box)
        Me.SystemTabPage.Controls.Add(Me.MD4Box)
        Me.SystemTabPage.Controls.Add(Me.MD3Box)
        Me.SystemTabPage.Controls.Add(Me.MD2Box)
        Me.SystemTabPage.Controls.Add(Me.MD1Box)
        Me.SystemTabPage.Controls.Add(Me.MD0Box)
        Me.SystemTabPage.Controls.Add(Me.DEL4Box)
        Me.SystemTabPage.Controls.Add(Me.DEL3Box)
        Me.SystemTabPage.Controls.Add(Me.DEL2Box)
        Me.SystemTabPage.Controls.Add(Me.DEL1Box)
        Me.SystemTabPage.Controls.Add(Me.DEL0Box)
        Me.SystemTabPage.Controls.Add(Me.GroupBox25)
        Me.SystemTabPage.Controls.Add(Me.GroupBox23)
        Me.SystemTabPage.Controls.Add(Me.GroupBox21)
        Me.SystemTabPage.Controls.Add(Me.GroupBox11)
        Me.SystemTabPage.Controls.Add(Me.GroupBox13)
        Me.SystemTabPage.Controls.Add(Me.Label90)
        Me.SystemTabPage.Controls.Add(Me.Label88)
        Me.SystemTabPage.Controls.Add(Me.Label72)
        Me.SystemTabPage.Controls.Add(Me.Label81)
        Me.SystemTabPage.Controls.Add(Me.OUT4TextBox)
        Me.SystemTabPage.Controls.Add(Me.OUT3TextBox)
        Me.SystemTabPage.Controls.Add(Me.OUT2TextBox)
        Me.SystemTabPage.Controls.Add(Me.OUT1TextBox)
        Me.SystemTabPage.Controls.Add(Me.OUT0TextBox)
        Me.SystemTabPage.Controls.Add(Me.Label13)
        Me.SystemTabPage.Controls.Add(Me.FpfdLabel)
        Me.SystemTabPage.Controls.Add(Me.FpfdTextBox)
        Me.SystemTabPage.Controls.Add(Me.Label11)
        Me.SystemTabPage.Controls.Add(Me.FvcoLabel)
        Me.SystemTabPage.Controls.Add(Me.ABSGroupBox)
        Me.SystemTabPage.Controls.Add(Me.Label9)
        Me.SystemTabPage.Controls.Add(Me.Label8)
        Me.SystemTabPage.Controls.Add(Me.StatBox)
        Me.SystemTabPage.Controls.Add(Me.RefreshStatButton)
        Me.SystemTabPage.Controls.Add(Me.WrAllSysButton)
        Me.SystemTabPage.Controls.Add(Me.RdAllSysButton)
        Me.SystemTabPage.Controls.Add(Me.LockDetGroupBox)
        Me.SystemTabPage.Controls.Add(Me.CPGroupBox)
        Me.SystemTabPage.Controls.Add(Me.PowerGroupBox)
        Me.SystemTabPage.Controls.Add(Me.RTextBox)
        Me.SystemTabPage.Controls.Add(Me.NTextBox)
        Me.SystemTabPage.Controls.Add(Me.VCOTextBox)
        Me.SystemTabPage.Controls.Add(Me.RefTextBox)
        Me.SystemTabPage.Controls.Add(Me.GroupBox14)
        Me.SystemTabPage.Controls.Add(Me.PFDGroupBox)
        Me.SystemTabPage.Controls.Add(Me.RefGroupBox)
        Me.SystemTabPage.Controls.Add(Me.StatusGroupBox)
        Me.SystemTabPage.Controls.Add(Me.ShapeContainer2)
        Me.SystemTabPage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SystemTabPage.Name = "SystemTabPage"
        Me.ToolTip1.SetToolTip(Me.SystemTabPage, resources.GetString("SystemTabPage.ToolTip"))
        Me.SystemTabPage.UseVisualStyleBackColor = True
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.Name = "Label91"
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label92.Name = "Label92"
        '
        'MUTE4Box
        '
        resources.ApplyResources(Me.MUTE4Box, "MUTE4Box")
        Me.MUTE4Box.BackColor = System.Drawing.Color.Transparent
        Me.MUTE4Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MUTE4Box.Name = "MUTE4Box"
        Me.ToolTip1.SetToolTip(Me.MUTE4Box, resources.GetString("MUTE4Box.ToolTip"))
        Me.MUTE4Box.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Name = "Label12"
        '
        'MUTE3Box
        '
        resources.ApplyResources(Me.MUTE3Box, "MUTE3Box")
        Me.MUTE3Box.BackColor = System.Drawing.Color.Transparent
        Me.MUTE3Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MUTE3Box.Name = "MUTE3Box"
        Me.ToolTip1.SetToolTip(Me.MUTE3Box, resources.GetString("MUTE3Box.ToolTip"))
        Me.MUTE3Box.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Name = "Label4"
        '
        'MUTE2Box
        '
        resources.ApplyResources(Me.MUTE2Box, "MUTE2Box")
        Me.MUTE2Box.BackColor = System.Drawing.Color.Transparent
        Me.MUTE2Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MUTE2Box.Name = "MUTE2Box"
        Me.ToolTip1.SetToolTip(Me.MUTE2Box, resources.GetString("MUTE2Box.ToolTip"))
        Me.MUTE2Box.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = "Label3"
        '
        'MUTE1Box
        '
        resources.ApplyResources(Me.MUTE1Box, "MUTE1Box")
        Me.MUTE1Box.BackColor = System.Drawing.Color.Transparent
        Me.MUTE1Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MUTE1Box.Name = "MUTE1Box"
        Me.ToolTip1.SetToolTip(Me.MUTE1Box, resources.GetString("MUTE1Box.ToolTip"))
        Me.MUTE1Box.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        '
        'MUTE0Box
        '
        resources.ApplyResources(Me.MUTE0Box, "MUTE0Box")
        Me.MUTE0Box.BackColor = System.Drawing.Color.Transparent
        Me.MUTE0Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MUTE0Box.Name = "MUTE0Box"
        Me.ToolTip1.SetToolTip(Me.MUTE0Box, resources.GetString("MUTE0Box.ToolTip"))
        Me.MUTE0Box.UseVisualStyleBackColor = False
        '
        'GroupBox20
        '
        Me.GroupBox20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox20.Controls.Add(Me.SNBox)
        Me.GroupBox20.Controls.Add(Me.SRBox)
        Me.GroupBox20.Controls.Add(Me.SSYNCBox)
        resources.ApplyResources(Me.GroupBox20, "GroupBox20")
        Me.GroupBox20.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.TabStop = False
        '
        'SNBox
        '
        resources.ApplyResources(Me.SNBox, "SNBox")
        Me.SNBox.BackColor = System.Drawing.Color.Transparent
        Me.SNBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SNBox.Name = "SNBox"
        Me.ToolTip1.SetToolTip(Me.SNBox, resources.GetString("SNBox.ToolTip"))
        Me.SNBox.UseVisualStyleBackColor = False
        '
        'SRBox
        '
        resources.ApplyResources(Me.SRBox, "SRBox")
        Me.SRBox.BackColor = System.Drawing.Color.Transparent
        Me.SRBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SRBox.Name = "SRBox"
        Me.ToolTip1.SetToolTip(Me.SRBox, resources.GetString("SRBox.ToolTip"))
        Me.SRBox.UseVisualStyleBackColor = False
        '
        'SSYNCBox
        '
        resources.ApplyResources(Me.SSYNCBox, "SSYNCBox")
        Me.SSYNCBox.BackColor = System.Drawing.Color.Transparent
        Me.SSYNCBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SSYNCBox.Name = "SSYNCBox"
        Me.ToolTip1.SetToolTip(Me.SSYNCBox, resources.GetString("SSYNCBox.ToolTip"))
        Me.SSYNCBox.UseVisualStyleBackColor = False
        '
        'RAOBox
        '
        resources.ApplyResources(Me.RAOBox, "RAOBox")
        Me.RAOBox.BackColor = System.Drawing.Color.Transparent
        Me.RAOBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RAOBox.Name = "RAOBox"
        Me.RAOBox.UseVisualStyleBackColor = False
        '
        'PBox
        '
        Me.PBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PBox.FormattingEnabled = True
        resources.ApplyResources(Me.PBox, "PBox")
        Me.PBox.Items.AddRange(New Object() {resources.GetString("PBox.Items"), resources.GetString("PBox.Items1"), resources.GetString("PBox.Items2"), resources.GetString("PBox.Items3"), resources.GetString("PBox.Items4"), resources.GetString("PBox.Items5"), resources.GetString("PBox.Items6"), resources.GetString("PBox.Items7"), resources.GetString("PBox.Items8"), resources.GetString("PBox.Items9"), resources.GetString("PBox.Items10"), resources.GetString("PBox.Items11")})
        Me.PBox.Name = "PBox"
        Me.ToolTip1.SetToolTip(Me.PBox, resources.GetString("PBox.ToolTip"))
        '
        'MC4Box
        '
        Me.MC4Box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MC4Box.DropDownWidth = 176
        resources.ApplyResources(Me.MC4Box, "MC4Box")
        Me.MC4Box.Name = "MC4Box"
        Me.ToolTip1.SetToolTip(Me.MC4Box, resources.GetString("MC4Box.ToolTip"))
        '
        'MC3Box
        '
        Me.MC3Box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MC3Box.DropDownWidth = 176
        resources.ApplyResources(Me.MC3Box, "MC3Box")
        Me.MC3Box.Name = "MC3Box"
        Me.ToolTip1.SetToolTip(Me.MC3Box, resources.GetString("MC3Box.ToolTip"))
        '
        'MC2Box
        '
        Me.MC2Box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MC2Box.DropDownWidth = 176
        resources.ApplyResources(Me.MC2Box, "MC2Box")
        Me.MC2Box.Name = "MC2Box"
        Me.ToolTip1.SetToolTip(Me.MC2Box, resources.GetString("MC2Box.ToolTip"))
        '
        'MC1Box
        '
        Me.MC1Box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MC1Box.DropDownWidth = 176
        resources.ApplyResources(Me.MC1Box, "MC1Box")
        Me.MC1Box.Name = "MC1Box"
        Me.ToolTip1.SetToolTip(Me.MC1Box, resources.GetString("MC1Box.ToolTip"))
        '
        'MC0Box
        '
        Me.MC0Box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MC0Box.DropDownWidth = 176
        Me.MC0Box.FormatString = "0"
        Me.MC0Box.FormattingEnabled = True
        resources.ApplyResources(Me.MC0Box, "MC0Box")
        Me.MC0Box.Name = "MC0Box"
        Me.ToolTip1.SetToolTip(Me.MC0Box, resources.GetString("MC0Box.ToolTip"))
        '
        'MD4Box
        '
        Me.MD4Box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MD4Box.FormattingEnabled = True
        resources.ApplyResources(Me.MD4Box, "MD4Box")
        Me.MD4Box.Name = "MD4Box"
        Me.ToolTip1.SetToolTip(Me.MD4Box, resources.GetString("MD4Box.ToolTip"))
        Me.ToolTipCP.SetToolTip(Me.MD4Box, resources.GetString("MD4Box.ToolTip1"))
        '
        'MD3Box
        '
        Me.MD3Box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MD3Box.FormattingEnabled = True
        resources.ApplyResources(Me.MD3Box, "MD3Box")
        Me.MD3Box.Name = "MD3Box"
        Me.ToolTip1.SetToolTip(Me.MD3Box, resources.GetString("MD3Box.ToolTip"))
        Me.ToolTipCP.SetToolTip(Me.MD3Box, resources.GetString("MD3Box.ToolTip1"))
        '
        'MD2Box
        '
        Me.MD2Box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MD2Box.FormattingEnabled = True
        resources.ApplyResources(Me.MD2Box, "MD2Box")
        Me.MD2Box.Name = "MD2Box"
        Me.ToolTip1.SetToolTip(Me.MD2Box, resources.GetString("MD2Box.ToolTip"))
        Me.ToolTipCP.SetToolTip(Me.MD2Box, resources.GetString("MD2Box.ToolTip1"))
        '
        'MD1Box
        '
        Me.MD1Box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MD1Box.FormattingEnabled = True
        resources.ApplyResources(Me.MD1Box, "MD1Box")
        Me.MD1Box.Name = "MD1Box"
        Me.ToolTip1.SetToolTip(Me.MD1Box, resources.GetString("MD1Box.ToolTip"))
        Me.ToolTipCP.SetToolTip(Me.MD1Box, resources.GetString("MD1Box.ToolTip1"))
        '
        'MD0Box
        '
        Me.MD0Box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MD0Box.FormattingEnabled = True
        resources.ApplyResources(Me.MD0Box, "MD0Box")
        Me.MD0Box.Name = "MD0Box"
        Me.ToolTip1.SetToolTip(Me.MD0Box, resources.GetString("MD0Box.ToolTip"))
        Me.ToolTipCP.SetToolTip(Me.MD0Box, resources.GetString("MD0Box.ToolTip1"))
        '
        'DEL4Box
        '
        resources.ApplyResources(Me.DEL4Box, "DEL4Box")
        Me.DEL4Box.Name = "DEL4Box"
        Me.ToolTip1.SetToolTip(Me.DEL4Box, resources.GetString("DEL4Box.ToolTip"))
        '
        'DEL3Box
        '
        resources.ApplyResources(Me.DEL3Box, "DEL3Box")
        Me.DEL3Box.Name = "DEL3Box"
        Me.ToolTip1.SetToolTip(Me.DEL3Box, resources.GetString("DEL3Box.ToolTip"))
        '
        'DEL2Box
        '
        resources.ApplyResources(Me.DEL2Box, "DEL2Box")
        Me.DEL2Box.Name = "DEL2Box"
        Me.ToolTip1.SetToolTip(Me.DEL2Box, resources.GetString("DEL2Box.ToolTip"))
        '
        'DEL1Box
        '
        resources.ApplyResources(Me.DEL1Box, "DEL1Box")
        Me.DEL1Box.Name = "DEL1Box"
        Me.ToolTip1.SetToolTip(Me.DEL1Box, resources.GetString("DEL1Box.ToolTip"))
        '
        'DEL0Box
        '
        resources.ApplyResources(Me.DEL0Box, "DEL0Box")
        Me.DEL0Box.Name = "DEL0Box"
        Me.ToolTip1.SetToolTip(Me.DEL0Box, resources.GetString("DEL0Box.ToolTip"))
        '
        'GroupBox25
        '
        Me.GroupBox25.BackColor = System.Drawing.Color.White
        Me.GroupBox25.Controls.Add(Me.OINV4Box)
        Me.GroupBox25.Controls.Add(Me.SYNCEN4Box)
        resources.ApplyResources(Me.GroupBox25, "GroupBox25")
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.TabStop = False
        '
        'OINV4Box
        '
        resources.ApplyResources(Me.OINV4Box, "OINV4Box")
        Me.OINV4Box.BackColor = System.Drawing.Color.Transparent
        Me.OINV4Box.Name = "OINV4Box"
        Me.ToolTip1.SetToolTip(Me.OINV4Box, resources.GetString("OINV4Box.ToolTip"))
        Me.OINV4Box.UseVisualStyleBackColor = False
        '
        'SYNCEN4Box
        '
        resources.ApplyResources(Me.SYNCEN4Box, "SYNCEN4Box")
        Me.SYNCEN4Box.BackColor = System.Drawing.Color.Transparent
        Me.SYNCEN4Box.Name = "SYNCEN4Box"
        Me.ToolTip1.SetToolTip(Me.SYNCEN4Box, resources.GetString("SYNCEN4Box.ToolTip"))
        Me.SYNCEN4Box.UseVisualStyleBackColor = False
        '
        'GroupBox23
        '
        Me.GroupBox23.BackColor = System.Drawing.Color.White
        Me.GroupBox23.Controls.Add(Me.OINV3Box)
        Me.GroupBox23.Controls.Add(Me.SYNCEN3Box)
        resources.ApplyResources(Me.GroupBox23, "GroupBox23")
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.TabStop = False
        '
        'OINV3Box
        '
        resources.ApplyResources(Me.OINV3Box, "OINV3Box")
        Me.OINV3Box.BackColor = System.Drawing.Color.Transparent
        Me.OINV3Box.Name = "OINV3Box"
        Me.ToolTip1.SetToolTip(Me.OINV3Box, resources.GetString("OINV3Box.ToolTip"))
        Me.OINV3Box.UseVisualStyleBackColor = False
        '
        'SYNCEN3Box
        '
        resources.ApplyResources(Me.SYNCEN3Box, "SYNCEN3Box")
        Me.SYNCEN3Box.BackColor = System.Drawing.Color.Transparent
        Me.SYNCEN3Box.Name = "SYNCEN3Box"
        Me.ToolTip1.SetToolTip(Me.SYNCEN3Box, resources.GetString("SYNCEN3Box.ToolTip"))
        Me.SYNCEN3Box.UseVisualStyleBackColor = False
        '
        'GroupBox21
        '
        Me.GroupBox21.BackColor = System.Drawing.Color.White
        Me.GroupBox21.Controls.Add(Me.OINV2Box)
        Me.GroupBox21.Controls.Add(Me.SYNCEN2Box)
        resources.ApplyResources(Me.GroupBox21, "GroupBox21")
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.TabStop = False
        '
        'OINV2Box
        '
        resources.ApplyResources(Me.OINV2Box, "OINV2Box")
        Me.OINV2Box.BackColor = System.Drawing.Color.Transparent
        Me.OINV2Box.Name = "OINV2Box"
        Me.ToolTip1.SetToolTip(Me.OINV2Box, resources.GetString("OINV2Box.ToolTip"))
        Me.OINV2Box.UseVisualStyleBackColor = False
        '
        'SYNCEN2Box
        '
        resources.ApplyResources(Me.SYNCEN2Box, "SYNCEN2Box")
        Me.SYNCEN2Box.BackColor = System.Drawing.Color.Transparent
        Me.SYNCEN2Box.Name = "SYNCEN2Box"
        Me.ToolTip1.SetToolTip(Me.SYNCEN2Box, resources.GetString("SYNCEN2Box.ToolTip"))
        Me.SYNCEN2Box.UseVisualStyleBackColor = False
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.White
        Me.GroupBox11.Controls.Add(Me.OINV1Box)
        Me.GroupBox11.Controls.Add(Me.SYNCEN1Box)
        resources.ApplyResources(Me.GroupBox11, "GroupBox11")
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.TabStop = False
        '
        'OINV1Box
        '
        resources.ApplyResources(Me.OINV1Box, "OINV1Box")
        Me.OINV1Box.BackColor = System.Drawing.Color.Transparent
        Me.OINV1Box.Name = "OINV1Box"
        Me.ToolTip1.SetToolTip(Me.OINV1Box, resources.GetString("OINV1Box.ToolTip"))
        Me.OINV1Box.UseVisualStyleBackColor = False
        '
        'SYNCEN1Box
        '
        resources.ApplyResources(Me.SYNCEN1Box, "SYNCEN1Box")
        Me.SYNCEN1Box.BackColor = System.Drawing.Color.Transparent
        Me.SYNCEN1Box.Name = "SYNCEN1Box"
        Me.ToolTip1.SetToolTip(Me.SYNCEN1Box, resources.GetString("SYNCEN1Box.ToolTip"))
        Me.SYNCEN1Box.UseVisualStyleBackColor = False
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.White
        Me.GroupBox13.Controls.Add(Me.OINV0Box)
        Me.GroupBox13.Controls.Add(Me.SYNCEN0Box)
        resources.ApplyResources(Me.GroupBox13, "GroupBox13")
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox13, resources.GetString("GroupBox13.ToolTip"))
        '
        'OINV0Box
        '
        resources.ApplyResources(Me.OINV0Box, "OINV0Box")
        Me.OINV0Box.BackColor = System.Drawing.Color.Transparent
        Me.OINV0Box.Name = "OINV0Box"
        Me.ToolTip1.SetToolTip(Me.OINV0Box, resources.GetString("OINV0Box.ToolTip"))
        Me.OINV0Box.UseVisualStyleBackColor = False
        '
        'SYNCEN0Box
        '
        resources.ApplyResources(Me.SYNCEN0Box, "SYNCEN0Box")
        Me.SYNCEN0Box.BackColor = System.Drawing.Color.Transparent
        Me.SYNCEN0Box.Name = "SYNCEN0Box"
        Me.ToolTip1.SetToolTip(Me.SYNCEN0Box, resources.GetString("SYNCEN0Box.ToolTip"))
        Me.SYNCEN0Box.UseVisualStyleBackColor = False
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.Name = "Label90"
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.Name = "Label88"
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.Name = "Label72"
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.Name = "Label81"
        '
        'OUT4TextBox
        '
        Me.OUT4TextBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.OUT4TextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.OUT4TextBox, "OUT4TextBox")
        Me.OUT4TextBox.Name = "OUT4TextBox"
        Me.OUT4TextBox.ReadOnly = True
        Me.OUT4TextBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OUT4TextBox, resources.GetString("OUT4TextBox.ToolTip"))
        '
        'OUT3TextBox
        '
        Me.OUT3TextBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.OUT3TextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.OUT3TextBox, "OUT3TextBox")
        Me.OUT3TextBox.Name = "OUT3TextBox"
        Me.OUT3TextBox.ReadOnly = True
        Me.OUT3TextBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OUT3TextBox, resources.GetString("OUT3TextBox.ToolTip"))
        '
        'OUT2TextBox
        '
        Me.OUT2TextBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.OUT2TextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.OUT2TextBox, "OUT2TextBox")
        Me.OUT2TextBox.Name = "OUT2TextBox"
        Me.OUT2TextBox.ReadOnly = True
        Me.OUT2TextBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OUT2TextBox, resources.GetString("OUT2TextBox.ToolTip"))
        '
        'OUT1TextBox
        '
        Me.OUT1TextBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.OUT1TextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.OUT1TextBox, "OUT1TextBox")
        Me.OUT1TextBox.Name = "OUT1TextBox"
        Me.OUT1TextBox.ReadOnly = True
        Me.OUT1TextBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OUT1TextBox, resources.GetString("OUT1TextBox.ToolTip"))
        '
        'OUT0TextBox
        '
        Me.OUT0TextBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.OUT0TextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.OUT0TextBox, "OUT0TextBox")
        Me.OUT0TextBox.Name = "OUT0TextBox"
        Me.OUT0TextBox.ReadOnly = True
        Me.OUT0TextBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OUT0TextBox, resources.GetString("OUT0TextBox.ToolTip"))
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'FpfdLabel
        '
        Me.FpfdLabel.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.FpfdLabel, "FpfdLabel")
        Me.FpfdLabel.Name = "FpfdLabel"
        '
        'FpfdTextBox
        '
        Me.FpfdTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.FpfdTextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FpfdTextBox, "FpfdTextBox")
        Me.FpfdTextBox.Name = "FpfdTextBox"
        Me.FpfdTextBox.ReadOnly = True
        Me.FpfdTextBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FpfdTextBox, resources.GetString("FpfdTextBox.ToolTip"))
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        Me.ToolTip1.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
        '
        'FvcoLabel
        '
        Me.FvcoLabel.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.FvcoLabel, "FvcoLabel")
        Me.FvcoLabel.Name = "FvcoLabel"
        '
        'ABSGroupBox
        '
        Me.ABSGroupBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ABSGroupBox.Controls.Add(Me.AUTOCALBox)
        Me.ABSGroupBox.Controls.Add(Me.CALBox)
        Me.ABSGroupBox.Controls.Add(Me.Label10)
        Me.ABSGroupBox.Controls.Add(Me.Label148)
        Me.ABSGroupBox.Controls.Add(Me.FabsLabel)
        Me.ABSGroupBox.Controls.Add(Me.BDBox)
        Me.ABSGroupBox.Controls.Add(Me.Label147)
        Me.ABSGroupBox.Controls.Add(Me.FabsLabel2)
        Me.ABSGroupBox.Controls.Add(Me.TabsTextBox)
        Me.ABSGroupBox.Controls.Add(Me.FabsTextBox)
        resources.ApplyResources(Me.ABSGroupBox, "ABSGroupBox")
        Me.ABSGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.ABSGroupBox.Name = "ABSGroupBox"
        Me.ABSGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ABSGroupBox, resources.GetString("ABSGroupBox.ToolTip"))
        '
        'AUTOCALBox
        '
        resources.ApplyResources(Me.AUTOCALBox, "AUTOCALBox")
        Me.AUTOCALBox.BackColor = System.Drawing.Color.Transparent
        Me.AUTOCALBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AUTOCALBox.Name = "AUTOCALBox"
        Me.ToolTip1.SetToolTip(Me.AUTOCALBox, resources.GetString("AUTOCALBox.ToolTip"))
        Me.AUTOCALBox.UseVisualStyleBackColor = False
        '
        'CALBox
        '
        resources.ApplyResources(Me.CALBox, "CALBox")
        Me.CALBox.BackColor = System.Drawing.Color.Transparent
        Me.CALBox.ForeColor = System.Drawing.Color.Red
        Me.CALBox.Name = "CALBox"
        Me.ToolTip1.SetToolTip(Me.CALBox, resources.GetString("CALBox.ToolTip"))
        Me.CALBox.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Name = "Label10"
        '
        'Label148
        '
        Me.Label148.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label148, "Label148")
        Me.Label148.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label148.Name = "Label148"
        '
        'FabsLabel
        '
        Me.FabsLabel.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.FabsLabel, "FabsLabel")
        Me.FabsLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FabsLabel.Name = "FabsLabel"
        '
        'BDBox
        '
        Me.BDBox.DisplayMember = "text"
        Me.BDBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.BDBox, "BDBox")
        Me.BDBox.Items.AddRange(New Object() {resources.GetString("BDBox.Items"), resources.GetString("BDBox.Items1"), resources.GetString("BDBox.Items2"), resources.GetString("BDBox.Items3"), resources.GetString("BDBox.Items4"), resources.GetString("BDBox.Items5"), resources.GetString("BDBox.Items6"), resources.GetString("BDBox.Items7"), resources.GetString("BDBox.Items8"), resources.GetString("BDBox.Items9"), resources.GetString("BDBox.Items10"), resources.GetString("BDBox.Items11")})
        Me.BDBox.Name = "BDBox"
        Me.ToolTip1.SetToolTip(Me.BDBox, resources.GetString("BDBox.ToolTip"))
        '
        'Label147
        '
        Me.Label147.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label147, "Label147")
        Me.Label147.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label147.Name = "Label147"
        '
        'FabsLabel2
        '
        Me.FabsLabel2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.FabsLabel2, "FabsLabel2")
        Me.FabsLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FabsLabel2.Name = "FabsLabel2"
        '
        'TabsTextBox
        '
        Me.TabsTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.TabsTextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TabsTextBox, "TabsTextBox")
        Me.TabsTextBox.Name = "TabsTextBox"
        Me.TabsTextBox.ReadOnly = True
        Me.TabsTextBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TabsTextBox, resources.GetString("TabsTextBox.ToolTip"))
        '
        'FabsTextBox
        '
        Me.FabsTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.FabsTextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FabsTextBox, "FabsTextBox")
        Me.FabsTextBox.Name = "FabsTextBox"
        Me.FabsTextBox.ReadOnly = True
        Me.FabsTextBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FabsTextBox, resources.GetString("FabsTextBox.ToolTip"))
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'StatBox
        '
        resources.ApplyResources(Me.StatBox, "StatBox")
        Me.StatBox.Name = "StatBox"
        Me.StatBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.StatBox, resources.GetString("StatBox.ToolTip"))
        '
        'RefreshStatButton
        '
        Me.RefreshStatButton.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.RefreshStatButton, "RefreshStatButton")
        Me.RefreshStatButton.Image = My.Resources.Resources.status_chip
        Me.RefreshStatButton.Name = "RefreshStatButton"
        Me.ToolTip1.SetToolTip(Me.RefreshStatButton, resources.GetString("RefreshStatButton.ToolTip"))
        Me.RefreshStatButton.UseVisualStyleBackColor = False
        '
        'WrAllSysButton
        '
        Me.WrAllSysButton.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.WrAllSysButton, "WrAllSysButton")
        Me.WrAllSysButton.Image = My.Resources.Resources.write_chip
        Me.WrAllSysButton.Name = "WrAllSysButton"
        Me.ToolTip1.SetToolTip(Me.WrAllSysButton, resources.GetString("WrAllSysButton.ToolTip"))
        Me.WrAllSysButton.UseVisualStyleBackColor = False
        '
        'RdAllSysButton
        '
        Me.RdAllSysButton.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.RdAllSysButton, "RdAllSysButton")
        Me.RdAllSysButton.Image = My.Resources.Resources.read_chip
        Me.RdAllSysButton.Name = "RdAllSysButton"
        Me.ToolTip1.SetToolTip(Me.RdAllSysButton, resources.GetString("RdAllSysButton.ToolTip"))
        Me.RdAllSysButton.UseVisualStyleBackColor = False
        '
        'LockDetGroupBox
        '
        Me.LockDetGroupBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LockDetGroupBox.Controls.Add(Me.Label6)
        Me.LockDetGroupBox.Controls.Add(Me.Label5)
        Me.LockDetGroupBox.Controls.Add(Me.LKCTBox)
        Me.LockDetGroupBox.Controls.Add(Me.LKWINBox)
        resources.ApplyResources(Me.LockDetGroupBox, "LockDetGroupBox")
        Me.LockDetGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.LockDetGroupBox.Name = "LockDetGroupBox"
        Me.LockDetGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.LockDetGroupBox, resources.GetString("LockDetGroupBox.ToolTip"))
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Name = "Label5"
        '
        'LKCTBox
        '
        Me.LKCTBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LKCTBox.DropDownWidth = 69
        resources.ApplyResources(Me.LKCTBox, "LKCTBox")
        Me.LKCTBox.FormattingEnabled = True
        Me.LKCTBox.Items.AddRange(New Object() {resources.GetString("LKCTBox.Items"), resources.GetString("LKCTBox.Items1"), resources.GetString("LKCTBox.Items2"), resources.GetString("LKCTBox.Items3")})
        Me.LKCTBox.Name = "LKCTBox"
        Me.ToolTip1.SetToolTip(Me.LKCTBox, resources.GetString("LKCTBox.ToolTip"))
        '
        'LKWINBox
        '
        Me.LKWINBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LKWINBox.DropDownWidth = 69
        resources.ApplyResources(Me.LKWINBox, "LKWINBox")
        Me.LKWINBox.FormattingEnabled = True
        Me.LKWINBox.Items.AddRange(New Object() {resources.GetString("LKWINBox.Items"), resources.GetString("LKWINBox.Items1"), resources.GetString("LKWINBox.Items2"), resources.GetString("LKWINBox.Items3"), resources.GetString("LKWINBox.Items4"), resources.GetString("LKWINBox.Items5"), resources.GetString("LKWINBox.Items6"), resources.GetString("LKWINBox.Items7")})
        Me.LKWINBox.Name = "LKWINBox"
        Me.ToolTip1.SetToolTip(Me.LKWINBox, resources.GetString("LKWINBox.ToolTip"))
        '
        'CPGroupBox
        '
        Me.CPGroupBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CPGroupBox.Controls.Add(Me.CPDNBox)
        Me.CPGroupBox.Controls.Add(Me.CPUPBox)
        Me.CPGroupBox.Controls.Add(Me.Label7)
        Me.CPGroupBox.Controls.Add(Me.CPMIDBox)
        Me.CPGroupBox.Controls.Add(Me.CPBox)
        resources.ApplyResources(Me.CPGroupBox, "CPGroupBox")
        Me.CPGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.CPGroupBox.Name = "CPGroupBox"
        Me.CPGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CPGroupBox, resources.GetString("CPGroupBox.ToolTip"))
        '
        'CPDNBox
        '
        resources.ApplyResources(Me.CPDNBox, "CPDNBox")
        Me.CPDNBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CPDNBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPDNBox.Name = "CPDNBox"
        Me.ToolTipCP.SetToolTip(Me.CPDNBox, resources.GetString("CPDNBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.CPDNBox, resources.GetString("CPDNBox.ToolTip1"))
        Me.CPDNBox.UseVisualStyleBackColor = False
        '
        'CPUPBox
        '
        resources.ApplyResources(Me.CPUPBox, "CPUPBox")
        Me.CPUPBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CPUPBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPUPBox.Name = "CPUPBox"
        Me.ToolTipCP.SetToolTip(Me.CPUPBox, resources.GetString("CPUPBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.CPUPBox, resources.GetString("CPUPBox.ToolTip1"))
        Me.CPUPBox.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Name = "Label7"
        '
        'CPMIDBox
        '
        resources.ApplyResources(Me.CPMIDBox, "CPMIDBox")
        Me.CPMIDBox.BackColor = System.Drawing.Color.Transparent
        Me.CPMIDBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPMIDBox.Name = "CPMIDBox"
        Me.ToolTipCP.SetToolTip(Me.CPMIDBox, resources.GetString("CPMIDBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.CPMIDBox, resources.GetString("CPMIDBox.ToolTip1"))
        Me.CPMIDBox.UseVisualStyleBackColor = False
        '
        'CPBox
        '
        Me.CPBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CPBox, "CPBox")
        Me.CPBox.FormattingEnabled = True
        Me.CPBox.Items.AddRange(New Object() {resources.GetString("CPBox.Items"), resources.GetString("CPBox.Items1"), resources.GetString("CPBox.Items2"), resources.GetString("CPBox.Items3"), resources.GetString("CPBox.Items4"), resources.GetString("CPBox.Items5"), resources.GetString("CPBox.Items6"), resources.GetString("CPBox.Items7")})
        Me.CPBox.Name = "CPBox"
        Me.ToolTip1.SetToolTip(Me.CPBox, resources.GetString("CPBox.ToolTip"))
        '
        'PowerGroupBox
        '
        Me.PowerGroupBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PowerGroupBox.Controls.Add(Me.PORBox)
        Me.PowerGroupBox.Controls.Add(Me.PDOUTBox)
        Me.PowerGroupBox.Controls.Add(Me.PDVCOBox)
        Me.PowerGroupBox.Controls.Add(Me.PDPLLBox)
        Me.PowerGroupBox.Controls.Add(Me.PDALLBox)
        resources.ApplyResources(Me.PowerGroupBox, "PowerGroupBox")
        Me.PowerGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.PowerGroupBox.Name = "PowerGroupBox"
        Me.PowerGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PowerGroupBox, resources.GetString("PowerGroupBox.ToolTip"))
        Me.ToolTipCP.SetToolTip(Me.PowerGroupBox, resources.GetString("PowerGroupBox.ToolTip1"))
        '
        'PORBox
        '
        resources.ApplyResources(Me.PORBox, "PORBox")
        Me.PORBox.BackColor = System.Drawing.Color.Transparent
        Me.PORBox.ForeColor = System.Drawing.Color.Red
        Me.PORBox.Name = "PORBox"
        Me.ToolTip1.SetToolTip(Me.PORBox, resources.GetString("PORBox.ToolTip"))
        Me.PORBox.UseVisualStyleBackColor = False
        '
        'PDOUTBox
        '
        resources.ApplyResources(Me.PDOUTBox, "PDOUTBox")
        Me.PDOUTBox.BackColor = System.Drawing.Color.Transparent
        Me.PDOUTBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PDOUTBox.Name = "PDOUTBox"
        Me.ToolTipCP.SetToolTip(Me.PDOUTBox, resources.GetString("PDOUTBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.PDOUTBox, resources.GetString("PDOUTBox.ToolTip1"))
        Me.PDOUTBox.UseVisualStyleBackColor = False
        '
        'PDVCOBox
        '
        resources.ApplyResources(Me.PDVCOBox, "PDVCOBox")
        Me.PDVCOBox.BackColor = System.Drawing.Color.Transparent
        Me.PDVCOBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PDVCOBox.Name = "PDVCOBox"
        Me.ToolTipCP.SetToolTip(Me.PDVCOBox, resources.GetString("PDVCOBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.PDVCOBox, resources.GetString("PDVCOBox.ToolTip1"))
        Me.PDVCOBox.UseVisualStyleBackColor = False
        '
        'PDPLLBox
        '
        resources.ApplyResources(Me.PDPLLBox, "PDPLLBox")
        Me.PDPLLBox.BackColor = System.Drawing.Color.Transparent
        Me.PDPLLBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PDPLLBox.Name = "PDPLLBox"
        Me.ToolTipCP.SetToolTip(Me.PDPLLBox, resources.GetString("PDPLLBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.PDPLLBox, resources.GetString("PDPLLBox.ToolTip1"))
        Me.PDPLLBox.UseVisualStyleBackColor = False
        '
        'PDALLBox
        '
        resources.ApplyResources(Me.PDALLBox, "PDALLBox")
        Me.PDALLBox.BackColor = System.Drawing.Color.Transparent
        Me.PDALLBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PDALLBox.Name = "PDALLBox"
        Me.ToolTipCP.SetToolTip(Me.PDALLBox, resources.GetString("PDALLBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.PDALLBox, resources.GetString("PDALLBox.ToolTip1"))
        Me.PDALLBox.UseVisualStyleBackColor = False
        '
        'RTextBox
        '
        resources.ApplyResources(Me.RTextBox, "RTextBox")
        Me.RTextBox.Name = "RTextBox"
        Me.ToolTip1.SetToolTip(Me.RTextBox, resources.GetString("RTextBox.ToolTip"))
        '
        'NTextBox
        '
        resources.ApplyResources(Me.NTextBox, "NTextBox")
        Me.NTextBox.Name = "NTextBox"
        Me.ToolTip1.SetToolTip(Me.NTextBox, resources.GetString("NTextBox.ToolTip"))
        '
        'VCOTextBox
        '
        Me.VCOTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.VCOTextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.VCOTextBox, "VCOTextBox")
        Me.VCOTextBox.Name = "VCOTextBox"
        Me.VCOTextBox.ReadOnly = True
        Me.VCOTextBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.VCOTextBox, resources.GetString("VCOTextBox.ToolTip"))
        '
        'RefTextBox
        '
        resources.ApplyResources(Me.RefTextBox, "RefTextBox")
        Me.RefTextBox.Name = "RefTextBox"
        Me.ToolTip1.SetToolTip(Me.RefTextBox, resources.GetString("RefTextBox.ToolTip"))
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox14.Controls.Add(Me.ALCULOKBox)
        Me.GroupBox14.Controls.Add(Me.ALCENBox)
        Me.GroupBox14.Controls.Add(Me.ALCMONBox)
        Me.GroupBox14.Controls.Add(Me.ALCABSBox)
        resources.ApplyResources(Me.GroupBox14, "GroupBox14")
        Me.GroupBox14.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox14, resources.GetString("GroupBox14.ToolTip"))
        '
        'ALCULOKBox
        '
        resources.ApplyResources(Me.ALCULOKBox, "ALCULOKBox")
        Me.ALCULOKBox.BackColor = System.Drawing.Color.Transparent
        Me.ALCULOKBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ALCULOKBox.Name = "ALCULOKBox"
        Me.ToolTip1.SetToolTip(Me.ALCULOKBox, resources.GetString("ALCULOKBox.ToolTip"))
        Me.ALCULOKBox.UseVisualStyleBackColor = False
        '
        'ALCENBox
        '
        resources.ApplyResources(Me.ALCENBox, "ALCENBox")
        Me.ALCENBox.BackColor = System.Drawing.Color.Transparent
        Me.ALCENBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ALCENBox.Name = "ALCENBox"
        Me.ToolTip1.SetToolTip(Me.ALCENBox, resources.GetString("ALCENBox.ToolTip"))
        Me.ALCENBox.UseVisualStyleBackColor = False
        '
        'ALCMONBox
        '
        resources.ApplyResources(Me.ALCMONBox, "ALCMONBox")
        Me.ALCMONBox.BackColor = System.Drawing.Color.Transparent
        Me.ALCMONBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ALCMONBox.Name = "ALCMONBox"
        Me.ToolTip1.SetToolTip(Me.ALCMONBox, resources.GetString("ALCMONBox.ToolTip"))
        Me.ALCMONBox.UseVisualStyleBackColor = False
        '
        'ALCABSBox
        '
        resources.ApplyResources(Me.ALCABSBox, "ALCABSBox")
        Me.ALCABSBox.BackColor = System.Drawing.Color.Transparent
        Me.ALCABSBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ALCABSBox.Name = "ALCABSBox"
        Me.ToolTip1.SetToolTip(Me.ALCABSBox, resources.GetString("ALCABSBox.ToolTip"))
        Me.ALCABSBox.UseVisualStyleBackColor = False
        '
        'PFDGroupBox
        '
        Me.PFDGroupBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PFDGroupBox.Controls.Add(Me.CPRSTBox)
        Me.PFDGroupBox.Controls.Add(Me.CPWIDEBox)
        resources.ApplyResources(Me.PFDGroupBox, "PFDGroupBox")
        Me.PFDGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.PFDGroupBox.Name = "PFDGroupBox"
        Me.PFDGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PFDGroupBox, resources.GetString("PFDGroupBox.ToolTip"))
        '
        'CPRSTBox
        '
        resources.ApplyResources(Me.CPRSTBox, "CPRSTBox")
        Me.CPRSTBox.BackColor = System.Drawing.Color.Transparent
        Me.CPRSTBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPRSTBox.Name = "CPRSTBox"
        Me.ToolTipCP.SetToolTip(Me.CPRSTBox, resources.GetString("CPRSTBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.CPRSTBox, resources.GetString("CPRSTBox.ToolTip1"))
        Me.CPRSTBox.UseVisualStyleBackColor = False
        '
        'CPWIDEBox
        '
        resources.ApplyResources(Me.CPWIDEBox, "CPWIDEBox")
        Me.CPWIDEBox.BackColor = System.Drawing.Color.Transparent
        Me.CPWIDEBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPWIDEBox.Name = "CPWIDEBox"
        Me.ToolTip1.SetToolTip(Me.CPWIDEBox, resources.GetString("CPWIDEBox.ToolTip"))
        Me.CPWIDEBox.UseVisualStyleBackColor = False
        '
        'RefGroupBox
        '
        Me.RefGroupBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RefGroupBox.Controls.Add(Me.PDREFPKBox)
        Me.RefGroupBox.Controls.Add(Me.FILTBox)
        Me.RefGroupBox.Controls.Add(Me.BSTBox)
        resources.ApplyResources(Me.RefGroupBox, "RefGroupBox")
        Me.RefGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.RefGroupBox.Name = "RefGroupBox"
        Me.RefGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.RefGroupBox, resources.GetString("RefGroupBox.ToolTip"))
        '
        'PDREFPKBox
        '
        resources.ApplyResources(Me.PDREFPKBox, "PDREFPKBox")
        Me.PDREFPKBox.BackColor = System.Drawing.Color.Transparent
        Me.PDREFPKBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PDREFPKBox.Name = "PDREFPKBox"
        Me.ToolTip1.SetToolTip(Me.PDREFPKBox, resources.GetString("PDREFPKBox.ToolTip"))
        Me.PDREFPKBox.UseVisualStyleBackColor = False
        '
        'FILTBox
        '
        resources.ApplyResources(Me.FILTBox, "FILTBox")
        Me.FILTBox.BackColor = System.Drawing.Color.Transparent
        Me.FILTBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FILTBox.Name = "FILTBox"
        Me.ToolTip1.SetToolTip(Me.FILTBox, resources.GetString("FILTBox.ToolTip"))
        Me.FILTBox.UseVisualStyleBackColor = False
        '
        'BSTBox
        '
        resources.ApplyResources(Me.BSTBox, "BSTBox")
        Me.BSTBox.BackColor = System.Drawing.Color.Transparent
        Me.BSTBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BSTBox.Name = "BSTBox"
        Me.ToolTip1.SetToolTip(Me.BSTBox, resources.GetString("BSTBox.ToolTip"))
        Me.BSTBox.UseVisualStyleBackColor = False
        '
        'StatusGroupBox
        '
        Me.StatusGroupBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusGroupBox.Controls.Add(Me.stat3Box)
        Me.StatusGroupBox.Controls.Add(Me.stat1Box)
        Me.StatusGroupBox.Controls.Add(Me.x6Box)
        Me.StatusGroupBox.Controls.Add(Me.stat2Box)
        Me.StatusGroupBox.Controls.Add(Me.stat6Box)
        Me.StatusGroupBox.Controls.Add(Me.stat4Box)
        Me.StatusGroupBox.Controls.Add(Me.x3Box)
        Me.StatusGroupBox.Controls.Add(Me.x4Box)
        Me.StatusGroupBox.Controls.Add(Me.stat5Box)
        Me.StatusGroupBox.Controls.Add(Me.x0Box)
        Me.StatusGroupBox.Controls.Add(Me.x1Box)
        Me.StatusGroupBox.Controls.Add(Me.stat0Box)
        Me.StatusGroupBox.Controls.Add(Me.x2Box)
        Me.StatusGroupBox.Controls.Add(Me.x5Box)
        Me.StatusGroupBox.Controls.Add(Me.x7Box)
        resources.ApplyResources(Me.StatusGroupBox, "StatusGroupBox")
        Me.StatusGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.StatusGroupBox.Name = "StatusGroupBox"
        Me.StatusGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.StatusGroupBox, resources.GetString("StatusGroupBox.ToolTip"))
        '
        'stat3Box
        '
        Me.stat3Box.AutoCheck = False
        resources.ApplyResources(Me.stat3Box, "stat3Box")
        Me.stat3Box.BackColor = System.Drawing.Color.Transparent
        Me.stat3Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stat3Box.Name = "stat3Box"
        Me.stat3Box.TabStop = False
        Me.ToolTip1.SetToolTip(Me.stat3Box, resources.GetString("stat3Box.ToolTip"))
        Me.stat3Box.UseVisualStyleBackColor = False
        '
        'stat1Box
        '
        Me.stat1Box.AutoCheck = False
        resources.ApplyResources(Me.stat1Box, "stat1Box")
        Me.stat1Box.BackColor = System.Drawing.Color.Transparent
        Me.stat1Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stat1Box.Name = "stat1Box"
        Me.stat1Box.TabStop = False
        Me.ToolTip1.SetToolTip(Me.stat1Box, resources.GetString("stat1Box.ToolTip"))
        Me.stat1Box.UseVisualStyleBackColor = False
        '
        'x6Box
        '
        resources.ApplyResources(Me.x6Box, "x6Box")
        Me.x6Box.BackColor = System.Drawing.Color.Transparent
        Me.x6Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x6Box.Name = "x6Box"
        Me.ToolTip1.SetToolTip(Me.x6Box, resources.GetString("x6Box.ToolTip"))
        Me.x6Box.UseVisualStyleBackColor = False
        '
        'stat2Box
        '
        Me.stat2Box.AutoCheck = False
        resources.ApplyResources(Me.stat2Box, "stat2Box")
        Me.stat2Box.BackColor = System.Drawing.Color.Transparent
        Me.stat2Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stat2Box.Name = "stat2Box"
        Me.stat2Box.TabStop = False
        Me.ToolTip1.SetToolTip(Me.stat2Box, resources.GetString("stat2Box.ToolTip"))
        Me.stat2Box.UseVisualStyleBackColor = False
        '
        'stat6Box
        '
        Me.stat6Box.AutoCheck = False
        resources.ApplyResources(Me.stat6Box, "stat6Box")
        Me.stat6Box.BackColor = System.Drawing.Color.Transparent
        Me.stat6Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stat6Box.Name = "stat6Box"
        Me.stat6Box.TabStop = False
        Me.ToolTip1.SetToolTip(Me.stat6Box, resources.GetString("stat6Box.ToolTip"))
        Me.stat6Box.UseVisualStyleBackColor = False
        '
        'stat4Box
        '
        Me.stat4Box.AutoCheck = False
        resources.ApplyResources(Me.stat4Box, "stat4Box")
        Me.stat4Box.BackColor = System.Drawing.Color.Transparent
        Me.stat4Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stat4Box.Name = "stat4Box"
        Me.stat4Box.TabStop = False
        Me.ToolTip1.SetToolTip(Me.stat4Box, resources.GetString("stat4Box.ToolTip"))
        Me.stat4Box.UseVisualStyleBackColor = False
        '
        'x3Box
        '
        resources.ApplyResources(Me.x3Box, "x3Box")
        Me.x3Box.BackColor = System.Drawing.Color.Transparent
        Me.x3Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x3Box.Name = "x3Box"
        Me.ToolTip1.SetToolTip(Me.x3Box, resources.GetString("x3Box.ToolTip"))
        Me.x3Box.UseVisualStyleBackColor = False
        '
        'x4Box
        '
        resources.ApplyResources(Me.x4Box, "x4Box")
        Me.x4Box.BackColor = System.Drawing.Color.Transparent
        Me.x4Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x4Box.Name = "x4Box"
        Me.ToolTip1.SetToolTip(Me.x4Box, resources.GetString("x4Box.ToolTip"))
        Me.x4Box.UseVisualStyleBackColor = False
        '
        'stat5Box
        '
        Me.stat5Box.AutoCheck = False
        resources.ApplyResources(Me.stat5Box, "stat5Box")
        Me.stat5Box.BackColor = System.Drawing.Color.Transparent
        Me.stat5Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stat5Box.Name = "stat5Box"
        Me.stat5Box.TabStop = False
        Me.ToolTip1.SetToolTip(Me.stat5Box, resources.GetString("stat5Box.ToolTip"))
        Me.stat5Box.UseVisualStyleBackColor = False
        '
        'x0Box
        '
        resources.ApplyResources(Me.x0Box, "x0Box")
        Me.x0Box.BackColor = System.Drawing.Color.Transparent
        Me.x0Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x0Box.Name = "x0Box"
        Me.ToolTip1.SetToolTip(Me.x0Box, resources.GetString("x0Box.ToolTip"))
        Me.x0Box.UseVisualStyleBackColor = False
        '
        'x1Box
        '
        resources.ApplyResources(Me.x1Box, "x1Box")
        Me.x1Box.BackColor = System.Drawing.Color.Transparent
        Me.x1Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x1Box.Name = "x1Box"
        Me.ToolTip1.SetToolTip(Me.x1Box, resources.GetString("x1Box.ToolTip"))
        Me.x1Box.UseVisualStyleBackColor = False
        '
        'stat0Box
        '
        Me.stat0Box.AutoCheck = False
        resources.ApplyResources(Me.stat0Box, "stat0Box")
        Me.stat0Box.BackColor = System.Drawing.Color.Transparent
        Me.stat0Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stat0Box.Name = "stat0Box"
        Me.stat0Box.TabStop = False
        Me.ToolTip1.SetToolTip(Me.stat0Box, resources.GetString("stat0Box.ToolTip"))
        Me.stat0Box.UseVisualStyleBackColor = False
        '
        'x2Box
        '
        resources.ApplyResources(Me.x2Box, "x2Box")
        Me.x2Box.BackColor = System.Drawing.Color.Transparent
        Me.x2Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x2Box.Name = "x2Box"
        Me.ToolTip1.SetToolTip(Me.x2Box, resources.GetString("x2Box.ToolTip"))
        Me.x2Box.UseVisualStyleBackColor = False
        '
        'x5Box
        '
        resources.ApplyResources(Me.x5Box, "x5Box")
        Me.x5Box.BackColor = System.Drawing.Color.Transparent
        Me.x5Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x5Box.Name = "x5Box"
        Me.ToolTip1.SetToolTip(Me.x5Box, resources.GetString("x5Box.ToolTip"))
        Me.x5Box.UseVisualStyleBackColor = False
        '
        'x7Box
        '
        resources.ApplyResources(Me.x7Box, "x7Box")
        Me.x7Box.BackColor = System.Drawing.Color.Transparent
        Me.x7Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x7Box.Name = "x7Box"
        Me.x7Box.TabStop = False
        Me.ToolTip1.SetToolTip(Me.x7Box, resources.GetString("x7Box.ToolTip"))
        Me.x7Box.UseVisualStyleBackColor = False
        '
        'ShapeContainer2
        '
        resources.ApplyResources(Me.ShapeContainer2, "ShapeContainer2")
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.NoRAOLineShape, Me.RAOLineShape})
    End Sub

End Class
