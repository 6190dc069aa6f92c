Partial Class Form51
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form51))
        Me.GroupBox8.Controls.Add(Me.TBR20)
        Me.GroupBox8.Controls.Add(Me.TextBox116)
        Me.GroupBox8.Controls.Add(Me.GroupBox9)
        Me.GroupBox8.Controls.Add(Me.TextBox117)
        Me.GroupBox8.Controls.Add(Me.Wr2CButton)
        Me.GroupBox8.Controls.Add(Me.Wr2BButton)
        Me.GroupBox8.Controls.Add(Me.Wr25Button)
        Me.GroupBox8.Controls.Add(Me.TextBox25)
        Me.GroupBox8.Controls.Add(Me.TextBox21)
        Me.GroupBox8.Controls.Add(Me.Rd2CButton)
        Me.GroupBox8.Controls.Add(Me.TextBox17)
        Me.GroupBox8.Controls.Add(Me.Rd2BButton)
        Me.GroupBox8.Controls.Add(Me.TextBox12)
        Me.GroupBox8.Controls.Add(Me.Rd2AButton)
        Me.GroupBox8.Controls.Add(Me.TextBox10)
        Me.GroupBox8.Controls.Add(Me.Rd29Button)
        Me.GroupBox8.Controls.Add(Me.TextBox8)
        Me.GroupBox8.Controls.Add(Me.TBR2C)
        Me.GroupBox8.Controls.Add(Me.Rd28Button)
        Me.GroupBox8.Controls.Add(Me.TBR2B)
        Me.GroupBox8.Controls.Add(Me.TextBox4)
        Me.GroupBox8.Controls.Add(Me.TBR2A)
        Me.GroupBox8.Controls.Add(Me.Rd27Button)
        Me.GroupBox8.Controls.Add(Me.TBR29)
        Me.GroupBox8.Controls.Add(Me.TextBox130)
        Me.GroupBox8.Controls.Add(Me.TBR28)
        Me.GroupBox8.Controls.Add(Me.Rd26Button)
        Me.GroupBox8.Controls.Add(Me.TBR27)
        Me.GroupBox8.Controls.Add(Me.Rd25Button)
        Me.GroupBox8.Controls.Add(Me.TBR26)
        Me.GroupBox8.Controls.Add(Me.TBR25)
        Me.GroupBox8.Controls.Add(Me.Wr24Button)
        Me.GroupBox8.Controls.Add(Me.TextBox132)
        Me.GroupBox8.Controls.Add(Me.Rd24Button)
        Me.GroupBox8.Controls.Add(Me.TBR24)
        Me.GroupBox8.Controls.Add(Me.Wr23Button)
        Me.GroupBox8.Controls.Add(Me.TextBox134)
        Me.GroupBox8.Controls.Add(Me.Rd23Button)
        Me.GroupBox8.Controls.Add(Me.TBR23)
        Me.GroupBox8.Controls.Add(Me.Wr22Button)
        Me.GroupBox8.Controls.Add(Me.TextBox136)
        Me.GroupBox8.Controls.Add(Me.Rd22Button)
        Me.GroupBox8.Controls.Add(Me.TBR22)
        Me.GroupBox8.Controls.Add(Me.Wr21Button)
        Me.GroupBox8.Controls.Add(Me.TextBox138)
        Me.GroupBox8.Controls.Add(Me.Rd21Button)
        Me.GroupBox8.Controls.Add(Me.TBR21)
        Me.GroupBox8.Controls.Add(Me.TextBox140)
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'Wr20Button
        '
        resources.ApplyResources(Me.Wr20Button, "Wr20Button")
        Me.Wr20Button.Name = "Wr20Button"
        Me.Wr20Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr20Button, resources.GetString("Wr20Button.ToolTip"))
        Me.Wr20Button.UseVisualStyleBackColor = True
        '
        'Rd20Button
        '
        resources.ApplyResources(Me.Rd20Button, "Rd20Button")
        Me.Rd20Button.Name = "Rd20Button"
        Me.Rd20Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd20Button, resources.GetString("Rd20Button.ToolTip"))
        Me.Rd20Button.UseVisualStyleBackColor = True
        '
        'TBR20
        '
        resources.ApplyResources(Me.TBR20, "TBR20")
        Me.TBR20.Name = "TBR20"
        Me.ToolTip1.SetToolTip(Me.TBR20, resources.GetString("TBR20.ToolTip"))
        '
        'TextBox116
        '
        Me.TextBox116.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox116, "TextBox116")
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.ReadOnly = True
        Me.TextBox116.TabStop = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.HiddenDecButton)
        Me.GroupBox9.Controls.Add(Me.HiddenHexButton)
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        '
        'HiddenDecButton
        '
        resources.ApplyResources(Me.HiddenDecButton, "HiddenDecButton")
        Me.HiddenDecButton.Name = "HiddenDecButton"
        Me.HiddenDecButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.HiddenDecButton, resources.GetString("HiddenDecButton.ToolTip"))
        Me.HiddenDecButton.UseVisualStyleBackColor = True
        '
        'HiddenHexButton
        '
        resources.ApplyResources(Me.HiddenHexButton, "HiddenHexButton")
        Me.HiddenHexButton.Checked = True
        Me.HiddenHexButton.Name = "HiddenHexButton"
        Me.HiddenHexButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.HiddenHexButton, resources.GetString("HiddenHexButton.ToolTip"))
        Me.HiddenHexButton.UseVisualStyleBackColor = True
        '
        'TextBox117
        '
        Me.TextBox117.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox117, "TextBox117")
        Me.TextBox117.Name = "TextBox117"
        Me.TextBox117.ReadOnly = True
        Me.TextBox117.TabStop = False
        '
        'Wr2CButton
        '
        resources.ApplyResources(Me.Wr2CButton, "Wr2CButton")
        Me.Wr2CButton.Name = "Wr2CButton"
        Me.Wr2CButton.TabStop = False
        Me.Wr2CButton.UseVisualStyleBackColor = True
        '
        'Wr2BButton
        '
        resources.ApplyResources(Me.Wr2BButton, "Wr2BButton")
        Me.Wr2BButton.Name = "Wr2BButton"
        Me.Wr2BButton.TabStop = False
        Me.Wr2BButton.UseVisualStyleBackColor = True
        '
        'Wr25Button
        '
        resources.ApplyResources(Me.Wr25Button, "Wr25Button")
        Me.Wr25Button.Name = "Wr25Button"
        Me.Wr25Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr25Button, resources.GetString("Wr25Button.ToolTip"))
        Me.Wr25Button.UseVisualStyleBackColor = True
        '
        'TextBox25
        '
        Me.TextBox25.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox25, "TextBox25")
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.TabStop = False
        '
        'TextBox21
        '
        Me.TextBox21.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox21, "TextBox21")
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.ReadOnly = True
        Me.TextBox21.TabStop = False
        '
        'Rd2CButton
        '
        resources.ApplyResources(Me.Rd2CButton, "Rd2CButton")
        Me.Rd2CButton.Name = "Rd2CButton"
        Me.Rd2CButton.TabStop = False
        Me.Rd2CButton.UseVisualStyleBackColor = True
        '
        'TextBox17
        '
        Me.TextBox17.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox17, "TextBox17")
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.TabStop = False
        '
        'Rd2BButton
        '
        resources.ApplyResources(Me.Rd2BButton, "Rd2BButton")
        Me.Rd2BButton.Name = "Rd2BButton"
        Me.Rd2BButton.TabStop = False
        Me.Rd2BButton.UseVisualStyleBackColor = True
        '
        'TextBox12
        '
        Me.TextBox12.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox12, "TextBox12")
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.TabStop = False
        '
        'Rd2AButton
        '
        resources.ApplyResources(Me.Rd2AButton, "Rd2AButton")
        Me.Rd2AButton.Name = "Rd2AButton"
        Me.Rd2AButton.TabStop = False
        Me.Rd2AButton.UseVisualStyleBackColor = True
        '
        'TextBox10
        '
        Me.TextBox10.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox10, "TextBox10")
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.TabStop = False
        '
        'Rd29Button
        '
        resources.ApplyResources(Me.Rd29Button, "Rd29Button")
        Me.Rd29Button.Name = "Rd29Button"
        Me.Rd29Button.TabStop = False
        Me.Rd29Button.UseVisualStyleBackColor = True
        '
        'TextBox8
        '
        Me.TextBox8.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox8, "TextBox8")
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.TabStop = False
        '
        'TBR2C
        '
        resources.ApplyResources(Me.TBR2C, "TBR2C")
        Me.TBR2C.Name = "TBR2C"
        '
        'Rd28Button
        '
        resources.ApplyResources(Me.Rd28Button, "Rd28Button")
        Me.Rd28Button.Name = "Rd28Button"
        Me.Rd28Button.TabStop = False
        Me.Rd28Button.UseVisualStyleBackColor = True
        '
        'TBR2B
        '
        resources.ApplyResources(Me.TBR2B, "TBR2B")
        Me.TBR2B.Name = "TBR2B"
        '
        'TextBox4
        '
        Me.TextBox4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox4, "TextBox4")
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.TabStop = False
        '
        'TBR2A
        '
        resources.ApplyResources(Me.TBR2A, "TBR2A")
        Me.TBR2A.Name = "TBR2A"
        '
        'Rd27Button
        '
        resources.ApplyResources(Me.Rd27Button, "Rd27Button")
        Me.Rd27Button.Name = "Rd27Button"
        Me.Rd27Button.TabStop = False
        Me.Rd27Button.UseVisualStyleBackColor = True
        '
        'TBR29
        '
        resources.ApplyResources(Me.TBR29, "TBR29")
        Me.TBR29.Name = "TBR29"
        '
        'TextBox130
        '
        Me.TextBox130.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox130, "TextBox130")
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.ReadOnly = True
        Me.TextBox130.TabStop = False
        '
        'TBR28
        '
        resources.ApplyResources(Me.TBR28, "TBR28")
        Me.TBR28.Name = "TBR28"
        '
        'Rd26Button
        '
        resources.ApplyResources(Me.Rd26Button, "Rd26Button")
        Me.Rd26Button.Name = "Rd26Button"
        Me.Rd26Button.TabStop = False
        Me.Rd26Button.UseVisualStyleBackColor = True
        '
        'TBR27
        '
        resources.ApplyResources(Me.TBR27, "TBR27")
        Me.TBR27.Name = "TBR27"
        '
        'Rd25Button
        '
        resources.ApplyResources(Me.Rd25Button, "Rd25Button")
        Me.Rd25Button.Name = "Rd25Button"
        Me.Rd25Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd25Button, resources.GetString("Rd25Button.ToolTip"))
        Me.Rd25Button.UseVisualStyleBackColor = True
        '
        'TBR26
        '
        resources.ApplyResources(Me.TBR26, "TBR26")
        Me.TBR26.Name = "TBR26"
        '
        'TBR25
        '
        resources.ApplyResources(Me.TBR25, "TBR25")
        Me.TBR25.Name = "TBR25"
        Me.ToolTip1.SetToolTip(Me.TBR25, resources.GetString("TBR25.ToolTip"))
        '
        'Wr24Button
        '
        resources.ApplyResources(Me.Wr24Button, "Wr24Button")
        Me.Wr24Button.Name = "Wr24Button"
        Me.Wr24Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr24Button, resources.GetString("Wr24Button.ToolTip"))
        Me.Wr24Button.UseVisualStyleBackColor = True
        '
        'TextBox132
        '
        Me.TextBox132.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox132, "TextBox132")
        Me.TextBox132.Name = "TextBox132"
        Me.TextBox132.ReadOnly = True
        Me.TextBox132.TabStop = False
        '
        'Rd24Button
        '
        resources.ApplyResources(Me.Rd24Button, "Rd24Button")
        Me.Rd24Button.Name = "Rd24Button"
        Me.Rd24Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd24Button, resources.GetString("Rd24Button.ToolTip"))
        Me.Rd24Button.UseVisualStyleBackColor = True
        '
        'TBR24
        '
        resources.ApplyResources(Me.TBR24, "TBR24")
        Me.TBR24.Name = "TBR24"
        Me.ToolTip1.SetToolTip(Me.TBR24, resources.GetString("TBR24.ToolTip"))
        '
        'Wr23Button
        '
        resources.ApplyResources(Me.Wr23Button, "Wr23Button")
        Me.Wr23Button.Name = "Wr23Button"
        Me.Wr23Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr23Button, resources.GetString("Wr23Button.ToolTip"))
        Me.Wr23Button.UseVisualStyleBackColor = True
        '
        'TextBox134
        '
        Me.TextBox134.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox134, "TextBox134")
        Me.TextBox134.Name = "TextBox134"
        Me.TextBox134.ReadOnly = True
        Me.TextBox134.TabStop = False
        '
        'Rd23Button
        '
        resources.ApplyResources(Me.Rd23Button, "Rd23Button")
        Me.Rd23Button.Name = "Rd23Button"
        Me.Rd23Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd23Button, resources.GetString("Rd23Button.ToolTip"))
        Me.Rd23Button.UseVisualStyleBackColor = True
        '
        'TBR23
        '
        resources.ApplyResources(Me.TBR23, "TBR23")
        Me.TBR23.Name = "TBR23"
        Me.ToolTip1.SetToolTip(Me.TBR23, resources.GetString("TBR23.ToolTip"))
        '
        'Wr22Button
        '
        resources.ApplyResources(Me.Wr22Button, "Wr22Button")
        Me.Wr22Button.Name = "Wr22Button"
        Me.Wr22Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr22Button, resources.GetString("Wr22Button.ToolTip"))
        Me.Wr22Button.UseVisualStyleBackColor = True
        '
        'TextBox136
        '
        Me.TextBox136.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox136, "TextBox136")
        Me.TextBox136.Name = "TextBox136"
        Me.TextBox136.ReadOnly = True
        Me.TextBox136.TabStop = False
        '
        'Rd22Button
        '
        resources.ApplyResources(Me.Rd22Button, "Rd22Button")
        Me.Rd22Button.Name = "Rd22Button"
        Me.Rd22Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd22Button, resources.GetString("Rd22Button.ToolTip"))
        Me.Rd22Button.UseVisualStyleBackColor = True
        '
        'TBR22
        '
        resources.ApplyResources(Me.TBR22, "TBR22")
        Me.TBR22.Name = "TBR22"
        Me.ToolTip1.SetToolTip(Me.TBR22, resources.GetString("TBR22.ToolTip"))
        '
        'Wr21Button
        '
        resources.ApplyResources(Me.Wr21Button, "Wr21Button")
        Me.Wr21Button.Name = "Wr21Button"
        Me.Wr21Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr21Button, resources.GetString("Wr21Button.ToolTip"))
        Me.Wr21Button.UseVisualStyleBackColor = True
        '
        'TextBox138
        '
        Me.TextBox138.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox138, "TextBox138")
        Me.TextBox138.Name = "TextBox138"
        Me.TextBox138.ReadOnly = True
        Me.TextBox138.TabStop = False
        '
        'Rd21Button
        '
        resources.ApplyResources(Me.Rd21Button, "Rd21Button")
        Me.Rd21Button.Name = "Rd21Button"
        Me.Rd21Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd21Button, resources.GetString("Rd21Button.ToolTip"))
        Me.Rd21Button.UseVisualStyleBackColor = True
        '
        'TBR21
        '
        resources.ApplyResources(Me.TBR21, "TBR21")
        Me.TBR21.Name = "TBR21"
        Me.ToolTip1.SetToolTip(Me.TBR21, resources.GetString("TBR21.ToolTip"))
        '
        'TextBox140
        '
        Me.TextBox140.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox140, "TextBox140")
        Me.TextBox140.Name = "TextBox140"
        Me.TextBox140.ReadOnly = True
        Me.TextBox140.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripPartLabel, Me.ToolStripCommLabel, Me.ToolStrip590DropDown, Me.ToolStripStatusText})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.ShowItemToolTips = True
        Me.StatusStrip1.SizingGrip = False
        '
        'ToolStripPartLabel
        '
        Me.ToolStripPartLabel.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripPartLabel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripPartLabel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripPart511, Me.ToolStripPart51})
        Me.ToolStripPartLabel.Name = "ToolStripPartLabel"
        resources.ApplyResources(Me.ToolStripPartLabel, "ToolStripPartLabel")
        '
        'ToolStripPart511
        '
        resources.ApplyResources(Me.ToolStripPart511, "ToolStripPart511")
        Me.ToolStripPart511.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripPart511.Name = "ToolStripPart511"
        '
        'ToolStripPart51
        '
        resources.ApplyResources(Me.ToolStripPart51, "ToolStripPart51")
        Me.ToolStripPart51.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripPart51.Name = "ToolStripPart51"
        '
        'ToolStripCommLabel
        '
        Me.ToolStripCommLabel.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripCommLabel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripCommLabel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.ToolStripCommLabel, "ToolStripCommLabel")
        Me.ToolStripCommLabel.Name = "ToolStripCommLabel"
        '
        'ToolStrip590DropDown
        '
        Me.ToolStrip590DropDown.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip590DropDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStrip590DropDown.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DC590MenuItem0, Me.DC590MenuItem1, Me.DC590MenuItem2, Me.DC590MenuItem3})
        resources.ApplyResources(Me.ToolStrip590DropDown, "ToolStrip590DropDown")
        Me.ToolStrip590DropDown.Name = "ToolStrip590DropDown"
        '
        'DC590MenuItem0
        '
        Me.DC590MenuItem0.BackColor = System.Drawing.Color.Transparent
        Me.DC590MenuItem0.Name = "DC590MenuItem0"
        resources.ApplyResources(Me.DC590MenuItem0, "DC590MenuItem0")
        '
        'DC590MenuItem1
        '
        Me.DC590MenuItem1.BackColor = System.Drawing.Color.Transparent
        Me.DC590MenuItem1.Name = "DC590MenuItem1"
        resources.ApplyResources(Me.DC590MenuItem1, "DC590MenuItem1")
        '
        'DC590MenuItem2
        '
        Me.DC590MenuItem2.BackColor = System.Drawing.Color.Transparent
        Me.DC590MenuItem2.Name = "DC590MenuItem2"
        resources.ApplyResources(Me.DC590MenuItem2, "DC590MenuItem2")
        '
        'DC590MenuItem3
        '
        Me.DC590MenuItem3.BackColor = System.Drawing.Color.Transparent
        Me.DC590MenuItem3.Name = "DC590MenuItem3"
        resources.ApplyResources(Me.DC590MenuItem3, "DC590MenuItem3")
        '
        'ToolStripStatusText
        '
        Me.ToolStripStatusText.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusText.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusText.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.ToolStripStatusText, "ToolStripStatusText")
        Me.ToolStripStatusText.Name = "ToolStripStatusText"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.CommunicationToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.HelpToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveSettingsToolStripMenuItem, Me.LoadSettingsToolStripMenuItem, Me.ImportToolStripMenuItem, Me.ExportToolStripMenuItem, Me.ExportRegsMenuItem, Me.PrintOptionsMenuItem, Me.PrintPreviewToolStripMenuItem, Me.PrintFormToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        resources.ApplyResources(Me.FileToolStripMenuItem, "FileToolStripMenuItem")
        '
        'SaveSettingsToolStripMenuItem
        '
        resources.ApplyResources(Me.SaveSettingsToolStripMenuItem, "SaveSettingsToolStripMenuItem")
        Me.SaveSettingsToolStripMenuItem.Image = My.Resources.Resources.disk
        Me.SaveSettingsToolStripMenuItem.Name = "SaveSettingsToolStripMenuItem"
        '
        'LoadSettingsToolStripMenuItem
        '
        Me.LoadSettingsToolStripMenuItem.Image = My.Resources.Resources.folder
        Me.LoadSettingsToolStripMenuItem.Name = "LoadSettingsToolStripMenuItem"
        resources.ApplyResources(Me.LoadSettingsToolStripMenuItem, "LoadSettingsToolStripMenuItem")
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportRefNoiseToolStripMenuItem})
        Me.ImportToolStripMenuItem.Image = My.Resources.Resources.down
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        resources.ApplyResources(Me.ImportToolStripMenuItem, "ImportToolStripMenuItem")
        '
        'ImportRefNoiseToolStripMenuItem
        '
        Me.ImportRefNoiseToolStripMenuItem.Image = My.Resources.Resources.graph_trace
        Me.ImportRefNoiseToolStripMenuItem.Name = "ImportRefNoiseToolStripMenuItem"
        resources.ApplyResources(Me.ImportRefNoiseToolStripMenuItem, "ImportRefNoiseToolStripMenuItem")
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportRefNoiseToolStripMenuItem, Me.ExportTotalNoiseToolStripMenuItem})
        Me.ExportToolStripMenuItem.Image = My.Resources.Resources.up
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        resources.ApplyResources(Me.ExportToolStripMenuItem, "ExportToolStripMenuItem")
        '
        'ExportRefNoiseToolStripMenuItem
        '
        Me.ExportRefNoiseToolStripMenuItem.Image = My.Resources.Resources.graph_trace
        Me.ExportRefNoiseToolStripMenuItem.Name = "ExportRefNoiseToolStripMenuItem"
        resources.ApplyResources(Me.ExportRefNoiseToolStripMenuItem, "ExportRefNoiseToolStripMenuItem")
        '
        'ExportTotalNoiseToolStripMenuItem
        '
        Me.ExportTotalNoiseToolStripMenuItem.Image = My.Resources.Resources.graph_trace
        Me.ExportTotalNoiseToolStripMenuItem.Name = "ExportTotalNoiseToolStripMenuItem"
        resources.ApplyResources(Me.ExportTotalNoiseToolStripMenuItem, "ExportTotalNoiseToolStripMenuItem")
        '
        'ExportRegsMenuItem
        '
        resources.ApplyResources(Me.ExportRegsMenuItem, "ExportRegsMenuItem")
        Me.ExportRegsMenuItem.Image = My.Resources.Resources.wrtregs
        Me.ExportRegsMenuItem.Name = "ExportRegsMenuItem"
        '
        'PrintOptionsMenuItem
        '
        Me.PrintOptionsMenuItem.Image = My.Resources.Resources.shape_ungroup
        Me.PrintOptionsMenuItem.Name = "PrintOptionsMenuItem"
        resources.ApplyResources(Me.PrintOptionsMenuItem, "PrintOptionsMenuItem")
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Image = My.Resources.Resources.picture
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        resources.ApplyResources(Me.PrintPreviewToolStripMenuItem, "PrintPreviewToolStripMenuItem")
        '
        'PrintFormToolStripMenuItem
        '
        Me.PrintFormToolStripMenuItem.Image = My.Resources.Resources.printer
        Me.PrintFormToolStripMenuItem.Name = "PrintFormToolStripMenuItem"
        resources.ApplyResources(Me.PrintFormToolStripMenuItem, "PrintFormToolStripMenuItem")
        '
        'CommunicationToolStripMenuItem
        '
        Me.CommunicationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnableToolStripMenuItem, Me.DisableToolStripMenuItem})
        Me.CommunicationToolStripMenuItem.Name = "CommunicationToolStripMenuItem"
        resources.ApplyResources(Me.CommunicationToolStripMenuItem, "CommunicationToolStripMenuItem")
        '
        'EnableToolStripMenuItem
        '
        Me.EnableToolStripMenuItem.Checked = True
        Me.EnableToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EnableToolStripMenuItem.Name = "EnableToolStripMenuItem"
        resources.ApplyResources(Me.EnableToolStripMenuItem, "EnableToolStripMenuItem")
        '
        'DisableToolStripMenuItem
        '
        Me.DisableToolStripMenuItem.Name = "DisableToolStripMenuItem"
        resources.ApplyResources(Me.DisableToolStripMenuItem, "DisableToolStripMenuItem")
        '
        'OptionsToolStripMenuItem
        '
        resources.ApplyResources(Me.OptionsToolStripMenuItem, "OptionsToolStripMenuItem")
        Me.OptionsToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyLoopToSysMenuItem, Me.CopySysToLoopMenuItem, Me.CopyPlotMenuItem, Me.CopyTimePlotMenuItem, Me.AutoCALToolStripMenuItem, Me.AutoRSTFNToolStripMenuItem, Me.RecommendBWToolStripMenuItem, Me.EnableAlertsToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        '
        'CopyLoopToSysMenuItem
        '
        Me.CopyLoopToSysMenuItem.Image = My.Resources.Resources.arrow_large_left
        Me.CopyLoopToSysMenuItem.Name = "CopyLoopToSysMenuItem"
        resources.ApplyResources(Me.CopyLoopToSysMenuItem, "CopyLoopToSysMenuItem")
        '
        'CopySysToLoopMenuItem
        '
        resources.ApplyResources(Me.CopySysToLoopMenuItem, "CopySysToLoopMenuItem")
        Me.CopySysToLoopMenuItem.Image = My.Resources.Resources.arrow_large_right
        Me.CopySysToLoopMenuItem.Name = "CopySysToLoopMenuItem"
        '
        'CopyPlotMenuItem
        '
        Me.CopyPlotMenuItem.Image = My.Resources.Resources.camera
        Me.CopyPlotMenuItem.Name = "CopyPlotMenuItem"
        resources.ApplyResources(Me.CopyPlotMenuItem, "CopyPlotMenuItem")
        '
        'CopyTimePlotMenuItem
        '
        Me.CopyTimePlotMenuItem.Image = My.Resources.Resources.camera
        Me.CopyTimePlotMenuItem.Name = "CopyTimePlotMenuItem"
        resources.ApplyResources(Me.CopyTimePlotMenuItem, "CopyTimePlotMenuItem")
        '
        'AutoCALToolStripMenuItem
        '
        Me.AutoCALToolStripMenuItem.CheckOnClick = True
        Me.AutoCALToolStripMenuItem.Name = "AutoCALToolStripMenuItem"
        resources.ApplyResources(Me.AutoCALToolStripMenuItem, "AutoCALToolStripMenuItem")
        '
        'AutoRSTFNToolStripMenuItem
        '
        Me.AutoRSTFNToolStripMenuItem.CheckOnClick = True
        Me.AutoRSTFNToolStripMenuItem.Name = "AutoRSTFNToolStripMenuItem"
        resources.ApplyResources(Me.AutoRSTFNToolStripMenuItem, "AutoRSTFNToolStripMenuItem")
        '
        'RecommendBWToolStripMenuItem
        '
        Me.RecommendBWToolStripMenuItem.CheckOnClick = True
        Me.RecommendBWToolStripMenuItem.Name = "RecommendBWToolStripMenuItem"
        resources.ApplyResources(Me.RecommendBWToolStripMenuItem, "RecommendBWToolStripMenuItem")
        '
        'EnableAlertsToolStripMenuItem
        '
        Me.EnableAlertsToolStripMenuItem.CheckOnClick = True
        Me.EnableAlertsToolStripMenuItem.Name = "EnableAlertsToolStripMenuItem"
        resources.ApplyResources(Me.EnableAlertsToolStripMenuItem, "EnableAlertsToolStripMenuItem")
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TroubleshootMenuItem, Me.HelpMenuItem, Me.CALVERIOQSGMenuItem, Me.UpdateToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        resources.ApplyResources(Me.HelpToolStripMenuItem, "HelpToolStripMenuItem")
        '
        'TroubleshootMenuItem
        '
        Me.TroubleshootMenuItem.Image = My.Resources.Resources.wand
        Me.TroubleshootMenuItem.Name = "TroubleshootMenuItem"
        resources.ApplyResources(Me.TroubleshootMenuItem, "TroubleshootMenuItem")
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.Image = My.Resources.Resources.help
        Me.HelpMenuItem.Name = "HelpMenuItem"
        resources.ApplyResources(Me.HelpMenuItem, "HelpMenuItem")
        '
        'CALVERIOQSGMenuItem
        '
        Me.CALVERIOQSGMenuItem.Image = My.Resources.Resources.linear
        Me.CALVERIOQSGMenuItem.Name = "CALVERIOQSGMenuItem"
        resources.ApplyResources(Me.CALVERIOQSGMenuItem, "CALVERIOQSGMenuItem")
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.Image = My.Resources.Resources.web
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        resources.ApplyResources(Me.UpdateToolStripMenuItem, "UpdateToolStripMenuItem")
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources.information
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        resources.ApplyResources(Me.AboutToolStripMenuItem, "AboutToolStripMenuItem")
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "design1"
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        Me.SaveFileDialog1.SupportMultiDottedExtensions = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "design1"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        Me.OpenFileDialog1.SupportMultiDottedExtensions = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 1000
        Me.ToolTip1.AutoPopDelay = 11000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 500
        Me.ToolTip1.ShowAlways = True
        Me.ToolTip1.UseAnimation = False
        Me.ToolTip1.UseFading = False
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "WizardImage"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPreview
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'ToolTipCP
        '
        Me.ToolTipCP.Active = False
        Me.ToolTipCP.AutomaticDelay = 100000
        Me.ToolTipCP.AutoPopDelay = 100000
        Me.ToolTipCP.InitialDelay = 100000
        Me.ToolTipCP.IsBalloon = True
        Me.ToolTipCP.ReshowDelay = 100000
        Me.ToolTipCP.ToolTipTitle = "ALERT!"
        Me.ToolTipCP.UseAnimation = False
        Me.ToolTipCP.UseFading = False
        '
        'ToolTipCPActive
        '
        Me.ToolTipCPActive.Active = False
        Me.ToolTipCPActive.AutomaticDelay = 100
        Me.ToolTipCPActive.AutoPopDelay = 4000
        Me.ToolTipCPActive.ForeColor = System.Drawing.Color.Maroon
        Me.ToolTipCPActive.InitialDelay = 5
        Me.ToolTipCPActive.IsBalloon = True
        Me.ToolTipCPActive.ReshowDelay = 100
        Me.ToolTipCPActive.StripAmpersands = True
        Me.ToolTipCPActive.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Warning
        Me.ToolTipCPActive.ToolTipTitle = " ALERT!"
        Me.ToolTipCPActive.UseAnimation = False
        Me.ToolTipCPActive.UseFading = False
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "noiseData"
        resources.ApplyResources(Me.OpenFileDialog2, "OpenFileDialog2")
        Me.OpenFileDialog2.SupportMultiDottedExtensions = True
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.FileName = "noiseData"
        resources.ApplyResources(Me.SaveFileDialog2, "SaveFileDialog2")
        Me.SaveFileDialog2.SupportMultiDottedExtensions = True
        '
        'SaveFileDialog3
        '
        Me.SaveFileDialog3.FileName = "regVals"
        resources.ApplyResources(Me.SaveFileDialog3, "SaveFileDialog3")
        Me.SaveFileDialog3.SupportMultiDottedExtensions = True
        '
        'Form51
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MainTabControl)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form51"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.MainTabControl.ResumeLayout(False)
        Me.SystemTabPage.ResumeLayout(False)
        Me.SystemTabPage.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.ABSGroupBox.ResumeLayout(False)
        Me.ABSGroupBox.PerformLayout()
        Me.LockDetGroupBox.ResumeLayout(False)
        Me.CPGroupBox.ResumeLayout(False)
        Me.CPGroupBox.PerformLayout()
        Me.PowerGroupBox.ResumeLayout(False)
        Me.PowerGroupBox.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.PFDGroupBox.ResumeLayout(False)
        Me.PFDGroupBox.PerformLayout()
        Me.RefGroupBox.ResumeLayout(False)
        Me.RefGroupBox.PerformLayout()
        Me.StatusGroupBox.ResumeLayout(False)
        Me.StatusGroupBox.PerformLayout()
        Me.LoopTabPage.ResumeLayout(False)
        Me.LoopFilterBox.ResumeLayout(False)
        Me.LoopFilterBox.PerformLayout()
        Me.LoopDesignSimTab.ResumeLayout(False)
        Me.DesignTabPage.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.DesignTabControl.ResumeLayout(False)
        Me.FreqTabPage.ResumeLayout(False)
        Me.FreqTabPage.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.SyncTabPage.ResumeLayout(False)
        Me.SyncOut4GroupBox.ResumeLayout(False)
        Me.SyncOut4GroupBox.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.RefTabPage.ResumeLayout(False)
        Me.RefTabPage.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.VCOParamsTabPage.ResumeLayout(False)
        Me.VCOParamsTabPage.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.VCOLmTabPage.ResumeLayout(False)
        Me.VCOLmTabPage.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.SimTabPage.ResumeLayout(False)
        CType(Me.plotChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.OutputGroupBox.ResumeLayout(False)
        Me.OutputGroupBox.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ScopeTabPage.ResumeLayout(False)
        CType(Me.oscChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.RegisterTabPage.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.HexDecGroupBox.ResumeLayout(False)
        Me.HexDecGroupBox.PerformLayout()
        Me.HiddenTabPage.ResumeLayout(False)
        Me.HiddenTabPage.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
