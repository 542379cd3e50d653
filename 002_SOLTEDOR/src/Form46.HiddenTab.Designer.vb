Partial Class Form46
    Inherits System.Windows.Forms.Form

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart4()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form46))
    '
    'BB015
    '
    Me.BB015.BackColor = System.Drawing.SystemColors.Control
    Me.BB015.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB015.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB015, "BB015")
    Me.BB015.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB015.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB015.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB015.Name = "BB015"
    Me.BB015.ReadOnly = True
    Me.BB015.TabStop = False
    Me.ToolTip1.SetToolTip(Me.BB015, resources.GetString("BB015.ToolTip"))
    '
    'BB012
    '
    Me.BB012.BackColor = System.Drawing.SystemColors.Control
    Me.BB012.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB012.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB012, "BB012")
    Me.BB012.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB012.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB012.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB012.Name = "BB012"
    Me.BB012.ReadOnly = True
    Me.BB012.TabStop = False
    Me.ToolTip1.SetToolTip(Me.BB012, resources.GetString("BB012.ToolTip"))
    '
    'BB013
    '
    Me.BB013.BackColor = System.Drawing.SystemColors.Control
    Me.BB013.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB013.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB013, "BB013")
    Me.BB013.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB013.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB013.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB013.Name = "BB013"
    Me.BB013.ReadOnly = True
    Me.BB013.TabStop = False
    Me.ToolTipCPActive.SetToolTip(Me.BB013, resources.GetString("BB013.ToolTip"))
    '
    'BB010
    '
    Me.BB010.BackColor = System.Drawing.SystemColors.Control
    Me.BB010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB010.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB010, "BB010")
    Me.BB010.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB010.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB010.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB010.Name = "BB010"
    Me.BB010.ReadOnly = True
    Me.BB010.TabStop = False
    Me.ToolTip1.SetToolTip(Me.BB010, resources.GetString("BB010.ToolTip"))
    '
    'BB011
    '
    Me.BB011.BackColor = System.Drawing.SystemColors.Control
    Me.BB011.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB011.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB011, "BB011")
    Me.BB011.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB011.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB011.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB011.Name = "BB011"
    Me.BB011.ReadOnly = True
    Me.BB011.TabStop = False
    Me.ToolTip1.SetToolTip(Me.BB011, resources.GetString("BB011.ToolTip"))
    '
    'BB006
    '
    Me.BB006.BackColor = System.Drawing.SystemColors.Control
    Me.BB006.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB006.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB006, "BB006")
    Me.BB006.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB006.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB006.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB006.Name = "BB006"
    Me.BB006.ReadOnly = True
    Me.BB006.TabStop = False
    Me.ToolTip1.SetToolTip(Me.BB006, resources.GetString("BB006.ToolTip"))
    '
    'BB007
    '
    Me.BB007.BackColor = System.Drawing.SystemColors.ControlLightLight
    Me.BB007.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB007.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB007, "BB007")
    Me.BB007.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB007.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB007.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB007.Name = "BB007"
    Me.BB007.ReadOnly = True
    Me.BB007.TabStop = False
    Me.ToolTip1.SetToolTip(Me.BB007, resources.GetString("BB007.ToolTip"))
    '
    'BB004
    '
    Me.BB004.BackColor = System.Drawing.SystemColors.Control
    Me.BB004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB004.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB004, "BB004")
    Me.BB004.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB004.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB004.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB004.Name = "BB004"
    Me.BB004.ReadOnly = True
    Me.BB004.TabStop = False
    Me.ToolTip1.SetToolTip(Me.BB004, resources.GetString("BB004.ToolTip"))
    '
    'BB005
    '
    Me.BB005.BackColor = System.Drawing.SystemColors.ControlLightLight
    Me.BB005.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB005.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB005, "BB005")
    Me.BB005.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB005.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB005.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB005.Name = "BB005"
    Me.BB005.ReadOnly = True
    Me.BB005.TabStop = False
    Me.ToolTip1.SetToolTip(Me.BB005, resources.GetString("BB005.ToolTip"))
    '
    'BB002
    '
    Me.BB002.BackColor = System.Drawing.SystemColors.Control
    Me.BB002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB002.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB002, "BB002")
    Me.BB002.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB002.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB002.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB002.Name = "BB002"
    Me.BB002.ReadOnly = True
    Me.BB002.TabStop = False
    Me.ToolTip1.SetToolTip(Me.BB002, resources.GetString("BB002.ToolTip"))
    '
    'BB003
    '
    Me.BB003.BackColor = System.Drawing.SystemColors.Control
    Me.BB003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB003.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB003, "BB003")
    Me.BB003.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB003.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB003.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB003.Name = "BB003"
    Me.BB003.ReadOnly = True
    Me.BB003.TabStop = False
    Me.ToolTip1.SetToolTip(Me.BB003, resources.GetString("BB003.ToolTip"))
    '
    'BB000
    '
    Me.BB000.BackColor = System.Drawing.SystemColors.Control
    Me.BB000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB000.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB000, "BB000")
    Me.BB000.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB000.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB000.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB000.Name = "BB000"
    Me.BB000.ReadOnly = True
    Me.BB000.TabStop = False
    Me.ToolTip1.SetToolTip(Me.BB000, resources.GetString("BB000.ToolTip"))
    '
    'BB001
    '
    Me.BB001.BackColor = System.Drawing.SystemColors.Control
    Me.BB001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB001.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB001, "BB001")
    Me.BB001.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB001.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB001.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB001.Name = "BB001"
    Me.BB001.ReadOnly = True
    Me.BB001.TabStop = False
    Me.ToolTip1.SetToolTip(Me.BB001, resources.GetString("BB001.ToolTip"))
    '
    'TextBox13
    '
    Me.TextBox13.BackColor = System.Drawing.SystemColors.Control
    Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TextBox13.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.TextBox13, "TextBox13")
    Me.TextBox13.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TextBox13.MaximumSize = New System.Drawing.Size(48, 20)
    Me.TextBox13.MinimumSize = New System.Drawing.Size(48, 20)
    Me.TextBox13.Name = "TextBox13"
    Me.TextBox13.ReadOnly = True
    Me.TextBox13.TabStop = False
    '
    'TextBox14
    '
    Me.TextBox14.BackColor = System.Drawing.SystemColors.Control
    Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TextBox14.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.TextBox14, "TextBox14")
    Me.TextBox14.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TextBox14.MaximumSize = New System.Drawing.Size(48, 20)
    Me.TextBox14.MinimumSize = New System.Drawing.Size(48, 20)
    Me.TextBox14.Name = "TextBox14"
    Me.TextBox14.ReadOnly = True
    Me.TextBox14.TabStop = False
    '
    'TextBox16
    '
    Me.TextBox16.BackColor = System.Drawing.SystemColors.Control
    Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TextBox16.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.TextBox16, "TextBox16")
    Me.TextBox16.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TextBox16.MaximumSize = New System.Drawing.Size(48, 20)
    Me.TextBox16.MinimumSize = New System.Drawing.Size(48, 20)
    Me.TextBox16.Name = "TextBox16"
    Me.TextBox16.ReadOnly = True
    Me.TextBox16.TabStop = False
    '
    'TextBox18
    '
    Me.TextBox18.BackColor = System.Drawing.SystemColors.Control
    Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TextBox18.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.TextBox18, "TextBox18")
    Me.TextBox18.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TextBox18.MaximumSize = New System.Drawing.Size(48, 20)
    Me.TextBox18.MinimumSize = New System.Drawing.Size(48, 20)
    Me.TextBox18.Name = "TextBox18"
    Me.TextBox18.ReadOnly = True
    Me.TextBox18.TabStop = False
    '
    'TextBox20
    '
    Me.TextBox20.BackColor = System.Drawing.SystemColors.Control
    Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TextBox20.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.TextBox20, "TextBox20")
    Me.TextBox20.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TextBox20.MaximumSize = New System.Drawing.Size(48, 20)
    Me.TextBox20.MinimumSize = New System.Drawing.Size(48, 20)
    Me.TextBox20.Name = "TextBox20"
    Me.TextBox20.ReadOnly = True
    Me.TextBox20.TabStop = False
    '
    'TextBox22
    '
    Me.TextBox22.BackColor = System.Drawing.SystemColors.Control
    Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TextBox22.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.TextBox22, "TextBox22")
    Me.TextBox22.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TextBox22.MaximumSize = New System.Drawing.Size(48, 20)
    Me.TextBox22.MinimumSize = New System.Drawing.Size(48, 20)
    Me.TextBox22.Name = "TextBox22"
    Me.TextBox22.ReadOnly = True
    Me.TextBox22.TabStop = False
    '
    'TextBox24
    '
    Me.TextBox24.BackColor = System.Drawing.SystemColors.Control
    Me.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TextBox24.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.TextBox24, "TextBox24")
    Me.TextBox24.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TextBox24.MaximumSize = New System.Drawing.Size(48, 20)
    Me.TextBox24.MinimumSize = New System.Drawing.Size(48, 20)
    Me.TextBox24.Name = "TextBox24"
    Me.TextBox24.ReadOnly = True
    Me.TextBox24.TabStop = False
    '
    'TextBox26
    '
    Me.TextBox26.BackColor = System.Drawing.SystemColors.Control
    Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TextBox26.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.TextBox26, "TextBox26")
    Me.TextBox26.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TextBox26.MaximumSize = New System.Drawing.Size(48, 20)
    Me.TextBox26.MinimumSize = New System.Drawing.Size(48, 20)
    Me.TextBox26.Name = "TextBox26"
    Me.TextBox26.ReadOnly = True
    Me.TextBox26.TabStop = False
    '
    'BB026
    '
    Me.BB026.BackColor = System.Drawing.SystemColors.Control
    Me.BB026.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB026.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB026, "BB026")
    Me.BB026.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB026.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB026.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB026.Name = "BB026"
    Me.BB026.ReadOnly = True
    Me.BB026.TabStop = False
    Me.ToolTip1.SetToolTip(Me.BB026, resources.GetString("BB026.ToolTip"))
    '
    'BB027
    '
    Me.BB027.BackColor = System.Drawing.SystemColors.Control
    Me.BB027.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB027.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB027, "BB027")
    Me.BB027.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB027.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB027.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB027.Name = "BB027"
    Me.BB027.ReadOnly = True
    Me.BB027.TabStop = False
    Me.ToolTipCPActive.SetToolTip(Me.BB027, resources.GetString("BB027.ToolTip"))
    '
    'BB024
    '
    Me.BB024.BackColor = System.Drawing.SystemColors.Control
    Me.BB024.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB024.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB024, "BB024")
    Me.BB024.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB024.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB024.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB024.Name = "BB024"
    Me.BB024.ReadOnly = True
    Me.BB024.TabStop = False
    Me.ToolTipCP.SetToolTip(Me.BB024, resources.GetString("BB024.ToolTip"))
    '
    'BB025
    '
    Me.BB025.BackColor = System.Drawing.SystemColors.Control
    Me.BB025.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB025.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB025, "BB025")
    Me.BB025.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB025.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB025.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB025.Name = "BB025"
    Me.BB025.ReadOnly = True
    Me.BB025.TabStop = False
    Me.ToolTipCPActive.SetToolTip(Me.BB025, resources.GetString("BB025.ToolTip"))
    '
    'BB022
    '
    Me.BB022.BackColor = System.Drawing.SystemColors.Control
    Me.BB022.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB022.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB022, "BB022")
    Me.BB022.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB022.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB022.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB022.Name = "BB022"
    Me.BB022.ReadOnly = True
    Me.BB022.TabStop = False
    Me.ToolTip1.SetToolTip(Me.BB022, resources.GetString("BB022.ToolTip"))
    '
    'BB023
    '
    Me.BB023.BackColor = System.Drawing.SystemColors.Control
    Me.BB023.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB023.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB023, "BB023")
    Me.BB023.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB023.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB023.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB023.Name = "BB023"
    Me.BB023.ReadOnly = True
    Me.BB023.TabStop = False
    Me.ToolTipCP.SetToolTip(Me.BB023, resources.GetString("BB023.ToolTip"))
    '
    'BB020
    '
    Me.BB020.BackColor = System.Drawing.SystemColors.Control
    Me.BB020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB020.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB020, "BB020")
    Me.BB020.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB020.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB020.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB020.Name = "BB020"
    Me.BB020.ReadOnly = True
    Me.BB020.TabStop = False
    Me.ToolTip1.SetToolTip(Me.BB020, resources.GetString("BB020.ToolTip"))
    '
    'BB021
    '
    Me.BB021.BackColor = System.Drawing.SystemColors.Control
    Me.BB021.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB021.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB021, "BB021")
    Me.BB021.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB021.MaximumSize = New System.Drawing.Size(48, 20)
    Me.BB021.MinimumSize = New System.Drawing.Size(48, 20)
    Me.BB021.Name = "BB021"
    Me.BB021.ReadOnly = True
    Me.BB021.TabStop = False
    Me.ToolTipCPActive.SetToolTip(Me.BB021, resources.GetString("BB021.ToolTip"))
    '
    'WrAllButton
    '
    resources.ApplyResources(Me.WrAllButton, "WrAllButton")
    Me.WrAllButton.Image = My.Resources.Resources.write_chip
    Me.WrAllButton.Name = "WrAllButton"
    Me.ToolTip1.SetToolTip(Me.WrAllButton, resources.GetString("WrAllButton.ToolTip"))
    Me.WrAllButton.UseVisualStyleBackColor = True
    '
    'RdAllButton
    '
    resources.ApplyResources(Me.RdAllButton, "RdAllButton")
    Me.RdAllButton.Image = My.Resources.Resources.read_chip
    Me.RdAllButton.Name = "RdAllButton"
    Me.ToolTip1.SetToolTip(Me.RdAllButton, resources.GetString("RdAllButton.ToolTip"))
    Me.RdAllButton.UseVisualStyleBackColor = True
    '
    'GroupBox10
    '
    Me.GroupBox10.Controls.Add(Me.ValBox)
    Me.GroupBox10.Controls.Add(Me.HexDecGroupBox)
    Me.GroupBox10.Controls.Add(Me.REGBox)
    Me.GroupBox10.Controls.Add(Me.Rd0BButton)
    Me.GroupBox10.Controls.Add(Me.h0BBox)
    Me.GroupBox10.Controls.Add(Me.TBRB)
    Me.GroupBox10.Controls.Add(Me.Wr0AButton)
    Me.GroupBox10.Controls.Add(Me.h0ABox)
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
    '
    'ValBox
    '
    Me.ValBox.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.ValBox, "ValBox")
    Me.ValBox.Name = "ValBox"
    Me.ValBox.ReadOnly = True
    Me.ValBox.TabStop = False
    '
    'HexDecGroupBox
    '
    Me.HexDecGroupBox.Controls.Add(Me.DecButton)
    Me.HexDecGroupBox.Controls.Add(Me.HexButton)
    resources.ApplyResources(Me.HexDecGroupBox, "HexDecGroupBox")
    Me.HexDecGroupBox.Name = "HexDecGroupBox"
    Me.HexDecGroupBox.TabStop = False
    '
    'DecButton
    '
    resources.ApplyResources(Me.DecButton, "DecButton")
    Me.DecButton.Name = "DecButton"
    Me.DecButton.TabStop = True
    Me.ToolTip1.SetToolTip(Me.DecButton, resources.GetString("DecButton.ToolTip"))
    Me.DecButton.UseVisualStyleBackColor = True
    '
    'HexButton
    '
    resources.ApplyResources(Me.HexButton, "HexButton")
    Me.HexButton.Checked = True
    Me.HexButton.Name = "HexButton"
    Me.HexButton.TabStop = True
    Me.ToolTip1.SetToolTip(Me.HexButton, resources.GetString("HexButton.ToolTip"))
    Me.HexButton.UseVisualStyleBackColor = True
    '
    'REGBox
    '
    Me.REGBox.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.REGBox, "REGBox")
    Me.REGBox.Name = "REGBox"
    Me.REGBox.ReadOnly = True
    Me.REGBox.TabStop = False
    '
    'Rd0BButton
    '
    resources.ApplyResources(Me.Rd0BButton, "Rd0BButton")
    Me.Rd0BButton.Name = "Rd0BButton"
    Me.Rd0BButton.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Rd0BButton, resources.GetString("Rd0BButton.ToolTip"))
    Me.Rd0BButton.UseVisualStyleBackColor = True
    '
    'h0BBox
    '
    Me.h0BBox.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.h0BBox, "h0BBox")
    Me.h0BBox.Name = "h0BBox"
    Me.h0BBox.ReadOnly = True
    Me.h0BBox.TabStop = False
    '
    'TBRB
    '
    Me.TBRB.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.TBRB, "TBRB")
    Me.TBRB.Name = "TBRB"
    Me.TBRB.ReadOnly = True
    Me.TBRB.TabStop = False
    Me.ToolTip1.SetToolTip(Me.TBRB, resources.GetString("TBRB.ToolTip"))
    '
    'Wr0AButton
    '
    resources.ApplyResources(Me.Wr0AButton, "Wr0AButton")
    Me.Wr0AButton.Name = "Wr0AButton"
    Me.Wr0AButton.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Wr0AButton, resources.GetString("Wr0AButton.ToolTip"))
    Me.Wr0AButton.UseVisualStyleBackColor = True
    '
    'h0ABox
    '
    Me.h0ABox.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.h0ABox, "h0ABox")
    Me.h0ABox.Name = "h0ABox"
    Me.h0ABox.ReadOnly = True
    Me.h0ABox.TabStop = False
    '
    'Rd0AButton
    '
    resources.ApplyResources(Me.Rd0AButton, "Rd0AButton")
    Me.Rd0AButton.Name = "Rd0AButton"
    Me.Rd0AButton.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Rd0AButton, resources.GetString("Rd0AButton.ToolTip"))
    Me.Rd0AButton.UseVisualStyleBackColor = True
    '
    'TBRA
    '
    resources.ApplyResources(Me.TBRA, "TBRA")
    Me.TBRA.Name = "TBRA"
    Me.ToolTip1.SetToolTip(Me.TBRA, resources.GetString("TBRA.ToolTip"))
    '
    'Wr09Button
    '
    resources.ApplyResources(Me.Wr09Button, "Wr09Button")
    Me.Wr09Button.Name = "Wr09Button"
    Me.Wr09Button.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Wr09Button, resources.GetString("Wr09Button.ToolTip"))
    Me.Wr09Button.UseVisualStyleBackColor = True
    '
    'h09Box
    '
    Me.h09Box.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.h09Box, "h09Box")
    Me.h09Box.Name = "h09Box"
    Me.h09Box.ReadOnly = True
    Me.h09Box.TabStop = False
    '
    'Rd09Button
    '
    resources.ApplyResources(Me.Rd09Button, "Rd09Button")
    Me.Rd09Button.Name = "Rd09Button"
    Me.Rd09Button.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Rd09Button, resources.GetString("Rd09Button.ToolTip"))
    Me.Rd09Button.UseVisualStyleBackColor = True
    '
    'TBR9
    '
    resources.ApplyResources(Me.TBR9, "TBR9")
    Me.TBR9.Name = "TBR9"
    Me.ToolTip1.SetToolTip(Me.TBR9, resources.GetString("TBR9.ToolTip"))
    '
    'Wr08Button
    '
    resources.ApplyResources(Me.Wr08Button, "Wr08Button")
    Me.Wr08Button.Name = "Wr08Button"
    Me.Wr08Button.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Wr08Button, resources.GetString("Wr08Button.ToolTip"))
    Me.Wr08Button.UseVisualStyleBackColor = True
    '
    'h08Box
    '
    Me.h08Box.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.h08Box, "h08Box")
    Me.h08Box.Name = "h08Box"
    Me.h08Box.ReadOnly = True
    Me.h08Box.TabStop = False
    '
    'Rd08Button
    '
    resources.ApplyResources(Me.Rd08Button, "Rd08Button")
    Me.Rd08Button.Name = "Rd08Button"
    Me.Rd08Button.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Rd08Button, resources.GetString("Rd08Button.ToolTip"))
    Me.Rd08Button.UseVisualStyleBackColor = True
    '
    'TBR8
    '
    resources.ApplyResources(Me.TBR8, "TBR8")
    Me.TBR8.Name = "TBR8"
    Me.ToolTip1.SetToolTip(Me.TBR8, resources.GetString("TBR8.ToolTip"))
    '
    'Wr07Button
    '
    resources.ApplyResources(Me.Wr07Button, "Wr07Button")
    Me.Wr07Button.Name = "Wr07Button"
    Me.Wr07Button.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Wr07Button, resources.GetString("Wr07Button.ToolTip"))
    Me.Wr07Button.UseVisualStyleBackColor = True
    '
    'h07Box
    '
    Me.h07Box.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.h07Box, "h07Box")
    Me.h07Box.Name = "h07Box"
    Me.h07Box.ReadOnly = True
    Me.h07Box.TabStop = False
    '
    'Rd07Button
    '
    resources.ApplyResources(Me.Rd07Button, "Rd07Button")
    Me.Rd07Button.Name = "Rd07Button"
    Me.Rd07Button.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Rd07Button, resources.GetString("Rd07Button.ToolTip"))
    Me.Rd07Button.UseVisualStyleBackColor = True
    '
    'TBR7
    '
    resources.ApplyResources(Me.TBR7, "TBR7")
    Me.TBR7.Name = "TBR7"
    Me.ToolTip1.SetToolTip(Me.TBR7, resources.GetString("TBR7.ToolTip"))
    '
    'Wr06Button
    '
    resources.ApplyResources(Me.Wr06Button, "Wr06Button")
    Me.Wr06Button.Name = "Wr06Button"
    Me.Wr06Button.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Wr06Button, resources.GetString("Wr06Button.ToolTip"))
    Me.Wr06Button.UseVisualStyleBackColor = True
    '
    'h06Box
    '
    Me.h06Box.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.h06Box, "h06Box")
    Me.h06Box.Name = "h06Box"
    Me.h06Box.ReadOnly = True
    Me.h06Box.TabStop = False
    '
    'Rd06Button
    '
    resources.ApplyResources(Me.Rd06Button, "Rd06Button")
    Me.Rd06Button.Name = "Rd06Button"
    Me.Rd06Button.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Rd06Button, resources.GetString("Rd06Button.ToolTip"))
    Me.Rd06Button.UseVisualStyleBackColor = True
    '
    'TBR6
    '
    resources.ApplyResources(Me.TBR6, "TBR6")
    Me.TBR6.Name = "TBR6"
    Me.ToolTip1.SetToolTip(Me.TBR6, resources.GetString("TBR6.ToolTip"))
    '
    'Wr05Button
    '
    resources.ApplyResources(Me.Wr05Button, "Wr05Button")
    Me.Wr05Button.Name = "Wr05Button"
    Me.Wr05Button.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Wr05Button, resources.GetString("Wr05Button.ToolTip"))
    Me.Wr05Button.UseVisualStyleBackColor = True
    '
    'h05Box
    '
    Me.h05Box.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.h05Box, "h05Box")
    Me.h05Box.Name = "h05Box"
    Me.h05Box.ReadOnly = True
    Me.h05Box.TabStop = False
    '
    'Rd05Button
    '
    resources.ApplyResources(Me.Rd05Button, "Rd05Button")
    Me.Rd05Button.Name = "Rd05Button"
    Me.Rd05Button.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Rd05Button, resources.GetString("Rd05Button.ToolTip"))
    Me.Rd05Button.UseVisualStyleBackColor = True
    '
    'TBR5
    '
    resources.ApplyResources(Me.TBR5, "TBR5")
    Me.TBR5.Name = "TBR5"
    Me.ToolTip1.SetToolTip(Me.TBR5, resources.GetString("TBR5.ToolTip"))
    '
    'Wr04Button
    '
    resources.ApplyResources(Me.Wr04Button, "Wr04Button")
    Me.Wr04Button.Name = "Wr04Button"
    Me.Wr04Button.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Wr04Button, resources.GetString("Wr04Button.ToolTip"))
    Me.Wr04Button.UseVisualStyleBackColor = True
    '
    'h04Box
    '
    Me.h04Box.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.h04Box, "h04Box")
    Me.h04Box.Name = "h04Box"
    Me.h04Box.ReadOnly = True
    Me.h04Box.TabStop = False
    '
    'Rd04Button
    '
    resources.ApplyResources(Me.Rd04Button, "Rd04Button")
    Me.Rd04Button.Name = "Rd04Button"
    Me.Rd04Button.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Rd04Button, resources.GetString("Rd04Button.ToolTip"))
    Me.Rd04Button.UseVisualStyleBackColor = True
    '
    'TBR4
    '
    resources.ApplyResources(Me.TBR4, "TBR4")
    Me.TBR4.Name = "TBR4"
    Me.ToolTip1.SetToolTip(Me.TBR4, resources.GetString("TBR4.ToolTip"))
    '
    'Wr03Button
    '
    resources.ApplyResources(Me.Wr03Button, "Wr03Button")
    Me.Wr03Button.Name = "Wr03Button"
    Me.Wr03Button.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Wr03Button, resources.GetString("Wr03Button.ToolTip"))
    Me.Wr03Button.UseVisualStyleBackColor = True
    '
    'h03Box
    '
    Me.h03Box.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.h03Box, "h03Box")
    Me.h03Box.Name = "h03Box"
    Me.h03Box.ReadOnly = True
    Me.h03Box.TabStop = False
    '
    'Rd03Button
    '
    resources.ApplyResources(Me.Rd03Button, "Rd03Button")
    Me.Rd03Button.Name = "Rd03Button"
    Me.Rd03Button.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Rd03Button, resources.GetString("Rd03Button.ToolTip"))
    Me.Rd03Button.UseVisualStyleBackColor = True
    '
    'TBR3
    '
    resources.ApplyResources(Me.TBR3, "TBR3")
    Me.TBR3.Name = "TBR3"
    Me.ToolTip1.SetToolTip(Me.TBR3, resources.GetString("TBR3.ToolTip"))
    '
    'Wr02Button
    '
    resources.ApplyResources(Me.Wr02Button, "Wr02Button")
    Me.Wr02Button.Name = "Wr02Button"
    Me.Wr02Button.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Wr02Button, resources.GetString("Wr02Button.ToolTip"))
    Me.Wr02Button.UseVisualStyleBackColor = True
    '
    'h02Box
    '
    Me.h02Box.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.h02Box, "h02Box")
    Me.h02Box.Name = "h02Box"
    Me.h02Box.ReadOnly = True
    Me.h02Box.TabStop = False
    '
    'Rd02Button
    '
    resources.ApplyResources(Me.Rd02Button, "Rd02Button")
    Me.Rd02Button.Name = "Rd02Button"
    Me.Rd02Button.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Rd02Button, resources.GetString("Rd02Button.ToolTip"))
    Me.Rd02Button.UseVisualStyleBackColor = True
    '
    'TBR2
    '
    resources.ApplyResources(Me.TBR2, "TBR2")
    Me.TBR2.Name = "TBR2"
    Me.ToolTip1.SetToolTip(Me.TBR2, resources.GetString("TBR2.ToolTip"))
    '
    'Wr01Button
    '
    resources.ApplyResources(Me.Wr01Button, "Wr01Button")
    Me.Wr01Button.Name = "Wr01Button"
    Me.Wr01Button.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Wr01Button, resources.GetString("Wr01Button.ToolTip"))
    Me.Wr01Button.UseVisualStyleBackColor = True
    '
    'h01Box
    '
    Me.h01Box.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.h01Box, "h01Box")
    Me.h01Box.Name = "h01Box"
    Me.h01Box.ReadOnly = True
    Me.h01Box.TabStop = False
    '
    'Rd01Button
    '
    resources.ApplyResources(Me.Rd01Button, "Rd01Button")
    Me.Rd01Button.Name = "Rd01Button"
    Me.Rd01Button.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Rd01Button, resources.GetString("Rd01Button.ToolTip"))
    Me.Rd01Button.UseVisualStyleBackColor = True
    '
    'TBR1
    '
    resources.ApplyResources(Me.TBR1, "TBR1")
    Me.TBR1.Name = "TBR1"
    Me.ToolTip1.SetToolTip(Me.TBR1, resources.GetString("TBR1.ToolTip"))
    '
    'Rd00Button
    '
    resources.ApplyResources(Me.Rd00Button, "Rd00Button")
    Me.Rd00Button.Name = "Rd00Button"
    Me.Rd00Button.TabStop = False
    Me.ToolTip1.SetToolTip(Me.Rd00Button, resources.GetString("Rd00Button.ToolTip"))
    Me.Rd00Button.UseVisualStyleBackColor = True
    '
    'h00Box
    '
    Me.h00Box.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.h00Box, "h00Box")
    Me.h00Box.Name = "h00Box"
    Me.h00Box.ReadOnly = True
    Me.h00Box.TabStop = False
    '
    'TBR0
    '
    Me.TBR0.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.TBR0, "TBR0")
    Me.TBR0.Name = "TBR0"
    Me.TBR0.ReadOnly = True
    Me.TBR0.TabStop = False
    Me.ToolTip1.SetToolTip(Me.TBR0, resources.GetString("TBR0.ToolTip"))
    '
    'HiddenTabPage
    '
    Me.HiddenTabPage.Controls.Add(Me.GroupBox11)
    Me.HiddenTabPage.Controls.Add(Me.Label2)
    Me.HiddenTabPage.Controls.Add(Me.GroupBox7)
    Me.HiddenTabPage.Controls.Add(Me.WrAllHiddenButton)
    Me.HiddenTabPage.Controls.Add(Me.RdAllHiddenButton)
    Me.HiddenTabPage.Controls.Add(Me.GroupBox8)
    resources.ApplyResources(Me.HiddenTabPage, "HiddenTabPage")
    Me.HiddenTabPage.Name = "HiddenTabPage"
    Me.HiddenTabPage.UseVisualStyleBackColor = True
    '
    'GroupBox11
    '
    Me.GroupBox11.Controls.Add(Me.OD6Box)
    Me.GroupBox11.Controls.Add(Me.OD5Box)
    Me.GroupBox11.Controls.Add(Me.OD4Box)
    Me.GroupBox11.Controls.Add(Me.OD3Box)
    Me.GroupBox11.Controls.Add(Me.OD2Box)
    Me.GroupBox11.Controls.Add(Me.Label92)
    Me.GroupBox11.Controls.Add(Me.OD1Box)
    Me.GroupBox11.Controls.Add(Me.Label90)
    Me.GroupBox11.Controls.Add(Me.Label91)
    Me.GroupBox11.Controls.Add(Me.Label88)
    Me.GroupBox11.Controls.Add(Me.Label89)
    Me.GroupBox11.Controls.Add(Me.LmNormBox)
    Me.GroupBox11.Controls.Add(Me.Label87)
    Me.GroupBox11.Controls.Add(Me.Label86)
    Me.GroupBox11.Controls.Add(Me.Label85)
    Me.GroupBox11.Controls.Add(Me.Label84)
    Me.GroupBox11.Controls.Add(Me.Label83)
    Me.GroupBox11.Controls.Add(Me.Label81)
    Me.GroupBox11.Controls.Add(Me.Label72)
    Me.GroupBox11.Controls.Add(Me.Label74)
    Me.GroupBox11.Controls.Add(Me.Label79)
    resources.ApplyResources(Me.GroupBox11, "GroupBox11")
    Me.GroupBox11.Name = "GroupBox11"
    Me.GroupBox11.TabStop = False
    Me.ToolTip1.SetToolTip(Me.GroupBox11, resources.GetString("GroupBox11.ToolTip"))
    '
    'OD6Box
    '
    resources.ApplyResources(Me.OD6Box, "OD6Box")
    Me.OD6Box.Name = "OD6Box"
    '
    'OD5Box
    '
    resources.ApplyResources(Me.OD5Box, "OD5Box")
    Me.OD5Box.Name = "OD5Box"
    '
    'OD4Box
    '
    resources.ApplyResources(Me.OD4Box, "OD4Box")
    Me.OD4Box.Name = "OD4Box"
    '
    'OD3Box
    '
    resources.ApplyResources(Me.OD3Box, "OD3Box")
    Me.OD3Box.Name = "OD3Box"
    '
    'OD2Box
    '
    resources.ApplyResources(Me.OD2Box, "OD2Box")
    Me.OD2Box.Name = "OD2Box"
    '
    'Label92
    '
    resources.ApplyResources(Me.Label92, "Label92")
    Me.Label92.Name = "Label92"
    '
    'OD1Box
    '
    resources.ApplyResources(Me.OD1Box, "OD1Box")
    Me.OD1Box.Name = "OD1Box"
    '
    'Label90
    '
    resources.ApplyResources(Me.Label90, "Label90")
    Me.Label90.Name = "Label90"
    '
    'Label91
    '
    resources.ApplyResources(Me.Label91, "Label91")
    Me.Label91.Name = "Label91"
    '
    'Label88
    '
    resources.ApplyResources(Me.Label88, "Label88")
    Me.Label88.Name = "Label88"
    '
    'Label89
    '
    resources.ApplyResources(Me.Label89, "Label89")
    Me.Label89.Name = "Label89"
    '
    'LmNormBox
    '
    resources.ApplyResources(Me.LmNormBox, "LmNormBox")
    Me.LmNormBox.Name = "LmNormBox"
    Me.ToolTip1.SetToolTip(Me.LmNormBox, resources.GetString("LmNormBox.ToolTip"))
    '
    'Label87
    '
    resources.ApplyResources(Me.Label87, "Label87")
    Me.Label87.Name = "Label87"
    '
    'Label86
    '
    resources.ApplyResources(Me.Label86, "Label86")
    Me.Label86.Name = "Label86"
    '
    'Label85
    '
    resources.ApplyResources(Me.Label85, "Label85")
    Me.Label85.Name = "Label85"
    '
    'Label84
    '
    resources.ApplyResources(Me.Label84, "Label84")
    Me.Label84.Name = "Label84"
    '
    'Label83
    '
    resources.ApplyResources(Me.Label83, "Label83")
    Me.Label83.Name = "Label83"
    '
    'Label81
    '
    resources.ApplyResources(Me.Label81, "Label81")
    Me.Label81.Name = "Label81"
    '
    'Label72
    '
    resources.ApplyResources(Me.Label72, "Label72")
    Me.Label72.Name = "Label72"
    '
    'Label74
    '
    resources.ApplyResources(Me.Label74, "Label74")
    Me.Label74.Name = "Label74"
    '
    'Label79
    '
    resources.ApplyResources(Me.Label79, "Label79")
    Me.Label79.Name = "Label79"
    '
    'Label2
    '
    resources.ApplyResources(Me.Label2, "Label2")
    Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label2.Name = "Label2"
    '
    'GroupBox7
    '
    Me.GroupBox7.Controls.Add(Me.BB257)
    Me.GroupBox7.Controls.Add(Me.BB256)
    Me.GroupBox7.Controls.Add(Me.BB255)
    Me.GroupBox7.Controls.Add(Me.BB254)
    Me.GroupBox7.Controls.Add(Me.BB253)
    Me.GroupBox7.Controls.Add(Me.BB252)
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
    Me.GroupBox7.Controls.Add(Me.BB233)
    Me.GroupBox7.Controls.Add(Me.BB232)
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
    '
    'BB257
    '
    Me.BB257.BackColor = System.Drawing.SystemColors.Control
    Me.BB257.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB257.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB257, "BB257")
    Me.BB257.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB257.Name = "BB257"
    Me.BB257.ReadOnly = True
    Me.BB257.TabStop = False
    '
    'BB256
    '
    Me.BB256.BackColor = System.Drawing.SystemColors.Control
    Me.BB256.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB256.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB256, "BB256")
    Me.BB256.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB256.Name = "BB256"
    Me.BB256.ReadOnly = True
    Me.BB256.TabStop = False
    '
    'BB255
    '
    Me.BB255.BackColor = System.Drawing.SystemColors.Control
    Me.BB255.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB255.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB255, "BB255")
    Me.BB255.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB255.Name = "BB255"
    Me.BB255.ReadOnly = True
    Me.BB255.TabStop = False
    '
    'BB254
    '
    Me.BB254.BackColor = System.Drawing.SystemColors.Control
    Me.BB254.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB254.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB254, "BB254")
    Me.BB254.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB254.Name = "BB254"
    Me.BB254.ReadOnly = True
    Me.BB254.TabStop = False
    '
    'BB253
    '
    Me.BB253.BackColor = System.Drawing.SystemColors.Control
    Me.BB253.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB253.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB253, "BB253")
    Me.BB253.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB253.Name = "BB253"
    Me.BB253.ReadOnly = True
    Me.BB253.TabStop = False
    '
    'BB252
    '
    Me.BB252.BackColor = System.Drawing.SystemColors.Control
    Me.BB252.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB252.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB252, "BB252")
    Me.BB252.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB252.Name = "BB252"
    Me.BB252.ReadOnly = True
    Me.BB252.TabStop = False
    '
    'BB251
    '
    Me.BB251.BackColor = System.Drawing.SystemColors.Control
    Me.BB251.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB251.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB251, "BB251")
    Me.BB251.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB251.Name = "BB251"
    Me.BB251.ReadOnly = True
    Me.BB251.TabStop = False
    '
    'BB240
    '
    Me.BB240.BackColor = System.Drawing.SystemColors.Control
    Me.BB240.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB240.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB240, "BB240")
    Me.BB240.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB240.Name = "BB240"
    Me.BB240.ReadOnly = True
    Me.BB240.TabStop = False
    '
    'BB241
    '
    Me.BB241.BackColor = System.Drawing.SystemColors.Control
    Me.BB241.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB241.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB241, "BB241")
    Me.BB241.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB241.Name = "BB241"
    Me.BB241.ReadOnly = True
    Me.BB241.TabStop = False
    '
    'BB242
    '
    Me.BB242.BackColor = System.Drawing.SystemColors.Control
    Me.BB242.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB242.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB242, "BB242")
    Me.BB242.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB242.Name = "BB242"
    Me.BB242.ReadOnly = True
    Me.BB242.TabStop = False
    '
    'BB243
    '
    Me.BB243.BackColor = System.Drawing.SystemColors.Control
    Me.BB243.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB243.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB243, "BB243")
    Me.BB243.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB243.Name = "BB243"
    Me.BB243.ReadOnly = True
    Me.BB243.TabStop = False
    '
    'BB244
    '
    Me.BB244.BackColor = System.Drawing.SystemColors.Control
    Me.BB244.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB244.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB244, "BB244")
    Me.BB244.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB244.Name = "BB244"
    Me.BB244.ReadOnly = True
    Me.BB244.TabStop = False
    '
    'BB245
    '
    Me.BB245.BackColor = System.Drawing.SystemColors.Control
    Me.BB245.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB245.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB245, "BB245")
    Me.BB245.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB245.Name = "BB245"
    Me.BB245.ReadOnly = True
    Me.BB245.TabStop = False
    '
    'BB246
    '
    Me.BB246.BackColor = System.Drawing.SystemColors.Control
    Me.BB246.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB246.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB246, "BB246")
    Me.BB246.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB246.Name = "BB246"
    Me.BB246.ReadOnly = True
    Me.BB246.TabStop = False
    '
    'BB247
    '
    Me.BB247.BackColor = System.Drawing.SystemColors.Control
    Me.BB247.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB247.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB247, "BB247")
    Me.BB247.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB247.Name = "BB247"
    Me.BB247.ReadOnly = True
    Me.BB247.TabStop = False
    '
    'BB237
    '
    Me.BB237.BackColor = System.Drawing.SystemColors.Control
    Me.BB237.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB237.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB237, "BB237")
    Me.BB237.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB237.Name = "BB237"
    Me.BB237.ReadOnly = True
    Me.BB237.TabStop = False
    '
    'BB236
    '
    Me.BB236.BackColor = System.Drawing.SystemColors.Control
    Me.BB236.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB236.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB236, "BB236")
    Me.BB236.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB236.Name = "BB236"
    Me.BB236.ReadOnly = True
    Me.BB236.TabStop = False
    '
    'BB235
    '
    Me.BB235.BackColor = System.Drawing.SystemColors.Control
    Me.BB235.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB235.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB235, "BB235")
    Me.BB235.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB235.Name = "BB235"
    Me.BB235.ReadOnly = True
    Me.BB235.TabStop = False
    '
    'BB234
    '
    Me.BB234.BackColor = System.Drawing.SystemColors.Control
    Me.BB234.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB234.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB234, "BB234")
    Me.BB234.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB234.Name = "BB234"
    Me.BB234.ReadOnly = True
    Me.BB234.TabStop = False
    '
    'BB233
    '
    Me.BB233.BackColor = System.Drawing.SystemColors.Control
    Me.BB233.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB233.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB233, "BB233")
    Me.BB233.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB233.Name = "BB233"
    Me.BB233.ReadOnly = True
    Me.BB233.TabStop = False
    '
    'BB232
    '
    Me.BB232.BackColor = System.Drawing.SystemColors.Control
    Me.BB232.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB232.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB232, "BB232")
    Me.BB232.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB232.Name = "BB232"
    Me.BB232.ReadOnly = True
    Me.BB232.TabStop = False
    '
    'BB250
    '
    Me.BB250.BackColor = System.Drawing.SystemColors.Control
    Me.BB250.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB250.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB250, "BB250")
    Me.BB250.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB250.Name = "BB250"
    Me.BB250.ReadOnly = True
    Me.BB250.TabStop = False
    '
    'BB230
    '
    Me.BB230.BackColor = System.Drawing.SystemColors.Control
    Me.BB230.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB230.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB230, "BB230")
    Me.BB230.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB230.Name = "BB230"
    Me.BB230.ReadOnly = True
    Me.BB230.TabStop = False
    '
    'BB231
    '
    Me.BB231.BackColor = System.Drawing.SystemColors.Control
    Me.BB231.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB231.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB231, "BB231")
    Me.BB231.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB231.Name = "BB231"
    Me.BB231.ReadOnly = True
    Me.BB231.TabStop = False
    '
    'BB216
    '
    Me.BB216.BackColor = System.Drawing.SystemColors.Control
    Me.BB216.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB216.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB216, "BB216")
    Me.BB216.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB216.Name = "BB216"
    Me.BB216.ReadOnly = True
    Me.BB216.TabStop = False
    '
    'BB217
    '
    Me.BB217.BackColor = System.Drawing.SystemColors.Control
    Me.BB217.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB217.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB217, "BB217")
    Me.BB217.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB217.Name = "BB217"
    Me.BB217.ReadOnly = True
    Me.BB217.TabStop = False
    '
    'BB214
    '
    Me.BB214.BackColor = System.Drawing.SystemColors.Control
    Me.BB214.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB214.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB214, "BB214")
    Me.BB214.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BB214.Name = "BB214"
    Me.BB214.ReadOnly = True
    Me.BB214.TabStop = False
    '
    'BB215
    '
    Me.BB215.BackColor = System.Drawing.SystemColors.Control
    Me.BB215.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.BB215.Cursor = System.Windows.Forms.Cursors.Default
    resources.ApplyResources(Me.BB215, "BB215")
  End Sub
End Class
