Partial Class Form51
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form51))
        'BB002
        resources.ApplyResources(Me.BB002, "BB002")
        Me.BB002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB002.Name = "BB002"
        Me.BB002.ReadOnly = True
        Me.BB002.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB002, resources.GetString("BB002.ToolTip"))
        'BB003
        Me.BB003.BackColor = System.Drawing.SystemColors.Control
        Me.BB003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB003.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB003, "BB003")
        Me.BB003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB003.Name = "BB003"
        Me.BB003.ReadOnly = True
        Me.BB003.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB003, resources.GetString("BB003.ToolTip"))
        'BB000
        Me.BB000.BackColor = System.Drawing.SystemColors.Control
        Me.BB000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB000.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB000, "BB000")
        Me.BB000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB000.Name = "BB000"
        Me.BB000.ReadOnly = True
        Me.BB000.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB000, resources.GetString("BB000.ToolTip"))
        'BB001
        Me.BB001.BackColor = System.Drawing.SystemColors.Control
        Me.BB001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB001.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB001, "BB001")
        Me.BB001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB001.Name = "BB001"
        Me.BB001.ReadOnly = True
        Me.BB001.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB001, resources.GetString("BB001.ToolTip"))
        'TextBox13
        Me.TextBox13.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox13.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox13, "TextBox13")
        Me.TextBox13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.TabStop = False
        'TextBox14
        Me.TextBox14.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox14.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox14, "TextBox14")
        Me.TextBox14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.TabStop = False
        'TextBox16
        Me.TextBox16.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox16.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox16, "TextBox16")
        Me.TextBox16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.TabStop = False
        'TextBox18
        Me.TextBox18.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox18.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox18, "TextBox18")
        Me.TextBox18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.TabStop = False
        'TextBox20
        Me.TextBox20.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox20.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox20, "TextBox20")
        Me.TextBox20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.TabStop = False
        'TextBox22
        Me.TextBox22.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox22.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox22, "TextBox22")
        Me.TextBox22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.ReadOnly = True
        Me.TextBox22.TabStop = False
        'TextBox24
        Me.TextBox24.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox24.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox24, "TextBox24")
        Me.TextBox24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        Me.TextBox24.TabStop = False
        'TextBox26
        Me.TextBox26.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox26.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox26, "TextBox26")
        Me.TextBox26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.ReadOnly = True
        Me.TextBox26.TabStop = False
        'BB026
        Me.BB026.BackColor = System.Drawing.SystemColors.Control
        Me.BB026.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB026.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB026, "BB026")
        Me.BB026.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB026.Name = "BB026"
        Me.BB026.ReadOnly = True
        Me.BB026.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB026, resources.GetString("BB026.ToolTip"))
        'BB027
        Me.BB027.BackColor = System.Drawing.SystemColors.Control
        Me.BB027.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB027.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB027, "BB027")
        Me.BB027.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB027.Name = "BB027"
        Me.BB027.ReadOnly = True
        Me.BB027.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB027, resources.GetString("BB027.ToolTip"))
        'BB024
        Me.BB024.BackColor = System.Drawing.SystemColors.Control
        Me.BB024.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB024.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB024, "BB024")
        Me.BB024.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB024.Name = "BB024"
        Me.BB024.ReadOnly = True
        Me.BB024.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB024, resources.GetString("BB024.ToolTip"))
        'BB025
        Me.BB025.BackColor = System.Drawing.SystemColors.Control
        Me.BB025.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB025.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB025, "BB025")
        Me.BB025.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB025.Name = "BB025"
        Me.BB025.ReadOnly = True
        Me.BB025.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB025, resources.GetString("BB025.ToolTip"))
        'BB022
        Me.BB022.BackColor = System.Drawing.SystemColors.Control
        Me.BB022.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB022.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB022, "BB022")
        Me.BB022.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB022.Name = "BB022"
        Me.BB022.ReadOnly = True
        Me.BB022.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB022, resources.GetString("BB022.ToolTip"))
        'BB023
        Me.BB023.BackColor = System.Drawing.SystemColors.Control
        Me.BB023.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB023.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB023, "BB023")
        Me.BB023.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB023.Name = "BB023"
        Me.BB023.ReadOnly = True
        Me.BB023.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB023, resources.GetString("BB023.ToolTip"))
        'BB020
        Me.BB020.BackColor = System.Drawing.SystemColors.Control
        Me.BB020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB020.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB020, "BB020")
        Me.BB020.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB020.Name = "BB020"
        Me.BB020.ReadOnly = True
        Me.BB020.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB020, resources.GetString("BB020.ToolTip"))
        'BB021
        Me.BB021.BackColor = System.Drawing.SystemColors.Control
        Me.BB021.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB021.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB021, "BB021")
        Me.BB021.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB021.Name = "BB021"
        Me.BB021.ReadOnly = True
        Me.BB021.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB021, resources.GetString("BB021.ToolTip"))
        'WrAllButton
        resources.ApplyResources(Me.WrAllButton, "WrAllButton")
        Me.WrAllButton.Image = My.Resources.Resources.write_chip
        Me.WrAllButton.Name = "WrAllButton"
        Me.ToolTip1.SetToolTip(Me.WrAllButton, resources.GetString("WrAllButton.ToolTip"))
        Me.WrAllButton.UseVisualStyleBackColor = True
        'RdAllButton
        resources.ApplyResources(Me.RdAllButton, "RdAllButton")
        Me.RdAllButton.Image = My.Resources.Resources.read_chip
        Me.RdAllButton.Name = "RdAllButton"
        Me.ToolTip1.SetToolTip(Me.RdAllButton, resources.GetString("RdAllButton.ToolTip"))
        Me.RdAllButton.UseVisualStyleBackColor = True
        'GroupBox10
        Me.GroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Controls.Add(Me.TextBox7)
        Me.GroupBox10.Controls.Add(Me.Rd13Button)
        Me.GroupBox10.Controls.Add(Me.TBR13)
        Me.GroupBox10.Controls.Add(Me.ValBox)
        Me.GroupBox10.Controls.Add(Me.HexDecGroupBox)
        Me.GroupBox10.Controls.Add(Me.REGBox)
        Me.GroupBox10.Controls.Add(Me.Rd0BButton)
        Me.GroupBox10.Controls.Add(Me.h0BBox)
        Me.GroupBox10.Controls.Add(Me.TBRB)
        Me.GroupBox10.Controls.Add(Me.Wr12Button)
        Me.GroupBox10.Controls.Add(Me.Wr11Button)
        Me.GroupBox10.Controls.Add(Me.Wr10Button)
        Me.GroupBox10.Controls.Add(Me.Wr0FButton)
        Me.GroupBox10.Controls.Add(Me.Wr0EButton)
        Me.GroupBox10.Controls.Add(Me.Wr0DButton)
        Me.GroupBox10.Controls.Add(Me.Wr0CButton)
        Me.GroupBox10.Controls.Add(Me.Wr0BButton)
        Me.GroupBox10.Controls.Add(Me.Wr0AButton)
        Me.GroupBox10.Controls.Add(Me.TextBox46)
        Me.GroupBox10.Controls.Add(Me.Rd12Button)
        Me.GroupBox10.Controls.Add(Me.TextBox44)
        Me.GroupBox10.Controls.Add(Me.Rd11Button)
        Me.GroupBox10.Controls.Add(Me.TextBox42)
        Me.GroupBox10.Controls.Add(Me.Rd10Button)
        Me.GroupBox10.Controls.Add(Me.TextBox40)
        Me.GroupBox10.Controls.Add(Me.Rd0FButton)
        Me.GroupBox10.Controls.Add(Me.TextBox38)
        Me.GroupBox10.Controls.Add(Me.TBR12)
        Me.GroupBox10.Controls.Add(Me.Rd0EButton)
        Me.GroupBox10.Controls.Add(Me.TBR11)
        Me.GroupBox10.Controls.Add(Me.TextBox5)
        Me.GroupBox10.Controls.Add(Me.TBR10)
        Me.GroupBox10.Controls.Add(Me.Rd0DButton)
        Me.GroupBox10.Controls.Add(Me.TBRF)
        Me.GroupBox10.Controls.Add(Me.TextBox3)
        Me.GroupBox10.Controls.Add(Me.TBRE)
        Me.GroupBox10.Controls.Add(Me.Rd0CButton)
        Me.GroupBox10.Controls.Add(Me.TBRD)
        Me.GroupBox10.Controls.Add(Me.h0ABox)
        Me.GroupBox10.Controls.Add(Me.TBRC)
        Me.GroupBox10.Controls.Add(Me.Rd0AButton)
        Me.GroupBox10.Controls.Add(Me.TBRA)
        Me.GroupBox10.Controls.Add(Me.Wr09Button)
        Me.GroupBox10.Controls.Add(Me.h09Box)
        Me.GroupBox10.Controls.Add(Me.Rd09Button)
        Me.GroupBox10.Controls.Add(Me.TBR9)
        Me.GroupBox10.Controls.Add(Me.Wr08Button)
        Me.GroupBox10.Controls.Add(Me.h08Box)
        Me.GroupBox10.Controls.Add(Me.Rd08Button)
        Me.GroupBox10.Controls.Add(Me.TBR8)
        Me.GroupBox10.Controls.Add(Me.Wr07Button)
        Me.GroupBox10.Controls.Add(Me.h07Box)
        Me.GroupBox10.Controls.Add(Me.Rd07Button)
        Me.GroupBox10.Controls.Add(Me.TBR7)
        Me.GroupBox10.Controls.Add(Me.Wr06Button)
        Me.GroupBox10.Controls.Add(Me.h06Box)
        Me.GroupBox10.Controls.Add(Me.Rd06Button)
        Me.GroupBox10.Controls.Add(Me.TBR6)
        Me.GroupBox10.Controls.Add(Me.Wr05Button)
        Me.GroupBox10.Controls.Add(Me.h05Box)
        Me.GroupBox10.Controls.Add(Me.Rd05Button)
        Me.GroupBox10.Controls.Add(Me.TBR5)
        Me.GroupBox10.Controls.Add(Me.Wr04Button)
        Me.GroupBox10.Controls.Add(Me.h04Box)
        Me.GroupBox10.Controls.Add(Me.Rd04Button)
        Me.GroupBox10.Controls.Add(Me.TBR4)
        Me.GroupBox10.Controls.Add(Me.Wr03Button)
        Me.GroupBox10.Controls.Add(Me.h03Box)
        Me.GroupBox10.Controls.Add(Me.Rd03Button)
        Me.GroupBox10.Controls.Add(Me.TBR3)
        Me.GroupBox10.Controls.Add(Me.Wr02Button)
        Me.GroupBox10.Controls.Add(Me.h02Box)
        Me.GroupBox10.Controls.Add(Me.Rd02Button)
        Me.GroupBox10.Controls.Add(Me.TBR2)
        Me.GroupBox10.Controls.Add(Me.Wr01Button)
        Me.GroupBox10.Controls.Add(Me.h01Box)
        Me.GroupBox10.Controls.Add(Me.Rd01Button)
        Me.GroupBox10.Controls.Add(Me.TBR1)
        Me.GroupBox10.Controls.Add(Me.Rd00Button)
        Me.GroupBox10.Controls.Add(Me.h00Box)
        Me.GroupBox10.Controls.Add(Me.TBR0)
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabStop = False
        'TextBox7
        Me.TextBox7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox7, "TextBox7")
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.TabStop = False
        'Rd13Button
        resources.ApplyResources(Me.Rd13Button, "Rd13Button")
        Me.Rd13Button.Name = "Rd13Button"
        Me.Rd13Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd13Button, resources.GetString("Rd13Button.ToolTip"))
        Me.Rd13Button.UseVisualStyleBackColor = True
        'TBR13
        Me.TBR13.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TBR13, "TBR13")
        Me.TBR13.Name = "TBR13"
        Me.TBR13.ReadOnly = True
        Me.TBR13.TabStop = False
        'ValBox
        Me.ValBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.ValBox, "ValBox")
        Me.ValBox.Name = "ValBox"
        Me.ValBox.ReadOnly = True
        Me.ValBox.TabStop = False
        'HexDecGroupBox
        Me.HexDecGroupBox.BackColor = System.Drawing.Color.Transparent
        Me.HexDecGroupBox.Controls.Add(Me.DecButton)
        Me.HexDecGroupBox.Controls.Add(Me.HexButton)
        resources.ApplyResources(Me.HexDecGroupBox, "HexDecGroupBox")
        Me.HexDecGroupBox.Name = "HexDecGroupBox"
        Me.HexDecGroupBox.TabStop = False
        'DecButton
        resources.ApplyResources(Me.DecButton, "DecButton")
        Me.DecButton.Name = "DecButton"
        Me.DecButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.DecButton, resources.GetString("DecButton.ToolTip"))
        Me.DecButton.UseVisualStyleBackColor = True
        'HexButton
        resources.ApplyResources(Me.HexButton, "HexButton")
        Me.HexButton.Checked = True
        Me.HexButton.Name = "HexButton"
        Me.HexButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.HexButton, resources.GetString("HexButton.ToolTip"))
        Me.HexButton.UseVisualStyleBackColor = True
        'REGBox
        Me.REGBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.REGBox, "REGBox")
        Me.REGBox.Name = "REGBox"
        Me.REGBox.ReadOnly = True
        Me.REGBox.TabStop = False
        'Rd0BButton
        resources.ApplyResources(Me.Rd0BButton, "Rd0BButton")
        Me.Rd0BButton.Name = "Rd0BButton"
        Me.Rd0BButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd0BButton, resources.GetString("Rd0BButton.ToolTip"))
        Me.Rd0BButton.UseVisualStyleBackColor = True
        'h0BBox
        Me.h0BBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h0BBox, "h0BBox")
        Me.h0BBox.Name = "h0BBox"
        Me.h0BBox.ReadOnly = True
        Me.h0BBox.TabStop = False
        'TBRB
        resources.ApplyResources(Me.TBRB, "TBRB")
        Me.TBRB.Name = "TBRB"
        Me.ToolTip1.SetToolTip(Me.TBRB, resources.GetString("TBRB.ToolTip"))
        'Wr12Button
        resources.ApplyResources(Me.Wr12Button, "Wr12Button")
        Me.Wr12Button.Name = "Wr12Button"
        Me.Wr12Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr12Button, resources.GetString("Wr12Button.ToolTip"))
        Me.Wr12Button.UseVisualStyleBackColor = True
        'Wr11Button
        resources.ApplyResources(Me.Wr11Button, "Wr11Button")
        Me.Wr11Button.Name = "Wr11Button"
        Me.Wr11Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr11Button, resources.GetString("Wr11Button.ToolTip"))
        Me.Wr11Button.UseVisualStyleBackColor = True
        'Wr10Button
        resources.ApplyResources(Me.Wr10Button, "Wr10Button")
        Me.Wr10Button.Name = "Wr10Button"
        Me.Wr10Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr10Button, resources.GetString("Wr10Button.ToolTip"))
        Me.Wr10Button.UseVisualStyleBackColor = True
        'Wr0FButton
        resources.ApplyResources(Me.Wr0FButton, "Wr0FButton")
        Me.Wr0FButton.Name = "Wr0FButton"
        Me.Wr0FButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr0FButton, resources.GetString("Wr0FButton.ToolTip"))
        Me.Wr0FButton.UseVisualStyleBackColor = True
        'Wr0EButton
        resources.ApplyResources(Me.Wr0EButton, "Wr0EButton")
        Me.Wr0EButton.Name = "Wr0EButton"
        Me.Wr0EButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr0EButton, resources.GetString("Wr0EButton.ToolTip"))
        Me.Wr0EButton.UseVisualStyleBackColor = True
        'Wr0DButton
        resources.ApplyResources(Me.Wr0DButton, "Wr0DButton")
        Me.Wr0DButton.Name = "Wr0DButton"
        Me.Wr0DButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr0DButton, resources.GetString("Wr0DButton.ToolTip"))
        Me.Wr0DButton.UseVisualStyleBackColor = True
        'Wr0CButton
        resources.ApplyResources(Me.Wr0CButton, "Wr0CButton")
        Me.Wr0CButton.Name = "Wr0CButton"
        Me.Wr0CButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr0CButton, resources.GetString("Wr0CButton.ToolTip"))
        Me.Wr0CButton.UseVisualStyleBackColor = True
        'Wr0BButton
        resources.ApplyResources(Me.Wr0BButton, "Wr0BButton")
        Me.Wr0BButton.Name = "Wr0BButton"
        Me.Wr0BButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr0BButton, resources.GetString("Wr0BButton.ToolTip"))
        Me.Wr0BButton.UseVisualStyleBackColor = True
        'Wr0AButton
        resources.ApplyResources(Me.Wr0AButton, "Wr0AButton")
        Me.Wr0AButton.Name = "Wr0AButton"
        Me.Wr0AButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr0AButton, resources.GetString("Wr0AButton.ToolTip"))
        Me.Wr0AButton.UseVisualStyleBackColor = True
        'TextBox46
        Me.TextBox46.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox46, "TextBox46")
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.ReadOnly = True
        Me.TextBox46.TabStop = False
        'Rd12Button
        resources.ApplyResources(Me.Rd12Button, "Rd12Button")
        Me.Rd12Button.Name = "Rd12Button"
        Me.Rd12Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd12Button, resources.GetString("Rd12Button.ToolTip"))
        Me.Rd12Button.UseVisualStyleBackColor = True
        'TextBox44
        Me.TextBox44.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox44, "TextBox44")
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.ReadOnly = True
        Me.TextBox44.TabStop = False
        'Rd11Button
        resources.ApplyResources(Me.Rd11Button, "Rd11Button")
        Me.Rd11Button.Name = "Rd11Button"
        Me.Rd11Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd11Button, resources.GetString("Rd11Button.ToolTip"))
        Me.Rd11Button.UseVisualStyleBackColor = True
        'TextBox42
        Me.TextBox42.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox42, "TextBox42")
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.ReadOnly = True
        Me.TextBox42.TabStop = False
        'Rd10Button
        resources.ApplyResources(Me.Rd10Button, "Rd10Button")
        Me.Rd10Button.Name = "Rd10Button"
        Me.Rd10Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd10Button, resources.GetString("Rd10Button.ToolTip"))
        Me.Rd10Button.UseVisualStyleBackColor = True
        'TextBox40
        Me.TextBox40.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox40, "TextBox40")
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.ReadOnly = True
        Me.TextBox40.TabStop = False
        'Rd0FButton
        resources.ApplyResources(Me.Rd0FButton, "Rd0FButton")
        Me.Rd0FButton.Name = "Rd0FButton"
        Me.Rd0FButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd0FButton, resources.GetString("Rd0FButton.ToolTip"))
        Me.Rd0FButton.UseVisualStyleBackColor = True
        'TextBox38
        Me.TextBox38.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox38, "TextBox38")
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.ReadOnly = True
        Me.TextBox38.TabStop = False
        'TBR12
        resources.ApplyResources(Me.TBR12, "TBR12")
        Me.TBR12.Name = "TBR12"
        'Rd0EButton
        resources.ApplyResources(Me.Rd0EButton, "Rd0EButton")
        Me.Rd0EButton.Name = "Rd0EButton"
        Me.Rd0EButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd0EButton, resources.GetString("Rd0EButton.ToolTip"))
        Me.Rd0EButton.UseVisualStyleBackColor = True
        'TBR11
        resources.ApplyResources(Me.TBR11, "TBR11")
        Me.TBR11.Name = "TBR11"
        'TextBox5
        Me.TextBox5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.TabStop = False
        'TBR10
        resources.ApplyResources(Me.TBR10, "TBR10")
        Me.TBR10.Name = "TBR10"
        'Rd0DButton
        resources.ApplyResources(Me.Rd0DButton, "Rd0DButton")
        Me.Rd0DButton.Name = "Rd0DButton"
        Me.Rd0DButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd0DButton, resources.GetString("Rd0DButton.ToolTip"))
        Me.Rd0DButton.UseVisualStyleBackColor = True
        'TBRF
        resources.ApplyResources(Me.TBRF, "TBRF")
        Me.TBRF.Name = "TBRF"
        'TextBox3
        Me.TextBox3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.TabStop = False
        'TBRE
        resources.ApplyResources(Me.TBRE, "TBRE")
        Me.TBRE.Name = "TBRE"
        'Rd0CButton
        resources.ApplyResources(Me.Rd0CButton, "Rd0CButton")
        Me.Rd0CButton.Name = "Rd0CButton"
        Me.Rd0CButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd0CButton, resources.GetString("Rd0CButton.ToolTip"))
        Me.Rd0CButton.UseVisualStyleBackColor = True
        'TBRD
        resources.ApplyResources(Me.TBRD, "TBRD")
        Me.TBRD.Name = "TBRD"
        'h0ABox
        Me.h0ABox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h0ABox, "h0ABox")
        Me.h0ABox.Name = "h0ABox"
        Me.h0ABox.ReadOnly = True
        Me.h0ABox.TabStop = False
        'TBRC
        resources.ApplyResources(Me.TBRC, "TBRC")
        Me.TBRC.Name = "TBRC"
        'Rd0AButton
        resources.ApplyResources(Me.Rd0AButton, "Rd0AButton")
        Me.Rd0AButton.Name = "Rd0AButton"
        Me.Rd0AButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd0AButton, resources.GetString("Rd0AButton.ToolTip"))
        Me.Rd0AButton.UseVisualStyleBackColor = True
        'TBRA
        resources.ApplyResources(Me.TBRA, "TBRA")
        Me.TBRA.Name = "TBRA"
        Me.ToolTip1.SetToolTip(Me.TBRA, resources.GetString("TBRA.ToolTip"))
        'Wr09Button
        resources.ApplyResources(Me.Wr09Button, "Wr09Button")
        Me.Wr09Button.Name = "Wr09Button"
        Me.Wr09Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr09Button, resources.GetString("Wr09Button.ToolTip"))
        Me.Wr09Button.UseVisualStyleBackColor = True
        'h09Box
        Me.h09Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h09Box, "h09Box")
        Me.h09Box.Name = "h09Box"
        Me.h09Box.ReadOnly = True
        Me.h09Box.TabStop = False
        'Rd09Button
        resources.ApplyResources(Me.Rd09Button, "Rd09Button")
        Me.Rd09Button.Name = "Rd09Button"
        Me.Rd09Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd09Button, resources.GetString("Rd09Button.ToolTip"))
        Me.Rd09Button.UseVisualStyleBackColor = True
        'TBR9
        resources.ApplyResources(Me.TBR9, "TBR9")
        Me.TBR9.Name = "TBR9"
        Me.ToolTip1.SetToolTip(Me.TBR9, resources.GetString("TBR9.ToolTip"))
        'Wr08Button
        resources.ApplyResources(Me.Wr08Button, "Wr08Button")
        Me.Wr08Button.Name = "Wr08Button"
        Me.Wr08Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr08Button, resources.GetString("Wr08Button.ToolTip"))
        Me.Wr08Button.UseVisualStyleBackColor = True
        'h08Box
        Me.h08Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h08Box, "h08Box")
        Me.h08Box.Name = "h08Box"
        Me.h08Box.ReadOnly = True
        Me.h08Box.TabStop = False
        'Rd08Button
        resources.ApplyResources(Me.Rd08Button, "Rd08Button")
        Me.Rd08Button.Name = "Rd08Button"
        Me.Rd08Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd08Button, resources.GetString("Rd08Button.ToolTip"))
        Me.Rd08Button.UseVisualStyleBackColor = True
        'TBR8
        resources.ApplyResources(Me.TBR8, "TBR8")
        Me.TBR8.Name = "TBR8"
        Me.ToolTip1.SetToolTip(Me.TBR8, resources.GetString("TBR8.ToolTip"))
        'Wr07Button
        resources.ApplyResources(Me.Wr07Button, "Wr07Button")
        Me.Wr07Button.Name = "Wr07Button"
        Me.Wr07Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr07Button, resources.GetString("Wr07Button.ToolTip"))
        Me.Wr07Button.UseVisualStyleBackColor = True
        'h07Box
        Me.h07Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h07Box, "h07Box")
        Me.h07Box.Name = "h07Box"
        Me.h07Box.ReadOnly = True
        Me.h07Box.TabStop = False
        'Rd07Button
        resources.ApplyResources(Me.Rd07Button, "Rd07Button")
        Me.Rd07Button.Name = "Rd07Button"
        Me.Rd07Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd07Button, resources.GetString("Rd07Button.ToolTip"))
        Me.Rd07Button.UseVisualStyleBackColor = True
        'TBR7
        resources.ApplyResources(Me.TBR7, "TBR7")
        Me.TBR7.Name = "TBR7"
        Me.ToolTip1.SetToolTip(Me.TBR7, resources.GetString("TBR7.ToolTip"))
        'Wr06Button
        resources.ApplyResources(Me.Wr06Button, "Wr06Button")
        Me.Wr06Button.Name = "Wr06Button"
        Me.Wr06Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr06Button, resources.GetString("Wr06Button.ToolTip"))
        Me.Wr06Button.UseVisualStyleBackColor = True
        'h06Box
        Me.h06Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h06Box, "h06Box")
        Me.h06Box.Name = "h06Box"
        Me.h06Box.ReadOnly = True
        Me.h06Box.TabStop = False
        'Rd06Button
        resources.ApplyResources(Me.Rd06Button, "Rd06Button")
        Me.Rd06Button.Name = "Rd06Button"
        Me.Rd06Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd06Button, resources.GetString("Rd06Button.ToolTip"))
        Me.Rd06Button.UseVisualStyleBackColor = True
        'TBR6
        resources.ApplyResources(Me.TBR6, "TBR6")
        Me.TBR6.Name = "TBR6"
        Me.ToolTip1.SetToolTip(Me.TBR6, resources.GetString("TBR6.ToolTip"))
        'Wr05Button
        resources.ApplyResources(Me.Wr05Button, "Wr05Button")
        Me.Wr05Button.Name = "Wr05Button"
        Me.Wr05Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr05Button, resources.GetString("Wr05Button.ToolTip"))
        Me.Wr05Button.UseVisualStyleBackColor = True
        'h05Box
        Me.h05Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h05Box, "h05Box")
        Me.h05Box.Name = "h05Box"
        Me.h05Box.ReadOnly = True
        Me.h05Box.TabStop = False
        'Rd05Button
        resources.ApplyResources(Me.Rd05Button, "Rd05Button")
        Me.Rd05Button.Name = "Rd05Button"
        Me.Rd05Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd05Button, resources.GetString("Rd05Button.ToolTip"))
        Me.Rd05Button.UseVisualStyleBackColor = True
        'TBR5
        resources.ApplyResources(Me.TBR5, "TBR5")
        Me.TBR5.Name = "TBR5"
        Me.ToolTip1.SetToolTip(Me.TBR5, resources.GetString("TBR5.ToolTip"))
        'Wr04Button
        resources.ApplyResources(Me.Wr04Button, "Wr04Button")
        Me.Wr04Button.Name = "Wr04Button"
        Me.Wr04Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr04Button, resources.GetString("Wr04Button.ToolTip"))
        Me.Wr04Button.UseVisualStyleBackColor = True
        'h04Box
        Me.h04Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h04Box, "h04Box")
        Me.h04Box.Name = "h04Box"
        Me.h04Box.ReadOnly = True
        Me.h04Box.TabStop = False
        'Rd04Button
        resources.ApplyResources(Me.Rd04Button, "Rd04Button")
        Me.Rd04Button.Name = "Rd04Button"
        Me.Rd04Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd04Button, resources.GetString("Rd04Button.ToolTip"))
        Me.Rd04Button.UseVisualStyleBackColor = True
        'TBR4
        resources.ApplyResources(Me.TBR4, "TBR4")
        Me.TBR4.Name = "TBR4"
        Me.ToolTip1.SetToolTip(Me.TBR4, resources.GetString("TBR4.ToolTip"))
        'Wr03Button
        resources.ApplyResources(Me.Wr03Button, "Wr03Button")
        Me.Wr03Button.Name = "Wr03Button"
        Me.Wr03Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr03Button, resources.GetString("Wr03Button.ToolTip"))
        Me.Wr03Button.UseVisualStyleBackColor = True
        'h03Box
        Me.h03Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h03Box, "h03Box")
        Me.h03Box.Name = "h03Box"
        Me.h03Box.ReadOnly = True
        Me.h03Box.TabStop = False
        'Rd03Button
        resources.ApplyResources(Me.Rd03Button, "Rd03Button")
        Me.Rd03Button.Name = "Rd03Button"
        Me.Rd03Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd03Button, resources.GetString("Rd03Button.ToolTip"))
        Me.Rd03Button.UseVisualStyleBackColor = True
        'TBR3
        resources.ApplyResources(Me.TBR3, "TBR3")
        Me.TBR3.Name = "TBR3"
        Me.ToolTip1.SetToolTip(Me.TBR3, resources.GetString("TBR3.ToolTip"))
        'Wr02Button
        resources.ApplyResources(Me.Wr02Button, "Wr02Button")
        Me.Wr02Button.Name = "Wr02Button"
        Me.Wr02Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr02Button, resources.GetString("Wr02Button.ToolTip"))
        Me.Wr02Button.UseVisualStyleBackColor = True
        'h02Box
        Me.h02Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h02Box, "h02Box")
        Me.h02Box.Name = "h02Box"
        Me.h02Box.ReadOnly = True
        Me.h02Box.TabStop = False
        'Rd02Button
        resources.ApplyResources(Me.Rd02Button, "Rd02Button")
        Me.Rd02Button.Name = "Rd02Button"
        Me.Rd02Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd02Button, resources.GetString("Rd02Button.ToolTip"))
        Me.Rd02Button.UseVisualStyleBackColor = True
        'TBR2
        resources.ApplyResources(Me.TBR2, "TBR2")
        Me.TBR2.Name = "TBR2"
        Me.ToolTip1.SetToolTip(Me.TBR2, resources.GetString("TBR2.ToolTip"))
        'Wr01Button
        resources.ApplyResources(Me.Wr01Button, "Wr01Button")
        Me.Wr01Button.Name = "Wr01Button"
        Me.Wr01Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr01Button, resources.GetString("Wr01Button.ToolTip"))
        Me.Wr01Button.UseVisualStyleBackColor = True
        'h01Box
        Me.h01Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h01Box, "h01Box")
        Me.h01Box.Name = "h01Box"
        Me.h01Box.ReadOnly = True
        Me.h01Box.TabStop = False
        'Rd01Button
        resources.ApplyResources(Me.Rd01Button, "Rd01Button")
        Me.Rd01Button.Name = "Rd01Button"
        Me.Rd01Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd01Button, resources.GetString("Rd01Button.ToolTip"))
        Me.Rd01Button.UseVisualStyleBackColor = True
        'TBR1
        resources.ApplyResources(Me.TBR1, "TBR1")
        Me.TBR1.Name = "TBR1"
        Me.ToolTip1.SetToolTip(Me.TBR1, resources.GetString("TBR1.ToolTip"))
        'Rd00Button
        resources.ApplyResources(Me.Rd00Button, "Rd00Button")
        Me.Rd00Button.Name = "Rd00Button"
        Me.Rd00Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd00Button, resources.GetString("Rd00Button.ToolTip"))
        Me.Rd00Button.UseVisualStyleBackColor = True
        'h00Box
        Me.h00Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h00Box, "h00Box")
        Me.h00Box.Name = "h00Box"
        Me.h00Box.ReadOnly = True
        Me.h00Box.TabStop = False
        'TBR0
        Me.TBR0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TBR0, "TBR0")
        Me.TBR0.Name = "TBR0"
        Me.TBR0.ReadOnly = True
        Me.TBR0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TBR0, resources.GetString("TBR0.ToolTip"))
        'HiddenTabPage
        Me.HiddenTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.HiddenTabPage.Controls.Add(Me.setFileMsgRTextBox)
        Me.HiddenTabPage.Controls.Add(Me.setFileMsgSaveButton)
        Me.HiddenTabPage.Controls.Add(Me.Label151)
        Me.HiddenTabPage.Controls.Add(Me.Label2)
        Me.HiddenTabPage.Controls.Add(Me.GroupBox18)
        Me.HiddenTabPage.Controls.Add(Me.GroupBox7)
        Me.HiddenTabPage.Controls.Add(Me.WrAllHiddenButton)
        Me.HiddenTabPage.Controls.Add(Me.RdAllHiddenButton)
        Me.HiddenTabPage.Controls.Add(Me.GroupBox8)
        resources.ApplyResources(Me.HiddenTabPage, "HiddenTabPage")
        Me.HiddenTabPage.Name = "HiddenTabPage"
        Me.HiddenTabPage.UseVisualStyleBackColor = True
        'setFileMsgRTextBox
        Me.setFileMsgRTextBox.AcceptsTab = True
        Me.setFileMsgRTextBox.AutoWordSelection = True
        Me.setFileMsgRTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.setFileMsgRTextBox.EnableAutoDragDrop = True
        resources.ApplyResources(Me.setFileMsgRTextBox, "setFileMsgRTextBox")
        Me.setFileMsgRTextBox.Name = "setFileMsgRTextBox"
        'setFileMsgSaveButton
        resources.ApplyResources(Me.setFileMsgSaveButton, "setFileMsgSaveButton")
        Me.setFileMsgSaveButton.Name = "setFileMsgSaveButton"
        Me.setFileMsgSaveButton.UseVisualStyleBackColor = True
        'Label151
        resources.ApplyResources(Me.Label151, "Label151")
        Me.Label151.Name = "Label151"
        'Label2
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = "Label2"
        'GroupBox18
        Me.GroupBox18.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox18.Controls.Add(Me.LmNormIcpBox)
        Me.GroupBox18.Controls.Add(Me.Label143)
        Me.GroupBox18.Controls.Add(Me.Label144)
        Me.GroupBox18.Controls.Add(Me.LmNormFracBox)
        Me.GroupBox18.Controls.Add(Me.Label140)
        Me.GroupBox18.Controls.Add(Me.Label141)
        Me.GroupBox18.Controls.Add(Me.OD1Box)
        Me.GroupBox18.Controls.Add(Me.OD0Box)
        Me.GroupBox18.Controls.Add(Me.Label129)
        Me.GroupBox18.Controls.Add(Me.Label130)
        Me.GroupBox18.Controls.Add(Me.Label131)
        Me.GroupBox18.Controls.Add(Me.Label132)
        Me.GroupBox18.Controls.Add(Me.LmNorm1fBox)
        Me.GroupBox18.Controls.Add(Me.LmNormBox)
        Me.GroupBox18.Controls.Add(Me.Label146)
        Me.GroupBox18.Controls.Add(Me.Qfilt4Box)
        Me.GroupBox18.Controls.Add(Me.Label137)
        Me.GroupBox18.Controls.Add(Me.Label74)
        Me.GroupBox18.Controls.Add(Me.Label79)
        Me.GroupBox18.Controls.Add(Me.Label111)
        Me.GroupBox18.Controls.Add(Me.R1factExpertBox)
        Me.GroupBox18.Controls.Add(Me.Label110)
        Me.GroupBox18.Controls.Add(Me.P2factExpertBox)
        Me.GroupBox18.Controls.Add(Me.Label109)
        Me.GroupBox18.Controls.Add(Me.P1factExpertBox)
        Me.GroupBox18.Controls.Add(Me.Label108)
        Me.GroupBox18.Controls.Add(Me.Z1factExpertBox)
        Me.GroupBox18.Controls.Add(Me.Label107)
        Me.GroupBox18.Controls.Add(Me.FiltTypeExpertBox)
        Me.GroupBox18.Controls.Add(Me.Label102)
        Me.GroupBox18.Controls.Add(Me.ShapeContainer1)
        resources.ApplyResources(Me.GroupBox18, "GroupBox18")
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.TabStop = False
        'LmNormIcpBox
        resources.ApplyResources(Me.LmNormIcpBox, "LmNormIcpBox")
        Me.LmNormIcpBox.Name = "LmNormIcpBox"
        Me.ToolTip1.SetToolTip(Me.LmNormIcpBox, resources.GetString("LmNormIcpBox.ToolTip"))
        'Label143
        resources.ApplyResources(Me.Label143, "Label143")
        Me.Label143.Name = "Label143"
        'Label144
        resources.ApplyResources(Me.Label144, "Label144")
        Me.Label144.Name = "Label144"
        'LmNormFracBox
        resources.ApplyResources(Me.LmNormFracBox, "LmNormFracBox")
        Me.LmNormFracBox.Name = "LmNormFracBox"
        Me.ToolTip1.SetToolTip(Me.LmNormFracBox, resources.GetString("LmNormFracBox.ToolTip"))
        'Label140
        resources.ApplyResources(Me.Label140, "Label140")
        Me.Label140.Name = "Label140"
        'Label141
        resources.ApplyResources(Me.Label141, "Label141")
        Me.Label141.Name = "Label141"
        'OD1Box
        resources.ApplyResources(Me.OD1Box, "OD1Box")
        Me.OD1Box.Name = "OD1Box"
        'OD0Box
        resources.ApplyResources(Me.OD0Box, "OD0Box")
        Me.OD0Box.Name = "OD0Box"
        'Label129
        resources.ApplyResources(Me.Label129, "Label129")
        Me.Label129.Name = "Label129"
        'Label130
        resources.ApplyResources(Me.Label130, "Label130")
        Me.Label130.Name = "Label130"
        'Label131
        resources.ApplyResources(Me.Label131, "Label131")
        Me.Label131.Name = "Label131"
        'Label132
        resources.ApplyResources(Me.Label132, "Label132")
        Me.Label132.Name = "Label132"
        'LmNorm1fBox
        resources.ApplyResources(Me.LmNorm1fBox, "LmNorm1fBox")
        Me.LmNorm1fBox.Name = "LmNorm1fBox"
        'LmNormBox
        resources.ApplyResources(Me.LmNormBox, "LmNormBox")
        Me.LmNormBox.Name = "LmNormBox"
        Me.ToolTip1.SetToolTip(Me.LmNormBox, resources.GetString("LmNormBox.ToolTip"))
        'Label146
        resources.ApplyResources(Me.Label146, "Label146")
        Me.Label146.Name = "Label146"
        'Qfilt4Box
        resources.ApplyResources(Me.Qfilt4Box, "Qfilt4Box")
        Me.Qfilt4Box.Name = "Qfilt4Box"
        'Label137
        resources.ApplyResources(Me.Label137, "Label137")
        Me.Label137.Name = "Label137"
        'Label74
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.Name = "Label74"
        'Label79
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.Name = "Label79"
        'Label111
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.Name = "Label111"
        'R1factExpertBox
        resources.ApplyResources(Me.R1factExpertBox, "R1factExpertBox")
        Me.R1factExpertBox.Name = "R1factExpertBox"
        'Label110
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.Name = "Label110"
        'P2factExpertBox
        resources.ApplyResources(Me.P2factExpertBox, "P2factExpertBox")
        Me.P2factExpertBox.Name = "P2factExpertBox"
        'Label109
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.Name = "Label109"
        'P1factExpertBox
        resources.ApplyResources(Me.P1factExpertBox, "P1factExpertBox")
        Me.P1factExpertBox.Name = "P1factExpertBox"
        'Label108
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.Name = "Label108"
        'Z1factExpertBox
        resources.ApplyResources(Me.Z1factExpertBox, "Z1factExpertBox")
        Me.Z1factExpertBox.Name = "Z1factExpertBox"
        'Label107
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.Name = "Label107"
        'FiltTypeExpertBox
        Me.FiltTypeExpertBox.AllowDrop = True
        resources.ApplyResources(Me.FiltTypeExpertBox, "FiltTypeExpertBox")
        Me.FiltTypeExpertBox.FormattingEnabled = True
        Me.FiltTypeExpertBox.Items.AddRange(New Object() {resources.GetString("FiltTypeExpertBox.Items"), resources.GetString("FiltTypeExpertBox.Items1"), resources.GetString("FiltTypeExpertBox.Items2"), resources.GetString("FiltTypeExpertBox.Items3")})
        Me.FiltTypeExpertBox.Name = "FiltTypeExpertBox"
        'Label102
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.Name = "Label102"
        'ShapeContainer1
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.TabStop = False
        'LineShape1
        Me.LineShape1.Name = "LineShape1"
        resources.ApplyResources(Me.LineShape1, "LineShape1")
        'GroupBox7
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.UnlockTstButton)
        Me.GroupBox7.Controls.Add(Me.BB2C7)
        Me.GroupBox7.Controls.Add(Me.BB2B7)
        Me.GroupBox7.Controls.Add(Me.BB2A7)
        Me.GroupBox7.Controls.Add(Me.BB297)
        Me.GroupBox7.Controls.Add(Me.BB287)
        Me.GroupBox7.Controls.Add(Me.BB277)
        Me.GroupBox7.Controls.Add(Me.BB267)
        Me.GroupBox7.Controls.Add(Me.BB257)
        Me.GroupBox7.Controls.Add(Me.BB2C6)
        Me.GroupBox7.Controls.Add(Me.BB2B6)
        Me.GroupBox7.Controls.Add(Me.BB2A6)
        Me.GroupBox7.Controls.Add(Me.BB296)
        Me.GroupBox7.Controls.Add(Me.BB286)
        Me.GroupBox7.Controls.Add(Me.BB276)
        Me.GroupBox7.Controls.Add(Me.BB266)
        Me.GroupBox7.Controls.Add(Me.BB256)
        Me.GroupBox7.Controls.Add(Me.BB2C5)
        Me.GroupBox7.Controls.Add(Me.BB2B5)
        Me.GroupBox7.Controls.Add(Me.BB2A5)
        Me.GroupBox7.Controls.Add(Me.BB295)
        Me.GroupBox7.Controls.Add(Me.BB285)
        Me.GroupBox7.Controls.Add(Me.BB275)
        Me.GroupBox7.Controls.Add(Me.BB2C4)
        Me.GroupBox7.Controls.Add(Me.BB265)
        Me.GroupBox7.Controls.Add(Me.BB2B4)
        Me.GroupBox7.Controls.Add(Me.BB255)
        Me.GroupBox7.Controls.Add(Me.BB2A4)
        Me.GroupBox7.Controls.Add(Me.BB294)
        Me.GroupBox7.Controls.Add(Me.BB284)
        Me.GroupBox7.Controls.Add(Me.BB274)
        Me.GroupBox7.Controls.Add(Me.BB2C3)
        Me.GroupBox7.Controls.Add(Me.BB264)
        Me.GroupBox7.Controls.Add(Me.BB2B3)
        Me.GroupBox7.Controls.Add(Me.BB254)
        Me.GroupBox7.Controls.Add(Me.BB2A3)
        Me.GroupBox7.Controls.Add(Me.BB293)
        Me.GroupBox7.Controls.Add(Me.BB283)
        Me.GroupBox7.Controls.Add(Me.BB273)
        Me.GroupBox7.Controls.Add(Me.BB2C2)
        Me.GroupBox7.Controls.Add(Me.BB263)
        Me.GroupBox7.Controls.Add(Me.BB2B2)
        Me.GroupBox7.Controls.Add(Me.BB253)
        Me.GroupBox7.Controls.Add(Me.BB2A2)
        Me.GroupBox7.Controls.Add(Me.BB292)
        Me.GroupBox7.Controls.Add(Me.BB282)
        Me.GroupBox7.Controls.Add(Me.BB272)
        Me.GroupBox7.Controls.Add(Me.BB2C1)
        Me.GroupBox7.Controls.Add(Me.BB262)
        Me.GroupBox7.Controls.Add(Me.BB2B1)
        Me.GroupBox7.Controls.Add(Me.BB252)
        Me.GroupBox7.Controls.Add(Me.BB2A1)
        Me.GroupBox7.Controls.Add(Me.BB291)
        Me.GroupBox7.Controls.Add(Me.BB281)
        Me.GroupBox7.Controls.Add(Me.BB271)
        Me.GroupBox7.Controls.Add(Me.BB261)
        Me.GroupBox7.Controls.Add(Me.BB251)
        Me.GroupBox7.Controls.Add(Me.BB240)
        Me.GroupBox7.Controls.Add(Me.BB241)
        Me.GroupBox7.Controls.Add(Me.BB242)
        Me.GroupBox7.Controls.Add(Me.BB243)
        Me.GroupBox7.Controls.Add(Me.BB244)
        Me.GroupBox7.Controls.Add(Me.BB245)
        Me.GroupBox7.Controls.Add(Me.BB246)
        Me.GroupBox7.Controls.Add(Me.BB247)
        Me.GroupBox7.Controls.Add(Me.BB237)
        Me.GroupBox7.Controls.Add(Me.BB236)
        Me.GroupBox7.Controls.Add(Me.BB235)
        Me.GroupBox7.Controls.Add(Me.BB234)
        Me.GroupBox7.Controls.Add(Me.BB2C0)
        Me.GroupBox7.Controls.Add(Me.BB233)
        Me.GroupBox7.Controls.Add(Me.BB2B0)
        Me.GroupBox7.Controls.Add(Me.BB232)
        Me.GroupBox7.Controls.Add(Me.BB2A0)
        Me.GroupBox7.Controls.Add(Me.BB290)
        Me.GroupBox7.Controls.Add(Me.BB280)
        Me.GroupBox7.Controls.Add(Me.BB270)
        Me.GroupBox7.Controls.Add(Me.BB260)
        Me.GroupBox7.Controls.Add(Me.BB250)
        Me.GroupBox7.Controls.Add(Me.BB230)
        Me.GroupBox7.Controls.Add(Me.BB231)
        Me.GroupBox7.Controls.Add(Me.BB216)
        Me.GroupBox7.Controls.Add(Me.BB217)
        Me.GroupBox7.Controls.Add(Me.BB214)
        Me.GroupBox7.Controls.Add(Me.BB215)
        Me.GroupBox7.Controls.Add(Me.BB212)
        Me.GroupBox7.Controls.Add(Me.BB213)
        Me.GroupBox7.Controls.Add(Me.BB210)
        Me.GroupBox7.Controls.Add(Me.BB211)
        Me.GroupBox7.Controls.Add(Me.BB206)
        Me.GroupBox7.Controls.Add(Me.BB207)
        Me.GroupBox7.Controls.Add(Me.BB204)
        Me.GroupBox7.Controls.Add(Me.BB205)
        Me.GroupBox7.Controls.Add(Me.BB202)
        Me.GroupBox7.Controls.Add(Me.BB203)
        Me.GroupBox7.Controls.Add(Me.BB200)
        Me.GroupBox7.Controls.Add(Me.BB201)
        Me.GroupBox7.Controls.Add(Me.TextBox100)
        Me.GroupBox7.Controls.Add(Me.TextBox101)
        Me.GroupBox7.Controls.Add(Me.TextBox102)
        Me.GroupBox7.Controls.Add(Me.TextBox103)
        Me.GroupBox7.Controls.Add(Me.TextBox104)
        Me.GroupBox7.Controls.Add(Me.TextBox105)
        Me.GroupBox7.Controls.Add(Me.TextBox106)
        Me.GroupBox7.Controls.Add(Me.TextBox107)
        Me.GroupBox7.Controls.Add(Me.BB226)
        Me.GroupBox7.Controls.Add(Me.BB227)
        Me.GroupBox7.Controls.Add(Me.BB224)
        Me.GroupBox7.Controls.Add(Me.BB225)
        Me.GroupBox7.Controls.Add(Me.BB222)
        Me.GroupBox7.Controls.Add(Me.BB223)
        Me.GroupBox7.Controls.Add(Me.BB220)
        Me.GroupBox7.Controls.Add(Me.BB221)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        'UnlockTstButton
        resources.ApplyResources(Me.UnlockTstButton, "UnlockTstButton")
        Me.UnlockTstButton.Name = "UnlockTstButton"
        Me.UnlockTstButton.TabStop = False
        Me.UnlockTstButton.UseVisualStyleBackColor = True
        'BB2C7
        Me.BB2C7.BackColor = System.Drawing.SystemColors.Control
        Me.BB2C7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2C7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2C7, "BB2C7")
        Me.BB2C7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2C7.Name = "BB2C7"
        Me.BB2C7.ReadOnly = True
        Me.BB2C7.TabStop = False
        'BB2B7
        Me.BB2B7.BackColor = System.Drawing.SystemColors.Control
        Me.BB2B7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2B7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2B7, "BB2B7")
        Me.BB2B7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2B7.Name = "BB2B7"
        Me.BB2B7.ReadOnly = True
        Me.BB2B7.TabStop = False
        'BB2A7
        Me.BB2A7.BackColor = System.Drawing.SystemColors.Control
        Me.BB2A7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2A7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2A7, "BB2A7")
        Me.BB2A7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2A7.Name = "BB2A7"
        Me.BB2A7.ReadOnly = True
        Me.BB2A7.TabStop = False
        'BB297
        Me.BB297.BackColor = System.Drawing.SystemColors.Control
        Me.BB297.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB297.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB297, "BB297")
        Me.BB297.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB297.Name = "BB297"
        Me.BB297.ReadOnly = True
        Me.BB297.TabStop = False
        'BB287
        Me.BB287.BackColor = System.Drawing.SystemColors.Control
        Me.BB287.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB287.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB287, "BB287")
        Me.BB287.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB287.Name = "BB287"
        Me.BB287.ReadOnly = True
        Me.BB287.TabStop = False
        'BB277
        Me.BB277.BackColor = System.Drawing.SystemColors.Control
        Me.BB277.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub

End Class
