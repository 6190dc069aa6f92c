Partial Class Form51
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form51))
		
		Me.BB061.ReadOnly = True
		Me.BB061.TabStop = False
		ToolTip1.SetToolTip(Me.BB061, resources.GetString("BB061.ToolTip"))
		Me.BB060.BackColor = System.Drawing.SystemColors.Control
		Me.BB060.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB060.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB060, "BB060")
		Me.BB060.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB060.Name = "BB060"
		Me.BB060.ReadOnly = True
		Me.BB060.TabStop = False
		ToolTipCP.SetToolTip(Me.BB060, resources.GetString("BB060.ToolTip"))
		Me.BB057.BackColor = System.Drawing.SystemColors.Control
		Me.BB057.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB057.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB057, "BB057")
		Me.BB057.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB057.Name = "BB057"
		Me.BB057.ReadOnly = True
		Me.BB057.TabStop = False
		ToolTip1.SetToolTip(Me.BB057, resources.GetString("BB057.ToolTip"))
		Me.BB056.BackColor = System.Drawing.SystemColors.Control
		Me.BB056.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB056.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB056, "BB056")
		Me.BB056.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB056.Name = "BB056"
		Me.BB056.ReadOnly = True
		Me.BB056.TabStop = False
		ToolTip1.SetToolTip(Me.BB056, resources.GetString("BB056.ToolTip"))
		Me.BB055.BackColor = System.Drawing.SystemColors.Control
		Me.BB055.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB055.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB055, "BB055")
		Me.BB055.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB055.Name = "BB055"
		Me.BB055.ReadOnly = True
		Me.BB055.TabStop = False
		ToolTipCP.SetToolTip(Me.BB055, resources.GetString("BB055.ToolTip"))
		Me.BB054.BackColor = System.Drawing.SystemColors.Control
		Me.BB054.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB054.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB054, "BB054")
		Me.BB054.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB054.Name = "BB054"
		Me.BB054.ReadOnly = True
		Me.BB054.TabStop = False
		ToolTip1.SetToolTip(Me.BB054, resources.GetString("BB054.ToolTip"))
		Me.BB053.BackColor = System.Drawing.SystemColors.Control
		Me.BB053.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB053.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB053, "BB053")
		Me.BB053.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB053.Name = "BB053"
		Me.BB053.ReadOnly = True
		Me.BB053.TabStop = False
		ToolTip1.SetToolTip(Me.BB053, resources.GetString("BB053.ToolTip"))
		Me.BB052.BackColor = System.Drawing.SystemColors.Control
		Me.BB052.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB052.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB052, "BB052")
		Me.BB052.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB052.Name = "BB052"
		Me.BB052.ReadOnly = True
		Me.BB052.TabStop = False
		ToolTipCPActive.SetToolTip(Me.BB052, resources.GetString("BB052.ToolTip"))
		Me.BB051.BackColor = System.Drawing.SystemColors.Control
		Me.BB051.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB051.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB051, "BB051")
		Me.BB051.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB051.Name = "BB051"
		Me.BB051.ReadOnly = True
		Me.BB051.TabStop = False
		ToolTip1.SetToolTip(Me.BB051, resources.GetString("BB051.ToolTip"))
		Me.BB040.BackColor = System.Drawing.SystemColors.Control
		Me.BB040.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB040.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB040, "BB040")
		Me.BB040.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB040.Name = "BB040"
		Me.BB040.ReadOnly = True
		Me.BB040.TabStop = False
		ToolTip1.SetToolTip(Me.BB040, resources.GetString("BB040.ToolTip"))
		Me.BB041.BackColor = System.Drawing.SystemColors.Control
		Me.BB041.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB041.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB041, "BB041")
		Me.BB041.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB041.Name = "BB041"
		Me.BB041.ReadOnly = True
		Me.BB041.TabStop = False
		ToolTipCP.SetToolTip(Me.BB041, resources.GetString("BB041.ToolTip"))
		Me.BB042.BackColor = System.Drawing.SystemColors.Control
		Me.BB042.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB042.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB042, "BB042")
		Me.BB042.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB042.Name = "BB042"
		Me.BB042.ReadOnly = True
		Me.BB042.TabStop = False
		ToolTip1.SetToolTip(Me.BB042, resources.GetString("BB042.ToolTip"))
		Me.BB043.BackColor = System.Drawing.SystemColors.Control
		Me.BB043.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB043.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB043, "BB043")
		Me.BB043.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB043.Name = "BB043"
		Me.BB043.ReadOnly = True
		Me.BB043.TabStop = False
		ToolTip1.SetToolTip(Me.BB043, resources.GetString("BB043.ToolTip"))
		Me.BB044.BackColor = System.Drawing.SystemColors.Control
		Me.BB044.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB044.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB044, "BB044")
		Me.BB044.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB044.Name = "BB044"
		Me.BB044.ReadOnly = True
		Me.BB044.TabStop = False
		ToolTip1.SetToolTip(Me.BB044, resources.GetString("BB044.ToolTip"))
		Me.BB045.BackColor = System.Drawing.SystemColors.Control
		Me.BB045.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB045.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB045, "BB045")
		Me.BB045.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB045.Name = "BB045"
		Me.BB045.ReadOnly = True
		Me.BB045.TabStop = False
		ToolTip1.SetToolTip(Me.BB045, resources.GetString("BB045.ToolTip"))
		Me.BB046.BackColor = System.Drawing.SystemColors.Control
		Me.BB046.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB046.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB046, "BB046")
		Me.BB046.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB046.Name = "BB046"
		Me.BB046.ReadOnly = True
		Me.BB046.TabStop = False
		ToolTip1.SetToolTip(Me.BB046, resources.GetString("BB046.ToolTip"))
		Me.BB047.BackColor = System.Drawing.SystemColors.Control
		Me.BB047.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB047.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB047, "BB047")
		Me.BB047.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB047.Name = "BB047"
		Me.BB047.ReadOnly = True
		Me.BB047.TabStop = False
		ToolTip1.SetToolTip(Me.BB047, resources.GetString("BB047.ToolTip"))
		Me.BB037.BackColor = System.Drawing.SystemColors.Control
		Me.BB037.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB037.CausesValidation = False
		Me.BB037.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB037, "BB037")
		Me.BB037.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB037.Name = "BB037"
		Me.BB037.ReadOnly = True
		Me.BB037.TabStop = False
		ToolTip1.SetToolTip(Me.BB037, resources.GetString("BB037.ToolTip"))
		Me.BB036.BackColor = System.Drawing.SystemColors.Control
		Me.BB036.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB036.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB036, "BB036")
		Me.BB036.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB036.Name = "BB036"
		Me.BB036.ReadOnly = True
		Me.BB036.TabStop = False
		ToolTipCP.SetToolTip(Me.BB036, resources.GetString("BB036.ToolTip"))
		Me.BB035.BackColor = System.Drawing.SystemColors.Control
		Me.BB035.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB035.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB035, "BB035")
		Me.BB035.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB035.Name = "BB035"
		Me.BB035.ReadOnly = True
		Me.BB035.TabStop = False
		ToolTipCPActive.SetToolTip(Me.BB035, resources.GetString("BB035.ToolTip"))
		Me.BB034.BackColor = System.Drawing.SystemColors.Control
		Me.BB034.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB034.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB034, "BB034")
		Me.BB034.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB034.Name = "BB034"
		Me.BB034.ReadOnly = True
		Me.BB034.TabStop = False
		ToolTipCP.SetToolTip(Me.BB034, resources.GetString("BB034.ToolTip"))
		Me.BB033.BackColor = System.Drawing.SystemColors.Control
		Me.BB033.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB033.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB033, "BB033")
		Me.BB033.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB033.Name = "BB033"
		Me.BB033.ReadOnly = True
		Me.BB033.TabStop = False
		ToolTipCPActive.SetToolTip(Me.BB033, resources.GetString("BB033.ToolTip"))
		Me.BB032.BackColor = System.Drawing.SystemColors.Control
		Me.BB032.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB032.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB032, "BB032")
		Me.BB032.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB032.Name = "BB032"
		Me.BB032.ReadOnly = True
		Me.BB032.TabStop = False
		ToolTipCP.SetToolTip(Me.BB032, resources.GetString("BB032.ToolTip"))
		Me.BB136.BackColor = System.Drawing.SystemColors.Control
		Me.BB136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB136.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB136, "BB136")
		Me.BB136.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB136.Name = "BB136"
		Me.BB136.ReadOnly = True
		Me.BB136.TabStop = False
		ToolTip1.SetToolTip(Me.BB136, resources.GetString("BB136.ToolTip"))
		Me.BB126.BackColor = System.Drawing.SystemColors.Control
		Me.BB126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB126.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB126, "BB126")
		Me.BB126.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB126.Name = "BB126"
		Me.BB126.ReadOnly = True
		Me.BB126.TabStop = False
		ToolTip1.SetToolTip(Me.BB126, resources.GetString("BB126.ToolTip"))
		Me.BB116.BackColor = System.Drawing.SystemColors.Control
		Me.BB116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB116.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB116, "BB116")
		Me.BB116.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB116.Name = "BB116"
		Me.BB116.ReadOnly = True
		Me.BB116.TabStop = False
		ToolTip1.SetToolTip(Me.BB116, resources.GetString("BB116.ToolTip"))
		Me.BB106.BackColor = System.Drawing.SystemColors.Control
		Me.BB106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB106.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB106, "BB106")
		Me.BB106.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB106.Name = "BB106"
		Me.BB106.ReadOnly = True
		Me.BB106.TabStop = False
		ToolTip1.SetToolTip(Me.BB106, resources.GetString("BB106.ToolTip"))
		Me.BB0F6.BackColor = System.Drawing.SystemColors.Control
		Me.BB0F6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0F6.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0F6, "BB0F6")
		Me.BB0F6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0F6.Name = "BB0F6"
		Me.BB0F6.ReadOnly = True
		Me.BB0F6.TabStop = False
		ToolTip1.SetToolTip(Me.BB0F6, resources.GetString("BB0F6.ToolTip"))
		Me.BB0E6.BackColor = System.Drawing.SystemColors.Control
		Me.BB0E6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0E6.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0E6, "BB0E6")
		Me.BB0E6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0E6.Name = "BB0E6"
		Me.BB0E6.ReadOnly = True
		Me.BB0E6.TabStop = False
		ToolTip1.SetToolTip(Me.BB0E6, resources.GetString("BB0E6.ToolTip"))
		Me.BB0D6.BackColor = System.Drawing.SystemColors.Control
		Me.BB0D6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0D6.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0D6, "BB0D6")
		Me.BB0D6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0D6.Name = "BB0D6"
		Me.BB0D6.ReadOnly = True
		Me.BB0D6.TabStop = False
		ToolTip1.SetToolTip(Me.BB0D6, resources.GetString("BB0D6.ToolTip"))
		Me.BB0C6.BackColor = System.Drawing.SystemColors.Control
		Me.BB0C6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0C6.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0C6, "BB0C6")
		Me.BB0C6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0C6.Name = "BB0C6"
		Me.BB0C6.ReadOnly = True
		Me.BB0C6.TabStop = False
		ToolTip1.SetToolTip(Me.BB0C6, resources.GetString("BB0C6.ToolTip"))
		Me.BB0B6.BackColor = System.Drawing.SystemColors.Control
		Me.BB0B6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0B6.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0B6, "BB0B6")
		Me.BB0B6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0B6.Name = "BB0B6"
		Me.BB0B6.ReadOnly = True
		Me.BB0B6.TabStop = False
		ToolTipCPActive.SetToolTip(Me.BB0B6, resources.GetString("BB0B6.ToolTip"))
		ToolTip1.SetToolTip(Me.BB0B6, resources.GetString("BB0B6.ToolTip1"))
		Me.BB137.BackColor = System.Drawing.SystemColors.Control
		Me.BB137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB137.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB137, "BB137")
		Me.BB137.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB137.Name = "BB137"
		Me.BB137.ReadOnly = True
		Me.BB137.TabStop = False
		ToolTip1.SetToolTip(Me.BB137, resources.GetString("BB137.ToolTip"))
		Me.BB134.BackColor = System.Drawing.SystemColors.Control
		Me.BB134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB134.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB134, "BB134")
		Me.BB134.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB134.Name = "BB134"
		Me.BB134.ReadOnly = True
		Me.BB134.TabStop = False
		ToolTip1.SetToolTip(Me.BB134, resources.GetString("BB134.ToolTip"))
		Me.BB127.BackColor = System.Drawing.SystemColors.Control
		Me.BB127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB127.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB127, "BB127")
		Me.BB127.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB127.Name = "BB127"
		Me.BB127.ReadOnly = True
		Me.BB127.TabStop = False
		ToolTip1.SetToolTip(Me.BB127, resources.GetString("BB127.ToolTip"))
		Me.BB124.BackColor = System.Drawing.SystemColors.Control
		Me.BB124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB124.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB124, "BB124")
		Me.BB124.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB124.Name = "BB124"
		Me.BB124.ReadOnly = True
		Me.BB124.TabStop = False
		ToolTip1.SetToolTip(Me.BB124, resources.GetString("BB124.ToolTip"))
		Me.BB117.BackColor = System.Drawing.SystemColors.Control
		Me.BB117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB117.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB117, "BB117")
		Me.BB117.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB117.Name = "BB117"
		Me.BB117.ReadOnly = True
		Me.BB117.TabStop = False
		ToolTip1.SetToolTip(Me.BB117, resources.GetString("BB117.ToolTip"))
		Me.BB114.BackColor = System.Drawing.SystemColors.Control
		Me.BB114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB114.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB114, "BB114")
		Me.BB114.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB114.Name = "BB114"
		Me.BB114.ReadOnly = True
		Me.BB114.TabStop = False
		ToolTip1.SetToolTip(Me.BB114, resources.GetString("BB114.ToolTip"))
		Me.BB107.BackColor = System.Drawing.SystemColors.Control
		Me.BB107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB107.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB107, "BB107")
		Me.BB107.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB107.Name = "BB107"
		Me.BB107.ReadOnly = True
		Me.BB107.TabStop = False
		ToolTip1.SetToolTip(Me.BB107, resources.GetString("BB107.ToolTip"))
		Me.BB104.BackColor = System.Drawing.SystemColors.Control
		Me.BB104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB104.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB104, "BB104")
		Me.BB104.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB104.Name = "BB104"
		Me.BB104.ReadOnly = True
		Me.BB104.TabStop = False
		ToolTip1.SetToolTip(Me.BB104, resources.GetString("BB104.ToolTip"))
		Me.BB0F7.BackColor = System.Drawing.SystemColors.Control
		Me.BB0F7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0F7.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0F7, "BB0F7")
		Me.BB0F7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0F7.Name = "BB0F7"
		Me.BB0F7.ReadOnly = True
		Me.BB0F7.TabStop = False
		ToolTip1.SetToolTip(Me.BB0F7, resources.GetString("BB0F7.ToolTip"))
		Me.BB0F4.BackColor = System.Drawing.SystemColors.Control
		Me.BB0F4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0F4.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0F4, "BB0F4")
		Me.BB0F4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0F4.Name = "BB0F4"
		Me.BB0F4.ReadOnly = True
		Me.BB0F4.TabStop = False
		ToolTip1.SetToolTip(Me.BB0F4, resources.GetString("BB0F4.ToolTip"))
		Me.BB0E7.BackColor = System.Drawing.SystemColors.Control
		Me.BB0E7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0E7.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0E7, "BB0E7")
		Me.BB0E7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0E7.Name = "BB0E7"
		Me.BB0E7.ReadOnly = True
		Me.BB0E7.TabStop = False
		ToolTip1.SetToolTip(Me.BB0E7, resources.GetString("BB0E7.ToolTip"))
		Me.BB0E4.BackColor = System.Drawing.SystemColors.Control
		Me.BB0E4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0E4.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0E4, "BB0E4")
		Me.BB0E4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0E4.Name = "BB0E4"
		Me.BB0E4.ReadOnly = True
		Me.BB0E4.TabStop = False
		ToolTip1.SetToolTip(Me.BB0E4, resources.GetString("BB0E4.ToolTip"))
		Me.BB125.BackColor = System.Drawing.SystemColors.Control
		Me.BB125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB125.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB125, "BB125")
		Me.BB125.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB125.Name = "BB125"
		Me.BB125.ReadOnly = True
		Me.BB125.TabStop = False
		ToolTip1.SetToolTip(Me.BB125, resources.GetString("BB125.ToolTip"))
		Me.BB0D7.BackColor = System.Drawing.SystemColors.Control
		Me.BB0D7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0D7.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0D7, "BB0D7")
		Me.BB0D7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0D7.Name = "BB0D7"
		Me.BB0D7.ReadOnly = True
		Me.BB0D7.TabStop = False
		ToolTip1.SetToolTip(Me.BB0D7, resources.GetString("BB0D7.ToolTip"))
		Me.BB115.BackColor = System.Drawing.SystemColors.Control
		Me.BB115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB115.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB115, "BB115")
		Me.BB115.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB115.Name = "BB115"
		Me.BB115.ReadOnly = True
		Me.BB115.TabStop = False
		ToolTip1.SetToolTip(Me.BB115, resources.GetString("BB115.ToolTip"))
		Me.BB0D4.BackColor = System.Drawing.SystemColors.Control
		Me.BB0D4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0D4.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0D4, "BB0D4")
		Me.BB0D4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0D4.Name = "BB0D4"
		Me.BB0D4.ReadOnly = True
		Me.BB0D4.TabStop = False
		ToolTip1.SetToolTip(Me.BB0D4, resources.GetString("BB0D4.ToolTip"))
		Me.BB105.BackColor = System.Drawing.SystemColors.Control
		Me.BB105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB105.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB105, "BB105")
		Me.BB105.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB105.Name = "BB105"
		Me.BB105.ReadOnly = True
		Me.BB105.TabStop = False
		ToolTip1.SetToolTip(Me.BB105, resources.GetString("BB105.ToolTip"))
		Me.BB0C7.BackColor = System.Drawing.SystemColors.Control
		Me.BB0C7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0C7.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0C7, "BB0C7")
		Me.BB0C7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0C7.Name = "BB0C7"
		Me.BB0C7.ReadOnly = True
		Me.BB0C7.TabStop = False
		ToolTip1.SetToolTip(Me.BB0C7, resources.GetString("BB0C7.ToolTip"))
		Me.BB0F5.BackColor = System.Drawing.SystemColors.Control
		Me.BB0F5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0F5.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0F5, "BB0F5")
		Me.BB0F5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0F5.Name = "BB0F5"
		Me.BB0F5.ReadOnly = True
		Me.BB0F5.TabStop = False
		ToolTip1.SetToolTip(Me.BB0F5, resources.GetString("BB0F5.ToolTip"))
		Me.BB135.BackColor = System.Drawing.SystemColors.Control
		Me.BB135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB135.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB135, "BB135")
		Me.BB135.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB135.Name = "BB135"
		Me.BB135.ReadOnly = True
		Me.BB135.TabStop = False
		ToolTip1.SetToolTip(Me.BB135, resources.GetString("BB135.ToolTip"))
		Me.BB0E5.BackColor = System.Drawing.SystemColors.Control
		Me.BB0E5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0E5.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0E5, "BB0E5")
		Me.BB0E5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0E5.Name = "BB0E5"
		Me.BB0E5.ReadOnly = True
		Me.BB0E5.TabStop = False
		ToolTip1.SetToolTip(Me.BB0E5, resources.GetString("BB0E5.ToolTip"))
		Me.BB0C4.BackColor = System.Drawing.SystemColors.Control
		Me.BB0C4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0C4.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0C4, "BB0C4")
		Me.BB0C4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0C4.Name = "BB0C4"
		Me.BB0C4.ReadOnly = True
		Me.BB0C4.TabStop = False
		ToolTip1.SetToolTip(Me.BB0C4, resources.GetString("BB0C4.ToolTip"))
		Me.BB0D5.BackColor = System.Drawing.SystemColors.Control
		Me.BB0D5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0D5.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0D5, "BB0D5")
		Me.BB0D5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0D5.Name = "BB0D5"
		Me.BB0D5.ReadOnly = True
		Me.BB0D5.TabStop = False
		ToolTipCPActive.SetToolTip(Me.BB0D5, resources.GetString("BB0D5.ToolTip"))
		ToolTip1.SetToolTip(Me.BB0D5, resources.GetString("BB0D5.ToolTip1"))
		Me.BB0B7.BackColor = System.Drawing.SystemColors.Control
		Me.BB0B7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0B7.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0B7, "BB0B7")
		Me.BB0B7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0B7.Name = "BB0B7"
		Me.BB0B7.ReadOnly = True
		Me.BB0B7.TabStop = False
		ToolTipCPActive.SetToolTip(Me.BB0B7, resources.GetString("BB0B7.ToolTip"))
		ToolTip1.SetToolTip(Me.BB0B7, resources.GetString("BB0B7.ToolTip1"))
		Me.BB0C5.BackColor = System.Drawing.SystemColors.Control
		Me.BB0C5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0C5.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0C5, "BB0C5")
		Me.BB0C5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0C5.Name = "BB0C5"
		Me.BB0C5.ReadOnly = True
		Me.BB0C5.TabStop = False
		ToolTip1.SetToolTip(Me.BB0C5, resources.GetString("BB0C5.ToolTip"))
		Me.BB0B4.BackColor = System.Drawing.SystemColors.Control
		Me.BB0B4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0B4.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0B4, "BB0B4")
		Me.BB0B4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0B4.Name = "BB0B4"
		Me.BB0B4.ReadOnly = True
		Me.BB0B4.TabStop = False
		ToolTip1.SetToolTip(Me.BB0B4, resources.GetString("BB0B4.ToolTip"))
		Me.BB0B5.BackColor = System.Drawing.SystemColors.Control
		Me.BB0B5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0B5.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0B5, "BB0B5")
		Me.BB0B5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0B5.Name = "BB0B5"
		Me.BB0B5.ReadOnly = True
		Me.BB0B5.TabStop = False
		ToolTip1.SetToolTip(Me.BB0B5, resources.GetString("BB0B5.ToolTip"))
		Me.BB0A6.BackColor = System.Drawing.SystemColors.Control
		Me.BB0A6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0A6.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0A6, "BB0A6")
		Me.BB0A6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0A6.Name = "BB0A6"
		Me.BB0A6.ReadOnly = True
		Me.BB0A6.TabStop = False
		ToolTip1.SetToolTip(Me.BB0A6, resources.GetString("BB0A6.ToolTip"))
		Me.BB0A7.BackColor = System.Drawing.SystemColors.Control
		Me.BB0A7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0A7.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0A7, "BB0A7")
		Me.BB0A7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0A7.Name = "BB0A7"
		Me.BB0A7.ReadOnly = True
		Me.BB0A7.TabStop = False
		ToolTip1.SetToolTip(Me.BB0A7, resources.GetString("BB0A7.ToolTip"))
		Me.BB0A4.BackColor = System.Drawing.SystemColors.Control
		Me.BB0A4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0A4.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0A4, "BB0A4")
		Me.BB0A4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0A4.Name = "BB0A4"
		Me.BB0A4.ReadOnly = True
		Me.BB0A4.TabStop = False
		ToolTip1.SetToolTip(Me.BB0A4, resources.GetString("BB0A4.ToolTip"))
		Me.BB0A5.BackColor = System.Drawing.SystemColors.Control
		Me.BB0A5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0A5.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0A5, "BB0A5")
		Me.BB0A5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0A5.Name = "BB0A5"
		Me.BB0A5.ReadOnly = True
		Me.BB0A5.TabStop = False
		ToolTip1.SetToolTip(Me.BB0A5, resources.GetString("BB0A5.ToolTip"))
		Me.BB0A2.BackColor = System.Drawing.SystemColors.Control
		Me.BB0A2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0A2.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0A2, "BB0A2")
		Me.BB0A2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0A2.Name = "BB0A2"
		Me.BB0A2.ReadOnly = True
		Me.BB0A2.TabStop = False
		ToolTip1.SetToolTip(Me.BB0A2, resources.GetString("BB0A2.ToolTip"))
		Me.BB0A3.BackColor = System.Drawing.SystemColors.Control
		Me.BB0A3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0A3.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0A3, "BB0A3")
		Me.BB0A3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0A3.Name = "BB0A3"
		Me.BB0A3.ReadOnly = True
		Me.BB0A3.TabStop = False
		ToolTip1.SetToolTip(Me.BB0A3, resources.GetString("BB0A3.ToolTip"))
		Me.BB0A0.BackColor = System.Drawing.SystemColors.Control
		Me.BB0A0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0A0.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0A0, "BB0A0")
		Me.BB0A0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0A0.Name = "BB0A0"
		Me.BB0A0.ReadOnly = True
		Me.BB0A0.TabStop = False
		ToolTip1.SetToolTip(Me.BB0A0, resources.GetString("BB0A0.ToolTip"))
		Me.BB0A1.BackColor = System.Drawing.SystemColors.Control
		Me.BB0A1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0A1.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0A1, "BB0A1")
		Me.BB0A1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0A1.Name = "BB0A1"
		Me.BB0A1.ReadOnly = True
		Me.BB0A1.TabStop = False
		ToolTip1.SetToolTip(Me.BB0A1, resources.GetString("BB0A1.ToolTip"))
		Me.BB096.BackColor = System.Drawing.SystemColors.Control
		Me.BB096.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB096.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB096, "BB096")
		Me.BB096.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB096.Name = "BB096"
		Me.BB096.ReadOnly = True
		Me.BB096.TabStop = False
		ToolTip1.SetToolTip(Me.BB096, resources.GetString("BB096.ToolTip"))
		Me.BB097.BackColor = System.Drawing.SystemColors.Control
		Me.BB097.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB097.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB097, "BB097")
		Me.BB097.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB097.Name = "BB097"
		Me.BB097.ReadOnly = True
		Me.BB097.TabStop = False
		ToolTipCPActive.SetToolTip(Me.BB097, resources.GetString("BB097.ToolTip"))
		Me.BB094.BackColor = System.Drawing.SystemColors.Control
		Me.BB094.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB094.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB094, "BB094")
		Me.BB094.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB094.Name = "BB094"
		Me.BB094.ReadOnly = True
		Me.BB094.TabStop = False
		ToolTipCPActive.SetToolTip(Me.BB094, resources.GetString("BB094.ToolTip"))
		Me.BB095.BackColor = System.Drawing.SystemColors.Control
		Me.BB095.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB095.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB095, "BB095")
		Me.BB095.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB095.Name = "BB095"
		Me.BB095.ReadOnly = True
		Me.BB095.TabStop = False
		ToolTip1.SetToolTip(Me.BB095, resources.GetString("BB095.ToolTip"))
		Me.BB092.BackColor = System.Drawing.SystemColors.Control
		Me.BB092.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB092.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB092, "BB092")
		Me.BB092.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB092.Name = "BB092"
		Me.BB092.ReadOnly = True
		Me.BB092.TabStop = False
		ToolTipCPActive.SetToolTip(Me.BB092, resources.GetString("BB092.ToolTip"))
		Me.BB093.BackColor = System.Drawing.SystemColors.Control
		Me.BB093.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB093.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB093, "BB093")
		Me.BB093.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB093.Name = "BB093"
		Me.BB093.ReadOnly = True
		Me.BB093.TabStop = False
		ToolTip1.SetToolTip(Me.BB093, resources.GetString("BB093.ToolTip"))
		Me.BB090.BackColor = System.Drawing.SystemColors.Control
		Me.BB090.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB090.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB090, "BB090")
		Me.BB090.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB090.Name = "BB090"
		Me.BB090.ReadOnly = True
		Me.BB090.TabStop = False
		ToolTip1.SetToolTip(Me.BB090, resources.GetString("BB090.ToolTip"))
		Me.BB091.BackColor = System.Drawing.SystemColors.Control
		Me.BB091.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB091.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB091, "BB091")
		Me.BB091.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB091.Name = "BB091"
		Me.BB091.ReadOnly = True
		Me.BB091.TabStop = False
		ToolTip1.SetToolTip(Me.BB091, resources.GetString("BB091.ToolTip"))
		Me.BB086.BackColor = System.Drawing.SystemColors.Control
		Me.BB086.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB086.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB086, "BB086")
		Me.BB086.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB086.Name = "BB086"
		Me.BB086.ReadOnly = True
		Me.BB086.TabStop = False
		ToolTipCPActive.SetToolTip(Me.BB086, resources.GetString("BB086.ToolTip"))
		Me.BB087.BackColor = System.Drawing.SystemColors.Control
		Me.BB087.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB087.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB087, "BB087")
		Me.BB087.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB087.Name = "BB087"
		Me.BB087.ReadOnly = True
		Me.BB087.TabStop = False
		ToolTipCP.SetToolTip(Me.BB087, resources.GetString("BB087.ToolTip"))
		Me.BB084.BackColor = System.Drawing.SystemColors.Control
		Me.BB084.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB084.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB084, "BB084")
		Me.BB084.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB084.Name = "BB084"
		Me.BB084.ReadOnly = True
		Me.BB084.TabStop = False
		ToolTip1.SetToolTip(Me.BB084, resources.GetString("BB084.ToolTip"))
		Me.BB085.BackColor = System.Drawing.SystemColors.Control
		Me.BB085.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB085.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB085, "BB085")
		Me.BB085.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB085.Name = "BB085"
		Me.BB085.ReadOnly = True
		Me.BB085.TabStop = False
		ToolTip1.SetToolTip(Me.BB085, resources.GetString("BB085.ToolTip"))
		Me.BB082.BackColor = System.Drawing.SystemColors.Control
		Me.BB082.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB082.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB082, "BB082")
		Me.BB082.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB082.Name = "BB082"
		Me.BB082.ReadOnly = True
		Me.BB082.TabStop = False
		ToolTip1.SetToolTip(Me.BB082, resources.GetString("BB082.ToolTip"))
		Me.BB083.BackColor = System.Drawing.SystemColors.Control
		Me.BB083.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB083.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB083, "BB083")
		Me.BB083.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB083.Name = "BB083"
		Me.BB083.ReadOnly = True
		Me.BB083.TabStop = False
		ToolTip1.SetToolTip(Me.BB083, resources.GetString("BB083.ToolTip"))
		Me.BB080.BackColor = System.Drawing.SystemColors.Control
		Me.BB080.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB080.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB080, "BB080")
		Me.BB080.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB080.Name = "BB080"
		Me.BB080.ReadOnly = True
		Me.BB080.TabStop = False
		ToolTip1.SetToolTip(Me.BB080, resources.GetString("BB080.ToolTip"))
		Me.BB081.BackColor = System.Drawing.SystemColors.Control
		Me.BB081.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB081.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB081, "BB081")
		Me.BB081.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB081.Name = "BB081"
		Me.BB081.ReadOnly = True
		Me.BB081.TabStop = False
		ToolTip1.SetToolTip(Me.BB081, resources.GetString("BB081.ToolTip"))
		Me.BB070.BackColor = System.Drawing.SystemColors.Control
		Me.BB070.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB070.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB070, "BB070")
		Me.BB070.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB070.Name = "BB070"
		Me.BB070.ReadOnly = True
		Me.BB070.TabStop = False
		ToolTip1.SetToolTip(Me.BB070, resources.GetString("BB070.ToolTip"))
		Me.BB050.BackColor = System.Drawing.SystemColors.Control
		Me.BB050.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB050.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB050, "BB050")
		Me.BB050.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB050.Name = "BB050"
		Me.BB050.ReadOnly = True
		Me.BB050.TabStop = False
		ToolTipCPActive.SetToolTip(Me.BB050, resources.GetString("BB050.ToolTip"))
		Me.BB030.BackColor = System.Drawing.SystemColors.Control
		Me.BB030.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB030.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB030, "BB030")
		Me.BB030.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB030.Name = "BB030"
		Me.BB030.ReadOnly = True
		Me.BB030.TabStop = False
		ToolTip1.SetToolTip(Me.BB030, resources.GetString("BB030.ToolTip"))
		Me.BB031.BackColor = System.Drawing.SystemColors.Control
		Me.BB031.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB031.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB031, "BB031")
		Me.BB031.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB031.Name = "BB031"
		Me.BB031.ReadOnly = True
		Me.BB031.TabStop = False
		ToolTip1.SetToolTip(Me.BB031, resources.GetString("BB031.ToolTip"))
		Me.BB016.BackColor = System.Drawing.SystemColors.Control
		Me.BB016.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB016.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB016, "BB016")
		Me.BB016.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB016.Name = "BB016"
		Me.BB016.ReadOnly = True
		Me.BB016.TabStop = False
		ToolTip1.SetToolTip(Me.BB016, resources.GetString("BB016.ToolTip"))
		Me.BB017.BackColor = System.Drawing.SystemColors.Control
		Me.BB017.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB017.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB017, "BB017")
		Me.BB017.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB017.Name = "BB017"
		Me.BB017.ReadOnly = True
		Me.BB017.TabStop = False
		ToolTipCP.SetToolTip(Me.BB017, resources.GetString("BB017.ToolTip"))
		Me.BB014.BackColor = System.Drawing.SystemColors.Control
		Me.BB014.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB014.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB014, "BB014")
		Me.BB014.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB014.Name = "BB014"
		Me.BB014.ReadOnly = True
		Me.BB014.TabStop = False
		ToolTip1.SetToolTip(Me.BB014, resources.GetString("BB014.ToolTip"))
		Me.BB015.BackColor = System.Drawing.SystemColors.Control
		Me.BB015.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB015.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB015, "BB015")
		Me.BB015.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB015.Name = "BB015"
		Me.BB015.ReadOnly = True
		Me.BB015.TabStop = False
		ToolTip1.SetToolTip(Me.BB015, resources.GetString("BB015.ToolTip"))
		Me.BB012.BackColor = System.Drawing.SystemColors.Control
		Me.BB012.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB012.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB012, "BB012")
		Me.BB012.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB012.Name = "BB012"
		Me.BB012.ReadOnly = True
		Me.BB012.TabStop = False
		ToolTipCP.SetToolTip(Me.BB012, resources.GetString("BB012.ToolTip"))
		Me.BB013.BackColor = System.Drawing.SystemColors.Control
		Me.BB013.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB013.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB013, "BB013")
		Me.BB013.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB013.Name = "BB013"
		Me.BB013.ReadOnly = True
		Me.BB013.TabStop = False
		ToolTip1.SetToolTip(Me.BB013, resources.GetString("BB013.ToolTip"))
		Me.BB010.BackColor = System.Drawing.SystemColors.Control
		Me.BB010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB010.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB010, "BB010")
		Me.BB010.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB010.Name = "BB010"
		Me.BB010.ReadOnly = True
		Me.BB010.TabStop = False
		ToolTipCP.SetToolTip(Me.BB010, resources.GetString("BB010.ToolTip"))
		Me.BB011.BackColor = System.Drawing.SystemColors.Control
		Me.BB011.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB011.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB011, "BB011")
		Me.BB011.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB011.Name = "BB011"
		Me.BB011.ReadOnly = True
		Me.BB011.TabStop = False
		ToolTipCP.SetToolTip(Me.BB011, resources.GetString("BB011.ToolTip"))
		Me.BB006.BackColor = System.Drawing.SystemColors.Control
		Me.BB006.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB006.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB006, "BB006")
		Me.BB006.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB006.Name = "BB006"
		Me.BB006.ReadOnly = True
		Me.BB006.TabStop = False
		ToolTip1.SetToolTip(Me.BB006, resources.GetString("BB006.ToolTip"))
		Me.BB007.BackColor = System.Drawing.SystemColors.Control
		Me.BB007.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB007.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB007, "BB007")
		Me.BB007.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB007.Name = "BB007"
		Me.BB007.ReadOnly = True
		Me.BB007.TabStop = False
		ToolTip1.SetToolTip(Me.BB007, resources.GetString("BB007.ToolTip"))
		Me.BB004.BackColor = System.Drawing.SystemColors.Control
		Me.BB004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB004.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB004, "BB004")
		Me.BB004.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB004.Name = "BB004"
		Me.BB004.ReadOnly = True
		Me.BB004.TabStop = False
		ToolTip1.SetToolTip(Me.BB004, resources.GetString("BB004.ToolTip"))
		Me.BB005.BackColor = System.Drawing.SystemColors.Control
		Me.BB005.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB005.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB005, "BB005")
		Me.BB005.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB005.Name = "BB005"
		Me.BB005.ReadOnly = True
		Me.BB005.TabStop = False
		ToolTip1.SetToolTip(Me.BB005, resources.GetString("BB005.ToolTip"))
		Me.BB002.BackColor = System.Drawing.SystemColors.Control
		Me.BB002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB002.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
#End Region 
End Class
