Imports System.Math


Partial Public Class Form46
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Register access object. New uses it to detect the driver, read registers 0 to 11 and fetch
    ''' the DC590 identity string.
    ''' </summary>
    Public Regs6946 As New SOLTEDOR

    ''' <summary>
    ''' Filled in initVars. List position equals register address, so the list holds the twelve
    ''' register text boxes 0 to 11.
    ''' </summary>
    Public regBoxes As New List(Of TextBox)
    ''' <summary>
    ''' Filled in initVars with 96 boxes, eight per register for registers 0 to 11, at index
    ''' register times 8 plus bit.
    ''' </summary>
    Public bitBoxes As New List(Of TextBox)
    Public partMenuBoxes As New List(Of ToolStripMenuItem)
    Public DC590MenuBoxes As New List(Of ToolStripMenuItem)

    ''' <summary>
    ''' Declared with upper bound 4, so there are five slots. initVars fills only 0 to 3, and index
    ''' 4 stays Nothing.
    ''' </summary>
    Public LKWINList(4) As String
    ''' <summary>
    ''' Same layout as LKWINList: five slots, with only 0 to 3 filled by initVars.
    ''' </summary>
    Public LKCTList(4) As String
    ''' <summary>
    ''' Thirteen slots, 0 to 12. initSettings parses the entry chosen by settings.CP into ICPmA.
    ''' </summary>
    Public CPList(12) As String
    ''' <summary>
    ''' Thirteen slots. initSettings parses the entry chosen by settings.B into Bcount.
    ''' </summary>
    Public BDList(12) As String
    ''' <summary>
    ''' Two entries, filled in initVars with values in kHz.
    ''' </summary>
    Public FILTList(1) As Double
    ''' <summary>
    ''' Three entries, filled in initVars with values in MHz.
    ''' </summary>
    Public FpfdList(2) As Double
    ''' <summary>
    ''' Five entries at indexes 0 to 4, and entry 0 holds 0.
    ''' </summary>
    Public FBTARGETMHZ() As Double = {0, 1, 1.33, 1.7, 1.8}
    ''' <summary>
    ''' Six slots. Indexes 0 to 4 name the parts in the same order as VCOparams and partMenuBoxes,
    ''' and index 5 holds "Invalid".
    ''' </summary>
    Public PARTID(5) As String

    Public plot As New plotting.plotFuncs

    ''' <summary>
    ''' Seven slots. initVars fills indexes 1 to 6 from resources, so index 0 stays 0.
    ''' </summary>
    Public LmOD(6) As Double

    Public settings As New settings.settingsClass

    ''' <summary>
    ''' Copies every default from the project's string resources into the settings object passed in.
    ''' Numbers go through Val, so a resource whose text does not start with a number gives 0. Flags
    ''' are True only when the resource text equals "True", and any other text gives False.
    ''' </summary>
    Public Sub initSettings(ByRef settings As settings.settingsClass)
        With settings
            ' Entries 0 to 4 take values from resources ending 45, 461, 462, 463 and 464. Entry 0
            ' sets no Freq0Lm, so it keeps whatever value the settings object already had.
            With .VCOparams(0)
                .FreqMinMHz = Val(My.Resources.Fmin45)
                .FreqMaxMHz = Val(My.Resources.Fmax45)
                .KvcoMin = Val(My.Resources.KvcoMin45)
                .KvcoMax = Val(My.Resources.KvcoMax45)
                .LmDBc = Val(My.Resources.Lm45)
                .LmFloorDBc = Val(My.Resources.LmFloor45)
                .LmOffsetKHz = Val(My.Resources.Foff45)
                .Freq1fKHz = Val(My.Resources.Fvco1f45)
            End With

            With .VCOparams(1)
                ' Unlike entry 0, entries 1 to 4 also set Freq0Lm.
                .Freq0Lm = Val(My.Resources.F0Lm461)
                .FreqMinMHz = Val(My.Resources.Fmin461)
                .FreqMaxMHz = Val(My.Resources.Fmax461)
                .KvcoMin = Val(My.Resources.KvcoMin461)
                .KvcoMax = Val(My.Resources.KvcoMax461)
                .LmDBc = Val(My.Resources.Lm461)
                .LmFloorDBc = Val(My.Resources.LmFloor461)
                .LmOffsetKHz = Val(My.Resources.Foff461)
                .Freq1fKHz = Val(My.Resources.Fvco1f461)
            End With

            With .VCOparams(2)
                .Freq0Lm = Val(My.Resources.F0Lm462)
                .FreqMinMHz = Val(My.Resources.Fmin462)
                .FreqMaxMHz = Val(My.Resources.Fmax462)
                .KvcoMin = Val(My.Resources.KvcoMin462)
                .KvcoMax = Val(My.Resources.KvcoMax462)
                .LmDBc = Val(My.Resources.Lm462)
                .LmFloorDBc = Val(My.Resources.LmFloor462)
                .LmOffsetKHz = Val(My.Resources.Foff462)
                .Freq1fKHz = Val(My.Resources.Fvco1f462)
            End With

            With .VCOparams(3)
                .Freq0Lm = Val(My.Resources.F0Lm463)
                .FreqMinMHz = Val(My.Resources.Fmin463)
                .FreqMaxMHz = Val(My.Resources.Fmax463)
                .KvcoMin = Val(My.Resources.KvcoMin463)
                .KvcoMax = Val(My.Resources.KvcoMax463)
                .LmDBc = Val(My.Resources.Lm463)
                .LmFloorDBc = Val(My.Resources.LmFloor463)
                .LmOffsetKHz = Val(My.Resources.Foff463)
                .Freq1fKHz = Val(My.Resources.Fvco1f463)
            End With

            With .VCOparams(4)
                .Freq0Lm = Val(My.Resources.F0Lm464)
                .FreqMinMHz = Val(My.Resources.Fmin464)
                .FreqMaxMHz = Val(My.Resources.Fmax464)
                .KvcoMin = Val(My.Resources.KvcoMin464)
                .KvcoMax = Val(My.Resources.KvcoMax464)
                .LmDBc = Val(My.Resources.Lm464)
                .LmFloorDBc = Val(My.Resources.LmFloor464)
                .LmOffsetKHz = Val(My.Resources.Foff464)
                .Freq1fKHz = Val(My.Resources.Fvco1f464)
            End With

            ' The reference entry sets only the noise fields, with no frequency range or Kvco
            ' values.
            .REFparams.LmDBc = Val(My.Resources.RefLM)
            .REFparams.LmFloorDBc = Val(My.Resources.RefLMFloor)
            .REFparams.LmOffsetKHz = Val(My.Resources.RefFOff)
            .REFparams.Freq1fKHz = Val(My.Resources.Ref1F)

            .FrefSysMHz = Val(My.Resources.FrefSys)
            ' Int rounds down, so a resource of "3.9" gives 3.
            .R = Int(Val(My.Resources.R))
            .N = Int(Val(My.Resources.N))
            .O = Int(Val(My.Resources.O))
            .B = Int(Val(My.Resources.B))
            ' BDList and CPList must already be filled when this runs, which is why initVars fills
            ' them before calling initSettings. B and CP must be 0 to 11 to hit a filled entry.
            ' Index 12 exists but holds no text, and anything higher throws.
            .Bcount = Int(Val(BDList(.B)))
            ' CP picks an entry in CPList, which is read as milliamps. For example, CP of 4 gives
            ' ICPmA 1.0.
            .CP = Int(Val(My.Resources.CP))
            .ICPmA = Val(CPList(.CP))
            .FILT = Int(Val(My.Resources.FILT))
            .LKWIN = Int(Val(My.Resources.LKWIN))
            ' Each flag is the result of comparing the resource text with "True".
            .R_Lock = My.Resources.R_Lock = "True"
            .N_Lock = My.Resources.N_Lock = "True"
            .O_Lock = My.Resources.O_Lock = "True"
            .B_Lock = My.Resources.B_Lock = "True"
            .FILT_Lock = My.Resources.FILT_Lock = "True"
            .LKWIN_Lock = My.Resources.LKWIN_Lock = "True"
            .AutoCAL = My.Resources.AutoCAL = "True"
            .RecBW = My.Resources.RecBW = "True"
            .EnAlerts = My.Resources.EnAlerts = "True"

            .CpNF = Val(My.Resources.CpNF)
            .CiNF = Val(My.Resources.CiNF)
            .RzOhms = Val(My.Resources.RzOhms)
            .LoopFact = Val(My.Resources.LoopFact)

            .FrefMHz = Val(My.Resources.Fref)
            .FstepMHz = Val(My.Resources.Fstep)
            .FrfMHz = Val(My.Resources.Frf)
            .BWgoalKHz = Val(My.Resources.BWgoal)

            ' Graph range, point count and axis defaults are all taken from resources, just like
            ' the loop values above.
            .GraphStart = Val(My.Resources.GraphStart)
            .GraphStop = Val(My.Resources.GraphStop)
            .GraphPoints = Val(My.Resources.GraphPoints)
            .GraphLogX = My.Resources.GraphLogX = "True"
            .GraphYAuto = My.Resources.GraphYAuto = "True"
            .GraphYMax = Val(My.Resources.GraphYMax)
            .GraphYMin = Val(My.Resources.GraphYMin)
            .GraphYDivisions = Val(My.Resources.GraphYDivisions)

        End With
    End Sub

    ''' <summary>
    ''' Builds the form and loads defaults. It then checks for the driver, reads the board, reports
    ''' the result in the status bar and a message box, and finally applies any settings file named
    ''' on the command line.
    ''' </summary>
    Public Sub New()
        ' Raised before InitializeComponent and initVars so handlers that check this flag ignore
        ' the control changes made while defaults are loaded. It is cleared before any hardware
        ' access.
        SuspendEvents = True

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ToolStripStatusText.Text = "Initializing..."

        initVars()

        SuspendEvents = False

        ' badDLL is True when detectDLL returns False, and then no register read is tried.
        badDLL = Not Regs6946.detectDLL

        Dim partPrefix As String
        Dim DC590str As String

        If badDLL Then
            ' The menu click runs before status is set to -4, so the -4 set here is what the
            ' checks below see.
            DisableToolStripMenuItem.PerformClick()
            status = -4
        Else
            ToolStripStatusText.Text = "Reading registers..."
            ' Status 0 is the only value that goes on to the identity check below.
            status = Regs6946.readRegs(0, 11, False, False) 'read registers from 0 to 11
        End If

        With Regs6946
            If status = 0 Then
                ' Reads the DC590 identity string at addr590. The part check below uses only its
                ' leading characters.
                DC590str = .EE590(.addr590)
                ' Left takes at most as many characters as "OBDEREN6945" has, which is 11, and it
                ' returns a shorter string whole.
                partPrefix = Microsoft.VisualBasic.Left(DC590str, Len("OBDEREN6945"))
                ' A board string that matches neither name turns a good read into status -3.
                If Not (partPrefix = "OBDEREN6945" Or partPrefix = "SOLTEDOR") Then
                    status = -3
                End If
            End If
        End With

        ' Only codes -1 to -4 get a message. Any other negative status shows no box and leaves the
        ' earlier status text in place.
        If status < 0 Then
            ' The -1 and -2 codes both come from readRegs and get the same message.
            If status = -1 Or status = -2 Then
                ToolStripStatusText.Text = "Initialized.  DC590 not found."
                MsgBox("A DC590 was not found.")
            ElseIf status = -3 Then
                ToolStripStatusText.Text = "Initialized.  DC590 found.  OBDEREN694x NOT found."
                MsgBox(" A DC590 was found, but" & vbCrLf & "an OBDEREN694x was NOT found.")
            ElseIf status = -4 Then
                ToolStripStatusText.Text = "Initialized.  DC590 drivers not found."
                MsgBox("          DC590 drivers not found." & vbCrLf & vbCrLf & "Re-Install PLLWizard to Allow Communication.")
            End If
        Else
            ' Also reached for any positive status that readRegs returns, since only negative
            ' values count as failure here.
            ToolStripStatusText.Text = "Initialized.  DC590 found.  OBDEREN694x found."
            MsgBox("A DC590 and OBDEREN694x were found!")
        End If

        ' Runs whatever the status is. MsgBox is modal, so this runs only after the user closes
        ' the box.
        updateDC590Box()

        ' Runs last, so a settings file named on the command line overrides the defaults and the
        ' detection results.
        readLineArgs()

    End Sub

    ''' <summary>
    ''' Loads a settings file when the program is started with one. Only the first command-line
    ''' argument is used, and any others are ignored.
    ''' </summary>
    Public Sub readLineArgs()
        Dim numargs As Integer
        Dim inFN As String

        ' With no arguments nothing is loaded, and the defaults from initVars stay in place.
        numargs = My.Application.CommandLineArgs.Count
        If numargs > 0 Then
            inFN = My.Application.CommandLineArgs(0)
            ' The file name is passed straight in, with no dialog shown, so the handler gets
            ' Nothing for sender and event args.
            OpenFileDialog1_FileOk(Nothing, Nothing, inFN)
        End If


    End Sub


    ''' <summary>
    ''' Sets the startup flags and fills the lookup tables. It then loads defaults through
    ''' initSettings, builds the indexed control and menu lists, wires the bit box clicks, and sets
    ''' up printing and file dialogs. The tables must be filled before initSettings reads them.
    ''' </summary>
    Private Sub initVars()
        ' These flags live elsewhere in the partial class and are set here before any control
        ' changes happen.
        is46 = True
        isPic46 = True
        hexView = True
        hiddenHexView = True
        isBode = False
        NBoxPress = False
        RBoxPress = False


        'update LK settings lists
        LKWINList(0) = "3ns"
        LKWINList(1) = "10ns"
        LKWINList(2) = "30ns"
        LKWINList(3) = "90ns"

        LKCTList(0) = "32"
        LKCTList(1) = "128"
        LKCTList(2) = "512"
        LKCTList(3) = "2048"

        ' Each value is about 1.4 times the one before and doubles every two steps, for example
        ' 0.25, 0.5, 1.0.
        CPList(0) = "0.25"
        CPList(1) = "0.35"
        CPList(2) = "0.5"
        CPList(3) = "0.7"
        CPList(4) = "1.0"
        CPList(5) = "1.4"
        CPList(6) = "2.0"
        CPList(7) = "2.8"
        CPList(8) = "4.0"
        CPList(9) = "5.6"
        CPList(10) = "8.0"
        CPList(11) = "11.2"

        ' Divider values alternate between times 1.5 and times 4/3, so they double every two
        ' steps, for example 8, 16, 32.
        BDList(0) = "8"
        BDList(1) = "12"
        BDList(2) = "16"
        BDList(3) = "24"
        BDList(4) = "32"
        BDList(5) = "48"
        BDList(6) = "64"
        BDList(7) = "96"
        BDList(8) = "128"
        BDList(9) = "192"
        BDList(10) = "256"
        BDList(11) = "384"

        FILTList(0) = 50 'KHz
        FILTList(1) = 20 'KHz

        FpfdList(0) = 5 'MHz
        FpfdList(1) = 1.7 'MHz
        FpfdList(2) = 0.55 'MHz

        FBTarget = 0.3


        'default part suffix
        PARTID(0) = "OBDEREN6945"
        PARTID(1) = "SOLTEDOR-1"
        PARTID(2) = "SOLTEDOR-2"
        PARTID(3) = "SOLTEDOR-3"
        PARTID(4) = "SOLTEDOR-4"
        ' Index 5 sits outside the five parts listed above it.
        PARTID(5) = "Invalid"

        ' Normalized noise values are parsed with Val, so text that is not numeric gives 0.
        LmNorm = Val(My.Resources.LmNorm)
        LmNorm1f = Val(My.Resources.LmNorm1f)

        ' Six floor values go into indexes 1 to 6, matching the resource suffixes OD1 to OD6.
        LmOD(1) = Val(My.Resources.LmFloorOD1)
        LmOD(2) = Val(My.Resources.LmFloorOD2)
        LmOD(3) = Val(My.Resources.LmFloorOD3)
        LmOD(4) = Val(My.Resources.LmFloorOD4)
        LmOD(5) = Val(My.Resources.LmFloorOD5)
        LmOD(6) = Val(My.Resources.LmFloorOD6)

        ' Passes the form's own settings field, so the defaults land in the object the rest of the
        ' form uses.
        initSettings(settings)
        With regBoxes
            ' List position equals register address 0 to 11, which is the same range readRegs
            ' reads in New.
            .Add(TBR0) '0
            .Add(TBR1) '1
            .Add(TBR2) '2
            .Add(TBR3) '3
            .Add(TBR4) '4
            .Add(TBR5) '5
            .Add(TBR6) '6
            .Add(TBR7) '7
            .Add(TBR8) '8
            .Add(TBR9) '9
            .Add(TBRA) '10
            .Add(TBRB) '11
        End With

        With bitBoxes
            ' Index is register times 8 plus bit, with each name ending in the hex register and
            ' then the bit. For example, BB0A3 is register 10, bit 3, at index 83. Keep this order
            ' exact, since position is the only link to the bit.
            .Add(BB000) '0
            .Add(BB001)
            .Add(BB002)
            .Add(BB003)
            .Add(BB004)
            .Add(BB005)
            .Add(BB006)
            .Add(BB007)
            .Add(BB010) '8
            .Add(BB011)
            .Add(BB012)
            .Add(BB013)
            .Add(BB014)
            .Add(BB015)
            .Add(BB016)
            .Add(BB017)
            .Add(BB020) '16
            .Add(BB021)
            .Add(BB022)
            .Add(BB023)
            .Add(BB024)
            .Add(BB025)
            .Add(BB026)
            .Add(BB027)
            .Add(BB030) '24
            .Add(BB031)
            .Add(BB032)
            .Add(BB033)
            .Add(BB034)
            .Add(BB035)
            .Add(BB036)
            .Add(BB037)
            .Add(BB040) '32
            .Add(BB041)
            .Add(BB042)
            .Add(BB043)
            .Add(BB044)
            .Add(BB045)
            .Add(BB046)
            .Add(BB047)
            .Add(BB050) '40
            .Add(BB051)
            .Add(BB052)
            .Add(BB053)
            .Add(BB054)
            .Add(BB055)
            .Add(BB056)
            .Add(BB057)
            .Add(BB060) '48
            .Add(BB061)
            .Add(BB062)
            .Add(BB063)
            .Add(BB064)
            .Add(BB065)
            .Add(BB066)
            .Add(BB067)
            .Add(BB070) '56
            .Add(BB071)
            .Add(BB072)
            .Add(BB073)
            .Add(BB074)
            .Add(BB075)
            .Add(BB076)
            .Add(BB077)
            .Add(BB080) '64
            .Add(BB081)
            .Add(BB082)
            .Add(BB083)
            .Add(BB084)
            .Add(BB085)
            .Add(BB086)
            .Add(BB087)
            .Add(BB090) '72
            .Add(BB091)
            .Add(BB092)
            .Add(BB093)
            .Add(BB094)
            .Add(BB095)
            .Add(BB096)
            .Add(BB097)
            .Add(BB0A0) '80
            .Add(BB0A1)
            .Add(BB0A2)
            .Add(BB0A3)
            .Add(BB0A4)
            .Add(BB0A5)
            .Add(BB0A6)
            .Add(BB0A7)
            .Add(BB0B0) '88
            .Add(BB0B1)
            .Add(BB0B2)
            .Add(BB0B3)
            .Add(BB0B4)
            .Add(BB0B5)
            .Add(BB0B6)
            .Add(BB0B7)
        End With
        ' Index 8 is register 1 bit 0 and index 87 is register 10 bit 7. So only registers 1 to 10
        ' get click handling, and the boxes for registers 0 and 11 get none.
        For ind As Integer = 8 To 87 : AddHandler bitBoxes(ind).Click, AddressOf bitBox_Click : Next

        ' The page is taken out of the tab strip at startup, so it is not shown unless added back.
        MainTabControl.TabPages.Remove(HiddenTabPage)

        With partMenuBoxes
            ' Order follows the 45, 461 to 464 sequence used by VCOparams and PARTID 0 to 4.
            .Add(ToolStripPart45)
            .Add(ToolStripPart461)
            .Add(ToolStripPart462)
            .Add(ToolStripPart463)
            .Add(ToolStripPart464)
        End With

        ' Four DC590 menu items are kept in a list so they can be reached by index.
        With DC590MenuBoxes
            .Add(DC590MenuItem0)
            .Add(DC590MenuItem1)
            .Add(DC590MenuItem2)
            .Add(DC590MenuItem3)
        End With

        ' Runs after initSettings has set AutoCAL, RecBW and EnAlerts.
        updateAutoCalMenu()
        updateRecBWMenu()
        updateEnAlertsMenu()

        'init printing
        PrintDocument1.DefaultPageSettings.Margins.Left = 25
        ' Margins are in hundredths of an inch, so 25 is a quarter inch on each side.
        PrintDocument1.DefaultPageSettings.Margins.Right = 25
        PrintDocument1.DefaultPageSettings.Margins.Top = 25
        PrintDocument1.DefaultPageSettings.Margins.Bottom = 25

        ' PrintForm1 gets the same printer settings and margins, so both print paths start from
        ' the 25 margins set above.
        PrintForm1.PrinterSettings = PrintDocument1.PrinterSettings
        PrintForm1.PrinterSettings.DefaultPageSettings.Margins = PrintDocument1.DefaultPageSettings.Margins

        ' Both dialogs open in the Set Files folder under the program's startup folder.
        SaveFileDialog1.InitialDirectory = Application.StartupPath & "\Set Files"
        OpenFileDialog1.InitialDirectory = Application.StartupPath & "\Set Files"

    End Sub


End Class
