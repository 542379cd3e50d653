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

    ''' <summary>
    ''' Every control field is declared WithEvents, so whenever the field is assigned, any handler
    ''' with a Handles clause on it is detached from the old control and attached to the new one.
    ''' Friend access lets other code in the same assembly read and set these controls directly.
    ''' </summary>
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
    ''' <summary>
    ''' Code that reads this ComboBox should expect SelectedIndex to be -1 while no item is chosen.
    ''' </summary>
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
    ''' <summary>
    ''' When these RadioButtons share a container and check themselves automatically, each switch
    ''' raises CheckedChanged twice, once for the button turning off and once for the one turning
    ''' on, so a handler that redraws should act only when Checked is True.
    ''' </summary>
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
    ''' <summary>
    ''' The menu items below are separate WithEvents fields, so each one can have its own Click
    ''' handler through a Handles clause.
    ''' </summary>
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
    ''' A VB Long is a 64-bit integer, and as a field it holds 0 until code assigns it.
    ''' </summary>
    Public status As Long
    ''' <summary>
    ''' In VB.NET the single As Boolean applies to both names, so hexView and hiddenHexView are each
    ''' Boolean and start False.
    ''' </summary>
    Public hexView, hiddenHexView As Boolean
    ''' <summary>
    ''' This starts at 0.0, and Double division does not throw, so dividing by it before it is
    ''' assigned gives infinity or NaN rather than an exception.
    ''' </summary>
    Public FBTarget As Double
    ''' <summary>
    ''' A plain flag does not stop Windows Forms from raising events. Each handler must test it and
    ''' return early itself, so a new handler that skips the test still runs while this is True.
    ''' </summary>
    Public SuspendEvents As Boolean

    ''' <summary>
    ''' Const members are implicitly Shared, so other classes can use Form46.NANO and the rest
    ''' without an instance. Multiply to convert into base units and divide to convert out, for
    ''' example 2.5 * MEGA gives 2500000 Hz and 2500000 / MEGA gives 2.5.
    ''' </summary>
    Public Const NANO As Double = 1.0E-09 '// One Nanosecond in Seconds
    Public Const MICRO As Double = 0.000001 '// One Microsecond in Seconds
    Public Const MILLI As Double = 0.001 '// One Millisecond in Seconds
    Public Const KILO As Double = 1000 '// One Kilohertz in Hertz
    Public Const MEGA As Double = 1000000 '// One Megahertz in Hertz
    ''' <summary>
    ''' Both names are Boolean under the one As clause and start False.
    ''' </summary>
    Public is46, isPic46 As Boolean

    ''' <summary>
    ''' All three are Boolean and start False, and as Public instance fields each open Form46 keeps
    ''' its own copies.
    ''' </summary>
    Public isBode, NBoxPress, RBoxPress As Boolean
    ''' <summary>
    ''' Both Doubles start at 0.0, so dividing by LmNorm or LmNorm1f before assignment yields
    ''' infinity or NaN, not an error.
    ''' </summary>
    Public LmNorm As Double
    Public LmNorm1f As Double
    ''' <summary>
    ''' This is Boolean and stays False until code sets it.
    ''' </summary>
    Public badDLL As Boolean


End Class
