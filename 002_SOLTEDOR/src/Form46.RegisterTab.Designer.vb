Partial Class Form46
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form46))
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
        'TextBox1
        '
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.TabStop = False
        '
        'PartBox
        '
        Me.PartBox.BackColor = System.Drawing.SystemColors.Control
        Me.PartBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.PartBox, "PartBox")
        Me.PartBox.Name = "PartBox"
        Me.PartBox.ReadOnly = True
        Me.PartBox.TabStop = False
        '
        'BB0B1
        '
        Me.BB0B1.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0B1, "BB0B1")
        Me.BB0B1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B1.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB0B1.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB0B1.Name = "BB0B1"
        Me.BB0B1.ReadOnly = True
        Me.BB0B1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0B1, resources.GetString("BB0B1.ToolTip"))
        '
        'BB0B3
        '
        Me.BB0B3.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0B3, "BB0B3")
        Me.BB0B3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B3.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB0B3.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB0B3.Name = "BB0B3"
        Me.BB0B3.ReadOnly = True
        Me.BB0B3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0B3, resources.GetString("BB0B3.ToolTip"))
        '
        'BB0B2
        '
        Me.BB0B2.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0B2, "BB0B2")
        Me.BB0B2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B2.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB0B2.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB0B2.Name = "BB0B2"
        Me.BB0B2.ReadOnly = True
        Me.BB0B2.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB0B2, resources.GetString("BB0B2.ToolTip"))
        '
        'BB0B0
        '
        Me.BB0B0.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0B0, "BB0B0")
        Me.BB0B0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B0.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB0B0.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB0B0.Name = "BB0B0"
        Me.BB0B0.ReadOnly = True
        Me.BB0B0.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB0B0, resources.GetString("BB0B0.ToolTip"))
        '
        'BB077
        '
        Me.BB077.BackColor = System.Drawing.SystemColors.Control
        Me.BB077.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB077.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB077, "BB077")
        Me.BB077.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB077.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB077.MinimumSize = New System.Drawing.Size(48, 20)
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
        Me.BB076.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB076.MinimumSize = New System.Drawing.Size(48, 20)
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
        Me.BB075.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB075.MinimumSize = New System.Drawing.Size(48, 20)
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
        Me.BB074.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB074.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB074.Name = "BB074"
        Me.BB074.ReadOnly = True
        Me.BB074.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB074, resources.GetString("BB074.ToolTip"))
        '
        'BB073
        '
        Me.BB073.BackColor = System.Drawing.SystemColors.Control
        Me.BB073.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB073.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB073, "BB073")
        Me.BB073.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB073.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB073.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB073.Name = "BB073"
        Me.BB073.ReadOnly = True
        Me.BB073.TabStop = False
        Me.BB073.Tag = "ENABS"
        Me.ToolTipCP.SetToolTip(Me.BB073, resources.GetString("BB073.ToolTip"))
        '
        'BB072
        '
        Me.BB072.BackColor = System.Drawing.SystemColors.Control
        Me.BB072.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB072.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB072, "BB072")
        Me.BB072.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB072.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB072.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB072.Name = "BB072"
        Me.BB072.ReadOnly = True
        Me.BB072.TabStop = False
        Me.BB072.Tag = "ENVCO"
        Me.ToolTip1.SetToolTip(Me.BB072, resources.GetString("BB072.ToolTip"))
        '
        'BB071
        '
        Me.BB071.BackColor = System.Drawing.SystemColors.Control
        Me.BB071.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB071.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB071, "BB071")
        Me.BB071.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB071.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB071.MinimumSize = New System.Drawing.Size(48, 20)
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
        Me.BB067.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB067.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB067.Name = "BB067"
        Me.BB067.ReadOnly = True
        Me.BB067.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB067, resources.GetString("BB067.ToolTip"))
        '
        'BB066
        '
        Me.BB066.BackColor = System.Drawing.SystemColors.Control
        Me.BB066.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB066.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB066, "BB066")
        Me.BB066.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB066.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB066.MinimumSize = New System.Drawing.Size(48, 20)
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
        Me.BB065.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB065.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB065.Name = "BB065"
        Me.BB065.ReadOnly = True
        Me.BB065.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB065, resources.GetString("BB065.ToolTip"))
        '
        'BB064
        '
        Me.BB064.BackColor = System.Drawing.SystemColors.Control
        Me.BB064.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB064.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB064, "BB064")
        Me.BB064.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB064.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB064.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB064.Name = "BB064"
        Me.BB064.ReadOnly = True
        Me.BB064.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB064, resources.GetString("BB064.ToolTip"))
        '
        'BB063
        '
        Me.BB063.BackColor = System.Drawing.SystemColors.Control
        Me.BB063.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB063.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB063, "BB063")
        Me.BB063.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB063.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB063.MinimumSize = New System.Drawing.Size(48, 20)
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
        Me.BB062.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB062.MinimumSize = New System.Drawing.Size(48, 20)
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
        Me.BB061.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB061.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB061.Name = "BB061"
        Me.BB061.ReadOnly = True
        Me.BB061.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB061, resources.GetString("BB061.ToolTip"))
        '
        'BB060
        '
        Me.BB060.BackColor = System.Drawing.SystemColors.Control
        Me.BB060.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB060.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB060, "BB060")
        Me.BB060.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB060.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB060.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB060.Name = "BB060"
        Me.BB060.ReadOnly = True
        Me.BB060.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB060, resources.GetString("BB060.ToolTip"))
        '
        'BB057
        '
        Me.BB057.BackColor = System.Drawing.SystemColors.Control
        Me.BB057.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB057.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB057, "BB057")
        Me.BB057.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB057.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB057.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB057.Name = "BB057"
        Me.BB057.ReadOnly = True
        Me.BB057.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB057, resources.GetString("BB057.ToolTip"))
        '
        'BB056
        '
        Me.BB056.BackColor = System.Drawing.SystemColors.Control
        Me.BB056.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB056.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB056, "BB056")
        Me.BB056.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB056.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB056.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB056.Name = "BB056"
        Me.BB056.ReadOnly = True
        Me.BB056.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB056, resources.GetString("BB056.ToolTip"))
        '
        'BB055
        '
        Me.BB055.BackColor = System.Drawing.SystemColors.Control
        Me.BB055.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB055.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB055, "BB055")
        Me.BB055.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB055.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB055.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB055.Name = "BB055"
        Me.BB055.ReadOnly = True
        Me.BB055.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB055, resources.GetString("BB055.ToolTip"))
        '
        'BB054
        '
        Me.BB054.BackColor = System.Drawing.SystemColors.Control
        Me.BB054.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB054.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB054, "BB054")
        Me.BB054.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB054.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB054.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB054.Name = "BB054"
        Me.BB054.ReadOnly = True
        Me.BB054.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB054, resources.GetString("BB054.ToolTip"))
        '
        'BB053
        '
        Me.BB053.BackColor = System.Drawing.SystemColors.Control
        Me.BB053.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB053.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB053, "BB053")
        Me.BB053.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB053.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB053.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB053.Name = "BB053"
        Me.BB053.ReadOnly = True
        Me.BB053.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB053, resources.GetString("BB053.ToolTip"))
        '
        'BB052
        '
        Me.BB052.BackColor = System.Drawing.SystemColors.Control
        Me.BB052.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB052.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB052, "BB052")
        Me.BB052.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB052.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB052.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB052.Name = "BB052"
        Me.BB052.ReadOnly = True
        Me.BB052.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB052, resources.GetString("BB052.ToolTip"))
        '
        'BB051
        '
        Me.BB051.BackColor = System.Drawing.SystemColors.Control
        Me.BB051.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB051.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB051, "BB051")
        Me.BB051.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB051.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB051.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB051.Name = "BB051"
        Me.BB051.ReadOnly = True
        Me.BB051.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB051, resources.GetString("BB051.ToolTip"))
        '
        'BB040
        '
        Me.BB040.BackColor = System.Drawing.SystemColors.Control
        Me.BB040.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB040.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB040, "BB040")
        Me.BB040.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB040.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB040.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB040.Name = "BB040"
        Me.BB040.ReadOnly = True
        Me.BB040.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB040, resources.GetString("BB040.ToolTip"))
        '
        'BB041
        '
        Me.BB041.BackColor = System.Drawing.SystemColors.Control
        Me.BB041.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB041.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB041, "BB041")
        Me.BB041.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB041.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB041.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB041.Name = "BB041"
        Me.BB041.ReadOnly = True
        Me.BB041.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB041, resources.GetString("BB041.ToolTip"))
        '
        'BB042
        '
        Me.BB042.BackColor = System.Drawing.SystemColors.Control
        Me.BB042.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB042.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB042, "BB042")
        Me.BB042.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB042.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB042.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB042.Name = "BB042"
        Me.BB042.ReadOnly = True
        Me.BB042.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB042, resources.GetString("BB042.ToolTip"))
        '
        'BB043
        '
        Me.BB043.BackColor = System.Drawing.SystemColors.Control
        Me.BB043.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB043.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB043, "BB043")
        Me.BB043.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB043.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB043.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB043.Name = "BB043"
        Me.BB043.ReadOnly = True
        Me.BB043.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB043, resources.GetString("BB043.ToolTip"))
        '
        'BB044
        '
        Me.BB044.BackColor = System.Drawing.SystemColors.Control
        Me.BB044.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB044.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB044, "BB044")
        Me.BB044.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB044.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB044.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB044.Name = "BB044"
        Me.BB044.ReadOnly = True
        Me.BB044.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB044, resources.GetString("BB044.ToolTip"))
        '
        'BB045
        '
        Me.BB045.BackColor = System.Drawing.SystemColors.Control
        Me.BB045.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB045.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB045, "BB045")
        Me.BB045.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB045.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB045.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB045.Name = "BB045"
        Me.BB045.ReadOnly = True
        Me.BB045.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB045, resources.GetString("BB045.ToolTip"))
        '
        'BB046
        '
        Me.BB046.BackColor = System.Drawing.SystemColors.Control
        Me.BB046.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB046.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB046, "BB046")
        Me.BB046.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB046.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB046.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB046.Name = "BB046"
        Me.BB046.ReadOnly = True
        Me.BB046.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB046, resources.GetString("BB046.ToolTip"))
        '
        'BB047
        '
        Me.BB047.BackColor = System.Drawing.SystemColors.Control
        Me.BB047.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB047.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB047, "BB047")
        Me.BB047.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB047.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB047.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB047.Name = "BB047"
        Me.BB047.ReadOnly = True
        Me.BB047.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB047, resources.GetString("BB047.ToolTip"))
        '
        'BB037
        '
        Me.BB037.BackColor = System.Drawing.SystemColors.Control
        Me.BB037.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB037.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB037, "BB037")
        Me.BB037.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB037.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB037.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB037.Name = "BB037"
        Me.BB037.ReadOnly = True
        Me.BB037.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB037, resources.GetString("BB037.ToolTip"))
        '
        'BB036
        '
        Me.BB036.BackColor = System.Drawing.SystemColors.Control
        Me.BB036.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB036.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB036, "BB036")
        Me.BB036.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB036.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB036.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB036.Name = "BB036"
        Me.BB036.ReadOnly = True
        Me.BB036.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB036, resources.GetString("BB036.ToolTip"))
        '
        'BB035
        '
        Me.BB035.BackColor = System.Drawing.SystemColors.Control
        Me.BB035.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB035.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB035, "BB035")
        Me.BB035.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB035.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB035.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB035.Name = "BB035"
        Me.BB035.ReadOnly = True
        Me.BB035.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB035, resources.GetString("BB035.ToolTip"))
        '
        'BB034
        '
        Me.BB034.BackColor = System.Drawing.SystemColors.Control
        Me.BB034.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB034.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB034, "BB034")
        Me.BB034.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB034.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB034.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB034.Name = "BB034"
        Me.BB034.ReadOnly = True
        Me.BB034.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB034, resources.GetString("BB034.ToolTip"))
        '
        'BB033
        '
        Me.BB033.BackColor = System.Drawing.SystemColors.Control
        Me.BB033.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB033.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB033, "BB033")
        Me.BB033.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB033.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB033.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB033.Name = "BB033"
        Me.BB033.ReadOnly = True
        Me.BB033.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB033, resources.GetString("BB033.ToolTip"))
        '
        'BB032
        '
        Me.BB032.BackColor = System.Drawing.SystemColors.Control
        Me.BB032.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB032.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB032, "BB032")
        Me.BB032.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB032.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB032.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB032.Name = "BB032"
        Me.BB032.ReadOnly = True
        Me.BB032.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB032, resources.GetString("BB032.ToolTip"))
        '
        'BB0B6
        '
        Me.BB0B6.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0B6, "BB0B6")
        Me.BB0B6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B6.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB0B6.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB0B6.Name = "BB0B6"
        Me.BB0B6.ReadOnly = True
        Me.BB0B6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0B6, resources.GetString("BB0B6.ToolTip"))
        '
        'BB0B7
        '
        Me.BB0B7.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0B7, "BB0B7")
        Me.BB0B7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B7.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB0B7.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB0B7.Name = "BB0B7"
        Me.BB0B7.ReadOnly = True
        Me.BB0B7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0B7, resources.GetString("BB0B7.ToolTip"))
        '
        'BB0B4
        '
        Me.BB0B4.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0B4, "BB0B4")
        Me.BB0B4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B4.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB0B4.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB0B4.Name = "BB0B4"
        Me.BB0B4.ReadOnly = True
        Me.BB0B4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0B4, resources.GetString("BB0B4.ToolTip"))
        '
        'BB0B5
        '
        Me.BB0B5.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0B5, "BB0B5")
        Me.BB0B5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B5.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB0B5.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB0B5.Name = "BB0B5"
        Me.BB0B5.ReadOnly = True
        Me.BB0B5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0B5, resources.GetString("BB0B5.ToolTip"))
        '
        'BB0A6
        '
        Me.BB0A6.BackColor = System.Drawing.SystemColors.Control
        Me.BB0A6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0A6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0A6, "BB0A6")
        Me.BB0A6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0A6.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB0A6.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB0A6.Name = "BB0A6"
        Me.BB0A6.ReadOnly = True
        Me.BB0A6.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB0A6, resources.GetString("BB0A6.ToolTip"))
        '
        'BB0A7
        '
        Me.BB0A7.BackColor = System.Drawing.SystemColors.Control
        Me.BB0A7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0A7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0A7, "BB0A7")
        Me.BB0A7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0A7.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB0A7.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB0A7.Name = "BB0A7"
        Me.BB0A7.ReadOnly = True
        Me.BB0A7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0A7, resources.GetString("BB0A7.ToolTip"))
        '
        'BB0A4
        '
        Me.BB0A4.BackColor = System.Drawing.SystemColors.Control
        Me.BB0A4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0A4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0A4, "BB0A4")
        Me.BB0A4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0A4.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB0A4.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB0A4.Name = "BB0A4"
        Me.BB0A4.ReadOnly = True
        Me.BB0A4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0A4, resources.GetString("BB0A4.ToolTip"))
        '
        'BB0A5
        '
        Me.BB0A5.BackColor = System.Drawing.SystemColors.Control
        Me.BB0A5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0A5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0A5, "BB0A5")
        Me.BB0A5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0A5.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB0A5.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB0A5.Name = "BB0A5"
        Me.BB0A5.ReadOnly = True
        Me.BB0A5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0A5, resources.GetString("BB0A5.ToolTip"))
        '
        'BB0A2
        '
        Me.BB0A2.BackColor = System.Drawing.SystemColors.Control
        Me.BB0A2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0A2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0A2, "BB0A2")
        Me.BB0A2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0A2.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB0A2.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB0A2.Name = "BB0A2"
        Me.BB0A2.ReadOnly = True
        Me.BB0A2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0A2, resources.GetString("BB0A2.ToolTip"))
        '
        'BB0A3
        '
        Me.BB0A3.BackColor = System.Drawing.SystemColors.Control
        Me.BB0A3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0A3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0A3, "BB0A3")
        Me.BB0A3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0A3.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB0A3.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB0A3.Name = "BB0A3"
        Me.BB0A3.ReadOnly = True
        Me.BB0A3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0A3, resources.GetString("BB0A3.ToolTip"))
        '
        'BB0A0
        '
        Me.BB0A0.BackColor = System.Drawing.SystemColors.Control
        Me.BB0A0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0A0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0A0, "BB0A0")
        Me.BB0A0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0A0.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB0A0.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB0A0.Name = "BB0A0"
        Me.BB0A0.ReadOnly = True
        Me.BB0A0.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB0A0, resources.GetString("BB0A0.ToolTip"))
        '
        'BB0A1
        '
        Me.BB0A1.BackColor = System.Drawing.SystemColors.Control
        Me.BB0A1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0A1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0A1, "BB0A1")
        Me.BB0A1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0A1.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB0A1.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB0A1.Name = "BB0A1"
        Me.BB0A1.ReadOnly = True
        Me.BB0A1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0A1, resources.GetString("BB0A1.ToolTip"))
        '
        'BB096
        '
        Me.BB096.BackColor = System.Drawing.SystemColors.Control
        Me.BB096.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB096.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB096, "BB096")
        Me.BB096.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB096.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB096.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB096.Name = "BB096"
        Me.BB096.ReadOnly = True
        Me.BB096.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB096, resources.GetString("BB096.ToolTip"))
        '
        'BB097
        '
        Me.BB097.BackColor = System.Drawing.SystemColors.Control
        Me.BB097.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB097.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB097, "BB097")
        Me.BB097.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB097.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB097.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB097.Name = "BB097"
        Me.BB097.ReadOnly = True
        Me.BB097.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB097, resources.GetString("BB097.ToolTip"))
        '
        'BB094
        '
        Me.BB094.BackColor = System.Drawing.SystemColors.Control
        Me.BB094.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB094.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB094, "BB094")
        Me.BB094.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB094.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB094.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB094.Name = "BB094"
        Me.BB094.ReadOnly = True
        Me.BB094.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB094, resources.GetString("BB094.ToolTip"))
        '
        'BB095
        '
        Me.BB095.BackColor = System.Drawing.SystemColors.Control
        Me.BB095.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB095.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB095, "BB095")
        Me.BB095.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB095.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB095.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB095.Name = "BB095"
        Me.BB095.ReadOnly = True
        Me.BB095.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB095, resources.GetString("BB095.ToolTip"))
        '
        'BB092
        '
        Me.BB092.BackColor = System.Drawing.SystemColors.Control
        Me.BB092.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB092.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB092, "BB092")
        Me.BB092.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB092.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB092.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB092.Name = "BB092"
        Me.BB092.ReadOnly = True
        Me.BB092.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB092, resources.GetString("BB092.ToolTip"))
        '
        'BB093
        '
        Me.BB093.BackColor = System.Drawing.SystemColors.Control
        Me.BB093.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB093.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB093, "BB093")
        Me.BB093.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB093.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB093.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB093.Name = "BB093"
        Me.BB093.ReadOnly = True
        Me.BB093.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB093, resources.GetString("BB093.ToolTip"))
        '
        'BB090
        '
        Me.BB090.BackColor = System.Drawing.SystemColors.Control
        Me.BB090.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB090.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB090, "BB090")
        Me.BB090.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB090.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB090.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB090.Name = "BB090"
        Me.BB090.ReadOnly = True
        Me.BB090.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB090, resources.GetString("BB090.ToolTip"))
        '
        'BB091
        '
        Me.BB091.BackColor = System.Drawing.SystemColors.Control
        Me.BB091.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB091.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB091, "BB091")
        Me.BB091.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB091.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB091.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB091.Name = "BB091"
        Me.BB091.ReadOnly = True
        Me.BB091.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB091, resources.GetString("BB091.ToolTip"))
        '
        'BB086
        '
        Me.BB086.BackColor = System.Drawing.SystemColors.Control
        Me.BB086.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB086.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB086, "BB086")
        Me.BB086.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB086.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB086.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB086.Name = "BB086"
        Me.BB086.ReadOnly = True
        Me.BB086.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB086, resources.GetString("BB086.ToolTip"))
        '
        'BB087
        '
        Me.BB087.BackColor = System.Drawing.SystemColors.Control
        Me.BB087.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB087.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB087, "BB087")
        Me.BB087.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB087.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB087.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB087.Name = "BB087"
        Me.BB087.ReadOnly = True
        Me.BB087.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB087, resources.GetString("BB087.ToolTip"))
        '
        'BB084
        '
        Me.BB084.BackColor = System.Drawing.SystemColors.Control
        Me.BB084.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB084.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB084, "BB084")
        Me.BB084.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB084.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB084.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB084.Name = "BB084"
        Me.BB084.ReadOnly = True
        Me.BB084.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB084, resources.GetString("BB084.ToolTip"))
        '
        'BB085
        '
        Me.BB085.BackColor = System.Drawing.SystemColors.Control
        Me.BB085.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB085.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB085, "BB085")
        Me.BB085.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB085.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB085.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB085.Name = "BB085"
        Me.BB085.ReadOnly = True
        Me.BB085.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB085, resources.GetString("BB085.ToolTip"))
        '
        'BB082
        '
        Me.BB082.BackColor = System.Drawing.SystemColors.Control
        Me.BB082.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB082.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB082, "BB082")
        Me.BB082.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB082.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB082.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB082.Name = "BB082"
        Me.BB082.ReadOnly = True
        Me.BB082.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB082, resources.GetString("BB082.ToolTip"))
        '
        'BB083
        '
        Me.BB083.BackColor = System.Drawing.SystemColors.Control
        Me.BB083.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB083.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB083, "BB083")
        Me.BB083.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB083.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB083.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB083.Name = "BB083"
        Me.BB083.ReadOnly = True
        Me.BB083.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB083, resources.GetString("BB083.ToolTip"))
        '
        'BB080
        '
        Me.BB080.BackColor = System.Drawing.SystemColors.Control
        Me.BB080.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB080.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB080, "BB080")
        Me.BB080.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB080.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB080.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB080.Name = "BB080"
        Me.BB080.ReadOnly = True
        Me.BB080.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB080, resources.GetString("BB080.ToolTip"))
        '
        'BB081
        '
        Me.BB081.BackColor = System.Drawing.SystemColors.Control
        Me.BB081.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB081.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB081, "BB081")
        Me.BB081.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB081.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB081.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB081.Name = "BB081"
        Me.BB081.ReadOnly = True
        Me.BB081.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB081, resources.GetString("BB081.ToolTip"))
        '
        'BB070
        '
        Me.BB070.BackColor = System.Drawing.SystemColors.Control
        Me.BB070.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB070.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB070, "BB070")
        Me.BB070.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB070.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB070.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB070.Name = "BB070"
        Me.BB070.ReadOnly = True
        Me.BB070.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB070, resources.GetString("BB070.ToolTip"))
        '
        'BB050
        '
        Me.BB050.BackColor = System.Drawing.SystemColors.Control
        Me.BB050.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB050.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB050, "BB050")
        Me.BB050.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB050.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB050.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB050.Name = "BB050"
        Me.BB050.ReadOnly = True
        Me.BB050.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB050, resources.GetString("BB050.ToolTip"))
        '
        'BB030
        '
        Me.BB030.BackColor = System.Drawing.SystemColors.Control
        Me.BB030.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB030.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB030, "BB030")
        Me.BB030.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB030.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB030.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB030.Name = "BB030"
        Me.BB030.ReadOnly = True
        Me.BB030.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB030, resources.GetString("BB030.ToolTip"))
        '
        'BB031
        '
        Me.BB031.BackColor = System.Drawing.SystemColors.Control
        Me.BB031.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB031.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB031, "BB031")
        Me.BB031.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB031.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB031.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB031.Name = "BB031"
        Me.BB031.ReadOnly = True
        Me.BB031.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB031, resources.GetString("BB031.ToolTip"))
        '
        'BB016
        '
        Me.BB016.BackColor = System.Drawing.SystemColors.Control
        Me.BB016.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB016.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB016, "BB016")
        Me.BB016.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB016.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB016.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB016.Name = "BB016"
        Me.BB016.ReadOnly = True
        Me.BB016.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB016, resources.GetString("BB016.ToolTip"))
        '
        'BB017
        '
        Me.BB017.BackColor = System.Drawing.SystemColors.Control
        Me.BB017.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB017.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB017, "BB017")
        Me.BB017.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB017.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB017.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB017.Name = "BB017"
        Me.BB017.ReadOnly = True
        Me.BB017.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB017, resources.GetString("BB017.ToolTip"))
        '
        'BB014
        '
        Me.BB014.BackColor = System.Drawing.SystemColors.Control
        Me.BB014.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB014.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB014, "BB014")
        Me.BB014.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB014.MaximumSize = New System.Drawing.Size(48, 20)
        Me.BB014.MinimumSize = New System.Drawing.Size(48, 20)
        Me.BB014.Name = "BB014"
        Me.BB014.ReadOnly = True
        Me.BB014.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB014, resources.GetString("BB014.ToolTip"))
        '
    End Sub ' InitializeComponentPart3


End Class ' Form46
