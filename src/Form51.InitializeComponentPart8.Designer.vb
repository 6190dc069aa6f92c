Partial Public Class Form51
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form51))
        Me.BB277.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB277, "BB277")
        Me.BB277.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB277.Name = "BB277"
        Me.BB277.ReadOnly = True
        Me.BB277.TabStop = False
        Me.BB267.BackColor = System.Drawing.SystemColors.Control
        Me.BB267.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB267.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB267, "BB267")
        Me.BB267.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB267.Name = "BB267"
        Me.BB267.ReadOnly = True
        Me.BB267.TabStop = False
        Me.BB257.BackColor = System.Drawing.SystemColors.Control
        Me.BB257.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB257.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB257, "BB257")
        Me.BB257.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB257.Name = "BB257"
        Me.BB257.ReadOnly = True
        Me.BB257.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB257, resources.GetString("BB257.ToolTip"))
        Me.BB2C6.BackColor = System.Drawing.SystemColors.Control
        Me.BB2C6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2C6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2C6, "BB2C6")
        Me.BB2C6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2C6.Name = "BB2C6"
        Me.BB2C6.ReadOnly = True
        Me.BB2C6.TabStop = False
        Me.BB2B6.BackColor = System.Drawing.SystemColors.Control
        Me.BB2B6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2B6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2B6, "BB2B6")
        Me.BB2B6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2B6.Name = "BB2B6"
        Me.BB2B6.ReadOnly = True
        Me.BB2B6.TabStop = False
        Me.BB2A6.BackColor = System.Drawing.SystemColors.Control
        Me.BB2A6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2A6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2A6, "BB2A6")
        Me.BB2A6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2A6.Name = "BB2A6"
        Me.BB2A6.ReadOnly = True
        Me.BB2A6.TabStop = False
        Me.BB296.BackColor = System.Drawing.SystemColors.Control
        Me.BB296.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB296.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB296, "BB296")
        Me.BB296.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB296.Name = "BB296"
        Me.BB296.ReadOnly = True
        Me.BB296.TabStop = False
        Me.BB286.BackColor = System.Drawing.SystemColors.Control
        Me.BB286.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB286.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB286, "BB286")
        Me.BB286.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB286.Name = "BB286"
        Me.BB286.ReadOnly = True
        Me.BB286.TabStop = False
        Me.BB276.BackColor = System.Drawing.SystemColors.Control
        Me.BB276.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB276.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB276, "BB276")
        Me.BB276.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB276.Name = "BB276"
        Me.BB276.ReadOnly = True
        Me.BB276.TabStop = False
        Me.BB266.BackColor = System.Drawing.SystemColors.Control
        Me.BB266.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB266.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB266, "BB266")
        Me.BB266.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB266.Name = "BB266"
        Me.BB266.ReadOnly = True
        Me.BB266.TabStop = False
        Me.BB256.BackColor = System.Drawing.SystemColors.Control
        Me.BB256.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB256.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB256, "BB256")
        Me.BB256.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB256.Name = "BB256"
        Me.BB256.ReadOnly = True
        Me.BB256.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB256, resources.GetString("BB256.ToolTip"))
        Me.BB2C5.BackColor = System.Drawing.SystemColors.Control
        Me.BB2C5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2C5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2C5, "BB2C5")
        Me.BB2C5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2C5.Name = "BB2C5"
        Me.BB2C5.ReadOnly = True
        Me.BB2C5.TabStop = False
        Me.BB2B5.BackColor = System.Drawing.SystemColors.Control
        Me.BB2B5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2B5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2B5, "BB2B5")
        Me.BB2B5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2B5.Name = "BB2B5"
        Me.BB2B5.ReadOnly = True
        Me.BB2B5.TabStop = False
        Me.BB2A5.BackColor = System.Drawing.SystemColors.Control
        Me.BB2A5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2A5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2A5, "BB2A5")
        Me.BB2A5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2A5.Name = "BB2A5"
        Me.BB2A5.ReadOnly = True
        Me.BB2A5.TabStop = False
        Me.BB295.BackColor = System.Drawing.SystemColors.Control
        Me.BB295.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB295.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB295, "BB295")
        Me.BB295.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB295.Name = "BB295"
        Me.BB295.ReadOnly = True
        Me.BB295.TabStop = False
        Me.BB285.BackColor = System.Drawing.SystemColors.Control
        Me.BB285.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB285.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB285, "BB285")
        Me.BB285.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB285.Name = "BB285"
        Me.BB285.ReadOnly = True
        Me.BB285.TabStop = False
        Me.BB275.BackColor = System.Drawing.SystemColors.Control
        Me.BB275.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB275.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB275, "BB275")
        Me.BB275.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB275.Name = "BB275"
        Me.BB275.ReadOnly = True
        Me.BB275.TabStop = False
        Me.BB2C4.BackColor = System.Drawing.SystemColors.Control
        Me.BB2C4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2C4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2C4, "BB2C4")
        Me.BB2C4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2C4.Name = "BB2C4"
        Me.BB2C4.ReadOnly = True
        Me.BB2C4.TabStop = False
        Me.BB265.BackColor = System.Drawing.SystemColors.Control
        Me.BB265.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB265.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB265, "BB265")
        Me.BB265.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB265.Name = "BB265"
        Me.BB265.ReadOnly = True
        Me.BB265.TabStop = False
        Me.BB2B4.BackColor = System.Drawing.SystemColors.Control
        Me.BB2B4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2B4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2B4, "BB2B4")
        Me.BB2B4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2B4.Name = "BB2B4"
        Me.BB2B4.ReadOnly = True
        Me.BB2B4.TabStop = False
        Me.BB255.BackColor = System.Drawing.SystemColors.Control
        Me.BB255.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB255.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB255, "BB255")
        Me.BB255.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB255.Name = "BB255"
        Me.BB255.ReadOnly = True
        Me.BB255.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB255, resources.GetString("BB255.ToolTip"))
        Me.BB2A4.BackColor = System.Drawing.SystemColors.Control
        Me.BB2A4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2A4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2A4, "BB2A4")
        Me.BB2A4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2A4.Name = "BB2A4"
        Me.BB2A4.ReadOnly = True
        Me.BB2A4.TabStop = False
        Me.BB294.BackColor = System.Drawing.SystemColors.Control
        Me.BB294.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB294.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB294, "BB294")
        Me.BB294.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB294.Name = "BB294"
        Me.BB294.ReadOnly = True
        Me.BB294.TabStop = False
        Me.BB284.BackColor = System.Drawing.SystemColors.Control
        Me.BB284.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB284.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB284, "BB284")
        Me.BB284.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB284.Name = "BB284"
        Me.BB284.ReadOnly = True
        Me.BB284.TabStop = False
        Me.BB274.BackColor = System.Drawing.SystemColors.Control
        Me.BB274.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB274.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB274, "BB274")
        Me.BB274.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB274.Name = "BB274"
        Me.BB274.ReadOnly = True
        Me.BB274.TabStop = False
        Me.BB2C3.BackColor = System.Drawing.SystemColors.Control
        Me.BB2C3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2C3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2C3, "BB2C3")
        Me.BB2C3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2C3.Name = "BB2C3"
        Me.BB2C3.ReadOnly = True
        Me.BB2C3.TabStop = False
        Me.BB264.BackColor = System.Drawing.SystemColors.Control
        Me.BB264.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB264.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB264, "BB264")
        Me.BB264.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB264.Name = "BB264"
        Me.BB264.ReadOnly = True
        Me.BB264.TabStop = False
        Me.BB2B3.BackColor = System.Drawing.SystemColors.Control
        Me.BB2B3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2B3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2B3, "BB2B3")
        Me.BB2B3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2B3.Name = "BB2B3"
        Me.BB2B3.ReadOnly = True
        Me.BB2B3.TabStop = False
        Me.BB254.BackColor = System.Drawing.SystemColors.Control
        Me.BB254.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB254.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB254, "BB254")
        Me.BB254.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB254.Name = "BB254"
        Me.BB254.ReadOnly = True
        Me.BB254.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB254, resources.GetString("BB254.ToolTip"))
        Me.BB2A3.BackColor = System.Drawing.SystemColors.Control
        Me.BB2A3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2A3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2A3, "BB2A3")
        Me.BB2A3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2A3.Name = "BB2A3"
        Me.BB2A3.ReadOnly = True
        Me.BB2A3.TabStop = False
        Me.BB293.BackColor = System.Drawing.SystemColors.Control
        Me.BB293.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB293.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB293, "BB293")
        Me.BB293.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB293.Name = "BB293"
        Me.BB293.ReadOnly = True
        Me.BB293.TabStop = False
        Me.BB283.BackColor = System.Drawing.SystemColors.Control
        Me.BB283.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB283.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB283, "BB283")
        Me.BB283.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB283.Name = "BB283"
        Me.BB283.ReadOnly = True
        Me.BB283.TabStop = False
        Me.BB273.BackColor = System.Drawing.SystemColors.Control
        Me.BB273.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB273.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB273, "BB273")
        Me.BB273.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB273.Name = "BB273"
        Me.BB273.ReadOnly = True
        Me.BB273.TabStop = False
        Me.BB2C2.BackColor = System.Drawing.SystemColors.Control
        Me.BB2C2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2C2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2C2, "BB2C2")
        Me.BB2C2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2C2.Name = "BB2C2"
        Me.BB2C2.ReadOnly = True
        Me.BB2C2.TabStop = False
        Me.BB263.BackColor = System.Drawing.SystemColors.Control
        Me.BB263.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB263.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB263, "BB263")
        Me.BB263.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB263.Name = "BB263"
        Me.BB263.ReadOnly = True
        Me.BB263.TabStop = False
        Me.BB2B2.BackColor = System.Drawing.SystemColors.Control
        Me.BB2B2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2B2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2B2, "BB2B2")
        Me.BB2B2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2B2.Name = "BB2B2"
        Me.BB2B2.ReadOnly = True
        Me.BB2B2.TabStop = False
        Me.BB253.BackColor = System.Drawing.SystemColors.Control
        Me.BB253.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB253.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB253, "BB253")
        Me.BB253.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB253.Name = "BB253"
        Me.BB253.ReadOnly = True
        Me.BB253.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB253, resources.GetString("BB253.ToolTip"))
        Me.BB2A2.BackColor = System.Drawing.SystemColors.Control
        Me.BB2A2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2A2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2A2, "BB2A2")
        Me.BB2A2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2A2.Name = "BB2A2"
        Me.BB2A2.ReadOnly = True
        Me.BB2A2.TabStop = False
        Me.BB292.BackColor = System.Drawing.SystemColors.Control
        Me.BB292.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB292.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB292, "BB292")
        Me.BB292.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB292.Name = "BB292"
        Me.BB292.ReadOnly = True
        Me.BB292.TabStop = False
        Me.BB282.BackColor = System.Drawing.SystemColors.Control
        Me.BB282.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB282.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB282, "BB282")
        Me.BB282.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB282.Name = "BB282"
        Me.BB282.ReadOnly = True
        Me.BB282.TabStop = False
        Me.BB272.BackColor = System.Drawing.SystemColors.Control
        Me.BB272.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB272.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB272, "BB272")
        Me.BB272.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB272.Name = "BB272"
        Me.BB272.ReadOnly = True
        Me.BB272.TabStop = False
        Me.BB2C1.BackColor = System.Drawing.SystemColors.Control
        Me.BB2C1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2C1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2C1, "BB2C1")
        Me.BB2C1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2C1.Name = "BB2C1"
        Me.BB2C1.ReadOnly = True
        Me.BB2C1.TabStop = False
        Me.BB262.BackColor = System.Drawing.SystemColors.Control
        Me.BB262.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB262.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB262, "BB262")
        Me.BB262.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB262.Name = "BB262"
        Me.BB262.ReadOnly = True
        Me.BB262.TabStop = False
        Me.BB2B1.BackColor = System.Drawing.SystemColors.Control
        Me.BB2B1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2B1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2B1, "BB2B1")
        Me.BB2B1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2B1.Name = "BB2B1"
        Me.BB2B1.ReadOnly = True
        Me.BB2B1.TabStop = False
        Me.BB252.BackColor = System.Drawing.SystemColors.Control
        Me.BB252.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB252.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB252, "BB252")
        Me.BB252.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB252.Name = "BB252"
        Me.BB252.ReadOnly = True
        Me.BB252.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB252, resources.GetString("BB252.ToolTip"))
        Me.BB2A1.BackColor = System.Drawing.SystemColors.Control
        Me.BB2A1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2A1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2A1, "BB2A1")
        Me.BB2A1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2A1.Name = "BB2A1"
        Me.BB2A1.ReadOnly = True
        Me.BB2A1.TabStop = False
        Me.BB291.BackColor = System.Drawing.SystemColors.Control
        Me.BB291.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB291.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB291, "BB291")
        Me.BB291.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB291.Name = "BB291"
        Me.BB291.ReadOnly = True
        Me.BB291.TabStop = False
        Me.BB281.BackColor = System.Drawing.SystemColors.Control
        Me.BB281.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB281.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB281, "BB281")
        Me.BB281.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB281.Name = "BB281"
        Me.BB281.ReadOnly = True
        Me.BB281.TabStop = False
        Me.BB271.BackColor = System.Drawing.SystemColors.Control
        Me.BB271.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB271.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB271, "BB271")
        Me.BB271.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB271.Name = "BB271"
        Me.BB271.ReadOnly = True
        Me.BB271.TabStop = False
        Me.BB261.BackColor = System.Drawing.SystemColors.Control
        Me.BB261.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB261.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB261, "BB261")
        Me.BB261.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB261.Name = "BB261"
        Me.BB261.ReadOnly = True
        Me.BB261.TabStop = False
        Me.BB251.BackColor = System.Drawing.SystemColors.Control
        Me.BB251.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB251.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB251, "BB251")
        Me.BB251.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB251.Name = "BB251"
        Me.BB251.ReadOnly = True
        Me.BB251.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB251, resources.GetString("BB251.ToolTip"))
        Me.BB240.BackColor = System.Drawing.SystemColors.Control
        Me.BB240.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB240.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB240, "BB240")
        Me.BB240.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB240.Name = "BB240"
        Me.BB240.ReadOnly = True
        Me.BB240.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB240, resources.GetString("BB240.ToolTip"))
        Me.BB241.BackColor = System.Drawing.SystemColors.Control
        Me.BB241.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB241.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB241, "BB241")
        Me.BB241.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB241.Name = "BB241"
        Me.BB241.ReadOnly = True
        Me.BB241.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB241, resources.GetString("BB241.ToolTip"))
        Me.BB242.BackColor = System.Drawing.SystemColors.Control
        Me.BB242.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB242.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB242, "BB242")
        Me.BB242.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB242.Name = "BB242"
        Me.BB242.ReadOnly = True
        Me.BB242.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB242, resources.GetString("BB242.ToolTip"))
        Me.BB243.BackColor = System.Drawing.SystemColors.Control
        Me.BB243.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB243.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB243, "BB243")
        Me.BB243.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB243.Name = "BB243"
        Me.BB243.ReadOnly = True
        Me.BB243.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB243, resources.GetString("BB243.ToolTip"))
        Me.BB244.BackColor = System.Drawing.SystemColors.Control
        Me.BB244.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB244.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB244, "BB244")
        Me.BB244.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB244.Name = "BB244"
        Me.BB244.ReadOnly = True
        Me.BB244.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB244, resources.GetString("BB244.ToolTip"))
        Me.BB245.BackColor = System.Drawing.SystemColors.Control
        Me.BB245.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB245.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB245, "BB245")
        Me.BB245.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB245.Name = "BB245"
        Me.BB245.ReadOnly = True
        Me.BB245.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB245, resources.GetString("BB245.ToolTip"))
        Me.BB246.BackColor = System.Drawing.SystemColors.Control
        Me.BB246.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB246.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB246, "BB246")
        Me.BB246.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB246.Name = "BB246"
        Me.BB246.ReadOnly = True
        Me.BB246.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB246, resources.GetString("BB246.ToolTip"))
        Me.BB247.BackColor = System.Drawing.SystemColors.Control
        Me.BB247.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB247.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB247, "BB247")
        Me.BB247.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB247.Name = "BB247"
        Me.BB247.ReadOnly = True
        Me.BB247.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB247, resources.GetString("BB247.ToolTip"))
        Me.BB237.BackColor = System.Drawing.SystemColors.Control
        Me.BB237.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB237.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB237, "BB237")
        Me.BB237.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB237.Name = "BB237"
        Me.BB237.ReadOnly = True
        Me.BB237.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB237, resources.GetString("BB237.ToolTip"))
        Me.BB236.BackColor = System.Drawing.SystemColors.Control
        Me.BB236.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB236.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB236, "BB236")
        Me.BB236.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB236.Name = "BB236"
        Me.BB236.ReadOnly = True
        Me.BB236.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB236, resources.GetString("BB236.ToolTip"))
        Me.BB235.BackColor = System.Drawing.SystemColors.Control
        Me.BB235.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB235.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB235, "BB235")
        Me.BB235.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB235.Name = "BB235"
        Me.BB235.ReadOnly = True
        Me.BB235.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB235, resources.GetString("BB235.ToolTip"))
        Me.BB234.BackColor = System.Drawing.SystemColors.Control
        Me.BB234.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB234.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB234, "BB234")
        Me.BB234.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB234.Name = "BB234"
        Me.BB234.ReadOnly = True
        Me.BB234.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB234, resources.GetString("BB234.ToolTip"))
        Me.BB2C0.BackColor = System.Drawing.SystemColors.Control
        Me.BB2C0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2C0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2C0, "BB2C0")
        Me.BB2C0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2C0.Name = "BB2C0"
        Me.BB2C0.ReadOnly = True
        Me.BB2C0.TabStop = False
        Me.BB233.BackColor = System.Drawing.SystemColors.Control
        Me.BB233.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB233.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB233, "BB233")
        Me.BB233.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB233.Name = "BB233"
        Me.BB233.ReadOnly = True
        Me.BB233.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB233, resources.GetString("BB233.ToolTip"))
        Me.BB2B0.BackColor = System.Drawing.SystemColors.Control
        Me.BB2B0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2B0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2B0, "BB2B0")
        Me.BB2B0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2B0.Name = "BB2B0"
        Me.BB2B0.ReadOnly = True
        Me.BB2B0.TabStop = False
        Me.BB232.BackColor = System.Drawing.SystemColors.Control
        Me.BB232.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB232.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB232, "BB232")
        Me.BB232.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB232.Name = "BB232"
        Me.BB232.ReadOnly = True
        Me.BB232.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB232, resources.GetString("BB232.ToolTip"))
        Me.BB2A0.BackColor = System.Drawing.SystemColors.Control
        Me.BB2A0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB2A0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB2A0, "BB2A0")
        Me.BB2A0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB2A0.Name = "BB2A0"
        Me.BB2A0.ReadOnly = True
        Me.BB2A0.TabStop = False
        Me.BB290.BackColor = System.Drawing.SystemColors.Control
        Me.BB290.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB290.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB290, "BB290")
        Me.BB290.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB290.Name = "BB290"
        Me.BB290.ReadOnly = True
        Me.BB290.TabStop = False
        Me.BB280.BackColor = System.Drawing.SystemColors.Control
        Me.BB280.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB280.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB280, "BB280")
        Me.BB280.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB280.Name = "BB280"
        Me.BB280.ReadOnly = True
        Me.BB280.TabStop = False
        Me.BB270.BackColor = System.Drawing.SystemColors.Control
        Me.BB270.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB270.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB270, "BB270")
        Me.BB270.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB270.Name = "BB270"
        Me.BB270.ReadOnly = True
        Me.BB270.TabStop = False
        Me.BB260.BackColor = System.Drawing.SystemColors.Control
        Me.BB260.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB260.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB260, "BB260")
        Me.BB260.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB260.Name = "BB260"
        Me.BB260.ReadOnly = True
        Me.BB260.TabStop = False
        Me.BB250.BackColor = System.Drawing.SystemColors.Control
        Me.BB250.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB250.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB250, "BB250")
        Me.BB250.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB250.Name = "BB250"
        Me.BB250.ReadOnly = True
        Me.BB250.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB250, resources.GetString("BB250.ToolTip"))
        Me.BB230.BackColor = System.Drawing.SystemColors.Control
        Me.BB230.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB230.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB230, "BB230")
        Me.BB230.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB230.Name = "BB230"
        Me.BB230.ReadOnly = True
        Me.BB230.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB230, resources.GetString("BB230.ToolTip"))
        Me.BB231.BackColor = System.Drawing.SystemColors.Control
        Me.BB231.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB231.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB231, "BB231")
        Me.BB231.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB231.Name = "BB231"
        Me.BB231.ReadOnly = True
        Me.BB231.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB231, resources.GetString("BB231.ToolTip"))
        Me.BB216.BackColor = System.Drawing.SystemColors.Control
        Me.BB216.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB216.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB216, "BB216")
        Me.BB216.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB216.Name = "BB216"
        Me.BB216.ReadOnly = True
        Me.BB216.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB216, resources.GetString("BB216.ToolTip"))
        Me.BB217.BackColor = System.Drawing.SystemColors.Control
        Me.BB217.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB217.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB217, "BB217")
        Me.BB217.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB217.Name = "BB217"
        Me.BB217.ReadOnly = True
        Me.BB217.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB217, resources.GetString("BB217.ToolTip"))
        Me.BB214.BackColor = System.Drawing.SystemColors.Control
        Me.BB214.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB214.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB214, "BB214")
        Me.BB214.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB214.Name = "BB214"
        Me.BB214.ReadOnly = True
        Me.BB214.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB214, resources.GetString("BB214.ToolTip"))
        Me.BB215.BackColor = System.Drawing.SystemColors.Control
        Me.BB215.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB215.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB215, "BB215")
        Me.BB215.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB215.Name = "BB215"
        Me.BB215.ReadOnly = True
        Me.BB215.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB215, resources.GetString("BB215.ToolTip"))
        Me.BB212.BackColor = System.Drawing.SystemColors.Control
        Me.BB212.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB212.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB212, "BB212")
        Me.BB212.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB212.Name = "BB212"
        Me.BB212.ReadOnly = True
        Me.BB212.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB212, resources.GetString("BB212.ToolTip"))
        Me.BB213.BackColor = System.Drawing.SystemColors.Control
        Me.BB213.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB213.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB213, "BB213")
        Me.BB213.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB213.Name = "BB213"
        Me.BB213.ReadOnly = True
        Me.BB213.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB213, resources.GetString("BB213.ToolTip"))
        Me.BB210.BackColor = System.Drawing.SystemColors.Control
        Me.BB210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB210.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB210, "BB210")
        Me.BB210.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB210.Name = "BB210"
        Me.BB210.ReadOnly = True
        Me.BB210.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB210, resources.GetString("BB210.ToolTip"))
        Me.BB211.BackColor = System.Drawing.SystemColors.Control
        Me.BB211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB211.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB211, "BB211")
        Me.BB211.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB211.Name = "BB211"
        Me.BB211.ReadOnly = True
        Me.BB211.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB211, resources.GetString("BB211.ToolTip"))
        Me.BB206.BackColor = System.Drawing.SystemColors.Control
        Me.BB206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB206.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB206, "BB206")
        Me.BB206.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB206.Name = "BB206"
        Me.BB206.ReadOnly = True
        Me.BB206.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB206, resources.GetString("BB206.ToolTip"))
        Me.BB207.BackColor = System.Drawing.SystemColors.Control
        Me.BB207.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB207.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB207, "BB207")
        Me.BB207.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB207.Name = "BB207"
        Me.BB207.ReadOnly = True
        Me.BB207.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB207, resources.GetString("BB207.ToolTip"))
        Me.BB204.BackColor = System.Drawing.SystemColors.Control
        Me.BB204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB204.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB204, "BB204")
        Me.BB204.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB204.Name = "BB204"
        Me.BB204.ReadOnly = True
        Me.BB204.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB204, resources.GetString("BB204.ToolTip"))
        Me.BB205.BackColor = System.Drawing.SystemColors.Control
        Me.BB205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB205.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB205, "BB205")
        Me.BB205.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB205.Name = "BB205"
        Me.BB205.ReadOnly = True
        Me.BB205.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB205, resources.GetString("BB205.ToolTip"))
        Me.BB202.BackColor = System.Drawing.SystemColors.Control
        Me.BB202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB202.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB202, "BB202")
        Me.BB202.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB202.Name = "BB202"
        Me.BB202.ReadOnly = True
        Me.BB202.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB202, resources.GetString("BB202.ToolTip"))
        Me.BB203.BackColor = System.Drawing.SystemColors.Control
        Me.BB203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB203.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB203, "BB203")
        Me.BB203.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB203.Name = "BB203"
        Me.BB203.ReadOnly = True
        Me.BB203.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB203, resources.GetString("BB203.ToolTip"))
        Me.BB200.BackColor = System.Drawing.SystemColors.Control
        Me.BB200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB200.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB200, "BB200")
        Me.BB200.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB200.Name = "BB200"
        Me.BB200.ReadOnly = True
        Me.BB200.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB200, resources.GetString("BB200.ToolTip"))
        Me.BB201.BackColor = System.Drawing.SystemColors.Control
        Me.BB201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB201.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB201, "BB201")
        Me.BB201.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB201.Name = "BB201"
        Me.BB201.ReadOnly = True
        Me.BB201.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB201, resources.GetString("BB201.ToolTip"))
        Me.TextBox100.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox100.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox100, "TextBox100")
        Me.TextBox100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.ReadOnly = True
        Me.TextBox100.TabStop = False
        Me.TextBox101.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox101.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox101, "TextBox101")
        Me.TextBox101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.ReadOnly = True
        Me.TextBox101.TabStop = False
        Me.TextBox102.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox102.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox102, "TextBox102")
        Me.TextBox102.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.ReadOnly = True
        Me.TextBox102.TabStop = False
        Me.TextBox103.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox103.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox103, "TextBox103")
        Me.TextBox103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.ReadOnly = True
        Me.TextBox103.TabStop = False
        Me.TextBox104.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox104.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox104, "TextBox104")
        Me.TextBox104.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.ReadOnly = True
        Me.TextBox104.TabStop = False
        Me.TextBox105.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox105.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox105, "TextBox105")
        Me.TextBox105.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.ReadOnly = True
        Me.TextBox105.TabStop = False
        Me.TextBox106.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox106.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox106, "TextBox106")
        Me.TextBox106.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.ReadOnly = True
        Me.TextBox106.TabStop = False
        Me.TextBox107.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox107.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox107, "TextBox107")
        Me.TextBox107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.ReadOnly = True
        Me.TextBox107.TabStop = False
        Me.BB226.BackColor = System.Drawing.SystemColors.Control
        Me.BB226.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB226.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB226, "BB226")
        Me.BB226.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB226.Name = "BB226"
        Me.BB226.ReadOnly = True
        Me.BB226.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB226, resources.GetString("BB226.ToolTip"))
        Me.BB227.BackColor = System.Drawing.SystemColors.Control
        Me.BB227.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB227.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB227, "BB227")
        Me.BB227.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB227.Name = "BB227"
        Me.BB227.ReadOnly = True
        Me.BB227.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB227, resources.GetString("BB227.ToolTip"))
        Me.BB224.BackColor = System.Drawing.SystemColors.Control
        Me.BB224.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB224.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB224, "BB224")
        Me.BB224.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB224.Name = "BB224"
        Me.BB224.ReadOnly = True
        Me.BB224.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB224, resources.GetString("BB224.ToolTip"))
        Me.BB225.BackColor = System.Drawing.SystemColors.Control
        Me.BB225.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB225.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB225, "BB225")
        Me.BB225.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB225.Name = "BB225"
        Me.BB225.ReadOnly = True
        Me.BB225.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB225, resources.GetString("BB225.ToolTip"))
        Me.BB222.BackColor = System.Drawing.SystemColors.Control
        Me.BB222.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB222.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB222, "BB222")
        Me.BB222.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB222.Name = "BB222"
        Me.BB222.ReadOnly = True
        Me.BB222.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB222, resources.GetString("BB222.ToolTip"))
        Me.BB223.BackColor = System.Drawing.SystemColors.Control
        Me.BB223.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB223.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB223, "BB223")
        Me.BB223.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB223.Name = "BB223"
        Me.BB223.ReadOnly = True
        Me.BB223.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB223, resources.GetString("BB223.ToolTip"))
        Me.BB220.BackColor = System.Drawing.SystemColors.Control
        Me.BB220.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB220.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB220, "BB220")
        Me.BB220.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB220.Name = "BB220"
        Me.BB220.ReadOnly = True
        Me.BB220.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB220, resources.GetString("BB220.ToolTip"))
        Me.BB221.BackColor = System.Drawing.SystemColors.Control
        Me.BB221.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB221.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB221, "BB221")
        Me.BB221.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB221.Name = "BB221"
        Me.BB221.ReadOnly = True
        Me.BB221.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB221, resources.GetString("BB221.ToolTip"))
        resources.ApplyResources(Me.WrAllHiddenButton, "WrAllHiddenButton")
        Me.WrAllHiddenButton.Image = My.Resources.Resources.write_chip
        Me.WrAllHiddenButton.Name = "WrAllHiddenButton"
        Me.ToolTip1.SetToolTip(Me.WrAllHiddenButton, resources.GetString("WrAllHiddenButton.ToolTip"))
        Me.WrAllHiddenButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.RdAllHiddenButton, "RdAllHiddenButton")
        Me.RdAllHiddenButton.Image = My.Resources.Resources.read_chip
        Me.RdAllHiddenButton.Name = "RdAllHiddenButton"
        Me.ToolTip1.SetToolTip(Me.RdAllHiddenButton, resources.GetString("RdAllHiddenButton.ToolTip"))
        Me.RdAllHiddenButton.UseVisualStyleBackColor = True
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.Wr20Button)
        Me.GroupBox8.Controls.Add(Me.Rd20Button)
    End Sub

End Class
