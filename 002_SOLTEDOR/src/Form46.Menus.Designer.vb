Partial Class Form46
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form46))
        '
        'BB215
        '
        Me.BB215.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB215.Name = "BB215"
        Me.BB215.ReadOnly = True
        Me.BB215.TabStop = False
        '
        'BB212
        '
        Me.BB212.BackColor = System.Drawing.SystemColors.Control
        Me.BB212.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB212.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB212, "BB212")
        Me.BB212.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB212.Name = "BB212"
        Me.BB212.ReadOnly = True
        Me.BB212.TabStop = False
        '
        'BB213
        '
        Me.BB213.BackColor = System.Drawing.SystemColors.Control
        Me.BB213.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB213.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB213, "BB213")
        Me.BB213.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB213.Name = "BB213"
        Me.BB213.ReadOnly = True
        Me.BB213.TabStop = False
        '
        'BB210
        '
        Me.BB210.BackColor = System.Drawing.SystemColors.Control
        Me.BB210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB210.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB210, "BB210")
        Me.BB210.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB210.Name = "BB210"
        Me.BB210.ReadOnly = True
        Me.BB210.TabStop = False
        '
        'BB211
        '
        Me.BB211.BackColor = System.Drawing.SystemColors.Control
        Me.BB211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB211.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB211, "BB211")
        Me.BB211.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB211.Name = "BB211"
        Me.BB211.ReadOnly = True
        Me.BB211.TabStop = False
        '
        'BB206
        '
        Me.BB206.BackColor = System.Drawing.SystemColors.Control
        Me.BB206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB206.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB206, "BB206")
        Me.BB206.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB206.Name = "BB206"
        Me.BB206.ReadOnly = True
        Me.BB206.TabStop = False
        '
        'BB207
        '
        Me.BB207.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.BB207.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB207.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB207, "BB207")
        Me.BB207.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB207.Name = "BB207"
        Me.BB207.ReadOnly = True
        Me.BB207.TabStop = False
        '
        'BB204
        '
        Me.BB204.BackColor = System.Drawing.SystemColors.Control
        Me.BB204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB204.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB204, "BB204")
        Me.BB204.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB204.Name = "BB204"
        Me.BB204.ReadOnly = True
        Me.BB204.TabStop = False
        '
        'BB205
        '
        Me.BB205.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.BB205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB205.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB205, "BB205")
        Me.BB205.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB205.Name = "BB205"
        Me.BB205.ReadOnly = True
        Me.BB205.TabStop = False
        '
        'BB202
        '
        Me.BB202.BackColor = System.Drawing.SystemColors.Control
        Me.BB202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB202.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB202, "BB202")
        Me.BB202.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB202.Name = "BB202"
        Me.BB202.ReadOnly = True
        Me.BB202.TabStop = False
        '
        'BB203
        '
        Me.BB203.BackColor = System.Drawing.SystemColors.Control
        Me.BB203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB203.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB203, "BB203")
        Me.BB203.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB203.Name = "BB203"
        Me.BB203.ReadOnly = True
        Me.BB203.TabStop = False
        '
        'BB200
        '
        Me.BB200.BackColor = System.Drawing.SystemColors.Control
        Me.BB200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB200.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB200, "BB200")
        Me.BB200.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB200.Name = "BB200"
        Me.BB200.ReadOnly = True
        Me.BB200.TabStop = False
        '
        'BB201
        '
        Me.BB201.BackColor = System.Drawing.SystemColors.Control
        Me.BB201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB201.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB201, "BB201")
        Me.BB201.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB201.Name = "BB201"
        Me.BB201.ReadOnly = True
        Me.BB201.TabStop = False
        '
        'TextBox100
        '
        Me.TextBox100.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox100.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox100, "TextBox100")
        Me.TextBox100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.ReadOnly = True
        Me.TextBox100.TabStop = False
        '
        'TextBox101
        '
        Me.TextBox101.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox101.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox101, "TextBox101")
        Me.TextBox101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.ReadOnly = True
        Me.TextBox101.TabStop = False
        '
        'TextBox102
        '
        Me.TextBox102.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox102.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox102, "TextBox102")
        Me.TextBox102.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.ReadOnly = True
        Me.TextBox102.TabStop = False
        '
        'TextBox103
        '
        Me.TextBox103.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox103.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox103, "TextBox103")
        Me.TextBox103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.ReadOnly = True
        Me.TextBox103.TabStop = False
        '
        'TextBox104
        '
        Me.TextBox104.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox104.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox104, "TextBox104")
        Me.TextBox104.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.ReadOnly = True
        Me.TextBox104.TabStop = False
        '
        'TextBox105
        '
        Me.TextBox105.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox105.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox105, "TextBox105")
        Me.TextBox105.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.ReadOnly = True
        Me.TextBox105.TabStop = False
        '
        'TextBox106
        '
        Me.TextBox106.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox106.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox106, "TextBox106")
        Me.TextBox106.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.ReadOnly = True
        Me.TextBox106.TabStop = False
        '
        'TextBox107
        '
        Me.TextBox107.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox107.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox107, "TextBox107")
        Me.TextBox107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.ReadOnly = True
        Me.TextBox107.TabStop = False
        '
        'BB226
        '
        Me.BB226.BackColor = System.Drawing.SystemColors.Control
        Me.BB226.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB226.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB226, "BB226")
        Me.BB226.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB226.Name = "BB226"
        Me.BB226.ReadOnly = True
        Me.BB226.TabStop = False
        '
        'BB227
        '
        Me.BB227.BackColor = System.Drawing.SystemColors.Control
        Me.BB227.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB227.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB227, "BB227")
        Me.BB227.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB227.Name = "BB227"
        Me.BB227.ReadOnly = True
        Me.BB227.TabStop = False
        '
        'BB224
        '
        Me.BB224.BackColor = System.Drawing.SystemColors.Control
        Me.BB224.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB224.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB224, "BB224")
        Me.BB224.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB224.Name = "BB224"
        Me.BB224.ReadOnly = True
        Me.BB224.TabStop = False
        '
        'BB225
        '
        Me.BB225.BackColor = System.Drawing.SystemColors.Control
        Me.BB225.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB225.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB225, "BB225")
        Me.BB225.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB225.Name = "BB225"
        Me.BB225.ReadOnly = True
        Me.BB225.TabStop = False
        '
        'BB222
        '
        Me.BB222.BackColor = System.Drawing.SystemColors.Control
        Me.BB222.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB222.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB222, "BB222")
        Me.BB222.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB222.Name = "BB222"
        Me.BB222.ReadOnly = True
        Me.BB222.TabStop = False
        '
        'BB223
        '
        Me.BB223.BackColor = System.Drawing.SystemColors.Control
        Me.BB223.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB223.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB223, "BB223")
        Me.BB223.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB223.Name = "BB223"
        Me.BB223.ReadOnly = True
        Me.BB223.TabStop = False
        '
        'BB220
        '
        Me.BB220.BackColor = System.Drawing.SystemColors.Control
        Me.BB220.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB220.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB220, "BB220")
        Me.BB220.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB220.Name = "BB220"
        Me.BB220.ReadOnly = True
        Me.BB220.TabStop = False
        '
        'BB221
        '
        Me.BB221.BackColor = System.Drawing.SystemColors.Control
        Me.BB221.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB221.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB221, "BB221")
        Me.BB221.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB221.Name = "BB221"
        Me.BB221.ReadOnly = True
        Me.BB221.TabStop = False
        '
        'WrAllHiddenButton
        '
        resources.ApplyResources(Me.WrAllHiddenButton, "WrAllHiddenButton")
        Me.WrAllHiddenButton.Image = My.Resources.Resources.write_chip
        Me.WrAllHiddenButton.Name = "WrAllHiddenButton"
        Me.ToolTip1.SetToolTip(Me.WrAllHiddenButton, resources.GetString("WrAllHiddenButton.ToolTip"))
        Me.WrAllHiddenButton.UseVisualStyleBackColor = True
        '
        'RdAllHiddenButton
        '
        resources.ApplyResources(Me.RdAllHiddenButton, "RdAllHiddenButton")
        Me.RdAllHiddenButton.Image = My.Resources.Resources.read_chip
        Me.RdAllHiddenButton.Name = "RdAllHiddenButton"
        Me.ToolTip1.SetToolTip(Me.RdAllHiddenButton, resources.GetString("RdAllHiddenButton.ToolTip"))
        Me.RdAllHiddenButton.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Wr20Button)
        Me.GroupBox8.Controls.Add(Me.Rd20Button)
        Me.GroupBox8.Controls.Add(Me.TBR20)
        Me.GroupBox8.Controls.Add(Me.TextBox116)
        Me.GroupBox8.Controls.Add(Me.GroupBox9)
        Me.GroupBox8.Controls.Add(Me.TextBox117)
        Me.GroupBox8.Controls.Add(Me.Wr25Button)
        Me.GroupBox8.Controls.Add(Me.TextBox130)
        Me.GroupBox8.Controls.Add(Me.Rd25Button)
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
        'Wr25Button
        '
        resources.ApplyResources(Me.Wr25Button, "Wr25Button")
        Me.Wr25Button.Name = "Wr25Button"
        Me.Wr25Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr25Button, resources.GetString("Wr25Button.ToolTip"))
        Me.Wr25Button.UseVisualStyleBackColor = True
        '
        'TextBox130
        '
        Me.TextBox130.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox130, "TextBox130")
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.ReadOnly = True
        Me.TextBox130.TabStop = False
        '
        'Rd25Button
        '
        resources.ApplyResources(Me.Rd25Button, "Rd25Button")
        Me.Rd25Button.Name = "Rd25Button"
        Me.Rd25Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd25Button, resources.GetString("Rd25Button.ToolTip"))
        Me.Rd25Button.UseVisualStyleBackColor = True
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
        Me.ToolStripPartLabel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripPart464, Me.ToolStripPart463, Me.ToolStripPart462, Me.ToolStripPart461, Me.ToolStripPart45})
        Me.ToolStripPartLabel.Name = "ToolStripPartLabel"
        resources.ApplyResources(Me.ToolStripPartLabel, "ToolStripPartLabel")
        '
        'ToolStripPart464
        '
        resources.ApplyResources(Me.ToolStripPart464, "ToolStripPart464")
        Me.ToolStripPart464.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripPart464.Name = "ToolStripPart464"
        '
        'ToolStripPart463
        '
        resources.ApplyResources(Me.ToolStripPart463, "ToolStripPart463")
        Me.ToolStripPart463.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripPart463.Name = "ToolStripPart463"
        '
        'ToolStripPart462
        '
        resources.ApplyResources(Me.ToolStripPart462, "ToolStripPart462")
        Me.ToolStripPart462.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripPart462.Name = "ToolStripPart462"
        '
        'ToolStripPart461
        '
        resources.ApplyResources(Me.ToolStripPart461, "ToolStripPart461")
        Me.ToolStripPart461.Checked = True
        Me.ToolStripPart461.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripPart461.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripPart461.Name = "ToolStripPart461"
        '
        'ToolStripPart45
        '
        resources.ApplyResources(Me.ToolStripPart45, "ToolStripPart45")
        Me.ToolStripPart45.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripPart45.Name = "ToolStripPart45"
        '
        'ToolStripCommLabel
        '
        Me.ToolStripCommLabel.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        resources.ApplyResources(Me.ToolStripCommLabel, "ToolStripCommLabel")
        Me.ToolStripCommLabel.Name = "ToolStripCommLabel"
        '
        'ToolStrip590DropDown
        '
        Me.ToolStrip590DropDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStrip590DropDown.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DC590MenuItem0, Me.DC590MenuItem1, Me.DC590MenuItem2, Me.DC590MenuItem3})
        resources.ApplyResources(Me.ToolStrip590DropDown, "ToolStrip590DropDown")
        Me.ToolStrip590DropDown.Name = "ToolStrip590DropDown"
        '
        'DC590MenuItem0
        '
        Me.DC590MenuItem0.Name = "DC590MenuItem0"
        resources.ApplyResources(Me.DC590MenuItem0, "DC590MenuItem0")
        '
        'DC590MenuItem1
        '
        Me.DC590MenuItem1.Name = "DC590MenuItem1"
        resources.ApplyResources(Me.DC590MenuItem1, "DC590MenuItem1")
        '
        'DC590MenuItem2
        '
        Me.DC590MenuItem2.Name = "DC590MenuItem2"
        resources.ApplyResources(Me.DC590MenuItem2, "DC590MenuItem2")
        '
        'DC590MenuItem3
        '
        Me.DC590MenuItem3.Name = "DC590MenuItem3"
        resources.ApplyResources(Me.DC590MenuItem3, "DC590MenuItem3")
        '
        'ToolStripStatusText
        '
        Me.ToolStripStatusText.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusText.Name = "ToolStripStatusText"
        resources.ApplyResources(Me.ToolStripStatusText, "ToolStripStatusText")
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
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveSettingsToolStripMenuItem, Me.LoadSettingsToolStripMenuItem, Me.PrintOptionsMenuItem, Me.PrintPreviewToolStripMenuItem, Me.PrintFormToolStripMenuItem})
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
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyLoopToSysMenuItem, Me.CopySysToLoopMenuItem, Me.CopyPlotMenuItem, Me.AutoCALToolStripMenuItem, Me.RecommendBWToolStripMenuItem, Me.EnableAlertsToolStripMenuItem})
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
        'AutoCALToolStripMenuItem
        '
        Me.AutoCALToolStripMenuItem.CheckOnClick = True
        Me.AutoCALToolStripMenuItem.Name = "AutoCALToolStripMenuItem"
        resources.ApplyResources(Me.AutoCALToolStripMenuItem, "AutoCALToolStripMenuItem")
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
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TroubleshootMenuItem, Me.OBDEREN6945QSGToolStripMenuItem, Me.SOLTEDORQSGToolStripMenuItem, Me.HelpMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        resources.ApplyResources(Me.HelpToolStripMenuItem, "HelpToolStripMenuItem")
        '
        'TroubleshootMenuItem
        '
        Me.TroubleshootMenuItem.Image = My.Resources.Resources.wand
        Me.TroubleshootMenuItem.Name = "TroubleshootMenuItem"
        resources.ApplyResources(Me.TroubleshootMenuItem, "TroubleshootMenuItem")
        '
        'OBDEREN6945QSGToolStripMenuItem
        '
        Me.OBDEREN6945QSGToolStripMenuItem.Image = My.Resources.Resources.linear
        Me.OBDEREN6945QSGToolStripMenuItem.Name = "OBDEREN6945QSGToolStripMenuItem"
        resources.ApplyResources(Me.OBDEREN6945QSGToolStripMenuItem, "OBDEREN6945QSGToolStripMenuItem")
        '
        'SOLTEDORQSGToolStripMenuItem
        '
        Me.SOLTEDORQSGToolStripMenuItem.Image = My.Resources.Resources.linear
        Me.SOLTEDORQSGToolStripMenuItem.Name = "SOLTEDORQSGToolStripMenuItem"
        resources.ApplyResources(Me.SOLTEDORQSGToolStripMenuItem, "SOLTEDORQSGToolStripMenuItem")
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.Image = My.Resources.Resources.help
        Me.HelpMenuItem.Name = "HelpMenuItem"
        resources.ApplyResources(Me.HelpMenuItem, "HelpMenuItem")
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
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        Me.OpenFileDialog1.SupportMultiDottedExtensions = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 1000
        Me.ToolTip1.AutoPopDelay = 8500
        Me.ToolTip1.InitialDelay = 600
        Me.ToolTip1.ReshowDelay = 300
        Me.ToolTip1.StripAmpersands = True
        Me.ToolTip1.UseFading = False
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "PLLWizardImage"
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
        Me.ToolTipCPActive.InitialDelay = 500
        Me.ToolTipCPActive.IsBalloon = True
        Me.ToolTipCPActive.ReshowDelay = 200
        Me.ToolTipCPActive.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Warning
        Me.ToolTipCPActive.ToolTipTitle = " ALERT!"
        Me.ToolTipCPActive.UseAnimation = False
        Me.ToolTipCPActive.UseFading = False
        '
        'Form46
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.MainTabControl)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form46"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.MainTabControl.ResumeLayout(False)
        Me.SystemTabPage.ResumeLayout(False)
        Me.SystemTabPage.PerformLayout()
        Me.ABSGroupBox.ResumeLayout(False)
        Me.ABSGroupBox.PerformLayout()
        Me.ALCGroupBox.ResumeLayout(False)
        Me.ALCGroupBox.PerformLayout()
        Me.RFGroupBox.ResumeLayout(False)
        Me.RFGroupBox.PerformLayout()
        Me.LockDetGroupBox.ResumeLayout(False)
        Me.LockDetGroupBox.PerformLayout()
        Me.CPFuncsGroupBox.ResumeLayout(False)
        Me.CPFuncsGroupBox.PerformLayout()
        Me.CPGroupBox.ResumeLayout(False)
        Me.CPGroupBox.PerformLayout()
        Me.PowerGroupBox.ResumeLayout(False)
        Me.PowerGroupBox.PerformLayout()
        Me.StatusGroupBox.ResumeLayout(False)
        Me.StatusGroupBox.PerformLayout()
        Me.PFDGroupBox.ResumeLayout(False)
        Me.PFDGroupBox.PerformLayout()
        Me.RefGroupBox.ResumeLayout(False)
        Me.RefGroupBox.PerformLayout()
        Me.LoopTabPage.ResumeLayout(False)
        Me.SimPanel.ResumeLayout(False)
        Me.SimPanel.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PlotChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutputGroupBox.ResumeLayout(False)
        Me.OutputGroupBox.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.DesignTabControl.ResumeLayout(False)
        Me.FreqTabPage.ResumeLayout(False)
        Me.FreqTabPage.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.RefTabPage.ResumeLayout(False)
        Me.RefTabPage.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.VCOParamsTabPage.ResumeLayout(False)
        Me.VCOParamsTabPage.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.VCOLmTabPage.ResumeLayout(False)
        Me.VCOLmTabPage.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.RegisterTabPage.ResumeLayout(False)
        Me.RegisterTabPage.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.HexDecGroupBox.ResumeLayout(False)
        Me.HexDecGroupBox.PerformLayout()
        Me.HiddenTabPage.ResumeLayout(False)
        Me.HiddenTabPage.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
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
