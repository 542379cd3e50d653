''' <summary>
''' Holds the program's saved state: a serializable settings object with per-part oscillator data,
''' graph options, register copies and lock flags, plus load and save routines. Derived values chain
''' from the stored fields: PFD from FrefMHz and R, VCO from N and PFD, then RF, step and
''' calibration frequencies divided down from those. Loop bandwidth and VCO noise are built on the
''' same chain through the Kvco property. saveSettingsToFile copies the twelve registers out of the
''' register object into Regs before serializing with BinaryFormatter. loadSettingsFromFile reverses
''' this, replacing the caller's settings object and pushing Regs back into the register object.
''' </summary>
Public Module settings
    <Serializable()> Public Class settingsClass
        ''Variables
        Public VCOparams(My.Resources.MAXPART) As oscSettings
        Public REFparams As oscSettings
        Public FrefMHz As Double 'reference frequency
        Public FrefSysMHz As Double
        Public FstepMHz As Double
        Public FrfMHz As Double
        'PFD configuration and loop bandwidth
        Public BWgoalKHz As Double

        'Graph settings
        Public GraphStart As Double
        Public GraphStop As Double
        Public GraphPoints As Integer
        Public GraphLogX As Boolean
        Public GraphYAuto As Boolean
        Public GraphYMax As Double
        Public GraphYMin As Double
        Public GraphYDivisions As Short

        'programming registers
        Public N As Integer 'main feedback divider
        Public R As Integer 'reference divider
        Public O As Byte 'output divider
        Public B As Byte
        Public Bcount As Short
        Public FILT As Byte
        Public LKWIN As Byte
        Public CP As Byte 'charge pump current setting
        Public ICPmA As Double 'charge pump current (mA)
        Public CiNF As Double
        Public CpNF As Double
        Public RzOhms As Double 'loop filter resistor
        Public LoopFact As Double

        'Register Locking
        Public R_Lock As Boolean
        Public N_Lock As Boolean
        Public O_Lock As Boolean
        Public B_Lock As Boolean
        Public FILT_Lock As Boolean
        Public LKWIN_Lock As Boolean

        'Misc Settings
        Public AutoCAL As Boolean
        Public RecBW As Boolean
        Public EnAlerts As Boolean

        'Array for register storage
        Public Regs(11) As Short

        ''Functions

        Public ReadOnly Property CalcFpfdMHz() As Double
            Get
                ' A zero R returns 0 instead of dividing by zero, so every frequency derived from
                ' the PFD also comes out 0. For example, FrefMHz 10 and R 2 give 5 MHz. N 100 then
                ' gives a 500 MHz VCO, and O 4 gives 125 MHz RF and a 1.25 MHz step.
                If R > 0 Then
                    Return FrefMHz / R
                Else
                    Return 0
                End If
            End Get
        End Property

        Public ReadOnly Property CalcFvcoMHz() As Double
            Get
                Return N * CalcFpfdMHz()
            End Get
        End Property

        Public ReadOnly Property CalcFrfMHz() As Double
            Get
                If O > 0 Then
                    Return CalcFvcoMHz() / O
                Else
                    Return 0
                End If
            End Get
        End Property

        Public ReadOnly Property CalcFstepMHz() As Double
            Get
                If O > 0 Then
                    Return CalcFpfdMHz() / O
                Else
                    Return 0
                End If
            End Get
        End Property

        Public ReadOnly Property CalcFcalMHz() As Double
            Get
                If Bcount > 0 Then
                    Return CalcFpfdMHz() / Bcount
                Else
                    Return 0
                End If
            End Get
        End Property

        ''' <summary>
        ''' Kvco is the geometric mean of KvcoMin and KvcoMax. For any nonzero part it is further
        ''' scaled by Fvco/100. Example: min 4 and max 9 give 6. For part 1 at 500 MHz, 6 * 500 /
        ''' 100 gives 30. A product of zero or below returns 0.
        ''' </summary>
        Default Public ReadOnly Property CalcKvcoMHzV(ByVal part As Short) As Double
            Get
                CalcKvcoMHzV = VCOparams(part).KvcoMin * VCOparams(part).KvcoMax
                If CalcKvcoMHzV > 0 Then
                    CalcKvcoMHzV = Math.Sqrt(CalcKvcoMHzV)
                    If part Then
                        CalcKvcoMHzV = CalcKvcoMHzV * CalcFvcoMHz() / 100.0
                    End If
                Else
                    CalcKvcoMHzV = 0
                End If
            End Get
        End Property

        Public ReadOnly Property CalcBWkHz(ByVal part As Short) As Double
            Get
                If N > 0 Then
                    ' Example: ICPmA 1, RzOhms 1000, Kvco 30 and N 100 give 30000 / 628.3, about
                    ' 47.7.
                    Return ICPmA * RzOhms * CalcKvcoMHzV(part) / (N * 2 * Math.PI)
                Else
                    Return 0
                End If
            End Get
        End Property

        Public Function CalcVCOLm(ByVal part As Short) As Double
            Dim VCO0Freq As Double
            Select Case part
                Case 0
                    Try
                        ' Part 0 takes its noise reference frequency as the geometric mean of its
                        ' frequency range.
                        VCO0Freq = Math.Sqrt(VCOparams(part).FreqMinMHz * VCOparams(part).FreqMaxMHz)
                        ' A negative product makes Sqrt return NaN, and NaN > 0 is False, so NaN
                        ' throws here as well as zero. The fallback uses the current Fvco, which
                        ' makes the log term zero, so the result is just LmDBc.
                        If Not VCO0Freq > 0 Then Throw New ArithmeticException()
                    Catch ex As Exception
                        VCO0Freq = CalcFvcoMHz()
                    End Try
                Case Else
                    ' Parts other than 0 use their stored Freq0Lm as the reference. A zero there
                    ' divides by zero inside Log10.
                    VCO0Freq = VCOparams(part).Freq0Lm
            End Select
            ' Phase noise is shifted by 20*log10 of the frequency ratio, so doubling Fvco over the
            ' reference adds about 6.02 dB.
            Return VCOparams(part).LmDBc + 20 * Math.Log10(CalcFvcoMHz() / VCO0Freq)
        End Function

    End Class

    ''' <summary>
    ''' This must stay serializable because settingsClass embeds it and is written with
    ''' BinaryFormatter.
    ''' </summary>
    <Serializable()> Public Structure oscSettings
        Public Freq0Lm As Double
        Public LmDBc As Double
        Public LmOffsetKHz As Double
        Public Freq1fKHz As Double
        Public LmFloorDBc As Double
        Public FreqMinMHz As Double
        Public FreqMaxMHz As Double
        Public KvcoMin As Double
        Public KvcoMax As Double
    End Structure

    Public Sub saveSettingsToFile(ByRef form As SaveFileDialog, ByRef settings As settingsClass, ByRef regs6946 As SOLTEDOR)
        Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim fs As System.IO.FileStream = Nothing

        'update register array
        For i = 0 To 11
            ' AutoRead is cleared before each indexed read, as in the form's update routines.
            ' There, False means the value already held is used instead of reading the part.
            regs6946.AutoRead = False
            settings.Regs(i) = regs6946(i)
        Next

        ' Registers are copied into settings even when no file name is chosen, and an empty name
        ' skips only the write.
        If form.FileName <> "" Then
            Try
                ' Any failure opening or serializing shows the message. The Finally block then
                ' closes the stream whenever one was opened.
                fs = form.OpenFile
                If fs IsNot Nothing Then
                    bf.Serialize(fs, settings)
                End If
            Catch ex As Exception
                MsgBox("Unable to open file for writing...")
            Finally
                If fs IsNot Nothing Then
                    fs.Close()
                End If
            End Try
        End If
    End Sub

    Public Sub loadSettingsFromFile(ByRef form As OpenFileDialog, ByRef settings As settingsClass, ByRef regs6946 As SOLTEDOR)
        Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim fs As System.IO.Stream = Nothing

        If form.FileName <> "" Then
            Try
                fs = form.OpenFile
                If fs IsNot Nothing Then
                    ' Because settings is ByRef, a successful read replaces the caller's object.
                    ' If Deserialize throws, the old settings and registers are left as they were.
                    settings = CType(bf.Deserialize(fs), settingsClass)
                    'update register array without writing the part
                    For i = 0 To 11
                        regs6946.AutoWrite = False
                        regs6946(i) = settings.Regs(i)
                    Next
                End If
            Catch ex As Exception
                MsgBox("Unable to open file for reading...")
            Finally
                If fs IsNot Nothing Then
                    fs.Close()
                End If
            End Try
        End If
    End Sub


End Module
