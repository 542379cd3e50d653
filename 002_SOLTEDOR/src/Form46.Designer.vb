Partial Class Form46
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form46))
        Me.MainTabControl = New System.Windows.Forms.TabControl
        Me.SystemTabPage = New System.Windows.Forms.TabPage
        Me.OTextBox = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.FpfdLabel = New System.Windows.Forms.Label
        Me.FpfdTextBox = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.FvcoLabel = New System.Windows.Forms.Label
        Me.ABSGroupBox = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.BDBox = New System.Windows.Forms.ComboBox
        Me.TabsLabel = New System.Windows.Forms.Label
        Me.FabsLabel = New System.Windows.Forms.Label
        Me.TabsLabel2 = New System.Windows.Forms.Label
        Me.FabsLabel2 = New System.Windows.Forms.Label
        Me.CALBox = New System.Windows.Forms.CheckBox
        Me.TabsTextBox = New System.Windows.Forms.TextBox
        Me.FabsTextBox = New System.Windows.Forms.TextBox
        Me.ALCGroupBox = New System.Windows.Forms.GroupBox
        Me.ALCULOKBox = New System.Windows.Forms.CheckBox
        Me.ALCABSBox = New System.Windows.Forms.CheckBox
        Me.ALCMONBox = New System.Windows.Forms.CheckBox
        Me.ALCENBox = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.RFTextBox = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.StatBox = New System.Windows.Forms.TextBox
        Me.RefreshStatButton = New System.Windows.Forms.Button
        Me.WrAllSysButton = New System.Windows.Forms.Button
        Me.RdAllSysButton = New System.Windows.Forms.Button
        Me.RFGroupBox = New System.Windows.Forms.GroupBox
        Me.MABSBox = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.RFOBox = New System.Windows.Forms.ComboBox
        Me.OMUTEBox = New System.Windows.Forms.CheckBox
        Me.LockDetGroupBox = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LKENBox = New System.Windows.Forms.CheckBox
        Me.LKCTBox = New System.Windows.Forms.ComboBox
        Me.LKWINBox = New System.Windows.Forms.ComboBox
        Me.CPFuncsGroupBox = New System.Windows.Forms.GroupBox
        Me.CPUPBox = New System.Windows.Forms.CheckBox
        Me.CPDNBox = New System.Windows.Forms.CheckBox
        Me.CPGroupBox = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.CPMIDBox = New System.Windows.Forms.CheckBox
        Me.CPCLOBox = New System.Windows.Forms.CheckBox
        Me.CPCHIBox = New System.Windows.Forms.CheckBox
        Me.CPBox = New System.Windows.Forms.ComboBox
        Me.PowerGroupBox = New System.Windows.Forms.GroupBox
        Me.PORBox = New System.Windows.Forms.CheckBox
        Me.PDREFOBox = New System.Windows.Forms.CheckBox
        Me.PDOUTBox = New System.Windows.Forms.CheckBox
        Me.PDVCOBox = New System.Windows.Forms.CheckBox
        Me.PDPLLBox = New System.Windows.Forms.CheckBox
        Me.PDALLBox = New System.Windows.Forms.CheckBox
        Me.StatusGroupBox = New System.Windows.Forms.GroupBox
        Me.x3Box = New System.Windows.Forms.CheckBox
        Me.ALCLOBox = New System.Windows.Forms.CheckBox
        Me.x4Box = New System.Windows.Forms.CheckBox
        Me.ALCHIBox = New System.Windows.Forms.CheckBox
        Me.x0Box = New System.Windows.Forms.CheckBox
        Me.TLOBox = New System.Windows.Forms.CheckBox
        Me.x1Box = New System.Windows.Forms.CheckBox
        Me.THIBox = New System.Windows.Forms.CheckBox
        Me.x2Box = New System.Windows.Forms.CheckBox
        Me.x5Box = New System.Windows.Forms.CheckBox
        Me.LOCKBox = New System.Windows.Forms.CheckBox
        Me.UNLOCKBox = New System.Windows.Forms.CheckBox
        Me.RTextBox = New System.Windows.Forms.TextBox
        Me.NTextBox = New System.Windows.Forms.TextBox
        Me.VCOTextBox = New System.Windows.Forms.TextBox
        Me.RefTextBox = New System.Windows.Forms.TextBox
        Me.PFDGroupBox = New System.Windows.Forms.GroupBox
        Me.CPRSTBox = New System.Windows.Forms.CheckBox
        Me.CPWIDEBox = New System.Windows.Forms.CheckBox
        Me.CPINVBox = New System.Windows.Forms.CheckBox
        Me.RefGroupBox = New System.Windows.Forms.GroupBox
        Me.FILTBox = New System.Windows.Forms.ComboBox
        Me.BSTBox = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.LoopTabPage = New System.Windows.Forms.TabPage
        Me.SimPanel = New System.Windows.Forms.Panel
        Me.StatisticsBox = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.DivisionsGraphBox = New System.Windows.Forms.TextBox
        Me.YScaleGraphBox = New System.Windows.Forms.ComboBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.YMinGraphBox = New System.Windows.Forms.TextBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.YMaxGraphBox = New System.Windows.Forms.TextBox
        Me.PointBox = New System.Windows.Forms.TextBox
        Me.PlotButton = New System.Windows.Forms.Button
        Me.PlotChart = New AxMSChart20Lib.AxMSChart
        Me.OutputGroupBox = New System.Windows.Forms.GroupBox
        Me.TotalNoiseButton = New System.Windows.Forms.RadioButton
        Me.VCONoiseButton = New System.Windows.Forms.RadioButton
        Me.RefNoiseButton = New System.Windows.Forms.RadioButton
        Me.ClosedLoopButton = New System.Windows.Forms.RadioButton
        Me.OpenLoopButton = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.XscaleGraphBox = New System.Windows.Forms.ComboBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.PointsGraphBox = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.StopGraphBox = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.StartGraphBox = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.FvcoCalcBox = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.CalcFreqUpdateButton = New System.Windows.Forms.Button
        Me.FcalCalcLabel = New System.Windows.Forms.Label
        Me.FcalCalcUnitsLabel = New System.Windows.Forms.Label
        Me.FcalCalcBox = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.FpfdCalcBox = New System.Windows.Forms.TextBox
        Me.FstepDsgnLabel = New System.Windows.Forms.Label
        Me.FpfdDsgnLabel = New System.Windows.Forms.Label
        Me.BWDsgnLabel = New System.Windows.Forms.Label
        Me.FstepCalcBox = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.BWCalcBox = New System.Windows.Forms.TextBox
        Me.FrfCalcBox = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.DesignTabControl = New System.Windows.Forms.TabControl
        Me.FreqTabPage = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.BWDsgnBox = New System.Windows.Forms.TextBox
        Me.FrfDsgnBox = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.FstepDsgnBox = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.FrefDsgnBox = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.RefTabPage = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.RefFoffsetBox = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.RefPnBox = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Ref1fBox = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.RefNoiseFloorBox = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.VCOParamsTabPage = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label44 = New System.Windows.Forms.Label
        Me.KvcoMinLabel = New System.Windows.Forms.Label
        Me.KvcoMinDsgnBox = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.KvcoMaxLabel = New System.Windows.Forms.Label
        Me.KvcoMaxDsgnBox = New System.Windows.Forms.TextBox
        Me.FvcoMaxDsgnBox = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.FvcoMinDsgnBox = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.VCOLmTabPage = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.VCOFoffsetBox = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.VCOPnBox = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.VCO1fBox = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.VCONoiseFloorBox = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.KvcoCalcBox = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.LoopDesignButton = New System.Windows.Forms.Button
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.IcpDsgnBox = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.CpDsgnBox = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.CiDsgnBox = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.RzDsgnBox = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RDsgnLockBox = New System.Windows.Forms.CheckBox
        Me.NDsgnLockBox = New System.Windows.Forms.CheckBox
        Me.LKWINDsgnLockBox = New System.Windows.Forms.CheckBox
        Me.BDsgnLockBox = New System.Windows.Forms.CheckBox
        Me.FILTDsgnLockBox = New System.Windows.Forms.CheckBox
        Me.ODsgnLockBox = New System.Windows.Forms.CheckBox
        Me.LKWINDsgnBox = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.ODsgnBox = New System.Windows.Forms.ComboBox
        Me.FILTDsgnBox = New System.Windows.Forms.ComboBox
        Me.BDsgnBox = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.BDsgnLabel = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.SuggestButton = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.NDsgnBox = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.RDsgnBox = New System.Windows.Forms.TextBox
        Me.RegisterTabPage = New System.Windows.Forms.TabPage
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.PartBox = New System.Windows.Forms.TextBox
        Me.BB0B1 = New System.Windows.Forms.TextBox
        Me.BB0B3 = New System.Windows.Forms.TextBox
        Me.BB0B2 = New System.Windows.Forms.TextBox
        Me.BB0B0 = New System.Windows.Forms.TextBox
        Me.BB077 = New System.Windows.Forms.TextBox
        Me.BB076 = New System.Windows.Forms.TextBox
        Me.BB075 = New System.Windows.Forms.TextBox
        Me.BB074 = New System.Windows.Forms.TextBox
        Me.BB073 = New System.Windows.Forms.TextBox
        Me.BB072 = New System.Windows.Forms.TextBox
        Me.BB071 = New System.Windows.Forms.TextBox
        Me.BB067 = New System.Windows.Forms.TextBox
        Me.BB066 = New System.Windows.Forms.TextBox
        Me.BB065 = New System.Windows.Forms.TextBox
        Me.BB064 = New System.Windows.Forms.TextBox
        Me.BB063 = New System.Windows.Forms.TextBox
        Me.BB062 = New System.Windows.Forms.TextBox
        Me.BB061 = New System.Windows.Forms.TextBox
        Me.BB060 = New System.Windows.Forms.TextBox
        Me.BB057 = New System.Windows.Forms.TextBox
        Me.BB056 = New System.Windows.Forms.TextBox
        Me.BB055 = New System.Windows.Forms.TextBox
        Me.BB054 = New System.Windows.Forms.TextBox
        Me.BB053 = New System.Windows.Forms.TextBox
        Me.BB052 = New System.Windows.Forms.TextBox
        Me.BB051 = New System.Windows.Forms.TextBox
        Me.BB040 = New System.Windows.Forms.TextBox
        Me.BB041 = New System.Windows.Forms.TextBox
        Me.BB042 = New System.Windows.Forms.TextBox
        Me.BB043 = New System.Windows.Forms.TextBox
        Me.BB044 = New System.Windows.Forms.TextBox
        Me.BB045 = New System.Windows.Forms.TextBox
        Me.BB046 = New System.Windows.Forms.TextBox
        Me.BB047 = New System.Windows.Forms.TextBox
        Me.BB037 = New System.Windows.Forms.TextBox
        Me.BB036 = New System.Windows.Forms.TextBox
        Me.BB035 = New System.Windows.Forms.TextBox
        Me.BB034 = New System.Windows.Forms.TextBox
        Me.BB033 = New System.Windows.Forms.TextBox
        Me.BB032 = New System.Windows.Forms.TextBox
        Me.BB0B6 = New System.Windows.Forms.TextBox
        Me.BB0B7 = New System.Windows.Forms.TextBox
        Me.BB0B4 = New System.Windows.Forms.TextBox
        Me.BB0B5 = New System.Windows.Forms.TextBox
        Me.BB0A6 = New System.Windows.Forms.TextBox
        Me.BB0A7 = New System.Windows.Forms.TextBox
        Me.BB0A4 = New System.Windows.Forms.TextBox
        Me.BB0A5 = New System.Windows.Forms.TextBox
        Me.BB0A2 = New System.Windows.Forms.TextBox
        Me.BB0A3 = New System.Windows.Forms.TextBox
        Me.BB0A0 = New System.Windows.Forms.TextBox
        Me.BB0A1 = New System.Windows.Forms.TextBox
        Me.BB096 = New System.Windows.Forms.TextBox
        Me.BB097 = New System.Windows.Forms.TextBox
        Me.BB094 = New System.Windows.Forms.TextBox
        Me.BB095 = New System.Windows.Forms.TextBox
        Me.BB092 = New System.Windows.Forms.TextBox
        Me.BB093 = New System.Windows.Forms.TextBox
        Me.BB090 = New System.Windows.Forms.TextBox
        Me.BB091 = New System.Windows.Forms.TextBox
        Me.BB086 = New System.Windows.Forms.TextBox
        Me.BB087 = New System.Windows.Forms.TextBox
        Me.BB084 = New System.Windows.Forms.TextBox
        Me.BB085 = New System.Windows.Forms.TextBox
        Me.BB082 = New System.Windows.Forms.TextBox
        Me.BB083 = New System.Windows.Forms.TextBox
        Me.BB080 = New System.Windows.Forms.TextBox
        Me.BB081 = New System.Windows.Forms.TextBox
        Me.BB070 = New System.Windows.Forms.TextBox
        Me.BB050 = New System.Windows.Forms.TextBox
        Me.BB030 = New System.Windows.Forms.TextBox
        Me.BB031 = New System.Windows.Forms.TextBox
        Me.BB016 = New System.Windows.Forms.TextBox
        Me.BB017 = New System.Windows.Forms.TextBox
        Me.BB014 = New System.Windows.Forms.TextBox
        Me.BB015 = New System.Windows.Forms.TextBox
        Me.BB012 = New System.Windows.Forms.TextBox
        Me.BB013 = New System.Windows.Forms.TextBox
        Me.BB010 = New System.Windows.Forms.TextBox
        Me.BB011 = New System.Windows.Forms.TextBox
        Me.BB006 = New System.Windows.Forms.TextBox
        Me.BB007 = New System.Windows.Forms.TextBox
        Me.BB004 = New System.Windows.Forms.TextBox
        Me.BB005 = New System.Windows.Forms.TextBox
        Me.BB002 = New System.Windows.Forms.TextBox
        Me.BB003 = New System.Windows.Forms.TextBox
        Me.BB000 = New System.Windows.Forms.TextBox
        Me.BB001 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.BB026 = New System.Windows.Forms.TextBox
        Me.BB027 = New System.Windows.Forms.TextBox
        Me.BB024 = New System.Windows.Forms.TextBox
        Me.BB025 = New System.Windows.Forms.TextBox
        Me.BB022 = New System.Windows.Forms.TextBox
        Me.BB023 = New System.Windows.Forms.TextBox
        Me.BB020 = New System.Windows.Forms.TextBox
        Me.BB021 = New System.Windows.Forms.TextBox
        Me.WrAllButton = New System.Windows.Forms.Button
        Me.RdAllButton = New System.Windows.Forms.Button
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.ValBox = New System.Windows.Forms.TextBox
        Me.HexDecGroupBox = New System.Windows.Forms.GroupBox
        Me.DecButton = New System.Windows.Forms.RadioButton
        Me.HexButton = New System.Windows.Forms.RadioButton
        Me.REGBox = New System.Windows.Forms.TextBox
        Me.Rd0BButton = New System.Windows.Forms.Button
        Me.h0BBox = New System.Windows.Forms.TextBox
        Me.TBRB = New System.Windows.Forms.TextBox
        Me.Wr0AButton = New System.Windows.Forms.Button
        Me.h0ABox = New System.Windows.Forms.TextBox
        Me.Rd0AButton = New System.Windows.Forms.Button
        Me.TBRA = New System.Windows.Forms.TextBox
        Me.Wr09Button = New System.Windows.Forms.Button
        Me.h09Box = New System.Windows.Forms.TextBox
        Me.Rd09Button = New System.Windows.Forms.Button
        Me.TBR9 = New System.Windows.Forms.TextBox
        Me.Wr08Button = New System.Windows.Forms.Button
        Me.h08Box = New System.Windows.Forms.TextBox
        Me.Rd08Button = New System.Windows.Forms.Button
        Me.TBR8 = New System.Windows.Forms.TextBox
        Me.Wr07Button = New System.Windows.Forms.Button
        Me.h07Box = New System.Windows.Forms.TextBox
        Me.Rd07Button = New System.Windows.Forms.Button
        Me.TBR7 = New System.Windows.Forms.TextBox
        Me.Wr06Button = New System.Windows.Forms.Button
        Me.h06Box = New System.Windows.Forms.TextBox
        Me.Rd06Button = New System.Windows.Forms.Button
        Me.TBR6 = New System.Windows.Forms.TextBox
        Me.Wr05Button = New System.Windows.Forms.Button
        Me.h05Box = New System.Windows.Forms.TextBox
        Me.Rd05Button = New System.Windows.Forms.Button
        Me.TBR5 = New System.Windows.Forms.TextBox
        Me.Wr04Button = New System.Windows.Forms.Button
        Me.h04Box = New System.Windows.Forms.TextBox
        Me.Rd04Button = New System.Windows.Forms.Button
        Me.TBR4 = New System.Windows.Forms.TextBox
        Me.Wr03Button = New System.Windows.Forms.Button
        Me.h03Box = New System.Windows.Forms.TextBox
        Me.Rd03Button = New System.Windows.Forms.Button
        Me.TBR3 = New System.Windows.Forms.TextBox
        Me.Wr02Button = New System.Windows.Forms.Button
        Me.h02Box = New System.Windows.Forms.TextBox
        Me.Rd02Button = New System.Windows.Forms.Button
        Me.TBR2 = New System.Windows.Forms.TextBox
        Me.Wr01Button = New System.Windows.Forms.Button
        Me.h01Box = New System.Windows.Forms.TextBox
        Me.Rd01Button = New System.Windows.Forms.Button
        Me.TBR1 = New System.Windows.Forms.TextBox
        Me.Rd00Button = New System.Windows.Forms.Button
        Me.h00Box = New System.Windows.Forms.TextBox
        Me.TBR0 = New System.Windows.Forms.TextBox
        Me.HiddenTabPage = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.OD6Box = New System.Windows.Forms.TextBox
        Me.OD5Box = New System.Windows.Forms.TextBox
        Me.OD4Box = New System.Windows.Forms.TextBox
        Me.OD3Box = New System.Windows.Forms.TextBox
        Me.OD2Box = New System.Windows.Forms.TextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.OD1Box = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.LmNormBox = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.BB257 = New System.Windows.Forms.TextBox
        Me.BB256 = New System.Windows.Forms.TextBox
        Me.BB255 = New System.Windows.Forms.TextBox
        Me.BB254 = New System.Windows.Forms.TextBox
        Me.BB253 = New System.Windows.Forms.TextBox
        Me.BB252 = New System.Windows.Forms.TextBox
        Me.BB251 = New System.Windows.Forms.TextBox
        Me.BB240 = New System.Windows.Forms.TextBox
        Me.BB241 = New System.Windows.Forms.TextBox
        Me.BB242 = New System.Windows.Forms.TextBox
        Me.BB243 = New System.Windows.Forms.TextBox
        Me.BB244 = New System.Windows.Forms.TextBox
        Me.BB245 = New System.Windows.Forms.TextBox
        Me.BB246 = New System.Windows.Forms.TextBox
        Me.BB247 = New System.Windows.Forms.TextBox
        Me.BB237 = New System.Windows.Forms.TextBox
        Me.BB236 = New System.Windows.Forms.TextBox
        Me.BB235 = New System.Windows.Forms.TextBox
        Me.BB234 = New System.Windows.Forms.TextBox
        Me.BB233 = New System.Windows.Forms.TextBox
        Me.BB232 = New System.Windows.Forms.TextBox
        Me.BB250 = New System.Windows.Forms.TextBox
        Me.BB230 = New System.Windows.Forms.TextBox
        Me.BB231 = New System.Windows.Forms.TextBox
        Me.BB216 = New System.Windows.Forms.TextBox
        Me.BB217 = New System.Windows.Forms.TextBox
        Me.BB214 = New System.Windows.Forms.TextBox
        Me.BB215 = New System.Windows.Forms.TextBox
        Me.BB212 = New System.Windows.Forms.TextBox
        Me.BB213 = New System.Windows.Forms.TextBox
        Me.BB210 = New System.Windows.Forms.TextBox
        Me.BB211 = New System.Windows.Forms.TextBox
        Me.BB206 = New System.Windows.Forms.TextBox
        Me.BB207 = New System.Windows.Forms.TextBox
        Me.BB204 = New System.Windows.Forms.TextBox
        Me.BB205 = New System.Windows.Forms.TextBox
        Me.BB202 = New System.Windows.Forms.TextBox
        Me.BB203 = New System.Windows.Forms.TextBox
        Me.BB200 = New System.Windows.Forms.TextBox
        Me.BB201 = New System.Windows.Forms.TextBox
        Me.TextBox100 = New System.Windows.Forms.TextBox
        Me.TextBox101 = New System.Windows.Forms.TextBox
        Me.TextBox102 = New System.Windows.Forms.TextBox
        Me.TextBox103 = New System.Windows.Forms.TextBox
        Me.TextBox104 = New System.Windows.Forms.TextBox
        Me.TextBox105 = New System.Windows.Forms.TextBox
        Me.TextBox106 = New System.Windows.Forms.TextBox
        Me.TextBox107 = New System.Windows.Forms.TextBox
        Me.BB226 = New System.Windows.Forms.TextBox
        Me.BB227 = New System.Windows.Forms.TextBox
        Me.BB224 = New System.Windows.Forms.TextBox
        Me.BB225 = New System.Windows.Forms.TextBox
        Me.BB222 = New System.Windows.Forms.TextBox
        Me.BB223 = New System.Windows.Forms.TextBox
        Me.BB220 = New System.Windows.Forms.TextBox
        Me.BB221 = New System.Windows.Forms.TextBox
        Me.WrAllHiddenButton = New System.Windows.Forms.Button
        Me.RdAllHiddenButton = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Wr20Button = New System.Windows.Forms.Button
        Me.Rd20Button = New System.Windows.Forms.Button
        Me.TBR20 = New System.Windows.Forms.TextBox
        Me.TextBox116 = New System.Windows.Forms.TextBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.HiddenDecButton = New System.Windows.Forms.RadioButton
        Me.HiddenHexButton = New System.Windows.Forms.RadioButton
        Me.TextBox117 = New System.Windows.Forms.TextBox
        Me.Wr25Button = New System.Windows.Forms.Button
        Me.TextBox130 = New System.Windows.Forms.TextBox
        Me.Rd25Button = New System.Windows.Forms.Button
        Me.TBR25 = New System.Windows.Forms.TextBox
        Me.Wr24Button = New System.Windows.Forms.Button
        Me.TextBox132 = New System.Windows.Forms.TextBox
        Me.Rd24Button = New System.Windows.Forms.Button
        Me.TBR24 = New System.Windows.Forms.TextBox
        Me.Wr23Button = New System.Windows.Forms.Button
        Me.TextBox134 = New System.Windows.Forms.TextBox
        Me.Rd23Button = New System.Windows.Forms.Button
        Me.TBR23 = New System.Windows.Forms.TextBox
        Me.Wr22Button = New System.Windows.Forms.Button
        Me.TextBox136 = New System.Windows.Forms.TextBox
        Me.Rd22Button = New System.Windows.Forms.Button
        Me.TBR22 = New System.Windows.Forms.TextBox
        Me.Wr21Button = New System.Windows.Forms.Button
        Me.TextBox138 = New System.Windows.Forms.TextBox
        Me.Rd21Button = New System.Windows.Forms.Button
        Me.TBR21 = New System.Windows.Forms.TextBox
        Me.TextBox140 = New System.Windows.Forms.TextBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripPartLabel = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripPart464 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripPart463 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripPart462 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripPart461 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripPart45 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripCommLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStrip590DropDown = New System.Windows.Forms.ToolStripDropDownButton
        Me.DC590MenuItem0 = New System.Windows.Forms.ToolStripMenuItem
        Me.DC590MenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DC590MenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.DC590MenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripStatusText = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintOptionsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CommunicationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DisableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyLoopToSysMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopySysToLoopMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyPlotMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoCALToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RecommendBWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnableAlertsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TroubleshootMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OBDEREN6945QSGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SOLTEDORQSGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.ToolTipCP = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTipCPActive = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainTabControl.SuspendLayout()
        Me.SystemTabPage.SuspendLayout()
        Me.ABSGroupBox.SuspendLayout()
        Me.ALCGroupBox.SuspendLayout()
        Me.RFGroupBox.SuspendLayout()
        Me.LockDetGroupBox.SuspendLayout()
        Me.CPFuncsGroupBox.SuspendLayout()
        Me.CPGroupBox.SuspendLayout()
        Me.PowerGroupBox.SuspendLayout()
        Me.StatusGroupBox.SuspendLayout()
        Me.PFDGroupBox.SuspendLayout()
        Me.RefGroupBox.SuspendLayout()
        Me.LoopTabPage.SuspendLayout()
        Me.SimPanel.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PlotChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutputGroupBox.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.DesignTabControl.SuspendLayout()
        Me.FreqTabPage.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.RefTabPage.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.VCOParamsTabPage.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.VCOLmTabPage.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.RegisterTabPage.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.HexDecGroupBox.SuspendLayout()
        Me.HiddenTabPage.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.SystemTabPage)
        Me.MainTabControl.Controls.Add(Me.LoopTabPage)
        Me.MainTabControl.Controls.Add(Me.RegisterTabPage)
        Me.MainTabControl.Controls.Add(Me.HiddenTabPage)
        resources.ApplyResources(Me.MainTabControl, "MainTabControl")
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.MainTabControl.TabStop = False
        '
        'SystemTabPage
        '
        Me.SystemTabPage.BackColor = System.Drawing.Color.White
        Me.SystemTabPage.BackgroundImage = My.Resources.Resources.soltedor_back
        resources.ApplyResources(Me.SystemTabPage, "SystemTabPage")
        Me.SystemTabPage.Controls.Add(Me.OTextBox)
        Me.SystemTabPage.Controls.Add(Me.Label13)
        Me.SystemTabPage.Controls.Add(Me.FpfdLabel)
        Me.SystemTabPage.Controls.Add(Me.FpfdTextBox)
        Me.SystemTabPage.Controls.Add(Me.Label12)
        Me.SystemTabPage.Controls.Add(Me.Label11)
        Me.SystemTabPage.Controls.Add(Me.FvcoLabel)
        Me.SystemTabPage.Controls.Add(Me.ABSGroupBox)
        Me.SystemTabPage.Controls.Add(Me.ALCGroupBox)
        Me.SystemTabPage.Controls.Add(Me.Label1)
        Me.SystemTabPage.Controls.Add(Me.RFTextBox)
        Me.SystemTabPage.Controls.Add(Me.Label9)
        Me.SystemTabPage.Controls.Add(Me.Label8)
        Me.SystemTabPage.Controls.Add(Me.StatBox)
        Me.SystemTabPage.Controls.Add(Me.RefreshStatButton)
        Me.SystemTabPage.Controls.Add(Me.WrAllSysButton)
        Me.SystemTabPage.Controls.Add(Me.RdAllSysButton)
        Me.SystemTabPage.Controls.Add(Me.RFGroupBox)
        Me.SystemTabPage.Controls.Add(Me.LockDetGroupBox)
        Me.SystemTabPage.Controls.Add(Me.CPFuncsGroupBox)
        Me.SystemTabPage.Controls.Add(Me.CPGroupBox)
        Me.SystemTabPage.Controls.Add(Me.PowerGroupBox)
        Me.SystemTabPage.Controls.Add(Me.StatusGroupBox)
        Me.SystemTabPage.Controls.Add(Me.RTextBox)
        Me.SystemTabPage.Controls.Add(Me.NTextBox)
        Me.SystemTabPage.Controls.Add(Me.VCOTextBox)
        Me.SystemTabPage.Controls.Add(Me.RefTextBox)
        Me.SystemTabPage.Controls.Add(Me.PFDGroupBox)
        Me.SystemTabPage.Controls.Add(Me.RefGroupBox)
        Me.SystemTabPage.Name = "SystemTabPage"
        '
        'OTextBox
        '
        Me.OTextBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OTextBox.FormattingEnabled = True
        Me.OTextBox.Items.AddRange(New Object() {resources.GetString("OTextBox.Items"), resources.GetString("OTextBox.Items1"), resources.GetString("OTextBox.Items2"), resources.GetString("OTextBox.Items3"), resources.GetString("OTextBox.Items4"), resources.GetString("OTextBox.Items5")})
        resources.ApplyResources(Me.OTextBox, "OTextBox")
        Me.OTextBox.Name = "OTextBox"
        Me.ToolTip1.SetToolTip(Me.OTextBox, resources.GetString("OTextBox.ToolTip"))
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        Me.ToolTip1.SetToolTip(Me.Label13, resources.GetString("Label13.ToolTip"))
        '
        'FpfdLabel
        '
        resources.ApplyResources(Me.FpfdLabel, "FpfdLabel")
        Me.FpfdLabel.Name = "FpfdLabel"
        Me.ToolTip1.SetToolTip(Me.FpfdLabel, resources.GetString("FpfdLabel.ToolTip"))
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
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        Me.ToolTip1.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        Me.ToolTip1.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
        '
        'FvcoLabel
        '
        resources.ApplyResources(Me.FvcoLabel, "FvcoLabel")
        Me.FvcoLabel.Name = "FvcoLabel"
        '
        'ABSGroupBox
        '
        Me.ABSGroupBox.Controls.Add(Me.Label10)
        Me.ABSGroupBox.Controls.Add(Me.BDBox)
        Me.ABSGroupBox.Controls.Add(Me.TabsLabel)
        Me.ABSGroupBox.Controls.Add(Me.FabsLabel)
        Me.ABSGroupBox.Controls.Add(Me.TabsLabel2)
        Me.ABSGroupBox.Controls.Add(Me.FabsLabel2)
        Me.ABSGroupBox.Controls.Add(Me.CALBox)
        Me.ABSGroupBox.Controls.Add(Me.TabsTextBox)
        Me.ABSGroupBox.Controls.Add(Me.FabsTextBox)
        resources.ApplyResources(Me.ABSGroupBox, "ABSGroupBox")
        Me.ABSGroupBox.Name = "ABSGroupBox"
        Me.ABSGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ABSGroupBox, resources.GetString("ABSGroupBox.ToolTip"))
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        Me.ToolTip1.SetToolTip(Me.Label10, resources.GetString("Label10.ToolTip"))
        '
        'BDBox
        '
        Me.BDBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BDBox.FormattingEnabled = True
        Me.BDBox.Items.AddRange(New Object() {resources.GetString("BDBox.Items"), resources.GetString("BDBox.Items1"), resources.GetString("BDBox.Items2"), resources.GetString("BDBox.Items3"), resources.GetString("BDBox.Items4"), resources.GetString("BDBox.Items5"), resources.GetString("BDBox.Items6"), resources.GetString("BDBox.Items7"), resources.GetString("BDBox.Items8"), resources.GetString("BDBox.Items9"), resources.GetString("BDBox.Items10"), resources.GetString("BDBox.Items11")})
        resources.ApplyResources(Me.BDBox, "BDBox")
        Me.BDBox.Name = "BDBox"
        Me.ToolTip1.SetToolTip(Me.BDBox, resources.GetString("BDBox.ToolTip"))
        '
        'TabsLabel
        '
        resources.ApplyResources(Me.TabsLabel, "TabsLabel")
        Me.TabsLabel.Name = "TabsLabel"
        '
        'FabsLabel
        '
        resources.ApplyResources(Me.FabsLabel, "FabsLabel")
        Me.FabsLabel.Name = "FabsLabel"
        Me.ToolTip1.SetToolTip(Me.FabsLabel, resources.GetString("FabsLabel.ToolTip"))
        '
        'TabsLabel2
        '
        resources.ApplyResources(Me.TabsLabel2, "TabsLabel2")
        Me.TabsLabel2.Name = "TabsLabel2"
        '
        'FabsLabel2
        '
        resources.ApplyResources(Me.FabsLabel2, "FabsLabel2")
        Me.FabsLabel2.Name = "FabsLabel2"
        Me.ToolTip1.SetToolTip(Me.FabsLabel2, resources.GetString("FabsLabel2.ToolTip"))
        '
        'CALBox
        '
        resources.ApplyResources(Me.CALBox, "CALBox")
        Me.CALBox.ForeColor = System.Drawing.Color.Red
        Me.CALBox.Name = "CALBox"
        Me.ToolTip1.SetToolTip(Me.CALBox, resources.GetString("CALBox.ToolTip"))
        Me.CALBox.UseVisualStyleBackColor = True
        '
        'TabsTextBox
        '
        Me.TabsTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.TabsTextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TabsTextBox, "TabsTextBox")
        Me.TabsTextBox.Name = "TabsTextBox"
        Me.TabsTextBox.ReadOnly = True
        Me.TabsTextBox.TabStop = False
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
        'ALCGroupBox
        '
        Me.ALCGroupBox.Controls.Add(Me.ALCULOKBox)
        Me.ALCGroupBox.Controls.Add(Me.ALCABSBox)
        Me.ALCGroupBox.Controls.Add(Me.ALCMONBox)
        Me.ALCGroupBox.Controls.Add(Me.ALCENBox)
        resources.ApplyResources(Me.ALCGroupBox, "ALCGroupBox")
        Me.ALCGroupBox.Name = "ALCGroupBox"
        Me.ALCGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ALCGroupBox, resources.GetString("ALCGroupBox.ToolTip"))
        '
        'ALCULOKBox
        '
        resources.ApplyResources(Me.ALCULOKBox, "ALCULOKBox")
        Me.ALCULOKBox.Name = "ALCULOKBox"
        Me.ToolTip1.SetToolTip(Me.ALCULOKBox, resources.GetString("ALCULOKBox.ToolTip"))
        Me.ALCULOKBox.UseVisualStyleBackColor = True
        '
        'ALCABSBox
        '
        resources.ApplyResources(Me.ALCABSBox, "ALCABSBox")
        Me.ALCABSBox.Name = "ALCABSBox"
        Me.ToolTip1.SetToolTip(Me.ALCABSBox, resources.GetString("ALCABSBox.ToolTip"))
        Me.ALCABSBox.UseVisualStyleBackColor = True
        '
        'ALCMONBox
        '
        resources.ApplyResources(Me.ALCMONBox, "ALCMONBox")
        Me.ALCMONBox.Name = "ALCMONBox"
        Me.ToolTip1.SetToolTip(Me.ALCMONBox, resources.GetString("ALCMONBox.ToolTip"))
        Me.ALCMONBox.UseVisualStyleBackColor = True
        '
        'ALCENBox
        '
        resources.ApplyResources(Me.ALCENBox, "ALCENBox")
        Me.ALCENBox.Name = "ALCENBox"
        Me.ToolTip1.SetToolTip(Me.ALCENBox, resources.GetString("ALCENBox.ToolTip"))
        Me.ALCENBox.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'RFTextBox
        '
        Me.RFTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.RFTextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.RFTextBox, "RFTextBox")
        Me.RFTextBox.Name = "RFTextBox"
        Me.RFTextBox.ReadOnly = True
        Me.RFTextBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.RFTextBox, resources.GetString("RFTextBox.ToolTip"))
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        Me.ToolTip1.SetToolTip(Me.Label8, resources.GetString("Label8.ToolTip"))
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
        Me.RefreshStatButton.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.RefreshStatButton, "RefreshStatButton")
        Me.RefreshStatButton.Image = My.Resources.Resources.status_chip
        Me.RefreshStatButton.Name = "RefreshStatButton"
        Me.ToolTip1.SetToolTip(Me.RefreshStatButton, resources.GetString("RefreshStatButton.ToolTip"))
        Me.RefreshStatButton.UseVisualStyleBackColor = False
        '
        'WrAllSysButton
        '
        Me.WrAllSysButton.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.WrAllSysButton, "WrAllSysButton")
        Me.WrAllSysButton.Image = My.Resources.Resources.write_chip
        Me.WrAllSysButton.Name = "WrAllSysButton"
        Me.ToolTip1.SetToolTip(Me.WrAllSysButton, resources.GetString("WrAllSysButton.ToolTip"))
        Me.WrAllSysButton.UseVisualStyleBackColor = False
        '
        'RdAllSysButton
        '
        Me.RdAllSysButton.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.RdAllSysButton, "RdAllSysButton")
        Me.RdAllSysButton.Image = My.Resources.Resources.read_chip
        Me.RdAllSysButton.Name = "RdAllSysButton"
        Me.ToolTip1.SetToolTip(Me.RdAllSysButton, resources.GetString("RdAllSysButton.ToolTip"))
        Me.RdAllSysButton.UseVisualStyleBackColor = False
        '
        'RFGroupBox
        '
        Me.RFGroupBox.Controls.Add(Me.MABSBox)
        Me.RFGroupBox.Controls.Add(Me.Label4)
        Me.RFGroupBox.Controls.Add(Me.RFOBox)
        Me.RFGroupBox.Controls.Add(Me.OMUTEBox)
        resources.ApplyResources(Me.RFGroupBox, "RFGroupBox")
        Me.RFGroupBox.Name = "RFGroupBox"
        Me.RFGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.RFGroupBox, resources.GetString("RFGroupBox.ToolTip"))
        '
        'MABSBox
        '
        resources.ApplyResources(Me.MABSBox, "MABSBox")
        Me.MABSBox.Name = "MABSBox"
        Me.ToolTip1.SetToolTip(Me.MABSBox, resources.GetString("MABSBox.ToolTip"))
        Me.MABSBox.UseVisualStyleBackColor = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        Me.ToolTip1.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'RFOBox
        '
        Me.RFOBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.RFOBox, "RFOBox")
        Me.RFOBox.FormattingEnabled = True
        Me.RFOBox.Items.AddRange(New Object() {resources.GetString("RFOBox.Items"), resources.GetString("RFOBox.Items1"), resources.GetString("RFOBox.Items2"), resources.GetString("RFOBox.Items3")})
        Me.RFOBox.Name = "RFOBox"
        Me.ToolTip1.SetToolTip(Me.RFOBox, resources.GetString("RFOBox.ToolTip"))
        '
        'OMUTEBox
        '
        resources.ApplyResources(Me.OMUTEBox, "OMUTEBox")
        Me.OMUTEBox.Name = "OMUTEBox"
        Me.ToolTip1.SetToolTip(Me.OMUTEBox, resources.GetString("OMUTEBox.ToolTip"))
        Me.ToolTipCP.SetToolTip(Me.OMUTEBox, resources.GetString("OMUTEBox.ToolTip1"))
        Me.OMUTEBox.UseVisualStyleBackColor = True
        '
        'LockDetGroupBox
        '
        Me.LockDetGroupBox.Controls.Add(Me.Label6)
        Me.LockDetGroupBox.Controls.Add(Me.Label5)
        Me.LockDetGroupBox.Controls.Add(Me.LKENBox)
        Me.LockDetGroupBox.Controls.Add(Me.LKCTBox)
        Me.LockDetGroupBox.Controls.Add(Me.LKWINBox)
        resources.ApplyResources(Me.LockDetGroupBox, "LockDetGroupBox")
        Me.LockDetGroupBox.Name = "LockDetGroupBox"
        Me.LockDetGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.LockDetGroupBox, resources.GetString("LockDetGroupBox.ToolTip"))
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'LKENBox
        '
        resources.ApplyResources(Me.LKENBox, "LKENBox")
        Me.LKENBox.Name = "LKENBox"
        Me.ToolTip1.SetToolTip(Me.LKENBox, resources.GetString("LKENBox.ToolTip"))
        Me.LKENBox.UseVisualStyleBackColor = True
        '
        'LKCTBox
        '
        Me.LKCTBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.LKCTBox, "LKCTBox")
        Me.LKCTBox.FormattingEnabled = True
        Me.LKCTBox.Items.AddRange(New Object() {resources.GetString("LKCTBox.Items"), resources.GetString("LKCTBox.Items1"), resources.GetString("LKCTBox.Items2"), resources.GetString("LKCTBox.Items3")})
        Me.LKCTBox.Name = "LKCTBox"
        Me.ToolTip1.SetToolTip(Me.LKCTBox, resources.GetString("LKCTBox.ToolTip"))
        '
        'LKWINBox
        '
        Me.LKWINBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.LKWINBox, "LKWINBox")
        Me.LKWINBox.FormattingEnabled = True
        Me.LKWINBox.Items.AddRange(New Object() {resources.GetString("LKWINBox.Items"), resources.GetString("LKWINBox.Items1"), resources.GetString("LKWINBox.Items2"), resources.GetString("LKWINBox.Items3")})
        Me.LKWINBox.Name = "LKWINBox"
        Me.ToolTip1.SetToolTip(Me.LKWINBox, resources.GetString("LKWINBox.ToolTip"))
        '
        'CPFuncsGroupBox
        '
        Me.CPFuncsGroupBox.Controls.Add(Me.CPUPBox)
        Me.CPFuncsGroupBox.Controls.Add(Me.CPDNBox)
        resources.ApplyResources(Me.CPFuncsGroupBox, "CPFuncsGroupBox")
        Me.CPFuncsGroupBox.Name = "CPFuncsGroupBox"
        Me.CPFuncsGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CPFuncsGroupBox, resources.GetString("CPFuncsGroupBox.ToolTip"))
        '
        'CPUPBox
        '
        resources.ApplyResources(Me.CPUPBox, "CPUPBox")
        Me.CPUPBox.Name = "CPUPBox"
        Me.ToolTip1.SetToolTip(Me.CPUPBox, resources.GetString("CPUPBox.ToolTip"))
        Me.ToolTipCP.SetToolTip(Me.CPUPBox, resources.GetString("CPUPBox.ToolTip1"))
        Me.CPUPBox.UseVisualStyleBackColor = True
        '
        'CPDNBox
        '
        resources.ApplyResources(Me.CPDNBox, "CPDNBox")
        Me.CPDNBox.Name = "CPDNBox"
        Me.ToolTip1.SetToolTip(Me.CPDNBox, resources.GetString("CPDNBox.ToolTip"))
        Me.ToolTipCP.SetToolTip(Me.CPDNBox, resources.GetString("CPDNBox.ToolTip1"))
        Me.CPDNBox.UseVisualStyleBackColor = True
        '
        'CPGroupBox
        '
        Me.CPGroupBox.Controls.Add(Me.Label7)
        Me.CPGroupBox.Controls.Add(Me.CPMIDBox)
        Me.CPGroupBox.Controls.Add(Me.CPCLOBox)
        Me.CPGroupBox.Controls.Add(Me.CPCHIBox)
        Me.CPGroupBox.Controls.Add(Me.CPBox)
        resources.ApplyResources(Me.CPGroupBox, "CPGroupBox")
        Me.CPGroupBox.Name = "CPGroupBox"
        Me.CPGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CPGroupBox, resources.GetString("CPGroupBox.ToolTip"))
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        Me.ToolTip1.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        '
        'CPMIDBox
        '
        resources.ApplyResources(Me.CPMIDBox, "CPMIDBox")
        Me.CPMIDBox.Name = "CPMIDBox"
        Me.ToolTip1.SetToolTip(Me.CPMIDBox, resources.GetString("CPMIDBox.ToolTip"))
        Me.ToolTipCP.SetToolTip(Me.CPMIDBox, resources.GetString("CPMIDBox.ToolTip1"))
        Me.CPMIDBox.UseVisualStyleBackColor = True
        '
        'CPCLOBox
        '
        resources.ApplyResources(Me.CPCLOBox, "CPCLOBox")
        Me.CPCLOBox.Name = "CPCLOBox"
        Me.ToolTip1.SetToolTip(Me.CPCLOBox, resources.GetString("CPCLOBox.ToolTip"))
        Me.CPCLOBox.UseVisualStyleBackColor = True
        '
        'CPCHIBox
        '
        resources.ApplyResources(Me.CPCHIBox, "CPCHIBox")
        Me.CPCHIBox.Name = "CPCHIBox"
        Me.ToolTip1.SetToolTip(Me.CPCHIBox, resources.GetString("CPCHIBox.ToolTip"))
        Me.CPCHIBox.UseVisualStyleBackColor = True
        '
        'CPBox
        '
        Me.CPBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CPBox, "CPBox")
        Me.CPBox.FormattingEnabled = True
        Me.CPBox.Items.AddRange(New Object() {resources.GetString("CPBox.Items"), resources.GetString("CPBox.Items1"), resources.GetString("CPBox.Items2"), resources.GetString("CPBox.Items3"), resources.GetString("CPBox.Items4"), resources.GetString("CPBox.Items5"), resources.GetString("CPBox.Items6"), resources.GetString("CPBox.Items7"), resources.GetString("CPBox.Items8"), resources.GetString("CPBox.Items9"), resources.GetString("CPBox.Items10"), resources.GetString("CPBox.Items11")})
        Me.CPBox.Name = "CPBox"
        Me.ToolTip1.SetToolTip(Me.CPBox, resources.GetString("CPBox.ToolTip"))
        '
        'PowerGroupBox
        '
        Me.PowerGroupBox.Controls.Add(Me.PORBox)
        Me.PowerGroupBox.Controls.Add(Me.PDREFOBox)
        Me.PowerGroupBox.Controls.Add(Me.PDOUTBox)
        Me.PowerGroupBox.Controls.Add(Me.PDVCOBox)
        Me.PowerGroupBox.Controls.Add(Me.PDPLLBox)
        Me.PowerGroupBox.Controls.Add(Me.PDALLBox)
        resources.ApplyResources(Me.PowerGroupBox, "PowerGroupBox")
        Me.PowerGroupBox.Name = "PowerGroupBox"
        Me.PowerGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PowerGroupBox, resources.GetString("PowerGroupBox.ToolTip"))
        Me.ToolTipCP.SetToolTip(Me.PowerGroupBox, resources.GetString("PowerGroupBox.ToolTip1"))
        '
        'PORBox
        '
        resources.ApplyResources(Me.PORBox, "PORBox")
        Me.PORBox.ForeColor = System.Drawing.Color.Red
        Me.PORBox.Name = "PORBox"
        Me.ToolTip1.SetToolTip(Me.PORBox, resources.GetString("PORBox.ToolTip"))
        Me.PORBox.UseVisualStyleBackColor = True
        '
        'PDREFOBox
        '
        resources.ApplyResources(Me.PDREFOBox, "PDREFOBox")
        Me.PDREFOBox.Name = "PDREFOBox"
        Me.ToolTip1.SetToolTip(Me.PDREFOBox, resources.GetString("PDREFOBox.ToolTip"))
        Me.PDREFOBox.UseVisualStyleBackColor = True
        '
        'PDOUTBox
        '
        resources.ApplyResources(Me.PDOUTBox, "PDOUTBox")
        Me.PDOUTBox.Name = "PDOUTBox"
        Me.ToolTip1.SetToolTip(Me.PDOUTBox, resources.GetString("PDOUTBox.ToolTip"))
        Me.ToolTipCP.SetToolTip(Me.PDOUTBox, resources.GetString("PDOUTBox.ToolTip1"))
        Me.PDOUTBox.UseVisualStyleBackColor = True
        '
        'PDVCOBox
        '
        resources.ApplyResources(Me.PDVCOBox, "PDVCOBox")
        Me.PDVCOBox.Name = "PDVCOBox"
        Me.ToolTip1.SetToolTip(Me.PDVCOBox, resources.GetString("PDVCOBox.ToolTip"))
        Me.ToolTipCP.SetToolTip(Me.PDVCOBox, resources.GetString("PDVCOBox.ToolTip1"))
        Me.PDVCOBox.UseVisualStyleBackColor = True
        '
        'PDPLLBox
        '
        resources.ApplyResources(Me.PDPLLBox, "PDPLLBox")
        Me.PDPLLBox.Name = "PDPLLBox"
        Me.ToolTip1.SetToolTip(Me.PDPLLBox, resources.GetString("PDPLLBox.ToolTip"))
        Me.ToolTipCP.SetToolTip(Me.PDPLLBox, resources.GetString("PDPLLBox.ToolTip1"))
        Me.PDPLLBox.UseVisualStyleBackColor = True
        '
        'PDALLBox
        '
        resources.ApplyResources(Me.PDALLBox, "PDALLBox")
        Me.PDALLBox.Name = "PDALLBox"
        Me.ToolTipCP.SetToolTip(Me.PDALLBox, resources.GetString("PDALLBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.PDALLBox, resources.GetString("PDALLBox.ToolTip1"))
        Me.PDALLBox.UseVisualStyleBackColor = True
        '
        'StatusGroupBox
        '
        Me.StatusGroupBox.Controls.Add(Me.x3Box)
        Me.StatusGroupBox.Controls.Add(Me.ALCLOBox)
        Me.StatusGroupBox.Controls.Add(Me.x4Box)
        Me.StatusGroupBox.Controls.Add(Me.ALCHIBox)
        Me.StatusGroupBox.Controls.Add(Me.x0Box)
        Me.StatusGroupBox.Controls.Add(Me.TLOBox)
        Me.StatusGroupBox.Controls.Add(Me.x1Box)
        Me.StatusGroupBox.Controls.Add(Me.THIBox)
        Me.StatusGroupBox.Controls.Add(Me.x2Box)
        Me.StatusGroupBox.Controls.Add(Me.x5Box)
        Me.StatusGroupBox.Controls.Add(Me.LOCKBox)
        Me.StatusGroupBox.Controls.Add(Me.UNLOCKBox)
        resources.ApplyResources(Me.StatusGroupBox, "StatusGroupBox")
        Me.StatusGroupBox.Name = "StatusGroupBox"
        Me.StatusGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.StatusGroupBox, resources.GetString("StatusGroupBox.ToolTip"))
        '
        'x3Box
        '
        resources.ApplyResources(Me.x3Box, "x3Box")
        Me.x3Box.Name = "x3Box"
        Me.ToolTip1.SetToolTip(Me.x3Box, resources.GetString("x3Box.ToolTip"))
        Me.x3Box.UseVisualStyleBackColor = True
        '
        'ALCLOBox
        '
        Me.ALCLOBox.AutoCheck = False
        resources.ApplyResources(Me.ALCLOBox, "ALCLOBox")
        Me.ALCLOBox.Name = "ALCLOBox"
        Me.ALCLOBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ALCLOBox, resources.GetString("ALCLOBox.ToolTip"))
        Me.ALCLOBox.UseVisualStyleBackColor = True
        '
        'x4Box
        '
        resources.ApplyResources(Me.x4Box, "x4Box")
        Me.x4Box.Name = "x4Box"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents RegisterTabPage As System.Windows.Forms.TabPage
    Friend WithEvents SystemTabPage As System.Windows.Forms.TabPage
    Friend WithEvents RefTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VCOTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CPBox As System.Windows.Forms.ComboBox
    Friend WithEvents LKWINBox As System.Windows.Forms.ComboBox
    Friend WithEvents CPDNBox As System.Windows.Forms.CheckBox
    Friend WithEvents CPUPBox As System.Windows.Forms.CheckBox
    Friend WithEvents CPRSTBox As System.Windows.Forms.CheckBox
    Friend WithEvents CPWIDEBox As System.Windows.Forms.CheckBox
    Friend WithEvents CPINVBox As System.Windows.Forms.CheckBox
    Friend WithEvents CPMIDBox As System.Windows.Forms.CheckBox
    Friend WithEvents CPCLOBox As System.Windows.Forms.CheckBox
    Friend WithEvents CPCHIBox As System.Windows.Forms.CheckBox
    Friend WithEvents LKCTBox As System.Windows.Forms.ComboBox
    Friend WithEvents OMUTEBox As System.Windows.Forms.CheckBox
    Friend WithEvents LKENBox As System.Windows.Forms.CheckBox
    Friend WithEvents FILTBox As System.Windows.Forms.ComboBox
    Friend WithEvents BSTBox As System.Windows.Forms.CheckBox
    Friend WithEvents RTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NTextBox As System.Windows.Forms.TextBox
    Friend WithEvents x5Box As System.Windows.Forms.CheckBox
    Friend WithEvents UNLOCKBox As System.Windows.Forms.CheckBox
    Friend WithEvents x2Box As System.Windows.Forms.CheckBox
    Friend WithEvents LOCKBox As System.Windows.Forms.CheckBox
    Friend WithEvents StatusGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PFDGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PowerGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PORBox As System.Windows.Forms.CheckBox
    Friend WithEvents PDREFOBox As System.Windows.Forms.CheckBox
    Friend WithEvents PDOUTBox As System.Windows.Forms.CheckBox
    Friend WithEvents PDVCOBox As System.Windows.Forms.CheckBox
    Friend WithEvents PDPLLBox As System.Windows.Forms.CheckBox
    Friend WithEvents PDALLBox As System.Windows.Forms.CheckBox
    Friend WithEvents x0Box As System.Windows.Forms.CheckBox
    Friend WithEvents TLOBox As System.Windows.Forms.CheckBox
    Friend WithEvents x1Box As System.Windows.Forms.CheckBox
    Friend WithEvents THIBox As System.Windows.Forms.CheckBox
    Friend WithEvents LockDetGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CPFuncsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CPGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RefGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RdAllSysButton As System.Windows.Forms.Button
    Friend WithEvents RFGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RFOBox As System.Windows.Forms.ComboBox
    Friend WithEvents RefreshStatButton As System.Windows.Forms.Button
    Friend WithEvents WrAllSysButton As System.Windows.Forms.Button
    Friend WithEvents StatBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TBR0 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents h00Box As System.Windows.Forms.TextBox
    Friend WithEvents h0BBox As System.Windows.Forms.TextBox
    Friend WithEvents TBRB As System.Windows.Forms.TextBox
    Friend WithEvents h0ABox As System.Windows.Forms.TextBox
    Friend WithEvents TBRA As System.Windows.Forms.TextBox
    Friend WithEvents h09Box As System.Windows.Forms.TextBox
    Friend WithEvents TBR9 As System.Windows.Forms.TextBox
    Friend WithEvents h08Box As System.Windows.Forms.TextBox
    Friend WithEvents TBR8 As System.Windows.Forms.TextBox
    Friend WithEvents h07Box As System.Windows.Forms.TextBox
    Friend WithEvents TBR7 As System.Windows.Forms.TextBox
    Friend WithEvents h06Box As System.Windows.Forms.TextBox
    Friend WithEvents TBR6 As System.Windows.Forms.TextBox
    Friend WithEvents h05Box As System.Windows.Forms.TextBox
    Friend WithEvents TBR5 As System.Windows.Forms.TextBox
    Friend WithEvents h04Box As System.Windows.Forms.TextBox
    Friend WithEvents TBR4 As System.Windows.Forms.TextBox
    Friend WithEvents h03Box As System.Windows.Forms.TextBox
    Friend WithEvents TBR3 As System.Windows.Forms.TextBox
    Friend WithEvents h02Box As System.Windows.Forms.TextBox
    Friend WithEvents TBR2 As System.Windows.Forms.TextBox
    Friend WithEvents TBR1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents WrAllButton As System.Windows.Forms.Button
    Friend WithEvents RdAllButton As System.Windows.Forms.Button
    Friend WithEvents HexDecGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DecButton As System.Windows.Forms.RadioButton
    Friend WithEvents HexButton As System.Windows.Forms.RadioButton
    Friend WithEvents Rd0BButton As System.Windows.Forms.Button
    Friend WithEvents Wr0AButton As System.Windows.Forms.Button
    Friend WithEvents Rd0AButton As System.Windows.Forms.Button
    Friend WithEvents Wr09Button As System.Windows.Forms.Button
    Friend WithEvents Rd09Button As System.Windows.Forms.Button
    Friend WithEvents Wr08Button As System.Windows.Forms.Button
    Friend WithEvents Rd08Button As System.Windows.Forms.Button
    Friend WithEvents Wr07Button As System.Windows.Forms.Button
    Friend WithEvents Rd07Button As System.Windows.Forms.Button
    Friend WithEvents Wr06Button As System.Windows.Forms.Button
    Friend WithEvents Rd06Button As System.Windows.Forms.Button
    Friend WithEvents Wr05Button As System.Windows.Forms.Button
    Friend WithEvents Rd05Button As System.Windows.Forms.Button
    Friend WithEvents Wr04Button As System.Windows.Forms.Button
    Friend WithEvents Rd04Button As System.Windows.Forms.Button
    Friend WithEvents Wr03Button As System.Windows.Forms.Button
    Friend WithEvents Rd03Button As System.Windows.Forms.Button
    Friend WithEvents Wr02Button As System.Windows.Forms.Button
    Friend WithEvents Rd02Button As System.Windows.Forms.Button
    Friend WithEvents Wr01Button As System.Windows.Forms.Button
    Friend WithEvents Rd01Button As System.Windows.Forms.Button
    Friend WithEvents Rd00Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RFTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusText As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents x3Box As System.Windows.Forms.CheckBox
    Friend WithEvents ALCLOBox As System.Windows.Forms.CheckBox
    Friend WithEvents x4Box As System.Windows.Forms.CheckBox
    Friend WithEvents ALCHIBox As System.Windows.Forms.CheckBox
    Friend WithEvents ABSGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BDBox As System.Windows.Forms.ComboBox
    Friend WithEvents CALBox As System.Windows.Forms.CheckBox
    Friend WithEvents ALCGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ALCULOKBox As System.Windows.Forms.CheckBox
    Friend WithEvents ALCABSBox As System.Windows.Forms.CheckBox
    Friend WithEvents ALCMONBox As System.Windows.Forms.CheckBox
    Friend WithEvents ALCENBox As System.Windows.Forms.CheckBox
    Friend WithEvents MABSBox As System.Windows.Forms.CheckBox
    Friend WithEvents FabsLabel As System.Windows.Forms.Label
    Friend WithEvents FabsLabel2 As System.Windows.Forms.Label
    Friend WithEvents FabsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FvcoLabel As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents FpfdLabel As System.Windows.Forms.Label
    Friend WithEvents FpfdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommunicationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripCommLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripPartLabel As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripPart463 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripPart462 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripPart461 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripPart45 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LoopTabPage As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents NDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents RDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents FstepDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents FrfDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents FrefDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents BDsgnLabel As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents RefPnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents RefNoiseFloorBox As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents TotalNoiseButton As System.Windows.Forms.RadioButton
    Friend WithEvents VCOLmTabPage As System.Windows.Forms.TabPage
    Friend WithEvents RefFoffsetBox As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents PlotButton As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents VCOFoffsetBox As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents VCO1fBox As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents VCOPnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents VCONoiseFloorBox As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents IcpDsgnBox As System.Windows.Forms.ComboBox
    Friend WithEvents PointBox As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents FstepDsgnLabel As System.Windows.Forms.Label
    Friend WithEvents FstepCalcBox As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents FrfCalcBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents FcalCalcLabel As System.Windows.Forms.Label
    Friend WithEvents FcalCalcUnitsLabel As System.Windows.Forms.Label
    Friend WithEvents FcalCalcBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents CalcFreqUpdateButton As System.Windows.Forms.Button
    Friend WithEvents LoopDesignButton As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents KvcoCalcBox As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents BDsgnBox As System.Windows.Forms.ComboBox
    Friend WithEvents FILTDsgnBox As System.Windows.Forms.ComboBox
    Friend WithEvents ODsgnBox As System.Windows.Forms.ComboBox
    Friend WithEvents FvcoCalcBox As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopySysToLoopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyLoopToSysMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents YScaleGraphBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents YMinGraphBox As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents YMaxGraphBox As System.Windows.Forms.TextBox
    Friend WithEvents CopyPlotMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LKWINDsgnBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents DivisionsGraphBox As System.Windows.Forms.TextBox
    Friend WithEvents StatisticsBox As System.Windows.Forms.TextBox
    Friend WithEvents RDsgnLockBox As System.Windows.Forms.CheckBox
    Friend WithEvents NDsgnLockBox As System.Windows.Forms.CheckBox
    Friend WithEvents LKWINDsgnLockBox As System.Windows.Forms.CheckBox
    Friend WithEvents BDsgnLockBox As System.Windows.Forms.CheckBox
    Friend WithEvents FILTDsgnLockBox As System.Windows.Forms.CheckBox
    Friend WithEvents ODsgnLockBox As System.Windows.Forms.CheckBox
    Friend WithEvents AutoCALToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ValBox As System.Windows.Forms.TextBox
    Friend WithEvents h01Box As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PartBox As System.Windows.Forms.TextBox
    Friend WithEvents BB0B1 As System.Windows.Forms.TextBox
    Friend WithEvents BB0B3 As System.Windows.Forms.TextBox
    Friend WithEvents BB0B2 As System.Windows.Forms.TextBox
    Friend WithEvents BB0B0 As System.Windows.Forms.TextBox
    Friend WithEvents BB077 As System.Windows.Forms.TextBox
    Friend WithEvents BB076 As System.Windows.Forms.TextBox
    Friend WithEvents BB075 As System.Windows.Forms.TextBox
    Friend WithEvents BB074 As System.Windows.Forms.TextBox
    Friend WithEvents BB073 As System.Windows.Forms.TextBox
    Friend WithEvents BB072 As System.Windows.Forms.TextBox
    Friend WithEvents BB071 As System.Windows.Forms.TextBox
    Friend WithEvents BB067 As System.Windows.Forms.TextBox
    Friend WithEvents BB066 As System.Windows.Forms.TextBox
    Friend WithEvents BB065 As System.Windows.Forms.TextBox
    Friend WithEvents BB064 As System.Windows.Forms.TextBox
    Friend WithEvents BB063 As System.Windows.Forms.TextBox
    Friend WithEvents BB062 As System.Windows.Forms.TextBox
    Friend WithEvents BB061 As System.Windows.Forms.TextBox
    Friend WithEvents BB060 As System.Windows.Forms.TextBox
    Friend WithEvents BB057 As System.Windows.Forms.TextBox
    Friend WithEvents BB056 As System.Windows.Forms.TextBox
    Friend WithEvents BB055 As System.Windows.Forms.TextBox
    Friend WithEvents BB054 As System.Windows.Forms.TextBox
    Friend WithEvents BB053 As System.Windows.Forms.TextBox
    Friend WithEvents BB052 As System.Windows.Forms.TextBox
    Friend WithEvents BB051 As System.Windows.Forms.TextBox
    Friend WithEvents BB040 As System.Windows.Forms.TextBox
    Friend WithEvents BB041 As System.Windows.Forms.TextBox
    Friend WithEvents BB042 As System.Windows.Forms.TextBox
    Friend WithEvents BB043 As System.Windows.Forms.TextBox
    Friend WithEvents BB044 As System.Windows.Forms.TextBox
    Friend WithEvents BB045 As System.Windows.Forms.TextBox
    Friend WithEvents BB046 As System.Windows.Forms.TextBox
    Friend WithEvents BB047 As System.Windows.Forms.TextBox
    Friend WithEvents BB037 As System.Windows.Forms.TextBox
    Friend WithEvents BB036 As System.Windows.Forms.TextBox
    Friend WithEvents BB035 As System.Windows.Forms.TextBox
    Friend WithEvents BB034 As System.Windows.Forms.TextBox
    Friend WithEvents BB033 As System.Windows.Forms.TextBox
    Friend WithEvents BB032 As System.Windows.Forms.TextBox
    Friend WithEvents BB0B6 As System.Windows.Forms.TextBox
    Friend WithEvents BB0B7 As System.Windows.Forms.TextBox
    Friend WithEvents BB0B4 As System.Windows.Forms.TextBox
    Friend WithEvents BB0B5 As System.Windows.Forms.TextBox
    Friend WithEvents BB0A6 As System.Windows.Forms.TextBox
    Friend WithEvents BB0A7 As System.Windows.Forms.TextBox
    Friend WithEvents BB0A4 As System.Windows.Forms.TextBox
    Friend WithEvents BB0A5 As System.Windows.Forms.TextBox
    Friend WithEvents BB0A2 As System.Windows.Forms.TextBox
    Friend WithEvents BB0A3 As System.Windows.Forms.TextBox
    Friend WithEvents BB0A0 As System.Windows.Forms.TextBox
    Friend WithEvents BB0A1 As System.Windows.Forms.TextBox
    Friend WithEvents BB096 As System.Windows.Forms.TextBox
    Friend WithEvents BB097 As System.Windows.Forms.TextBox
    Friend WithEvents BB094 As System.Windows.Forms.TextBox
    Friend WithEvents BB095 As System.Windows.Forms.TextBox
    Friend WithEvents BB092 As System.Windows.Forms.TextBox
    Friend WithEvents BB093 As System.Windows.Forms.TextBox
    Friend WithEvents BB090 As System.Windows.Forms.TextBox
    Friend WithEvents BB091 As System.Windows.Forms.TextBox
    Friend WithEvents BB086 As System.Windows.Forms.TextBox
    Friend WithEvents BB087 As System.Windows.Forms.TextBox
    Friend WithEvents BB084 As System.Windows.Forms.TextBox
    Friend WithEvents BB085 As System.Windows.Forms.TextBox
    Friend WithEvents BB082 As System.Windows.Forms.TextBox
    Friend WithEvents BB083 As System.Windows.Forms.TextBox
    Friend WithEvents BB080 As System.Windows.Forms.TextBox
    Friend WithEvents BB081 As System.Windows.Forms.TextBox
    Friend WithEvents BB070 As System.Windows.Forms.TextBox
    Friend WithEvents BB050 As System.Windows.Forms.TextBox
    Friend WithEvents BB030 As System.Windows.Forms.TextBox
    Friend WithEvents BB031 As System.Windows.Forms.TextBox
    Friend WithEvents BB016 As System.Windows.Forms.TextBox
    Friend WithEvents BB017 As System.Windows.Forms.TextBox
    Friend WithEvents BB014 As System.Windows.Forms.TextBox
    Friend WithEvents BB015 As System.Windows.Forms.TextBox
    Friend WithEvents BB012 As System.Windows.Forms.TextBox
    Friend WithEvents BB013 As System.Windows.Forms.TextBox
    Friend WithEvents BB010 As System.Windows.Forms.TextBox
    Friend WithEvents BB011 As System.Windows.Forms.TextBox
    Friend WithEvents BB006 As System.Windows.Forms.TextBox
    Friend WithEvents BB007 As System.Windows.Forms.TextBox
    Friend WithEvents BB004 As System.Windows.Forms.TextBox
    Friend WithEvents BB005 As System.Windows.Forms.TextBox
    Friend WithEvents BB002 As System.Windows.Forms.TextBox
    Friend WithEvents BB003 As System.Windows.Forms.TextBox
    Friend WithEvents BB000 As System.Windows.Forms.TextBox
    Friend WithEvents BB001 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents BB026 As System.Windows.Forms.TextBox
    Friend WithEvents BB027 As System.Windows.Forms.TextBox
    Friend WithEvents BB024 As System.Windows.Forms.TextBox
    Friend WithEvents BB025 As System.Windows.Forms.TextBox
    Friend WithEvents BB022 As System.Windows.Forms.TextBox
    Friend WithEvents BB023 As System.Windows.Forms.TextBox
    Friend WithEvents BB020 As System.Windows.Forms.TextBox
    Friend WithEvents BB021 As System.Windows.Forms.TextBox
    Friend WithEvents REGBox As System.Windows.Forms.TextBox
    Friend WithEvents HiddenTabPage As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents BB257 As System.Windows.Forms.TextBox
    Friend WithEvents BB256 As System.Windows.Forms.TextBox
    Friend WithEvents BB255 As System.Windows.Forms.TextBox
    Friend WithEvents BB254 As System.Windows.Forms.TextBox
    Friend WithEvents BB253 As System.Windows.Forms.TextBox
    Friend WithEvents BB252 As System.Windows.Forms.TextBox
    Friend WithEvents BB251 As System.Windows.Forms.TextBox
    Friend WithEvents BB240 As System.Windows.Forms.TextBox
    Friend WithEvents BB241 As System.Windows.Forms.TextBox
    Friend WithEvents BB242 As System.Windows.Forms.TextBox
    Friend WithEvents BB243 As System.Windows.Forms.TextBox
    Friend WithEvents BB244 As System.Windows.Forms.TextBox
    Friend WithEvents BB245 As System.Windows.Forms.TextBox
    Friend WithEvents BB246 As System.Windows.Forms.TextBox
    Friend WithEvents BB247 As System.Windows.Forms.TextBox
    Friend WithEvents BB237 As System.Windows.Forms.TextBox
    Friend WithEvents BB236 As System.Windows.Forms.TextBox
    Friend WithEvents BB235 As System.Windows.Forms.TextBox
    Friend WithEvents BB234 As System.Windows.Forms.TextBox
    Friend WithEvents BB233 As System.Windows.Forms.TextBox
    Friend WithEvents BB232 As System.Windows.Forms.TextBox
    Friend WithEvents BB250 As System.Windows.Forms.TextBox
    Friend WithEvents BB230 As System.Windows.Forms.TextBox
    Friend WithEvents BB231 As System.Windows.Forms.TextBox
    Friend WithEvents BB216 As System.Windows.Forms.TextBox
    Friend WithEvents BB217 As System.Windows.Forms.TextBox
    Friend WithEvents BB214 As System.Windows.Forms.TextBox
    Friend WithEvents BB215 As System.Windows.Forms.TextBox
    Friend WithEvents BB212 As System.Windows.Forms.TextBox
    Friend WithEvents BB213 As System.Windows.Forms.TextBox
    Friend WithEvents BB210 As System.Windows.Forms.TextBox
    Friend WithEvents BB211 As System.Windows.Forms.TextBox
    Friend WithEvents BB206 As System.Windows.Forms.TextBox
    Friend WithEvents BB207 As System.Windows.Forms.TextBox
    Friend WithEvents BB204 As System.Windows.Forms.TextBox
    Friend WithEvents BB205 As System.Windows.Forms.TextBox
    Friend WithEvents BB202 As System.Windows.Forms.TextBox
    Friend WithEvents BB203 As System.Windows.Forms.TextBox
    Friend WithEvents BB200 As System.Windows.Forms.TextBox
    Friend WithEvents BB201 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox100 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox101 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox102 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox103 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox104 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox105 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox106 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox107 As System.Windows.Forms.TextBox
    Friend WithEvents BB226 As System.Windows.Forms.TextBox
    Friend WithEvents BB227 As System.Windows.Forms.TextBox
    Friend WithEvents BB224 As System.Windows.Forms.TextBox
    Friend WithEvents BB225 As System.Windows.Forms.TextBox
    Friend WithEvents BB222 As System.Windows.Forms.TextBox
    Friend WithEvents BB223 As System.Windows.Forms.TextBox
    Friend WithEvents BB220 As System.Windows.Forms.TextBox
    Friend WithEvents BB221 As System.Windows.Forms.TextBox
    Friend WithEvents WrAllHiddenButton As System.Windows.Forms.Button
    Friend WithEvents RdAllHiddenButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox116 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents HiddenDecButton As System.Windows.Forms.RadioButton
    Friend WithEvents HiddenHexButton As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox117 As System.Windows.Forms.TextBox
    Friend WithEvents Wr25Button As System.Windows.Forms.Button
    Friend WithEvents TextBox130 As System.Windows.Forms.TextBox
    Friend WithEvents Rd25Button As System.Windows.Forms.Button
    Friend WithEvents TBR25 As System.Windows.Forms.TextBox
    Friend WithEvents Wr24Button As System.Windows.Forms.Button
    Friend WithEvents TextBox132 As System.Windows.Forms.TextBox
    Friend WithEvents Rd24Button As System.Windows.Forms.Button
    Friend WithEvents TBR24 As System.Windows.Forms.TextBox
    Friend WithEvents Wr23Button As System.Windows.Forms.Button
    Friend WithEvents TextBox134 As System.Windows.Forms.TextBox
    Friend WithEvents Rd23Button As System.Windows.Forms.Button
    Friend WithEvents TBR23 As System.Windows.Forms.TextBox
    Friend WithEvents Wr22Button As System.Windows.Forms.Button
    Friend WithEvents TextBox136 As System.Windows.Forms.TextBox
    Friend WithEvents Rd22Button As System.Windows.Forms.Button
    Friend WithEvents TBR22 As System.Windows.Forms.TextBox
    Friend WithEvents Wr21Button As System.Windows.Forms.Button
    Friend WithEvents TextBox138 As System.Windows.Forms.TextBox
    Friend WithEvents Rd21Button As System.Windows.Forms.Button
    Friend WithEvents TBR21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox140 As System.Windows.Forms.TextBox
    Friend WithEvents TBR20 As System.Windows.Forms.TextBox
    Friend WithEvents Wr20Button As System.Windows.Forms.Button
    Friend WithEvents Rd20Button As System.Windows.Forms.Button
    Friend WithEvents RecommendBWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OTextBox As System.Windows.Forms.ComboBox
    Friend WithEvents TroubleshootMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintFormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents PrintOptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTipCP As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTipCPActive As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents LmNormBox As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents EnableAlertsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OD1Box As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents OD5Box As System.Windows.Forms.TextBox
    Friend WithEvents OD4Box As System.Windows.Forms.TextBox
    Friend WithEvents OD3Box As System.Windows.Forms.TextBox
    Friend WithEvents OD2Box As System.Windows.Forms.TextBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents OD6Box As System.Windows.Forms.TextBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents OBDEREN6945QSGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
