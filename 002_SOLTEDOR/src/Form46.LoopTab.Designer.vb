Partial Class Form46
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form46))
        Me.ToolTip1.SetToolTip(Me.x4Box, resources.GetString("x4Box.ToolTip"))
        Me.x4Box.UseVisualStyleBackColor = True
        Me.ALCHIBox.AutoCheck = False
        resources.ApplyResources(Me.ALCHIBox, "ALCHIBox")
        Me.ALCHIBox.Name = "ALCHIBox"
        Me.ALCHIBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ALCHIBox, resources.GetString("ALCHIBox.ToolTip"))
        Me.ALCHIBox.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.x0Box, "x0Box")
        Me.x0Box.Name = "x0Box"
        Me.ToolTip1.SetToolTip(Me.x0Box, resources.GetString("x0Box.ToolTip"))
        Me.x0Box.UseVisualStyleBackColor = True
        Me.TLOBox.AutoCheck = False
        resources.ApplyResources(Me.TLOBox, "TLOBox")
        Me.TLOBox.Name = "TLOBox"
        Me.TLOBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TLOBox, resources.GetString("TLOBox.ToolTip"))
        Me.TLOBox.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.x1Box, "x1Box")
        Me.x1Box.Name = "x1Box"
        Me.ToolTip1.SetToolTip(Me.x1Box, resources.GetString("x1Box.ToolTip"))
        Me.x1Box.UseVisualStyleBackColor = True
        Me.THIBox.AutoCheck = False
        resources.ApplyResources(Me.THIBox, "THIBox")
        Me.THIBox.Name = "THIBox"
        Me.THIBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.THIBox, resources.GetString("THIBox.ToolTip"))
        Me.THIBox.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.x2Box, "x2Box")
        Me.x2Box.Name = "x2Box"
        Me.ToolTip1.SetToolTip(Me.x2Box, resources.GetString("x2Box.ToolTip"))
        Me.x2Box.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.x5Box, "x5Box")
        Me.x5Box.Name = "x5Box"
        Me.ToolTip1.SetToolTip(Me.x5Box, resources.GetString("x5Box.ToolTip"))
        Me.x5Box.UseVisualStyleBackColor = True
        Me.LOCKBox.AutoCheck = False
        resources.ApplyResources(Me.LOCKBox, "LOCKBox")
        Me.LOCKBox.Name = "LOCKBox"
        Me.LOCKBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.LOCKBox, resources.GetString("LOCKBox.ToolTip"))
        Me.LOCKBox.UseVisualStyleBackColor = True
        Me.UNLOCKBox.AutoCheck = False
        resources.ApplyResources(Me.UNLOCKBox, "UNLOCKBox")
        Me.UNLOCKBox.Name = "UNLOCKBox"
        Me.UNLOCKBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.UNLOCKBox, resources.GetString("UNLOCKBox.ToolTip"))
        Me.UNLOCKBox.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.RTextBox, "RTextBox")
        Me.RTextBox.Name = "RTextBox"
        Me.ToolTip1.SetToolTip(Me.RTextBox, resources.GetString("RTextBox.ToolTip"))
        resources.ApplyResources(Me.NTextBox, "NTextBox")
        Me.NTextBox.Name = "NTextBox"
        Me.ToolTip1.SetToolTip(Me.NTextBox, resources.GetString("NTextBox.ToolTip"))
        Me.VCOTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.VCOTextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.VCOTextBox, "VCOTextBox")
        Me.VCOTextBox.Name = "VCOTextBox"
        Me.VCOTextBox.ReadOnly = True
        Me.VCOTextBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.VCOTextBox, resources.GetString("VCOTextBox.ToolTip"))
        resources.ApplyResources(Me.RefTextBox, "RefTextBox")
        Me.RefTextBox.Name = "RefTextBox"
        Me.ToolTip1.SetToolTip(Me.RefTextBox, resources.GetString("RefTextBox.ToolTip"))
        Me.PFDGroupBox.Controls.Add(Me.CPRSTBox)
        Me.PFDGroupBox.Controls.Add(Me.CPWIDEBox)
        Me.PFDGroupBox.Controls.Add(Me.CPINVBox)
        resources.ApplyResources(Me.PFDGroupBox, "PFDGroupBox")
        Me.PFDGroupBox.Name = "PFDGroupBox"
        Me.PFDGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PFDGroupBox, resources.GetString("PFDGroupBox.ToolTip"))
        resources.ApplyResources(Me.CPRSTBox, "CPRSTBox")
        Me.CPRSTBox.Name = "CPRSTBox"
        Me.ToolTip1.SetToolTip(Me.CPRSTBox, resources.GetString("CPRSTBox.ToolTip"))
        Me.ToolTipCP.SetToolTip(Me.CPRSTBox, resources.GetString("CPRSTBox.ToolTip1"))
        Me.CPRSTBox.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CPWIDEBox, "CPWIDEBox")
        Me.CPWIDEBox.Name = "CPWIDEBox"
        Me.ToolTip1.SetToolTip(Me.CPWIDEBox, resources.GetString("CPWIDEBox.ToolTip"))
        Me.CPWIDEBox.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CPINVBox, "CPINVBox")
        Me.CPINVBox.Name = "CPINVBox"
        Me.ToolTip1.SetToolTip(Me.CPINVBox, resources.GetString("CPINVBox.ToolTip"))
        Me.CPINVBox.UseVisualStyleBackColor = True
        Me.RefGroupBox.Controls.Add(Me.FILTBox)
        Me.RefGroupBox.Controls.Add(Me.BSTBox)
        Me.RefGroupBox.Controls.Add(Me.Label3)
        resources.ApplyResources(Me.RefGroupBox, "RefGroupBox")
        Me.RefGroupBox.Name = "RefGroupBox"
        Me.RefGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.RefGroupBox, resources.GetString("RefGroupBox.ToolTip"))
        Me.FILTBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.FILTBox, "FILTBox")
        Me.FILTBox.FormattingEnabled = True
        Me.FILTBox.Items.AddRange(New Object() {resources.GetString("FILTBox.Items"), resources.GetString("FILTBox.Items1"), resources.GetString("FILTBox.Items2"), resources.GetString("FILTBox.Items3")})
        Me.FILTBox.Name = "FILTBox"
        Me.ToolTip1.SetToolTip(Me.FILTBox, resources.GetString("FILTBox.ToolTip"))
        resources.ApplyResources(Me.BSTBox, "BSTBox")
        Me.BSTBox.Name = "BSTBox"
        Me.ToolTip1.SetToolTip(Me.BSTBox, resources.GetString("BSTBox.ToolTip"))
        Me.BSTBox.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        Me.ToolTip1.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        Me.LoopTabPage.Controls.Add(Me.SimPanel)
        Me.LoopTabPage.Controls.Add(Me.Panel1)
        resources.ApplyResources(Me.LoopTabPage, "LoopTabPage")
        Me.LoopTabPage.Name = "LoopTabPage"
        Me.LoopTabPage.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.SimPanel, "SimPanel")
        Me.SimPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SimPanel.Controls.Add(Me.StatisticsBox)
        Me.SimPanel.Controls.Add(Me.GroupBox5)
        Me.SimPanel.Controls.Add(Me.PointBox)
        Me.SimPanel.Controls.Add(Me.PlotButton)
        Me.SimPanel.Controls.Add(Me.PlotChart)
        Me.SimPanel.Controls.Add(Me.OutputGroupBox)
        Me.SimPanel.Controls.Add(Me.GroupBox4)
        Me.SimPanel.Controls.Add(Me.Label33)
        Me.SimPanel.Name = "SimPanel"
        Me.SimPanel.TabStop = True
        resources.ApplyResources(Me.StatisticsBox, "StatisticsBox")
        Me.StatisticsBox.BackColor = System.Drawing.SystemColors.Window
        Me.StatisticsBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.StatisticsBox.Name = "StatisticsBox"
        Me.StatisticsBox.ReadOnly = True
        Me.StatisticsBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.StatisticsBox, resources.GetString("StatisticsBox.ToolTip"))
        Me.GroupBox5.Controls.Add(Me.Label73)
        Me.GroupBox5.Controls.Add(Me.DivisionsGraphBox)
        Me.GroupBox5.Controls.Add(Me.YScaleGraphBox)
        Me.GroupBox5.Controls.Add(Me.Label78)
        Me.GroupBox5.Controls.Add(Me.Label80)
        Me.GroupBox5.Controls.Add(Me.YMinGraphBox)
        Me.GroupBox5.Controls.Add(Me.Label82)
        Me.GroupBox5.Controls.Add(Me.YMaxGraphBox)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.Name = "Label73"
        resources.ApplyResources(Me.DivisionsGraphBox, "DivisionsGraphBox")
        Me.DivisionsGraphBox.Name = "DivisionsGraphBox"
        Me.DivisionsGraphBox.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.DivisionsGraphBox, resources.GetString("DivisionsGraphBox.ToolTip"))
        Me.YScaleGraphBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.YScaleGraphBox, "YScaleGraphBox")
        Me.YScaleGraphBox.FormattingEnabled = True
        Me.YScaleGraphBox.Items.AddRange(New Object() {resources.GetString("YScaleGraphBox.Items"), resources.GetString("YScaleGraphBox.Items1")})
        Me.YScaleGraphBox.Name = "YScaleGraphBox"
        Me.YScaleGraphBox.Sorted = True
        Me.ToolTip1.SetToolTip(Me.YScaleGraphBox, resources.GetString("YScaleGraphBox.ToolTip"))
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.Name = "Label78"
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.Name = "Label80"
        resources.ApplyResources(Me.YMinGraphBox, "YMinGraphBox")
        Me.YMinGraphBox.Name = "YMinGraphBox"
        Me.YMinGraphBox.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.YMinGraphBox, resources.GetString("YMinGraphBox.ToolTip"))
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.Name = "Label82"
        resources.ApplyResources(Me.YMaxGraphBox, "YMaxGraphBox")
        Me.YMaxGraphBox.Name = "YMaxGraphBox"
        Me.YMaxGraphBox.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.YMaxGraphBox, resources.GetString("YMaxGraphBox.ToolTip"))
        Me.PointBox.BackColor = System.Drawing.SystemColors.Window
        Me.PointBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.PointBox, "PointBox")
        Me.PointBox.Name = "PointBox"
        Me.PointBox.ReadOnly = True
        Me.PointBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PointBox, resources.GetString("PointBox.ToolTip"))
        resources.ApplyResources(Me.PlotButton, "PlotButton")
        Me.PlotButton.Image = My.Resources.Resources.graph_trace
        Me.PlotButton.Name = "PlotButton"
        Me.ToolTip1.SetToolTip(Me.PlotButton, resources.GetString("PlotButton.ToolTip"))
        Me.PlotButton.UseVisualStyleBackColor = True
        Me.PlotChart.DataSource = Nothing
        resources.ApplyResources(Me.PlotChart, "PlotChart")
        Me.PlotChart.Name = "PlotChart"
        Me.PlotChart.OcxState = CType(resources.GetObject("PlotChart.OcxState"),System.Windows.Forms.AxHost.State)
        Me.ToolTip1.SetToolTip(Me.PlotChart, resources.GetString("PlotChart.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.PlotChart, resources.GetString("PlotChart.ToolTip1"))
        Me.OutputGroupBox.Controls.Add(Me.TotalNoiseButton)
        Me.OutputGroupBox.Controls.Add(Me.VCONoiseButton)
        Me.OutputGroupBox.Controls.Add(Me.RefNoiseButton)
        Me.OutputGroupBox.Controls.Add(Me.ClosedLoopButton)
        Me.OutputGroupBox.Controls.Add(Me.OpenLoopButton)
        resources.ApplyResources(Me.OutputGroupBox, "OutputGroupBox")
        Me.OutputGroupBox.Name = "OutputGroupBox"
        Me.OutputGroupBox.TabStop = False
        resources.ApplyResources(Me.TotalNoiseButton, "TotalNoiseButton")
        Me.TotalNoiseButton.Name = "TotalNoiseButton"
        Me.TotalNoiseButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.TotalNoiseButton, resources.GetString("TotalNoiseButton.ToolTip"))
        Me.TotalNoiseButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.VCONoiseButton, "VCONoiseButton")
        Me.VCONoiseButton.Name = "VCONoiseButton"
        Me.VCONoiseButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.VCONoiseButton, resources.GetString("VCONoiseButton.ToolTip"))
        Me.VCONoiseButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.RefNoiseButton, "RefNoiseButton")
        Me.RefNoiseButton.Name = "RefNoiseButton"
        Me.RefNoiseButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.RefNoiseButton, resources.GetString("RefNoiseButton.ToolTip"))
        Me.RefNoiseButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.ClosedLoopButton, "ClosedLoopButton")
        Me.ClosedLoopButton.Name = "ClosedLoopButton"
        Me.ClosedLoopButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.ClosedLoopButton, resources.GetString("ClosedLoopButton.ToolTip"))
        Me.ClosedLoopButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.OpenLoopButton, "OpenLoopButton")
        Me.OpenLoopButton.Checked = True
        Me.OpenLoopButton.Name = "OpenLoopButton"
        Me.OpenLoopButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.OpenLoopButton, resources.GetString("OpenLoopButton.ToolTip"))
        Me.OpenLoopButton.UseVisualStyleBackColor = True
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
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        Me.XscaleGraphBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.XscaleGraphBox, "XscaleGraphBox")
        Me.XscaleGraphBox.FormattingEnabled = True
        Me.XscaleGraphBox.Items.AddRange(New Object() {resources.GetString("XscaleGraphBox.Items"), resources.GetString("XscaleGraphBox.Items1")})
        Me.XscaleGraphBox.Name = "XscaleGraphBox"
        Me.ToolTip1.SetToolTip(Me.XscaleGraphBox, resources.GetString("XscaleGraphBox.ToolTip"))
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Name = "Label47"
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.Name = "Label49"
        resources.ApplyResources(Me.PointsGraphBox, "PointsGraphBox")
        Me.PointsGraphBox.Name = "PointsGraphBox"
        Me.ToolTip1.SetToolTip(Me.PointsGraphBox, resources.GetString("PointsGraphBox.ToolTip"))
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Name = "Label51"
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
        resources.ApplyResources(Me.StopGraphBox, "StopGraphBox")
        Me.StopGraphBox.Name = "StopGraphBox"
        Me.ToolTip1.SetToolTip(Me.StopGraphBox, resources.GetString("StopGraphBox.ToolTip"))
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Name = "Label54"
        resources.ApplyResources(Me.StartGraphBox, "StartGraphBox")
        Me.StartGraphBox.Name = "StartGraphBox"
        Me.ToolTip1.SetToolTip(Me.StartGraphBox, resources.GetString("StartGraphBox.ToolTip"))
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.DesignTabControl)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Name = "Panel1"
        Me.GroupBox1.Controls.Add(Me.FvcoCalcBox)
        Me.GroupBox1.Controls.Add(Me.Label76)
        Me.GroupBox1.Controls.Add(Me.Label77)
        Me.GroupBox1.Controls.Add(Me.CalcFreqUpdateButton)
        Me.GroupBox1.Controls.Add(Me.FcalCalcLabel)
        Me.GroupBox1.Controls.Add(Me.FcalCalcUnitsLabel)
        Me.GroupBox1.Controls.Add(Me.FcalCalcBox)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label71)
        Me.GroupBox1.Controls.Add(Me.FpfdCalcBox)
        Me.GroupBox1.Controls.Add(Me.FstepDsgnLabel)
        Me.GroupBox1.Controls.Add(Me.FpfdDsgnLabel)
        Me.GroupBox1.Controls.Add(Me.BWDsgnLabel)
        Me.GroupBox1.Controls.Add(Me.FstepCalcBox)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.BWCalcBox)
        Me.GroupBox1.Controls.Add(Me.FrfCalcBox)
        Me.GroupBox1.Controls.Add(Me.Label70)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        Me.FvcoCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FvcoCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FvcoCalcBox, "FvcoCalcBox")
        Me.FvcoCalcBox.Name = "FvcoCalcBox"
        Me.FvcoCalcBox.ReadOnly = True
        Me.FvcoCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FvcoCalcBox, resources.GetString("FvcoCalcBox.ToolTip"))
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.Name = "Label76"
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.Name = "Label77"
        resources.ApplyResources(Me.CalcFreqUpdateButton, "CalcFreqUpdateButton")
        Me.CalcFreqUpdateButton.Name = "CalcFreqUpdateButton"
        Me.ToolTip1.SetToolTip(Me.CalcFreqUpdateButton, resources.GetString("CalcFreqUpdateButton.ToolTip"))
        Me.CalcFreqUpdateButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.FcalCalcLabel, "FcalCalcLabel")
        Me.FcalCalcLabel.Name = "FcalCalcLabel"
        resources.ApplyResources(Me.FcalCalcUnitsLabel, "FcalCalcUnitsLabel")
        Me.FcalCalcUnitsLabel.Name = "FcalCalcUnitsLabel"
        Me.FcalCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FcalCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FcalCalcBox, "FcalCalcBox")
        Me.FcalCalcBox.Name = "FcalCalcBox"
        Me.FcalCalcBox.ReadOnly = True
        Me.FcalCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FcalCalcBox, resources.GetString("FcalCalcBox.ToolTip"))
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.Name = "Label71"
        Me.FpfdCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FpfdCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FpfdCalcBox, "FpfdCalcBox")
        Me.FpfdCalcBox.Name = "FpfdCalcBox"
        Me.FpfdCalcBox.ReadOnly = True
        Me.FpfdCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FpfdCalcBox, resources.GetString("FpfdCalcBox.ToolTip"))
        resources.ApplyResources(Me.FstepDsgnLabel, "FstepDsgnLabel")
        Me.FstepDsgnLabel.Name = "FstepDsgnLabel"
        resources.ApplyResources(Me.FpfdDsgnLabel, "FpfdDsgnLabel")
        Me.FpfdDsgnLabel.Name = "FpfdDsgnLabel"
        resources.ApplyResources(Me.BWDsgnLabel, "BWDsgnLabel")
        Me.BWDsgnLabel.Name = "BWDsgnLabel"
        Me.FstepCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FstepCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FstepCalcBox, "FstepCalcBox")
        Me.FstepCalcBox.Name = "FstepCalcBox"
        Me.FstepCalcBox.ReadOnly = True
        Me.FstepCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FstepCalcBox, resources.GetString("FstepCalcBox.ToolTip"))
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        Me.BWCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.BWCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BWCalcBox, "BWCalcBox")
        Me.BWCalcBox.Name = "BWCalcBox"
        Me.BWCalcBox.ReadOnly = True
        Me.BWCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BWCalcBox, resources.GetString("BWCalcBox.ToolTip"))
        Me.FrfCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FrfCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FrfCalcBox, "FrfCalcBox")
        Me.FrfCalcBox.Name = "FrfCalcBox"
        Me.FrfCalcBox.ReadOnly = True
        Me.FrfCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FrfCalcBox, resources.GetString("FrfCalcBox.ToolTip"))
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.Name = "Label70"
        Me.DesignTabControl.Controls.Add(Me.FreqTabPage)
        Me.DesignTabControl.Controls.Add(Me.RefTabPage)
        Me.DesignTabControl.Controls.Add(Me.VCOParamsTabPage)
        Me.DesignTabControl.Controls.Add(Me.VCOLmTabPage)
        resources.ApplyResources(Me.DesignTabControl, "DesignTabControl")
        Me.DesignTabControl.Multiline = True
        Me.DesignTabControl.Name = "DesignTabControl"
        Me.DesignTabControl.SelectedIndex = 0
        Me.DesignTabControl.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.DesignTabControl.TabStop = False
        Me.ToolTip1.SetToolTip(Me.DesignTabControl, resources.GetString("DesignTabControl.ToolTip"))
        Me.FreqTabPage.Controls.Add(Me.GroupBox6)
        Me.FreqTabPage.Controls.Add(Me.FrefDsgnBox)
        Me.FreqTabPage.Controls.Add(Me.Label16)
        Me.FreqTabPage.Controls.Add(Me.Label15)
        resources.ApplyResources(Me.FreqTabPage, "FreqTabPage")
        Me.FreqTabPage.Name = "FreqTabPage"
        Me.ToolTip1.SetToolTip(Me.FreqTabPage, resources.GetString("FreqTabPage.ToolTip"))
        Me.FreqTabPage.UseVisualStyleBackColor = True
        Me.GroupBox6.Controls.Add(Me.Label75)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.BWDsgnBox)
        Me.GroupBox6.Controls.Add(Me.FrfDsgnBox)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.FstepDsgnBox)
        Me.GroupBox6.Controls.Add(Me.Label19)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.Name = "Label75"
        Me.ToolTip1.SetToolTip(Me.Label75, resources.GetString("Label75.ToolTip"))
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        Me.ToolTip1.SetToolTip(Me.Label23, resources.GetString("Label23.ToolTip"))
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        Me.ToolTip1.SetToolTip(Me.Label21, resources.GetString("Label21.ToolTip"))
        resources.ApplyResources(Me.BWDsgnBox, "BWDsgnBox")
        Me.BWDsgnBox.Name = "BWDsgnBox"
        Me.ToolTip1.SetToolTip(Me.BWDsgnBox, resources.GetString("BWDsgnBox.ToolTip"))
        resources.ApplyResources(Me.FrfDsgnBox, "FrfDsgnBox")
        Me.FrfDsgnBox.Name = "FrfDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FrfDsgnBox, resources.GetString("FrfDsgnBox.ToolTip"))
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        Me.ToolTip1.SetToolTip(Me.Label22, resources.GetString("Label22.ToolTip"))
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        Me.ToolTip1.SetToolTip(Me.Label20, resources.GetString("Label20.ToolTip"))
        resources.ApplyResources(Me.FstepDsgnBox, "FstepDsgnBox")
        Me.FstepDsgnBox.Name = "FstepDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FstepDsgnBox, resources.GetString("FstepDsgnBox.ToolTip"))
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        Me.ToolTip1.SetToolTip(Me.Label19, resources.GetString("Label19.ToolTip"))
        resources.ApplyResources(Me.FrefDsgnBox, "FrefDsgnBox")
        Me.FrefDsgnBox.Name = "FrefDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FrefDsgnBox, resources.GetString("FrefDsgnBox.ToolTip"))
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        Me.ToolTip1.SetToolTip(Me.Label16, resources.GetString("Label16.ToolTip"))
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        Me.ToolTip1.SetToolTip(Me.Label15, resources.GetString("Label15.ToolTip"))
        Me.RefTabPage.Controls.Add(Me.Panel3)
        Me.RefTabPage.Controls.Add(Me.Ref1fBox)
        Me.RefTabPage.Controls.Add(Me.Label58)
        Me.RefTabPage.Controls.Add(Me.Label59)
        Me.RefTabPage.Controls.Add(Me.RefNoiseFloorBox)
        Me.RefTabPage.Controls.Add(Me.Label50)
        Me.RefTabPage.Controls.Add(Me.Label55)
        resources.ApplyResources(Me.RefTabPage, "RefTabPage")
        Me.RefTabPage.Name = "RefTabPage"
        Me.ToolTip1.SetToolTip(Me.RefTabPage, resources.GetString("RefTabPage.ToolTip"))
        Me.RefTabPage.UseVisualStyleBackColor = True
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.RefFoffsetBox)
        Me.Panel3.Controls.Add(Me.Label60)
        Me.Panel3.Controls.Add(Me.Label61)
        Me.Panel3.Controls.Add(Me.RefPnBox)
        Me.Panel3.Controls.Add(Me.Label56)
        Me.Panel3.Controls.Add(Me.Label57)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        resources.ApplyResources(Me.RefFoffsetBox, "RefFoffsetBox")
        Me.RefFoffsetBox.Name = "RefFoffsetBox"
        Me.ToolTip1.SetToolTip(Me.RefFoffsetBox, resources.GetString("RefFoffsetBox.ToolTip"))
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.Name = "Label60"
        Me.ToolTip1.SetToolTip(Me.Label60, resources.GetString("Label60.ToolTip"))
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.Name = "Label61"
        Me.ToolTip1.SetToolTip(Me.Label61, resources.GetString("Label61.ToolTip"))
        resources.ApplyResources(Me.RefPnBox, "RefPnBox")
        Me.RefPnBox.Name = "RefPnBox"
        Me.ToolTip1.SetToolTip(Me.RefPnBox, resources.GetString("RefPnBox.ToolTip"))
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.Name = "Label56"
        Me.ToolTip1.SetToolTip(Me.Label56, resources.GetString("Label56.ToolTip"))
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.Name = "Label57"
        Me.ToolTip1.SetToolTip(Me.Label57, resources.GetString("Label57.ToolTip"))
        resources.ApplyResources(Me.Ref1fBox, "Ref1fBox")
        Me.Ref1fBox.Name = "Ref1fBox"
        Me.ToolTipCP.SetToolTip(Me.Ref1fBox, resources.GetString("Ref1fBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.Ref1fBox, resources.GetString("Ref1fBox.ToolTip1"))
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.Name = "Label58"
        Me.ToolTip1.SetToolTip(Me.Label58, resources.GetString("Label58.ToolTip"))
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.Name = "Label59"
        Me.ToolTip1.SetToolTip(Me.Label59, resources.GetString("Label59.ToolTip"))
        resources.ApplyResources(Me.RefNoiseFloorBox, "RefNoiseFloorBox")
        Me.RefNoiseFloorBox.Name = "RefNoiseFloorBox"
        Me.ToolTip1.SetToolTip(Me.RefNoiseFloorBox, resources.GetString("RefNoiseFloorBox.ToolTip"))
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.Name = "Label50"
        Me.ToolTip1.SetToolTip(Me.Label50, resources.GetString("Label50.ToolTip"))
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.Name = "Label55"
        Me.ToolTip1.SetToolTip(Me.Label55, resources.GetString("Label55.ToolTip"))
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
        Me.VCOParamsTabPage.UseVisualStyleBackColor = True
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label44)
        Me.Panel5.Controls.Add(Me.KvcoMinLabel)
        Me.Panel5.Controls.Add(Me.KvcoMinDsgnBox)
        Me.Panel5.Controls.Add(Me.Label34)
        Me.Panel5.Controls.Add(Me.KvcoMaxLabel)
        Me.Panel5.Controls.Add(Me.KvcoMaxDsgnBox)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        Me.ToolTip1.SetToolTip(Me.Label44, resources.GetString("Label44.ToolTip"))
        resources.ApplyResources(Me.KvcoMinLabel, "KvcoMinLabel")
        Me.KvcoMinLabel.Name = "KvcoMinLabel"
        Me.ToolTip1.SetToolTip(Me.KvcoMinLabel, resources.GetString("KvcoMinLabel.ToolTip"))
        resources.ApplyResources(Me.KvcoMinDsgnBox, "KvcoMinDsgnBox")
        Me.KvcoMinDsgnBox.Name = "KvcoMinDsgnBox"
        Me.ToolTip1.SetToolTip(Me.KvcoMinDsgnBox, resources.GetString("KvcoMinDsgnBox.ToolTip"))
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        Me.ToolTip1.SetToolTip(Me.Label34, resources.GetString("Label34.ToolTip"))
        resources.ApplyResources(Me.KvcoMaxLabel, "KvcoMaxLabel")
        Me.KvcoMaxLabel.Name = "KvcoMaxLabel"
        Me.ToolTip1.SetToolTip(Me.KvcoMaxLabel, resources.GetString("KvcoMaxLabel.ToolTip"))
        resources.ApplyResources(Me.KvcoMaxDsgnBox, "KvcoMaxDsgnBox")
        Me.KvcoMaxDsgnBox.Name = "KvcoMaxDsgnBox"
        Me.ToolTip1.SetToolTip(Me.KvcoMaxDsgnBox, resources.GetString("KvcoMaxDsgnBox.ToolTip"))
        resources.ApplyResources(Me.FvcoMaxDsgnBox, "FvcoMaxDsgnBox")
        Me.FvcoMaxDsgnBox.Name = "FvcoMaxDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FvcoMaxDsgnBox, resources.GetString("FvcoMaxDsgnBox.ToolTip"))
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        Me.ToolTip1.SetToolTip(Me.Label46, resources.GetString("Label46.ToolTip"))
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Name = "Label48"
        Me.ToolTip1.SetToolTip(Me.Label48, resources.GetString("Label48.ToolTip"))
        resources.ApplyResources(Me.FvcoMinDsgnBox, "FvcoMinDsgnBox")
        Me.FvcoMinDsgnBox.Name = "FvcoMinDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FvcoMinDsgnBox, resources.GetString("FvcoMinDsgnBox.ToolTip"))
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        Me.ToolTip1.SetToolTip(Me.Label18, resources.GetString("Label18.ToolTip"))
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        Me.ToolTip1.SetToolTip(Me.Label17, resources.GetString("Label17.ToolTip"))
        Me.VCOLmTabPage.Controls.Add(Me.Panel4)
        Me.VCOLmTabPage.Controls.Add(Me.VCO1fBox)
        Me.VCOLmTabPage.Controls.Add(Me.Label64)
        Me.VCOLmTabPage.Controls.Add(Me.Label65)
        Me.VCOLmTabPage.Controls.Add(Me.VCONoiseFloorBox)
        Me.VCOLmTabPage.Controls.Add(Me.Label68)
        Me.VCOLmTabPage.Controls.Add(Me.Label69)
        resources.ApplyResources(Me.VCOLmTabPage, "VCOLmTabPage")
        Me.VCOLmTabPage.Name = "VCOLmTabPage"
        Me.ToolTip1.SetToolTip(Me.VCOLmTabPage, resources.GetString("VCOLmTabPage.ToolTip"))
        Me.VCOLmTabPage.UseVisualStyleBackColor = True
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.VCOFoffsetBox)
        Me.Panel4.Controls.Add(Me.Label62)
        Me.Panel4.Controls.Add(Me.Label63)
        Me.Panel4.Controls.Add(Me.VCOPnBox)
        Me.Panel4.Controls.Add(Me.Label66)
        Me.Panel4.Controls.Add(Me.Label67)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        resources.ApplyResources(Me.VCOFoffsetBox, "VCOFoffsetBox")
        Me.VCOFoffsetBox.Name = "VCOFoffsetBox"
        Me.ToolTip1.SetToolTip(Me.VCOFoffsetBox, resources.GetString("VCOFoffsetBox.ToolTip"))
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.Name = "Label62"
        Me.ToolTip1.SetToolTip(Me.Label62, resources.GetString("Label62.ToolTip"))
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.Name = "Label63"
        Me.ToolTip1.SetToolTip(Me.Label63, resources.GetString("Label63.ToolTip"))
        resources.ApplyResources(Me.VCOPnBox, "VCOPnBox")
        Me.VCOPnBox.Name = "VCOPnBox"
        Me.ToolTip1.SetToolTip(Me.VCOPnBox, resources.GetString("VCOPnBox.ToolTip"))
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.Name = "Label66"
        Me.ToolTip1.SetToolTip(Me.Label66, resources.GetString("Label66.ToolTip"))
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.Name = "Label67"
        Me.ToolTip1.SetToolTip(Me.Label67, resources.GetString("Label67.ToolTip"))
        resources.ApplyResources(Me.VCO1fBox, "VCO1fBox")
        Me.VCO1fBox.Name = "VCO1fBox"
        Me.ToolTipCP.SetToolTip(Me.VCO1fBox, resources.GetString("VCO1fBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.VCO1fBox, resources.GetString("VCO1fBox.ToolTip1"))
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.Name = "Label64"
        Me.ToolTip1.SetToolTip(Me.Label64, resources.GetString("Label64.ToolTip"))
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.Name = "Label65"
        Me.ToolTip1.SetToolTip(Me.Label65, resources.GetString("Label65.ToolTip"))
        resources.ApplyResources(Me.VCONoiseFloorBox, "VCONoiseFloorBox")
        Me.VCONoiseFloorBox.Name = "VCONoiseFloorBox"
        Me.ToolTip1.SetToolTip(Me.VCONoiseFloorBox, resources.GetString("VCONoiseFloorBox.ToolTip"))
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.Name = "Label68"
        Me.ToolTip1.SetToolTip(Me.Label68, resources.GetString("Label68.ToolTip"))
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.Name = "Label69"
        Me.ToolTip1.SetToolTip(Me.Label69, resources.GetString("Label69.ToolTip"))
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        Me.GroupBox3.Controls.Add(Me.KvcoCalcBox)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.LoopDesignButton)
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.IcpDsgnBox)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.CpDsgnBox)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.CiDsgnBox)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.RzDsgnBox)
        Me.GroupBox3.Controls.Add(Me.Label39)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        Me.KvcoCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.KvcoCalcBox, "KvcoCalcBox")
        Me.KvcoCalcBox.Name = "KvcoCalcBox"
        Me.KvcoCalcBox.ReadOnly = True
        Me.KvcoCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.KvcoCalcBox, resources.GetString("KvcoCalcBox.ToolTip"))
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        Me.LoopDesignButton.Image = My.Resources.Resources.filter
        resources.ApplyResources(Me.LoopDesignButton, "LoopDesignButton")
        Me.LoopDesignButton.Name = "LoopDesignButton"
        Me.ToolTip1.SetToolTip(Me.LoopDesignButton, resources.GetString("LoopDesignButton.ToolTip"))
        Me.LoopDesignButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Name = "Label40"
        Me.IcpDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.IcpDsgnBox, "IcpDsgnBox")
        Me.IcpDsgnBox.FormattingEnabled = True
        Me.IcpDsgnBox.Items.AddRange(New Object() {resources.GetString("IcpDsgnBox.Items"), resources.GetString("IcpDsgnBox.Items1"), resources.GetString("IcpDsgnBox.Items2"), resources.GetString("IcpDsgnBox.Items3"), resources.GetString("IcpDsgnBox.Items4"), resources.GetString("IcpDsgnBox.Items5"), resources.GetString("IcpDsgnBox.Items6"), resources.GetString("IcpDsgnBox.Items7"), resources.GetString("IcpDsgnBox.Items8"), resources.GetString("IcpDsgnBox.Items9"), resources.GetString("IcpDsgnBox.Items10"), resources.GetString("IcpDsgnBox.Items11")})
        Me.IcpDsgnBox.Name = "IcpDsgnBox"
        Me.ToolTip1.SetToolTip(Me.IcpDsgnBox, resources.GetString("IcpDsgnBox.ToolTip"))
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        resources.ApplyResources(Me.CpDsgnBox, "CpDsgnBox")
        Me.CpDsgnBox.Name = "CpDsgnBox"
        Me.ToolTip1.SetToolTip(Me.CpDsgnBox, resources.GetString("CpDsgnBox.ToolTip"))
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        resources.ApplyResources(Me.CiDsgnBox, "CiDsgnBox")
        Me.CiDsgnBox.Name = "CiDsgnBox"
        Me.ToolTip1.SetToolTip(Me.CiDsgnBox, resources.GetString("CiDsgnBox.ToolTip"))
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        resources.ApplyResources(Me.RzDsgnBox, "RzDsgnBox")
        Me.RzDsgnBox.Name = "RzDsgnBox"
        Me.ToolTip1.SetToolTip(Me.RzDsgnBox, resources.GetString("RzDsgnBox.ToolTip"))
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        Me.GroupBox2.Controls.Add(Me.RDsgnLockBox)
        Me.GroupBox2.Controls.Add(Me.NDsgnLockBox)
        Me.GroupBox2.Controls.Add(Me.LKWINDsgnLockBox)
        Me.GroupBox2.Controls.Add(Me.BDsgnLockBox)
        Me.GroupBox2.Controls.Add(Me.FILTDsgnLockBox)
        Me.GroupBox2.Controls.Add(Me.ODsgnLockBox)
        Me.GroupBox2.Controls.Add(Me.LKWINDsgnBox)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.ODsgnBox)
        Me.GroupBox2.Controls.Add(Me.FILTDsgnBox)
        Me.GroupBox2.Controls.Add(Me.BDsgnBox)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.BDsgnLabel)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.SuggestButton)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.NDsgnBox)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.RDsgnBox)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        resources.ApplyResources(Me.RDsgnLockBox, "RDsgnLockBox")
        Me.RDsgnLockBox.Name = "RDsgnLockBox"
        Me.RDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.RDsgnLockBox, resources.GetString("RDsgnLockBox.ToolTip"))
        Me.RDsgnLockBox.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.NDsgnLockBox, "NDsgnLockBox")
        Me.NDsgnLockBox.Name = "NDsgnLockBox"
        Me.NDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.NDsgnLockBox, resources.GetString("NDsgnLockBox.ToolTip"))
        Me.NDsgnLockBox.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.LKWINDsgnLockBox, "LKWINDsgnLockBox")
        Me.LKWINDsgnLockBox.Name = "LKWINDsgnLockBox"
        Me.LKWINDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.LKWINDsgnLockBox, resources.GetString("LKWINDsgnLockBox.ToolTip"))
        Me.LKWINDsgnLockBox.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.BDsgnLockBox, "BDsgnLockBox")
        Me.BDsgnLockBox.Name = "BDsgnLockBox"
        Me.BDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BDsgnLockBox, resources.GetString("BDsgnLockBox.ToolTip"))
        Me.BDsgnLockBox.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.FILTDsgnLockBox, "FILTDsgnLockBox")
        Me.FILTDsgnLockBox.Name = "FILTDsgnLockBox"
        Me.FILTDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FILTDsgnLockBox, resources.GetString("FILTDsgnLockBox.ToolTip"))
        Me.FILTDsgnLockBox.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.ODsgnLockBox, "ODsgnLockBox")
        Me.ODsgnLockBox.Name = "ODsgnLockBox"
        Me.ODsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ODsgnLockBox, resources.GetString("ODsgnLockBox.ToolTip"))
        Me.ODsgnLockBox.UseVisualStyleBackColor = True
        Me.LKWINDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.LKWINDsgnBox, "LKWINDsgnBox")
        Me.LKWINDsgnBox.FormattingEnabled = True
        Me.LKWINDsgnBox.Items.AddRange(New Object() {resources.GetString("LKWINDsgnBox.Items"), resources.GetString("LKWINDsgnBox.Items1"), resources.GetString("LKWINDsgnBox.Items2"), resources.GetString("LKWINDsgnBox.Items3")})
        Me.LKWINDsgnBox.Name = "LKWINDsgnBox"
        Me.ToolTip1.SetToolTip(Me.LKWINDsgnBox, resources.GetString("LKWINDsgnBox.ToolTip"))
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        Me.ODsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ODsgnBox, "ODsgnBox")
        Me.ODsgnBox.FormattingEnabled = True
        Me.ODsgnBox.Items.AddRange(New Object() {resources.GetString("ODsgnBox.Items"), resources.GetString("ODsgnBox.Items1"), resources.GetString("ODsgnBox.Items2"), resources.GetString("ODsgnBox.Items3"), resources.GetString("ODsgnBox.Items4"), resources.GetString("ODsgnBox.Items5"), resources.GetString("ODsgnBox.Items6")})
        Me.ODsgnBox.Name = "ODsgnBox"
        Me.ToolTip1.SetToolTip(Me.ODsgnBox, resources.GetString("ODsgnBox.ToolTip"))
        Me.FILTDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.FILTDsgnBox, "FILTDsgnBox")
        Me.FILTDsgnBox.FormattingEnabled = True
        Me.FILTDsgnBox.Items.AddRange(New Object() {resources.GetString("FILTDsgnBox.Items"), resources.GetString("FILTDsgnBox.Items1"), resources.GetString("FILTDsgnBox.Items2"), resources.GetString("FILTDsgnBox.Items3")})
        Me.FILTDsgnBox.Name = "FILTDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FILTDsgnBox, resources.GetString("FILTDsgnBox.ToolTip"))
        Me.BDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.BDsgnBox, "BDsgnBox")
        Me.BDsgnBox.FormattingEnabled = True
        Me.BDsgnBox.Items.AddRange(New Object() {resources.GetString("BDsgnBox.Items"), resources.GetString("BDsgnBox.Items1"), resources.GetString("BDsgnBox.Items2"), resources.GetString("BDsgnBox.Items3"), resources.GetString("BDsgnBox.Items4"), resources.GetString("BDsgnBox.Items5"), resources.GetString("BDsgnBox.Items6"), resources.GetString("BDsgnBox.Items7"), resources.GetString("BDsgnBox.Items8"), resources.GetString("BDsgnBox.Items9"), resources.GetString("BDsgnBox.Items10"), resources.GetString("BDsgnBox.Items11")})
        Me.BDsgnBox.Name = "BDsgnBox"
        Me.ToolTip1.SetToolTip(Me.BDsgnBox, resources.GetString("BDsgnBox.ToolTip"))
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        resources.ApplyResources(Me.BDsgnLabel, "BDsgnLabel")
        Me.BDsgnLabel.Name = "BDsgnLabel"
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        Me.ToolTip1.SetToolTip(Me.Label25, resources.GetString("Label25.ToolTip"))
        Me.SuggestButton.Image = My.Resources.Resources.compute
        resources.ApplyResources(Me.SuggestButton, "SuggestButton")
        Me.SuggestButton.Name = "SuggestButton"
        Me.ToolTip1.SetToolTip(Me.SuggestButton, resources.GetString("SuggestButton.ToolTip"))
        Me.SuggestButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        resources.ApplyResources(Me.NDsgnBox, "NDsgnBox")
        Me.NDsgnBox.Name = "NDsgnBox"
        Me.ToolTip1.SetToolTip(Me.NDsgnBox, resources.GetString("NDsgnBox.ToolTip"))
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        resources.ApplyResources(Me.RDsgnBox, "RDsgnBox")
        Me.RDsgnBox.Name = "RDsgnBox"
        Me.ToolTip1.SetToolTip(Me.RDsgnBox, resources.GetString("RDsgnBox.ToolTip"))
        Me.RegisterTabPage.Controls.Add(Me.Label14)
        Me.RegisterTabPage.Controls.Add(Me.GroupBox12)
        Me.RegisterTabPage.Controls.Add(Me.WrAllButton)
        Me.RegisterTabPage.Controls.Add(Me.RdAllButton)
        Me.RegisterTabPage.Controls.Add(Me.GroupBox10)
        resources.ApplyResources(Me.RegisterTabPage, "RegisterTabPage")
        Me.RegisterTabPage.Name = "RegisterTabPage"
        Me.RegisterTabPage.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Name = "Label14"
        Me.GroupBox12.Controls.Add(Me.TextBox1)
        Me.GroupBox12.Controls.Add(Me.PartBox)
        Me.GroupBox12.Controls.Add(Me.BB0B1)
        Me.GroupBox12.Controls.Add(Me.BB0B3)
        Me.GroupBox12.Controls.Add(Me.BB0B2)
        Me.GroupBox12.Controls.Add(Me.BB0B0)
        Me.GroupBox12.Controls.Add(Me.BB077)
        Me.GroupBox12.Controls.Add(Me.BB076)
        Me.GroupBox12.Controls.Add(Me.BB075)
        Me.GroupBox12.Controls.Add(Me.BB074)
        Me.GroupBox12.Controls.Add(Me.BB073)
        Me.GroupBox12.Controls.Add(Me.BB072)
        Me.GroupBox12.Controls.Add(Me.BB071)
        Me.GroupBox12.Controls.Add(Me.BB067)
        Me.GroupBox12.Controls.Add(Me.BB066)
        Me.GroupBox12.Controls.Add(Me.BB065)
        Me.GroupBox12.Controls.Add(Me.BB064)
        Me.GroupBox12.Controls.Add(Me.BB063)
        Me.GroupBox12.Controls.Add(Me.BB062)
        Me.GroupBox12.Controls.Add(Me.BB061)
        Me.GroupBox12.Controls.Add(Me.BB060)
        Me.GroupBox12.Controls.Add(Me.BB057)
        Me.GroupBox12.Controls.Add(Me.BB056)
        Me.GroupBox12.Controls.Add(Me.BB055)
        Me.GroupBox12.Controls.Add(Me.BB054)
        Me.GroupBox12.Controls.Add(Me.BB053)
        Me.GroupBox12.Controls.Add(Me.BB052)
        Me.GroupBox12.Controls.Add(Me.BB051)
        Me.GroupBox12.Controls.Add(Me.BB040)
        Me.GroupBox12.Controls.Add(Me.BB041)
        Me.GroupBox12.Controls.Add(Me.BB042)
        Me.GroupBox12.Controls.Add(Me.BB043)
        Me.GroupBox12.Controls.Add(Me.BB044)
        Me.GroupBox12.Controls.Add(Me.BB045)
        Me.GroupBox12.Controls.Add(Me.BB046)
        Me.GroupBox12.Controls.Add(Me.BB047)
        Me.GroupBox12.Controls.Add(Me.BB037)
        Me.GroupBox12.Controls.Add(Me.BB036)
        Me.GroupBox12.Controls.Add(Me.BB035)
        Me.GroupBox12.Controls.Add(Me.BB034)
        Me.GroupBox12.Controls.Add(Me.BB033)
        Me.GroupBox12.Controls.Add(Me.BB032)
        Me.GroupBox12.Controls.Add(Me.BB0B6)
        Me.GroupBox12.Controls.Add(Me.BB0B7)
        Me.GroupBox12.Controls.Add(Me.BB0B4)
        Me.GroupBox12.Controls.Add(Me.BB0B5)
        Me.GroupBox12.Controls.Add(Me.BB0A6)
        Me.GroupBox12.Controls.Add(Me.BB0A7)
        Me.GroupBox12.Controls.Add(Me.BB0A4)
        Me.GroupBox12.Controls.Add(Me.BB0A5)
        Me.GroupBox12.Controls.Add(Me.BB0A2)
        Me.GroupBox12.Controls.Add(Me.BB0A3)
        Me.GroupBox12.Controls.Add(Me.BB0A0)
        Me.GroupBox12.Controls.Add(Me.BB0A1)
        Me.GroupBox12.Controls.Add(Me.BB096)
        Me.GroupBox12.Controls.Add(Me.BB097)
        Me.GroupBox12.Controls.Add(Me.BB094)
        Me.GroupBox12.Controls.Add(Me.BB095)
        Me.GroupBox12.Controls.Add(Me.BB092)
        Me.GroupBox12.Controls.Add(Me.BB093)
        Me.GroupBox12.Controls.Add(Me.BB090)
        Me.GroupBox12.Controls.Add(Me.BB091)
        Me.GroupBox12.Controls.Add(Me.BB086)
        Me.GroupBox12.Controls.Add(Me.BB087)
        Me.GroupBox12.Controls.Add(Me.BB084)
        Me.GroupBox12.Controls.Add(Me.BB085)
        Me.GroupBox12.Controls.Add(Me.BB082)
        Me.GroupBox12.Controls.Add(Me.BB083)
        Me.GroupBox12.Controls.Add(Me.BB080)
        Me.GroupBox12.Controls.Add(Me.BB081)
        Me.GroupBox12.Controls.Add(Me.BB070)
        Me.GroupBox12.Controls.Add(Me.BB050)
        Me.GroupBox12.Controls.Add(Me.BB030)
        Me.GroupBox12.Controls.Add(Me.BB031)
        Me.GroupBox12.Controls.Add(Me.BB016)
        Me.GroupBox12.Controls.Add(Me.BB017)
        Me.GroupBox12.Controls.Add(Me.BB014)
        Me.GroupBox12.Controls.Add(Me.BB015)
        Me.GroupBox12.Controls.Add(Me.BB012)
        Me.GroupBox12.Controls.Add(Me.BB013)
        Me.GroupBox12.Controls.Add(Me.BB010)
        Me.GroupBox12.Controls.Add(Me.BB011)
        Me.GroupBox12.Controls.Add(Me.BB006)
        Me.GroupBox12.Controls.Add(Me.BB007)
        Me.GroupBox12.Controls.Add(Me.BB004)
        Me.GroupBox12.Controls.Add(Me.BB005)
        Me.GroupBox12.Controls.Add(Me.BB002)
        Me.GroupBox12.Controls.Add(Me.BB003)
        Me.GroupBox12.Controls.Add(Me.BB000)
        Me.GroupBox12.Controls.Add(Me.BB001)
        Me.GroupBox12.Controls.Add(Me.TextBox13)
        Me.GroupBox12.Controls.Add(Me.TextBox14)
    End Sub

End Class
