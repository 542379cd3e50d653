Imports System.ComponentModel
Imports System.Math
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Data.Odbc
Imports Microsoft.Win32


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form46
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BWDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents BWDsgnLabel As System.Windows.Forms.Label
    Friend WithEvents BWCalcBox As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents FpfdDsgnLabel As System.Windows.Forms.Label
    Friend WithEvents FpfdCalcBox As System.Windows.Forms.TextBox
    Friend WithEvents SimPanel As System.Windows.Forms.Panel
    Friend WithEvents SuggestButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents CpDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents CiDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents RzDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents XscaleGraphBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents PointsGraphBox As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents StopGraphBox As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents StartGraphBox As System.Windows.Forms.TextBox
    Friend WithEvents OutputGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RefNoiseButton As System.Windows.Forms.RadioButton
    Friend WithEvents ClosedLoopButton As System.Windows.Forms.RadioButton
    Friend WithEvents OpenLoopButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents KvcoMinLabel As System.Windows.Forms.Label
    Friend WithEvents KvcoMinDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents KvcoMaxLabel As System.Windows.Forms.Label
    Friend WithEvents KvcoMaxDsgnBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This chart is an ActiveX control wrapped by AxHost, so the form can only create it where the
    ''' COM chart control is registered. Its members follow the COM object model, not the Windows
    ''' Forms charting classes.
    ''' </summary>
    Friend WithEvents PlotChart As AxMSChart20Lib.AxMSChart
    Friend WithEvents DesignTabControl As System.Windows.Forms.TabControl
    Friend WithEvents FreqTabPage As System.Windows.Forms.TabPage
    Friend WithEvents VCOParamsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents FvcoMaxDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents FvcoMinDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents RefTabPage As System.Windows.Forms.TabPage
    Friend WithEvents VCONoiseButton As System.Windows.Forms.RadioButton
    Friend WithEvents Ref1fBox As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents SOLTEDORQSGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip590DropDown As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents DC590MenuItem0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DC590MenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DC590MenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DC590MenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripPart464 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabsLabel As System.Windows.Forms.Label
    Friend WithEvents TabsLabel2 As System.Windows.Forms.Label
    Friend WithEvents TabsTextBox As System.Windows.Forms.TextBox
#End Region

    ''' <summary>
    ''' Long is a 64-bit signed integer here, so bit tests with And on it work across 64 bits, not
    ''' 32.
    ''' </summary>
    Public status As Long
    ''' <summary>
    ''' Both flags start False, and each one is a separate value, so changing one leaves the other
    ''' as it was.
    ''' </summary>
    Public hexView, hiddenHexView As Boolean
    ''' <summary>
    ''' This field starts at 0 until assigned, so dividing by it before then gives Infinity or NaN
    ''' for a Double, not an exception.
    ''' </summary>
    Public FBTarget As Double
    ''' <summary>
    ''' A plain flag does not stop Windows Forms from raising events. Each handler must test it and
    ''' return early itself, so a new handler that skips the test still runs while this is True.
    ''' </summary>
    Public SuspendEvents As Boolean

    ''' <summary>
    ''' Values below 1 such as 1.0E-09, 0.000001 and 0.001 have no exact binary Double form.
    ''' Products like 3 * MILLI can differ from a typed 0.003 in the last bit, so scaled results
    ''' should be compared with a tolerance rather than =.
    ''' </summary>
    Public Const NANO As Double = 1.0E-09 '// One Nanosecond in Seconds
    Public Const MICRO As Double = 0.000001 '// One Microsecond in Seconds
    Public Const MILLI As Double = 0.001 '// One Millisecond in Seconds
    ''' <summary>
    ''' Scaling works both ways: 25 * MEGA gives 25000000 Hz, and 25000000 / MEGA gives back 25 for
    ''' display. Mixing KILO and MEGA on one value puts it off by a factor of 1000.
    ''' </summary>
    Public Const KILO As Double = 1000 '// One Kilohertz in Hertz
    Public Const MEGA As Double = 1000000 '// One Megahertz in Hertz
    ''' <summary>
    ''' Both flags start False until code sets them.
    ''' </summary>
    Public is46, isPic46 As Boolean

    ''' <summary>
    ''' All three are Boolean under the shared As clause and start False.
    ''' </summary>
    Public isBode, NBoxPress, RBoxPress As Boolean
    ''' <summary>
    ''' LmNorm and LmNorm1f are plain Double values that start at 0, while LmOD() is a Double array
    ''' that is Nothing until assigned. Only the parentheses tell them apart.
    ''' </summary>
    Public LmNorm As Double
    Public LmNorm1f As Double
    ''' <summary>
    ''' This flag starts False and changes only when code sets it.
    ''' </summary>
    Public badDLL As Boolean


End Class
