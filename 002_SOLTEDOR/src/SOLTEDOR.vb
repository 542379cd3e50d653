''' <summary>
''' Keeps a cached copy of a part's registers in pRegs and moves them to and from the hardware
''' through a 590 board reached with the ftd2xx USB serial driver. find590 probes each listed USB
''' device and records the ones that answer as a 590, and addr590 picks one by index while
''' remembering its serial number so a later rescan can find the same board again. readRegs and
''' writeRegs build ASCII command strings, open the chosen board with open590, send the string and
''' close the handle again, so no handle is held between calls. The named properties each decode or
''' replace a bit field of one cached register through getBits and putBits, and with AutoRead or
''' AutoWrite on they first fetch, or afterwards send, just the register they touch. pCalibrated is
''' cleared when registers 3 to 6 change and set when the CAL bit of register 7 is written.
''' </summary>
Public Class SOLTEDOR

#Region "register variables"
    ''' <summary>
    ''' VB array bounds are inclusive, so indices 0 to 38 exist; the range checks in readRegs and
    ''' writeRegs accept only 0 to ROLLREG (11) and HIDDENREG to LASTREG (32 to 37).
    ''' </summary>
    Private pRegs(&H26) As Byte   'allocate 0 to 26h for registers
    ''' <summary>
    ''' When set, the regs indexer and every field setter except PART call writeRegs for the
    ''' register they just changed, after updating the cache; a rejected out-of-range value sends
    ''' nothing.
    ''' </summary>
    Private pAutoWrite As Boolean = False 'automatically writes to part when register values changed
    ''' <summary>
    ''' When set, each getter first calls readRegs for its register; a failed read leaves the old
    ''' cached byte in place and only the error code lands in pStat.
    ''' </summary>
    Private pAutoRead As Boolean = False  'automatically reads from part when register values are accessed

#End Region

#Region "pseudo-register variables"
    ''' <summary>
    ''' Return code of the latest automatic readRegs or writeRegs call made by a property; the PART
    ''' getter also uses it as a temporary.
    ''' </summary>
    Private pStat As Integer    'holds STAT value
    ''' <summary>
    ''' Scratch value for the inverted top bit of the IT field.
    ''' </summary>
    Private pMsb As Byte        'temporary MSB holder
    Private pLsb As Byte        'temporary LSB holder
    ''' <summary>
    ''' When False, open590, readRegs, writeRegs and pollLok return at once without touching the
    ''' hardware, and the PART setter starts accepting values; open590 can set it False itself when
    ''' the user answers Yes to its prompt.
    ''' </summary>
    Private pEnComm As Boolean = True 'enable/disable communication with DC590
    ''' <summary>
    ''' Set and cleared only by this class's own writes and cache changes; it is never read back
    ''' from the part.
    ''' </summary>
    Private pCalibrated As Boolean = False 'flag showing the part has been calibrate
#End Region

#Region "temp variables"
    ''' <summary>
    ''' Previous value saved by setters that compare old with new to decide whether to clear
    ''' pCalibrated; the initial -1 cannot equal any byte or range-checked field value.
    ''' </summary>
    Private pOldVal As Long = -1 'holds old value of register
#End Region

#Region "DC590 variables"
    ''' <summary>
    ''' Entries 0 to p590Devices-1 of p590Info are current; later entries keep data from earlier
    ''' scans or the empty structures made in New.
    ''' </summary>
    Private p590Devices As Short = 0       'number of DC590s found
    ''' <summary>
    ''' Index into p590Info used by open590; find590 and addr590 keep it in step with p590SN, and
    ''' set590pointer sets it to -1 when the saved serial is not among the boards found.
    ''' </summary>
    Private p590Pointer As Short = 0       'index of the DC590 in use
    Private p590SN As String = ""          'serial number of the DC590 in use
    ''' <summary>
    ''' Shared receive buffer that readRegs and pollLok fill and then parse into pRegs.
    ''' </summary>
    Private recString As String            'last string received from the DC590
    ''' <summary>
    ''' find590 probes at most this many driver-list indices; devices beyond it are ignored.
    ''' </summary>
    Private Const MAXFTDIDEVICES As Integer = 8
    Private p590Info(MAXFTDIDEVICES - 1) As info590
#End Region

#Region "constants"
    ''' <summary>
    ''' Flag and status values passed to and returned by the ftd2xx calls; FT_OK (0) is the only
    ''' success status the code tests for.
    ''' </summary>
    Private Const FT_OPEN_BY_SERIAL_NUMBER As Integer = 1
    Private Const FT_OPEN_BY_DESCRIPTION As Integer = 2
    Private Const FT_OPEN_BY_LOCATION As Integer = 4
    Private Const FT_LIST_NUMBER_ONLY As Integer = &H80000000
    Private Const FT_LIST_BY_INDEX As Integer = &H40000000
    Private Const FT_LIST_ALL As Integer = &H20000000
    Private Const FT_OK As Integer = 0
    Private Const FT_INVALID_HANDLE As Integer = 1
    Private Const FT_DEVICE_NOT_FOUND As Integer = 2
    Private Const FT_DEVICE_NOT_OPENED As Integer = 3
    Private Const FT_IO_ERROR As Integer = 4
    Private Const FT_INSUFFICIENT_RESOURCES As Integer = 5
    Private Const FT_INVALID_PARAMETER As Integer = 6
    Private Const FT_INVALID_BAUD_RATE As Integer = 7
    Private Const FT_DEVICE_NOT_OPENED_FOR_ERASE As Integer = 8
    Private Const FT_DEVICE_NOT_OPENED_FOR_WRITE As Integer = 9
    Private Const FT_FAILED_TO_WRITE_DEVICE As Integer = 10
    Private Const FT_EEPROM_READ_FAILED As Integer = 11
    Private Const FT_EEPROM_WRITE_FAILED As Integer = 12
    Private Const FT_EEPROM_ERASE_FAILED As Integer = 13
    Private Const FT_EEPROM_NOT_PRESENT As Integer = 14
    Private Const FT_EEPROM_NOT_PROGRAMMED As Integer = 15
    Private Const FT_INVALID_ARGS As Integer = 16
    Private Const FT_OTHER_ERROR As Integer = 17
    Private Const FT_In_Buffer_Size As Integer = &H100000
    Private Const FT_In_Buffer_Index As Integer = &HFFFFF
    Private Const FT_Out_Buffer_Size As Integer = &H10000
    Private Const FT_Out_Buffer_Index As Integer = &HFFFF
    Private Const FT_BAUD_300 As Integer = 300
    Private Const FT_BAUD_600 As Integer = 600
    Private Const FT_BAUD_1200 As Integer = 1200
    Private Const FT_BAUD_2400 As Integer = 2400
    Private Const FT_BAUD_4800 As Integer = 4800
    Private Const FT_BAUD_9600 As Integer = 9600
    Private Const FT_BAUD_14400 As Integer = 14400
    Private Const FT_BAUD_19200 As Integer = 19200
    Private Const FT_BAUD_38400 As Integer = 38400
    Private Const FT_BAUD_57600 As Integer = 57600
    Private Const FT_BAUD_115200 As Integer = 115200
    Private Const FT_BAUD_230400 As Integer = 230400
    Private Const FT_BAUD_460800 As Integer = 460800
    Private Const FT_BAUD_921600 As Integer = 921600
    Private Const FT_DATA_BITS_7 As Integer = 7
    Private Const FT_DATA_BITS_8 As Integer = 8
    Private Const FT_STOP_BITS_1 As Integer = 0
    Private Const FT_STOP_BITS_2 As Integer = 2
    Private Const FT_PARITY_NONE As Integer = 0
    Private Const FT_PARITY_ODD As Integer = 1
    Private Const FT_PARITY_EVEN As Integer = 2
    Private Const FT_PARITY_MARK As Integer = 3
    Private Const FT_PARITY_SPACE As Integer = 4
    Private Const FT_FLOW_NONE As Integer = 0
    Private Const FT_FLOW_RTS_CTS As Integer = &H100
    Private Const FT_FLOW_DTR_DSR As Integer = &H200
    Private Const FT_FLOW_XON_XOFF As Integer = &H400
    Private Const FT_MODEM_STATUS_CTS As Integer = &H10
    Private Const FT_MODEM_STATUS_DSR As Integer = &H20
    Private Const FT_MODEM_STATUS_RI As Integer = &H40
    Private Const FT_MODEM_STATUS_DCD As Integer = &H80
    Private Const FT_PURGE_RX As Integer = 1
    Private Const FT_PURGE_TX As Integer = 2
    Private Const FT_RESET_BITMODE As Integer = 0
    Private Const FT_ASYNCHRONOUS_BIT_BANG As Integer = 1
    Private Const FT_MPSSE As Integer = 2
    Private Const FT_SYNCHRONOUS_BIT_BANG As Integer = 4
    Private Const FT_MCU_HOST As Integer = 8
    Private Const FT_OPTO_ISOLATE As Integer = 16
    Private Const FT_EVENT_RXCHAR As Integer = 1
    Private Const FT_EVENT_MODEM_STATUS As Integer = 2
    Private Const WAIT_ABANDONED As Integer = &H80
    Private Const WAIT_OBJECT_0 As Integer = 0
    Private Const WAIT_TIMEOUT As Integer = &H102
    Private Const INFINITE As Integer = &HFFFFFFFF
    ''' <summary>
    ''' Registers HIDDENREG to LASTREG (32 to 37) are always transferred one at a time, because the
    ''' range checks force singleShot for any start in this bank.
    ''' </summary>
    Private Const HIDDENREG As Byte = 32
    Private Const LASTREG As Byte = 37
    ''' <summary>
    ''' Top register of the low bank; a sequential range whose endReg is below startReg runs up to
    ''' ROLLREG and continues from register 0.
    ''' </summary>
    Private Const ROLLREG As Byte = 11
#End Region

#Region "methods"


    ''' <summary>
    ''' Declare bindings to the driver; ByVal String arguments go as ANSI buffers the driver can
    ''' write into, so callers size them with StrDup or Space before a call that returns text.
    ''' </summary>
    Private Declare Function FT_CreateDeviceInfoList Lib "ftd2xx.dll" (ByRef lpdwNumDevs As Integer) As Integer
    Public Declare Function FT_OpenByIndex Lib "ftd2xx.dll" Alias "FT_Open" (ByVal intDeviceNumber As Integer, ByRef lngHandle As Integer) As Integer
    Public Declare Function FT_OpenBySerialNumber Lib "ftd2xx.dll" Alias "FT_OpenEx" (ByVal SerialNumber As String, ByVal lngFlags As Integer, ByRef lngHandle As Integer) As Integer
    Public Declare Function FT_OpenByDescription Lib "ftd2xx.dll" Alias "FT_OpenEx" (ByVal Description As String, ByVal lngFlags As Integer, ByRef lngHandle As Integer) As Integer
    Private Declare Function FT_OpenEx Lib "ftd2xx.dll" (ByVal pvArg1 As String, ByVal dwFlags As Integer, ByRef ftHandle As Integer) As Integer
    Private Declare Function FT_Close Lib "ftd2xx.dll" (ByVal ftHandle As Integer) As Integer
    ''' <summary>
    ''' The same native FT_ListDevices entry is bound twice with different argument types: once to
    ''' get a device count, once to get a string for one list index.
    ''' </summary>
    Private Declare Function FT_ListDevicesNum Lib "ftd2xx.dll" Alias "FT_ListDevices" (ByRef pvArg1 As Integer, ByVal pvArg2 As VariantType, ByVal dwFlags As Integer) As Integer
    Private Declare Function FT_ListDevicesDescription Lib "ftd2xx.dll" Alias "FT_ListDevices" (ByVal pvArg1 As Integer, ByVal pvArg2 As String, ByVal dwFlags As Integer) As Integer
    Private Declare Function FT_Rescan Lib "ftd2xx.dll" () As Integer
    Private Declare Function FT_Reload Lib "ftd2xx.dll" (ByVal wVID As Integer, ByVal wPID As Integer) As Integer
    Private Declare Function FT_Write Lib "ftd2xx.dll" (ByVal ftHandle As Integer, ByVal lpBuffer As String, ByVal dwBytesToWrite As Integer, ByRef lpdwBytesWritten As Integer) As Integer
    Private Declare Function FT_Read Lib "ftd2xx.dll" (ByVal ftHandle As Integer, ByVal lpBuffer As String, ByVal dwBytesToRead As Integer, ByRef lpdwBytesReturned As Integer) As Integer
    Private Declare Function FT_SetBaudRate Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByVal lngBaudRate As Integer) As Integer
    Private Declare Function FT_SetDivisor Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByVal intDivisor As Integer) As Integer
    Private Declare Function FT_SetDataCharacteristics Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByVal byWordLength As Byte, ByVal byStopBits As Byte, ByVal byParity As Byte) As Integer
    Private Declare Function FT_SetFlowControl Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByVal intFlowControl As Integer, ByVal byXonChar As Byte, ByVal byXoffChar As Byte) As Integer
    Private Declare Function FT_ResetDevice Lib "ftd2xx.dll" (ByVal lngHandle As Integer) As Integer
    Private Declare Function FT_SetDtr Lib "ftd2xx.dll" (ByVal lngHandle As Integer) As Integer
    Private Declare Function FT_ClrDtr Lib "ftd2xx.dll" (ByVal lngHandle As Integer) As Integer
    Private Declare Function FT_SetRts Lib "ftd2xx.dll" (ByVal lngHandle As Integer) As Integer
    Private Declare Function FT_ClrRts Lib "ftd2xx.dll" (ByVal lngHandle As Integer) As Integer
    Private Declare Function FT_GetModemStatus Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByRef lngModemStatus As Integer) As Integer
    Private Declare Function FT_SetChars Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByVal byEventChar As Byte, ByVal byEventCharEnabled As Byte, ByVal byErrorChar As Byte, ByVal byErrorCharEnabled As Byte) As Integer
    Private Declare Function FT_Purge Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByVal lngMask As Integer) As Integer
    Private Declare Function FT_SetTimeouts Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByVal lngReadTimeout As Integer, ByVal lngWriteTimeout As Integer) As Integer
    Private Declare Function FT_GetQueueStatus Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByRef lngRxBytes As Integer) As Integer
    Private Declare Function FT_GetLatencyTimer Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByRef ucTimer As Byte) As Integer
    Private Declare Function FT_SetLatencyTimer Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByVal ucTimer As Byte) As Integer
    Private Declare Function FT_GetBitMode Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByRef ucMode As Byte) As Integer
    Private Declare Function FT_SetBitMode Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByVal ucMask As Byte, ByVal ucEnable As Byte) As Integer
    Private Declare Function FT_SetUSBParameters Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByVal lngInTransferSize As Integer, ByVal lngOutTransferSize As Integer) As Integer
    Private Declare Function FT_SetBreakOn Lib "ftd2xx.dll" (ByVal lngHandle As Integer) As Integer
    Private Declare Function FT_SetBreakOff Lib "ftd2xx.dll" (ByVal lngHandle As Integer) As Integer
    Private Declare Function FT_GetStatus Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByRef lngamountInRxQueue As Integer, ByRef lngAmountInTxQueue As Integer, ByRef lngEventStatus As Integer) As Integer
    Private Declare Function FT_StopInTask Lib "ftd2xx.dll" (ByVal lngHandle As Integer) As Integer
    Private Declare Function FT_RestartInTask Lib "ftd2xx.dll" (ByVal lngHandle As Integer) As Integer
    Private Declare Function FT_SetEventNotification Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByVal lngEventMask As Integer, ByVal lngEvent As Integer) As Integer
    Private Declare Function FT_EraseEE Lib "ftd2xx.dll" (ByVal lngHandle As Integer) As Integer
    Private Declare Function FT_EE_ReadEx Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByRef lpData As FT_PROGRAM_DATA, ByVal pucManufacturer As String, ByVal pucManufacturerID As String, ByVal pucDescription As String, ByVal pucSerialNumber As String) As Integer
    Private Declare Function FT_EE_ProgramEx Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByRef lpData As FT_PROGRAM_DATA, ByVal pucManufacturer As String, ByVal pucManufacturerID As String, ByVal pucDescription As String, ByVal pucSerialNumber As String) As Integer
    Private Declare Function FT_EE_UASize Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByRef lpdwSize As Integer) As Integer
    Private Declare Function FT_EE_UARead Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByRef pucData As Byte, ByVal dwDataLen As Integer, ByRef lpdwBytesRead As Integer) As Integer
    Private Declare Function FT_EE_UAWrite Lib "ftd2xx.dll" (ByVal lngHandle As Integer, ByRef pucData As Byte, ByVal dwDataLen As Integer) As Integer

    ''' <summary>
    ''' Gives every p590Info slot a fresh info590 so the table has MAXFTDIDEVICES entries before the
    ''' first find590.
    ''' </summary>
    Public Sub New()
        Dim ii As Integer
        For ii = 0 To MAXFTDIDEVICES - 1
            p590Info(ii) = New info590
        Next ii
    End Sub

    ''' <summary>
    ''' Reports only whether the driver library can be called: if ftd2xx.dll or its entry point
    ''' cannot be loaded the call throws, which becomes False; the device count and return code are
    ''' ignored.
    ''' </summary>
    Public Function detectDLL() As Boolean
        Dim retVal As Integer
        Dim ftHandle As Integer

        detectDLL = True
        Try
            retVal = FT_ListDevicesNum(ftHandle, VariantType.Null, FT_LIST_NUMBER_ONLY)
        Catch ex As Exception
            detectDLL = False
        End Try
    End Function

    ''' <summary>
    ''' The 300 ms wait after the reset gives the device time before the caller's next command; the
    ''' driver status is returned unchanged.
    ''' </summary>
    Private Function reset590(ByVal ftHandle As Integer) As Integer
        reset590 = FT_ResetDevice(ftHandle)
        System.Threading.Thread.Sleep(300)
    End Function

    Private Function openSN(ByRef SN As String, ByRef ftHandle As Integer, Optional ByVal timeout As Integer = 50) As Integer
        ' Open a 590 at address and initialize COM port.  Timeout is read/write timeout (ms)
        Dim iStat As Integer        'hold driver return
        Dim iRet As Integer
        ' Opening by serial number reaches the same physical board even when its index in the
        ' driver list has changed.
        iStat = FT_OpenEx(SN, FT_OPEN_BY_SERIAL_NUMBER, ftHandle)
        If iStat = FT_OK Then
            ' Stale bytes are flushed before the port is configured so the first bytes read belong
            ' to the next command; the purge, timeout, baud rate and data-format results are
            ' discarded and only the flow-control status decides the return value.
            iRet = FT_Purge(ftHandle, FT_PURGE_RX Or FT_PURGE_TX)
            iRet = FT_SetTimeouts(ftHandle, timeout, timeout) 'timeout in ms
            iRet = FT_SetBaudRate(ftHandle, FT_BAUD_115200)
            iRet = FT_SetDataCharacteristics(ftHandle, FT_DATA_BITS_8, FT_STOP_BITS_1, FT_PARITY_NONE)
            iStat = FT_SetFlowControl(ftHandle, FT_FLOW_NONE, 0, 0)

        End If
        openSN = iStat
    End Function

    ''' <summary>
    ''' Returns in SN the serial of the first listed device whose description matches one of the two
    ''' accepted strings; unlike get590info it does not open the device or check its reply.
    ''' </summary>
    Private Function oldfind590(ByRef SN As String) As Boolean
        Dim iStat As Integer, lngDevices As Integer, ii As Integer
        Dim found590 As Boolean = False
        Dim strDescription As String = ""
        iStat = FT_ListDevicesNum(lngDevices, VariantType.Null, FT_LIST_NUMBER_ONLY)
        ' Comparison binds tighter than Not in VB, so Not applies to iStat = FT_OK; a failed
        ' listing or zero devices ends the search with False.
        If Not iStat = FT_OK Or lngDevices = 0 Then Return False
        For ii = 0 To lngDevices - 1
            ' The buffer is refilled with Chr(0) for each index because the driver writes the
            ' description into it in place.
            strDescription = StrDup(32, Chr(0))
            iStat = FT_ListDevicesDescription(ii, strDescription, FT_LIST_BY_INDEX Or FT_OPEN_BY_DESCRIPTION)
            If StrComp(strDescription, "USB <-> Serial", CompareMethod.Text) = 0 Or StrComp(strDescription, "USB SERIAL CONTROLLER", CompareMethod.Text) = 0 Then
                SN = StrDup(32, Chr(0))
                iStat = FT_ListDevicesDescription(ii, SN, FT_LIST_BY_INDEX Or FT_OPEN_BY_SERIAL_NUMBER)
                If iStat = FT_OK Then
                    found590 = True
                    Exit For
                End If
            End If
        Next ii
        Return found590
    End Function

    ''' <summary>
    ''' Sends sendString, if any, and collects the reply: the receive queue is checked up to 25
    ''' times, sleeping sleepTime ms before each check, until at least recBytes bytes wait, and then
    ''' whatever is queued is read. On return recString holds the bytes and recBytes their count;
    ''' the result is the driver status, or -1 when the write failed or was short. With sleepTime 1
    ''' the wait is at most about 25 ms plus one more sleep before the read.
    ''' </summary>
    Private Function read590(ByVal ftHandle As Integer, ByRef sendString As String, ByRef recString As String, ByRef recBytes As Integer, Optional ByVal sleepTime As Integer = 1) As Integer
        Dim iStat As Integer, iWriteBytes As Integer
        Dim numBytes As Integer, ii As Integer
        numBytes = sendString.Length
        If numBytes > 0 Then
            iStat = FT_Write(ftHandle, sendString, numBytes, iWriteBytes)
        Else
            ' With an empty sendString iStat is still 0, which equals FT_OK, so the check below
            ' passes and only a read is done.
            iWriteBytes = 0 'allow read with no write to get remaining data
        End If
        If iStat = FT_OK And iWriteBytes = numBytes Then   'write OK
            For ii = 1 To 25
                System.Threading.Thread.Sleep(sleepTime)
                iStat = FT_GetQueueStatus(ftHandle, iWriteBytes)
                If iStat <> FT_OK Then
                    iWriteBytes = 0
                    Exit For
                End If
                ' iWriteBytes is reused here for the queued byte count; if recBytes never arrives
                ' within 25 checks, the partial amount queued is still read.
                If iWriteBytes >= recBytes Then
                    numBytes = iWriteBytes
                    Exit For
                End If
            Next ii
            If iWriteBytes > 0 Then
                numBytes = iWriteBytes
                System.Threading.Thread.Sleep(sleepTime)  'give time to finish receiving
                ' The buffer must exist before FT_Read because the driver copies into it; it is
                ' one character larger than the request.
                recString = Space(numBytes + 1)
                iStat = FT_Read(ftHandle, recString, numBytes, iWriteBytes)
                recBytes = iWriteBytes
            Else
                ' An empty queue, or a queue-status error, gives an empty string and recBytes 0
                ' while the status is returned as it is.
                recString = ""
                recBytes = 0
            End If
            Return iStat
        End If
        Return -1
    End Function

    ''' <summary>
    ''' Probes the driver-list index in deviceInfo.deviceNum and fills SN, EE and found590. A device
    ''' counts as a 590 only when its description matches one of two accepted strings, it opens by
    ''' serial number, and its reply to "i" plus carriage return has at least six comma fields with
    ''' the sixth equal to the expected board name. EE then receives the first comma field of the
    ''' reply to "I", or "&lt;unknown&gt;".
    ''' </summary>
    Private Sub get590info(ByRef deviceInfo As info590)
        Dim iStat As Integer, retVal As Integer, strResponse As String
        Dim readBytes As Integer, tmpStr As String, line() As String
        ReDim line(16)
        deviceInfo.SN = ""
        deviceInfo.EE = ""
        deviceInfo.found590 = False
        strResponse = StrDup(32, Chr(0))
        ' The description is read by list index into a Chr(0)-filled 32-character buffer; StrComp
        ' with CompareMethod.Text ignores letter case.
        iStat = FT_ListDevicesDescription(deviceInfo.deviceNum, strResponse, FT_LIST_BY_INDEX Or FT_OPEN_BY_DESCRIPTION)
        If StrComp(strResponse, "USB <-> Serial", CompareMethod.Text) = 0 Or StrComp(strResponse, "USB SERIAL CONTROLLER", CompareMethod.Text) = 0 Then
            deviceInfo.SN = StrDup(32, Chr(0))
            iStat = FT_ListDevicesDescription(deviceInfo.deviceNum, deviceInfo.SN, FT_LIST_BY_INDEX Or FT_OPEN_BY_SERIAL_NUMBER)
            If iStat = FT_OK Then
                ' The open status is overwritten by the next read, so a failed open shows up as a
                ' failed or empty read instead of being checked here.
                iStat = openSN(deviceInfo.SN, deviceInfo.ftHandle)
                tmpStr = "i" + Chr(13)
                ' Waits for about 50 bytes, checking every 1 ms; the literal 50 is passed ByRef
                ' through a temporary, so the count received is discarded.
                iStat = read590(deviceInfo.ftHandle, tmpStr, strResponse, 50, 1)
                If iStat = FT_OK And strResponse <> "" Then
                    ' At most 16 fields are split off; fewer than 6 means the reply is not the
                    ' expected identification string.
                    line = Split(strResponse, ",", 16)
                    If line.Length < 6 Then
                        deviceInfo.found590 = False
                    Else
                        ' Other USB serial devices that share one of the accepted descriptions are
                        ' left with found590 False here.
                        If line(5) = "DC590" Then
                            deviceInfo.found590 = True
                            tmpStr = "I" + Chr(13)
                            readBytes = 50
                            ' readBytes is a variable so the count actually received is kept for
                            ' the drain step below; the queue is checked every 2 ms.
                            iStat = read590(deviceInfo.ftHandle, tmpStr, strResponse, readBytes, 2)
                            If iStat = FT_OK And strResponse <> "" Then
                                If Left(strResponse, 1) = "ÿ" Then
                                    'system with no 590 information stored
                                    deviceInfo.EE = "<unknown>"
                                    tmpStr = ""
                                    ' Example: if 50 of the 510 bytes arrived, a read with no
                                    ' command and 5 ms checks waits for the remaining 460 so they
                                    ' do not reach a later command.
                                    If readBytes < 510 Then
                                        'some COMM chips return different number of characters and don't return unread characters
                                        iStat = read590(deviceInfo.ftHandle, tmpStr, strResponse, 510 - readBytes, 5)
                                    End If
                                Else
                                    ' EE is the text before the first comma of the reply.
                                    line = Split(strResponse, ",", 16)
                                    deviceInfo.EE = line(0)
                                End If
                                ' Both queues are purged after the info read so leftover reply
                                ' bytes cannot be mistaken for the answer to the next command.
                                iStat = FT_Purge(deviceInfo.ftHandle, FT_PURGE_RX Or FT_PURGE_TX)
                                System.Threading.Thread.Sleep(1)
                            ElseIf iStat = FT_OK And strResponse = "" Then
                                deviceInfo.EE = "<unknown>"
                            End If
                        Else
                            deviceInfo.found590 = False
                        End If
                    End If
                Else
                    deviceInfo.found590 = False
                End If
                ' A zero handle means nothing was opened, so FT_Close is skipped.
                If deviceInfo.ftHandle <> 0 Then retVal = FT_Close(deviceInfo.ftHandle)
            End If
        Else
            deviceInfo.SN = ""
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the board table: p590Devices restarts at 0, each driver-list index up to
    ''' MAXFTDIDEVICES is probed by get590info, and matches are copied into p590Info in order, so
    ''' entry k is the k-th 590 found rather than driver index k. It then reselects a board: with no
    ''' saved serial it takes entry 0, otherwise set590pointer looks the serial up, and a miss also
    ''' falls back to entry 0. Returns True only when at least one 590 answered; when none did the
    ''' old pointer is kept, except after a failed listing, which sets it to -1.
    ''' </summary>
    Public Function find590() As Boolean
        Dim iStat As Integer, ii As Integer, lngDevices As Int16
        Dim deviceInfo As info590
        find590 = False
        p590Devices = 0
        iStat = FT_ListDevicesNum(lngDevices, VariantType.Null, FT_LIST_NUMBER_ONLY)
        If Not iStat = FT_OK Or lngDevices = 0 Then
            p590Pointer = -1
            Return False
        End If
        ' Indices past the table size are never probed, so a ninth device is ignored.
        If lngDevices > MAXFTDIDEVICES Then lngDevices = MAXFTDIDEVICES
        For ii = 0 To lngDevices - 1
            deviceInfo.deviceNum = ii
            get590info(deviceInfo)
            If deviceInfo.found590 = True Then
                ' info590 is a structure, so this assignment copies the probe results and the same
                ' local can be refilled for the next index.
                p590Info(p590Devices) = deviceInfo
                p590Devices += 1
            End If
        Next ii
        If p590Devices > 0 Then
            find590 = True
            ' Falling back through the addr590 setter also replaces the saved serial with entry
            ' 0's serial.
            If p590SN = "" Then
                addr590 = 0
            Else
                set590pointer()
            End If
            If p590Pointer > p590Devices Or p590Pointer < 0 Then 'defaults to first 590 found or the 590 found at the same pos as the current SN
                addr590 = 0
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns an open, configured handle on success, 0 when communication is disabled, -1 when no
    ''' 590 is known or the start-up write fails, and -2 when opening fails even after a rescan.
    ''' Callers treat only values above 0 as a handle, and each such handle is closed by the caller
    ''' with close590.
    ''' </summary>
    Private Function open590(Optional ByVal showDialog As Boolean = True) As Integer
        Dim iStat As Integer        'hold driver return
        Dim ftHandle As Integer
        Dim iWriteBytes As Integer  'hold number of bytes written
        If pEnComm = False Then Return 0
        ' The first call, or any call after a scan that found nothing, scans for boards before
        ' giving up.
        If p590Devices = 0 Then find590()
        If p590Devices = 0 Then		'try to find a DC590
            If showDialog = True Then
                If MsgBox("Can't find DC590." + StrDup(2, vbCrLf) + "Disable Communication?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then pEnComm = False
            End If
            Return -1
        End If

        ' Relies on find590 or addr590 having left p590Pointer in the range 0 to p590Devices-1.
        iStat = openSN(p590Info(p590Pointer).SN, ftHandle)
        If Not iStat = FT_OK Then		'open
            If ftHandle <> 0 Then close590(ftHandle)   'close the handle
            ' After a failed open the board table is rebuilt once and the open retried with
            ' whatever pointer find590 leaves.
            find590()
            If p590Devices <> 0 Then
                iStat = openSN(p590Info(p590Pointer).SN, ftHandle)
            End If
            If Not iStat = FT_OK Then
                If showDialog = True Then
                    If MsgBox("Can't open DC590." + StrDup(2, vbCrLf) + "Disable Communication?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then pEnComm = False
                End If
                If ftHandle <> 0 Then FT_Close(ftHandle)   'close the handle
                Return -2
            End If
        End If
        ' Every successful open sends the three characters "MSX" before the handle is returned;
        ' only a full three-byte write counts as success, otherwise the port is closed and -1
        ' returned.
        iStat = FT_Write(ftHandle, "MSX", 3, iWriteBytes)
        If iWriteBytes = 3 Then
            Return ftHandle         'return handle
        Else		'wrong number of bytes written
            iStat = FT_Close(ftHandle)       'close the port
            If showDialog = True Then MsgBox("COM Error initializing 590.")
        End If
        Return -1
    End Function

    ''' <summary>
    ''' Returns 0 when FT_Close succeeds and 1 otherwise; 0 is the function's default value.
    ''' </summary>
    Private Function close590(ByVal ftHandle As Integer) As Integer
        Dim iStat As Integer        'hold driver return
        iStat = FT_Close(ftHandle)
        If iStat <> FT_OK Then close590 = 1
    End Function

    ''' <summary>
    ''' Sends the cached pRegs values from startReg to endReg in one string and returns 1 on a
    ''' failed or short write, otherwise 0, including when the range is rejected, communication is
    ''' off or no handle opens. Low-bank registers go as one sequential block unless singleShot is
    ''' asked for, while HIDDENREG to LASTREG always go one register per command. pCalibrated
    ''' becomes True only after a successful write in which register 7 was sent with bit 1 set.
    ''' </summary>
    Public Function writeRegs(ByVal startReg As Byte, ByVal endReg As Byte, Optional ByVal singleShot As Boolean = False, Optional ByVal showDialog As Boolean = True) As Integer
        Dim ftHandle As Integer
        Dim iStat As Integer        'hold driver return
        Dim iRet As Integer         'close port status
        Dim iWriteBytes As Integer  'hold number of bytes written
        Dim sendString As String    'string to send to DC590
        Dim numBytes As Integer     'hold number of bytes
        Dim curReg As Byte
        Dim numRegs As Byte         'number of registers to write in sequential mode
        Dim wrapFlag As Boolean     'for wraparound sequential write
        Dim wrapReg As Byte         'either endReg or last register addr (depending on wrapFlag)
        Dim calWrite As Boolean     'holds whether CAL bit has been written

        writeRegs = 0
        If pEnComm = False Then Exit Function
        numBytes = 0                'start counter for number of bytes in send string
        sendString = ""               'start with null send string
        calWrite = False              'assume we were not to write CAL bit
        iWriteBytes = 0
        ' A start above LASTREG or in the gap 12 to 31 is rejected; like every rejected range it
        ' returns 0 without sending anything.
        If startReg < 0 Or startReg > LASTREG Or (startReg > ROLLREG And startReg < HIDDENREG) Then Exit Function
        'don't allow improper start and end reg combinations
        If (startReg <= LASTREG And endReg > LASTREG) Or (startReg >= HIDDENREG And endReg < HIDDENREG) Then Exit Function
        ' A hidden-bank range must run upwards and stay within 32 to 37; wraparound is only used
        ' in the low bank.
        If startReg >= HIDDENREG And endReg < startReg Then Exit Function
        If startReg >= HIDDENREG Then
            singleShot = True
            numRegs = endReg - startReg + 1
        ElseIf endReg < startReg Then 'wraparound sequential write
            wrapFlag = True
            ' Example: startReg 10, endReg 1 covers registers 10, 11, 0 and 1, so numRegs =
            ' (11-10)+1+1+1 = 4.
            numRegs = (ROLLREG - startReg) + 1 + endReg + 1
        Else            'standard sequential write
            numRegs = endReg - startReg + 1
        End If
        If singleShot = False Then		'if this is a sequential write, the 590 needs a start register
            ' Sequential header: "xS" plus the start register times two as two hex digits, so
            ' register 5 gives "xS0A"; write addresses are even, while buildRdString sets the low
            ' bit for reads.
            sendString = "xS" + formatHex(startReg * 2 Or 0) 'make the start address EVEN for sequential write
            numBytes = numBytes + 4
        Else
            sendString = ""
            numBytes = 0
        End If
        If wrapFlag Then wrapReg = ROLLREG Else wrapReg = endReg
        For curReg = startReg To wrapReg 'increment through registers, putting value in send string
            numBytes = numBytes + buildWrString(sendString, curReg, singleShot)
            ' Bit 1 of register 7 in the data being sent is remembered so pCalibrated can be
            ' raised after a successful write.
            If curReg = 7 And getBits(pRegs(7), 1, 1) = 1 Then calWrite = True
        Next curReg
        If wrapFlag Then
            For curReg = 0 To endReg
                numBytes = numBytes + buildWrString(sendString, curReg, singleShot)
                If curReg = 7 And getBits(pRegs(7), 1, 1) = 1 Then calWrite = True
            Next curReg
        End If
        ' Sequential strings are closed with "X" here; single-shot pieces already end with their
        ' own.
        If singleShot = False Then
            sendString = sendString + "X"
            numBytes = numBytes + 1
        End If
        ' Example: registers 3 to 4 in sequential mode send "xS06", "Snn", "Snn", "X" and Chr(13),
        ' 4+3+3+1+1 = 12 bytes.
        sendString = sendString + Chr(13) 'final <Enter>
        numBytes = numBytes + 1
        ftHandle = open590(showDialog)  'open DC590
        ' A result of 0 or less from open590 means no connection, so nothing is written and the
        ' result stays 0.
        If ftHandle > 0 Then
            iStat = FT_Write(ftHandle, sendString, numBytes, iWriteBytes)
            If iStat <> FT_OK Then writeRegs = 1
            If iWriteBytes <> numBytes Then writeRegs = 1 'error
            iRet = close590(ftHandle)       'close the port
            ' Success is judged only from the driver status and the written byte count; no reply
            ' from the part is read.
            If writeRegs = 1 Then
                If showDialog = True Then MsgBox(" COM Error writing to part." + StrDup(2, vbCrLf) + "Is the ribbon cable connected?")
            ElseIf calWrite = True Then
                pCalibrated = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Appends one register's cached value and returns the number of characters added: 8 for a
    ''' self-contained single-shot piece "xS" + address + "S" + value + "X", or 3 for a bare "S" +
    ''' value inside a sequential block. Register 7 holding &amp;H1F in single-shot mode gives
    ''' "xS0ES1FX".
    ''' </summary>
    Private Function buildWrString(ByRef sendString As String, ByVal regAddr As Byte, ByVal singleShot As Boolean) As Integer
        buildWrString = 0
        If singleShot Then
            sendString = sendString + "xS" + formatHex((regAddr * 2) Or 0) + "S" + formatHex(pRegs(regAddr)) + "X"
            buildWrString = buildWrString + 8
        Else
            sendString = sendString + "S" + formatHex(pRegs(regAddr))
            buildWrString = buildWrString + 3
        End If
    End Function

    ''' <summary>
    ''' Fetches registers startReg to endReg into pRegs using the same range rules and wraparound as
    ''' writeRegs. The reply must be exactly two hex characters per register, in the order
    ''' requested. Returns 0 on success, when communication is off or when the range is rejected, -1
    ''' when no handle opens, and -3 on a driver error or wrong byte count, in which case pRegs is
    ''' left unchanged.
    ''' </summary>
    Public Function readRegs(ByVal startReg As Byte, ByVal endReg As Byte, Optional ByVal singleShot As Boolean = False, Optional ByVal showDialog As Boolean = True) As Integer
        Dim ftHandle As Integer
        Dim iStat As Integer        'hold driver return
        Dim numBytes As Integer     'hold number of bytes
        Dim iReadBytes As Integer   'hold number of bytes read
        Dim sendString As String    'string to send to DC590
        Dim curReg As Byte
        Dim numRegs As Integer      'number of registers to read in sequential mode
        Dim wrapFlag As Boolean     'for wraparound sequential read
        Dim wrapReg As Integer      'either endReg or last register addr (depending on wrapFlag)

        readRegs = 0
        If pEnComm = False Then Exit Function
        numBytes = 0                'start counter for number of bytes in send string
        sendString = ""               'start with null send string
        'don't allow nonsense start and end reg combinations
        If startReg < 0 Or startReg > LASTREG Or (startReg > ROLLREG And startReg < HIDDENREG) Then Exit Function
        If (startReg <= LASTREG And endReg > LASTREG) Or (startReg >= HIDDENREG And endReg < HIDDENREG) Then Exit Function
        If startReg >= HIDDENREG And endReg < startReg Then Exit Function
        If startReg >= HIDDENREG Then
            singleShot = True
            numRegs = endReg - startReg + 1
        ElseIf endReg < startReg Then 'wraparound sequential read
            wrapFlag = True
            numRegs = (ROLLREG - startReg) + 1 + endReg + 1
        Else            'standard sequential read
            numRegs = endReg - startReg + 1
        End If
        If wrapFlag Then wrapReg = ROLLREG Else wrapReg = endReg
        If singleShot = False Then
            ' Sequential mode asks for every register with one address and numRegs "R" characters,
            ' e.g. registers 5 to 6 send "xS0BRRX"; for a wrapped range the reply is expected to
            ' continue from ROLLREG to register 0.
            numBytes = buildRdString(sendString, startReg, numRegs)
        Else
            ' Single-shot mode repeats a full address-and-read piece for each register.
            For curReg = startReg To wrapReg	'get random access, one register at a time
                numBytes = numBytes + buildRdString(sendString, curReg, 1)
            Next
            If wrapFlag Then
                For curReg = 0 To endReg      'get remaining registers if wraparound mode
                    numBytes = numBytes + buildRdString(sendString, curReg, 1)
                Next curReg
            End If
        End If
        ftHandle = open590(showDialog)  'open DC590
        If ftHandle <= 0 Then Return -1
        ' Example: 4 registers expect 8 characters; read590 waits for that many and any other
        ' count is treated as an error.
        numRegs = numRegs * 2	 'receiving 2 bytes per register
        iReadBytes = numRegs
        sendString = sendString + Chr(13) 'final <Enter>
        ' read590 fills the shared recString field and replaces iReadBytes with the count
        ' received.
        iStat = read590(ftHandle, sendString, recString, iReadBytes)

        ' The port is closed before the result is checked, so the handle is released whether or
        ' not the read succeeded.
        close590(ftHandle)       'close the port
        If iStat <> FT_OK Or iReadBytes <> numRegs Then	'acquisition error
            If showDialog = True Then MsgBox(" COM Error reading from part." + StrDup(2, vbCrLf) + "Is the ribbon cable connected?")
            Return -3
        End If
        numBytes = 0
        For curReg = startReg To wrapReg		'increment through registers, reading two bytes for each
            ' Characters 2k+1 and 2k+2 of the reply are parsed as hex for the k-th register
            ' requested; a reply starting "3A05" gives startReg &H3A = 58 and the next register 5.
            pRegs(curReg) = Val("&H" + Mid(recString, numBytes * 2 + 1, 2))
            numBytes = numBytes + 1
        Next curReg
        ' Wrapped registers carry on with the same offset counter, matching the order they were
        ' requested in.
        If wrapFlag Then
            For curReg = 0 To endReg		'increment through registers, reading two bytes for each
                pRegs(curReg) = Val("&H" + Mid(recString, numBytes * 2 + 1, 2))
                numBytes = numBytes + 1
            Next curReg
        End If
    End Function

    ''' <summary>
    ''' Opens the board once and reads status register 0 pollCount times, returning how many of
    ''' those reads had bit 2, the LOK bit, set. The first driver error stops the loop and replaces
    ''' the count with -1, the first short write or read with -2, and a message box reports either;
    ''' the handle is closed in every case after a successful open. pRegs(0) keeps the last value
    ''' read.
    ''' </summary>
    Public Function pollLok(ByVal pollCount As Integer) As Integer
        Dim iStat As Integer        'hold driver return
        Dim numBytes As Integer     'hold number of bytes
        Dim numRegs As Integer      'number of registers to read 
        Dim iReadBytes As Integer   'hold number of bytes read
        Dim sendString As String    'string to send to DC590
        Dim ftHandle As Integer
        Dim ii As Integer

        pollLok = 0
        If pEnComm = False Then Exit Function
        numBytes = 0                'start counter for number of bytes in send string
        sendString = ""               'start with null send string
        pollLok = 0		'intialize successful counter 0
        numRegs = 1                 'read status reg (reg 0)
        ' The request is "xS01RX" plus Chr(13), 7 bytes, built once and resent on each pass.
        numBytes = buildRdString(sendString, 0, numRegs)
        sendString = sendString + Chr(13) 'final <Enter>
        numBytes = numBytes + 1
        ftHandle = open590(True) 'open DC590
        If ftHandle <= 0 Then Exit Function
        For ii = 1 To pollCount
            ' iReadBytes first receives the written count, checked against numBytes, and is then
            ' reused for the read count.
            iStat = FT_Write(ftHandle, sendString, numBytes, iReadBytes)
            If iStat <> FT_OK Then		'write error
                pollLok = -1
                Exit For
            End If
            If iReadBytes <> numBytes Then		'write error
                pollLok = -2
                Exit For
            End If
            recString = Space(numRegs * 2 + 1)
            ' FT_Read waits up to the 50 ms timeout set by openSN for the two reply characters; no
            ' queue checks are made here.
            iStat = FT_Read(ftHandle, recString, numRegs * 2, iReadBytes) 'receiving 2 bytes per register
            If iStat <> FT_OK Then		'read error
                pollLok = -1
                Exit For
            End If
            If iReadBytes <> numRegs * 2 Then		'read error
                pollLok = -2
                Exit For
            End If
            pRegs(0) = Val("&H" + Mid(recString, 1, 2))
            If getBits(pRegs(0), 2, 2) = 1 Then pollLok = pollLok + 1
        Next ii
        iStat = close590(ftHandle) 'close the port
        Select Case pollLok
            Case -1 'acquisition error
                MsgBox("COM Error reading from part.")
            Case -2
                MsgBox("COM Error reading from 590.")
        End Select
    End Function

    ''' <summary>
    ''' Appends a read command for numBytes consecutive registers starting at regAddr and returns
    ''' its length, 4 + numBytes + 1. The address is doubled with the low bit set, so register 5 for
    ''' 2 registers gives "xS0BRRX", 7 characters.
    ''' </summary>
    Private Function buildRdString(ByRef sendString As String, ByVal regAddr As Byte, ByVal numBytes As Integer) As Integer
        buildRdString = 0
        sendString = sendString + "xS" + formatHex((regAddr * 2) Or 1)		'set register address 
        buildRdString = buildRdString + 4
        sendString = sendString + StrDup(numBytes, "R")	'establish number of registers
        buildRdString = buildRdString + numBytes
        sendString = sendString + "X"
        buildRdString = buildRdString + 1
    End Function

    ''' <summary>
    ''' Always returns two upper-case hex digits, clamping values above 255 to "FF" and negatives to
    ''' "00"; 10 becomes "0A" and 300 becomes "FF".
    ''' </summary>
    Private Function formatHex(ByVal iByte As Integer) As String
        Dim strByte As String

        If iByte > 255 Then
            strByte = "FF"
        Else
            If iByte < 0 Then
                strByte = "00"
            Else
                If iByte < 16 Then
                    strByte = "0" + Hex(iByte)
                Else
                    strByte = Hex(iByte)
                End If
            End If
        End If
        formatHex = strByte
    End Function

#End Region

#Region "properties"
    Public Property AutoWrite() As Boolean
        Get
            Return pAutoWrite
        End Get
        Set(ByVal Value As Boolean)
            pAutoWrite = Value
        End Set
    End Property		'set to write register changes to 590 automatically

    Public Property AutoRead() As Boolean
        Get
            Return pAutoRead
        End Get
        Set(ByVal Value As Boolean)
            pAutoRead = Value
        End Set
    End Property

    ''' <summary>
    ''' True after a CAL bit is set through CAL, regs(7) or a successful writeRegs; False after
    ''' registers 3 to 6 change through regs, BD, ND or RD.
    ''' </summary>
    Public ReadOnly Property Calibrated() As Boolean
        Get
            Return pCalibrated
        End Get
    End Property

    ''' <summary>
    ''' Raw register access by address with no range check of its own, so an address above 38 raises
    ''' an index exception; with AutoRead on, readRegs contacts the part only for addresses it
    ''' accepts.
    ''' </summary>
    Default Public Property regs(ByVal regAddr As Byte) As Byte
        Get
            If pAutoRead = True Then
                pStat = readRegs(regAddr, regAddr)
            End If
            Return pRegs(regAddr)
        End Get
        Set(ByVal Value As Byte)
            ' The old byte is captured before the store so a change in registers 3 to 6 can clear
            ' pCalibrated, while storing the same value leaves it alone.
            pOldVal = pRegs(regAddr)
            pRegs(regAddr) = Value
            If pAutoWrite = True Then pStat = writeRegs(regAddr, regAddr)

            If regAddr > 2 And regAddr < 7 Then
                If pOldVal <> Value Then		'invalidate cal
                    pCalibrated = False
                End If
            ElseIf regAddr = 7 And getBits(pRegs(7), 1, 1) = 1 Then
                pCalibrated = True       'if CAL bit updates, assume calibrate
            End If
        End Set
    End Property

    ''' <summary>
    ''' Register 34 holds ABS20 in bits 2..0 and ABS43 in bits 4..3; out-of-range values are dropped
    ''' without error and the field keeps its old value.
    ''' </summary>
    Public Property ABS43() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(34, 34)
            Return getBits(pRegs(34), 4, 3)
        End Get
        Set(ByVal Value As Byte)
            If Value >= 0 And Value <= 3 Then
                pRegs(34) = putBits(pRegs(34), Value, 4, 3)
                If pAutoWrite = True Then pStat = writeRegs(34, 34)
            End If
        End Set
    End Property

    Public Property ABS20() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(34, 34)
            Return getBits(pRegs(34), 2, 0)
        End Get
        Set(ByVal Value As Byte)
            If Value >= 0 And Value <= 7 Then
                pRegs(34) = putBits(pRegs(34), Value, 2, 0)
                If pAutoWrite = True Then pStat = writeRegs(34, 34)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Register 37 holds IT in bits 2..0, ITORIDE in bit 3, ABSO in bit 5, HOLDO in bit 6 and
    ''' UNLOKO in bit 7.
    ''' </summary>
    Public Property ABSO() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(37, 37)
            Return getBits(pRegs(37), 5, 5)
        End Get
        Set(ByVal Value As Byte)
            pRegs(37) = putBits(pRegs(37), Value, 5, 5)
            If pAutoWrite = True Then pStat = writeRegs(37, 37)
        End Set
    End Property

    ''' <summary>
    ''' Register 33 holds ABSV in bits 1..0 and PUTB in bit 2.
    ''' </summary>
    Public Property ABSV() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(33, 33)
            Return getBits(pRegs(33), 1, 0)
        End Get
        Set(ByVal Value As Byte)
            If Value >= 0 And Value <= 3 Then
                pRegs(33) = putBits(pRegs(33), Value, 1, 0)
                If pAutoWrite = True Then pStat = writeRegs(33, 33)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The read-only flags all come from status register 0 (TLO bit 0, THI bit 1, LOK bit 2, ALCLO
    ''' bit 3, ALCHI bit 4, UNLOK bit 5); with AutoRead off they show the last byte that readRegs or
    ''' pollLok stored.
    ''' </summary>
    Public ReadOnly Property ALCHI() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(0, 0)
            Return getBits(pRegs(0), 4, 4)
        End Get
    End Property

    Public ReadOnly Property ALCLO() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(0, 0)
            Return getBits(pRegs(0), 3, 3)
        End Get
    End Property

    ''' <summary>
    ''' Register 7 holds one-bit flags: LKEN bit 0, CAL bit 1, ENVCO bit 2, ENABS bit 3, ALCULOK bit
    ''' 4, ALCABS bit 5, ALCMON bit 6, ALCEN bit 7; every setter sends the whole cached byte when
    ''' AutoWrite is on.
    ''' </summary>
    Public Property ALCABS() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(7, 7)
            Return getBits(pRegs(7), 5, 5)
        End Get
        Set(ByVal Value As Byte)
            pRegs(7) = putBits(pRegs(7), Value, 5, 5)
            If pAutoWrite = True Then pStat = writeRegs(7, 7)
        End Set
    End Property

    Public Property ALCEN() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(7, 7)
            Return getBits(pRegs(7), 7, 7)
        End Get
        Set(ByVal Value As Byte)
            pRegs(7) = putBits(pRegs(7), Value, 7, 7)
            If pAutoWrite = True Then pStat = writeRegs(7, 7)
        End Set
    End Property

    Public Property ALCMON() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(7, 7)
            Return getBits(pRegs(7), 6, 6)
        End Get
        Set(ByVal Value As Byte)
            pRegs(7) = putBits(pRegs(7), Value, 6, 6)
            If pAutoWrite = True Then pStat = writeRegs(7, 7)
        End Set
    End Property

    ''' <summary>
    ''' Register 36 holds ALCMX in bits 2..0, ALCWN in bits 4..3 and DIFFT in bits 7..6.
    ''' </summary>
    Public Property ALCMX() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(36, 36)
            Return getBits(pRegs(36), 2, 0)
        End Get
        Set(ByVal Value As Byte)
            If Value >= 0 And Value <= 7 Then
                pRegs(36) = putBits(pRegs(36), Value, 2, 0)
                If pAutoWrite = True Then pStat = writeRegs(36, 36)
            End If
        End Set
    End Property

    Public Property ALCULOK() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(7, 7)
            Return getBits(pRegs(7), 4, 4)
        End Get
        Set(ByVal Value As Byte)
            pRegs(7) = putBits(pRegs(7), Value, 4, 4)
            If pAutoWrite = True Then pStat = writeRegs(7, 7)
        End Set
    End Property

    Public Property ALCWN() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(36, 36)
            Return getBits(pRegs(36), 4, 3)
        End Get
        Set(ByVal Value As Byte)
            If Value >= 0 And Value <= 3 Then
                pRegs(36) = putBits(pRegs(36), Value, 4, 3)
                If pAutoWrite = True Then pStat = writeRegs(36, 36)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Four-bit field in bits 7..4 of register 3, which shares the register with the top two bits
    ''' of RD; a changed value clears pCalibrated as RD and ND do.
    ''' </summary>
    Public Property BD() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(3, 3)
            Return getBits(pRegs(3), 7, 4)
        End Get
        Set(ByVal Value As Byte)
            If Value >= 0 And Value <= 15 Then
                pOldVal = getBits(pRegs(3), 7, 4)
                pRegs(3) = putBits(pRegs(3), Value, 7, 4)
                If pAutoWrite = True Then pStat = writeRegs(3, 3)
                If pOldVal <> Value Then pCalibrated = False
            End If
        End Set
    End Property

    ''' <summary>
    ''' Register 8 holds OD in bits 2..0, RFO in bits 4..3, FILT in bits 6..5 and BST in bit 7.
    ''' </summary>
    Public Property BST() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(8, 8)
            Return getBits(pRegs(8), 7, 7)
        End Get
        Set(ByVal Value As Byte)
            pRegs(8) = putBits(pRegs(8), Value, 7, 7)
            If pAutoWrite = True Then pStat = writeRegs(8, 8)
        End Set
    End Property

    ''' <summary>
    ''' Setting 1 marks the part calibrated whether or not the write reached it; setting 0 leaves
    ''' pCalibrated as it was.
    ''' </summary>
    Public Property CAL() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(7, 7)
            Return getBits(pRegs(7), 1, 1)
        End Get
        Set(ByVal Value As Byte)
            pRegs(7) = putBits(pRegs(7), Value, 1, 1)
            If pAutoWrite = True Then pStat = writeRegs(7, 7)
            If Value = 1 Then pCalibrated = True
        End Set
    End Property

    ''' <summary>
    ''' Register 9 holds CP in bits 3..0, LKCT in bits 5..4 and LKWIN in bits 7..6.
    ''' </summary>
    Public Property CP() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(9, 9)
            Return getBits(pRegs(9), 3, 0)
        End Get
        Set(ByVal Value As Byte)
            If Value >= 0 And Value <= 15 Then
                pRegs(9) = putBits(pRegs(9), Value, 3, 0)
                If pAutoWrite = True Then pStat = writeRegs(9, 9)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Register 10 holds eight one-bit flags: CPdn bit 0, CPup 1, CPrst 2, CPwide 3, CPinv 4, CPmid
    ''' 5, CPclo 6, CPchi 7.
    ''' </summary>
    Public Property CPchi() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(10, 10)
            Return getBits(pRegs(10), 7, 7)
        End Get
        Set(ByVal Value As Byte)
            pRegs(10) = putBits(pRegs(10), Value, 7, 7)
            If pAutoWrite = True Then pStat = writeRegs(10, 10)
        End Set
    End Property

    Public Property CPclo() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(10, 10)
            Return getBits(pRegs(10), 6, 6)
        End Get
        Set(ByVal Value As Byte)
            pRegs(10) = putBits(pRegs(10), Value, 6, 6)
            If pAutoWrite = True Then pStat = writeRegs(10, 10)
        End Set
    End Property

    Public Property CPdn() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(10, 10)
            Return getBits(pRegs(10), 0, 0)
        End Get
        Set(ByVal Value As Byte)
            pRegs(10) = putBits(pRegs(10), Value, 0, 0)
            If pAutoWrite = True Then pStat = writeRegs(10, 10)
        End Set
    End Property

    Public Property CPinv() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(10, 10)
            Return getBits(pRegs(10), 4, 4)
        End Get
        Set(ByVal Value As Byte)
            pRegs(10) = putBits(pRegs(10), Value, 4, 4)
            If pAutoWrite = True Then pStat = writeRegs(10, 10)
        End Set
    End Property

    Public Property CPmid() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(10, 10)
            Return getBits(pRegs(10), 5, 5)
        End Get
        Set(ByVal Value As Byte)
            pRegs(10) = putBits(pRegs(10), Value, 5, 5)
            If pAutoWrite = True Then pStat = writeRegs(10, 10)
        End Set
    End Property

    Public Property CPrst() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(10, 10)
            Return getBits(pRegs(10), 2, 2)
        End Get
        Set(ByVal Value As Byte)
            pRegs(10) = putBits(pRegs(10), Value, 2, 2)
            If pAutoWrite = True Then pStat = writeRegs(10, 10)
        End Set
    End Property

    Public Property CPup() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(10, 10)
            Return getBits(pRegs(10), 1, 1)
        End Get
        Set(ByVal Value As Byte)
            pRegs(10) = putBits(pRegs(10), Value, 1, 1)
            If pAutoWrite = True Then pStat = writeRegs(10, 10)
        End Set
    End Property

    Public Property CPwide() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(10, 10)
            Return getBits(pRegs(10), 3, 3)
        End Get
        Set(ByVal Value As Byte)
            pRegs(10) = putBits(pRegs(10), Value, 3, 3)
            If pAutoWrite = True Then pStat = writeRegs(10, 10)
        End Set
    End Property

    Public Property DIFFT() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(36, 36)
            Return getBits(pRegs(36), 7, 6)
        End Get
        Set(ByVal Value As Byte)
            If Value >= 0 And Value <= 3 Then
                pRegs(36) = putBits(pRegs(36), Value, 7, 6)
                If pAutoWrite = True Then pStat = writeRegs(36, 36)
            End If
        End Set
    End Property

    Public Property ENABS() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(7, 7)
            Return getBits(pRegs(7), 3, 3)
        End Get
        Set(ByVal Value As Byte)
            pRegs(7) = putBits(pRegs(7), Value, 3, 3)
            If pAutoWrite = True Then pStat = writeRegs(7, 7)
        End Set
    End Property

    Public Property ENVCO() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(7, 7)
            Return getBits(pRegs(7), 2, 2)
        End Get
        Set(ByVal Value As Byte)
            pRegs(7) = putBits(pRegs(7), Value, 2, 2)
            If pAutoWrite = True Then pStat = writeRegs(7, 7)
        End Set
    End Property

    Public Property FILT() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(8, 8)
            Return getBits(pRegs(8), 6, 5)
        End Get
        Set(ByVal Value As Byte)
            If Value >= 0 And Value <= 3 Then
                pRegs(8) = putBits(pRegs(8), Value, 6, 5)
                If pAutoWrite = True Then pStat = writeRegs(8, 8)
            End If
        End Set
    End Property

    Public Property HOLDO() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(37, 37)
            Return getBits(pRegs(37), 6, 6)
        End Get
        Set(ByVal Value As Byte)
            pRegs(37) = putBits(pRegs(37), Value, 6, 6)
            If pAutoWrite = True Then pStat = writeRegs(37, 37)
        End Set
    End Property

    Public Property IT() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(37, 37)
            ' Bits 1..0 are the low part and bit 2 is stored inverted as the top bit: register
            ' bits 001 read as 1 + 4*1 = 5, and 101 read as 1.
            pMsb = 1 - getBits(pRegs(37), 2, 2)
            Return getBits(pRegs(37), 1, 0) + 4L * pMsb
        End Get
        Set(ByVal Value As Byte)
            If Value >= 0 And Value <= 7 Then
                ' The same inversion is applied on write, so 5 stores 001 and 1 stores 101; values
                ' over 7 are ignored.
                pMsb = 1 - getBits(Value, 2, 2)
                Value = 4L * pMsb + Value Mod 4
                pRegs(37) = putBits(pRegs(37), Value, 2, 0)
                If pAutoWrite = True Then pStat = writeRegs(37, 37)
            End If
        End Set
    End Property

    Public Property ITORIDE() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(37, 37)
            Return getBits(pRegs(37), 3, 3)
        End Get
        Set(ByVal Value As Byte)
            pRegs(37) = putBits(pRegs(37), Value, 3, 3)
            If pAutoWrite = True Then pStat = writeRegs(37, 37)
        End Set
    End Property

    Public Property LKCT() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(9, 9)
            Return getBits(pRegs(9), 5, 4)
        End Get
        Set(ByVal Value As Byte)
            If Value >= 0 And Value <= 3 Then
                pRegs(9) = putBits(pRegs(9), Value, 5, 4)
                If pAutoWrite = True Then pStat = writeRegs(9, 9)
            End If
        End Set
    End Property

    Public Property LKEN() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(7, 7)
            Return getBits(pRegs(7), 0, 0)
        End Get
        Set(ByVal Value As Byte)
            pRegs(7) = putBits(pRegs(7), Value, 0, 0)
            If pAutoWrite = True Then pStat = writeRegs(7, 7)
        End Set
    End Property

    Public Property LKWIN() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(9, 9)
            Return getBits(pRegs(9), 7, 6)
        End Get
        Set(ByVal Value As Byte)
            If Value >= 0 And Value <= 3 Then
                pRegs(9) = putBits(pRegs(9), Value, 7, 6)
                If pAutoWrite = True Then pStat = writeRegs(9, 9)
            End If
        End Set
    End Property

    Public ReadOnly Property LOK() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(0, 0)
            Return getBits(pRegs(0), 2, 2)
        End Get
    End Property

    ''' <summary>
    ''' Register 2 holds POR bit 0, OMUTE bit 1, MABS bit 2, PDREFO bit 3, PDOUT bit 4, PDVCO bit 5,
    ''' PDPLL bit 6 and PDALL bit 7; MABS is typed Object, so its value is converted late when
    ''' passed to putBits.
    ''' </summary>
    Public Property MABS() As Object
        Get
            If pAutoRead = True Then pStat = readRegs(2, 2)
            Return getBits(pRegs(2), 2, 2)
        End Get
        Set(ByVal Value As Object)
            pRegs(2) = putBits(pRegs(2), Value, 2, 2)
            If pAutoWrite = True Then pStat = writeRegs(2, 2)
        End Set
    End Property

    ''' <summary>
    ''' Sixteen-bit value with register 5 as the high byte and register 6 as the low byte; both are
    ''' read or written in one transfer so the halves stay consistent.
    ''' </summary>
    Public Property ND() As Long
        Get
            If pAutoRead = True Then pStat = readRegs(5, 6)
            Return pRegs(5) * 256L + pRegs(6)
        End Get
        Set(ByVal Value As Long)
            If Value >= 0 And Value <= 65535 Then
                pOldVal = pRegs(5) * 256L + pRegs(6)
                ' Example: 1000 stores Int(1000/256) = 3 in register 5 and 1000 Mod 256 = 232 in
                ' register 6, and 3*256 + 232 = 1000; any change clears pCalibrated.
                pRegs(5) = Int(Value / 256)
                pRegs(6) = Value Mod 256
                If pAutoWrite = True Then pStat = writeRegs(5, 6)
                If pOldVal <> Value Then pCalibrated = False
            End If
        End Set
    End Property

    Public Property OD() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(8, 8)
            Return getBits(pRegs(8), 2, 0)
        End Get
        Set(ByVal Value As Byte)
            If Value >= 0 And Value <= 7 Then
                pRegs(8) = putBits(pRegs(8), Value, 2, 0)
                If pAutoWrite = True Then pStat = writeRegs(8, 8)
            End If
        End Set
    End Property

    Public Property OMUTE() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(2, 2)
            Return getBits(pRegs(2), 1, 1)
        End Get
        Set(ByVal Value As Byte)
            pRegs(2) = putBits(pRegs(2), Value, 1, 1)
            If pAutoWrite = True Then pStat = writeRegs(2, 2)
        End Set
    End Property

    ''' <summary>
    ''' Five-bit field in bits 4..0 of register 11; readings above the MAXPART resource value are
    ''' reported as 0.
    ''' </summary>
    Public Property PART() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(11, 11)
            ' pStat is reused here as a temporary, overwriting the status of the read above.
            pStat = getBits(pRegs(11), 4, 0)
            If pStat > CInt(My.Resources.MAXPART) Then Return 0
            Return pStat
        End Get
        Set(ByVal Value As Byte)
            ' The cache accepts a new value only while communication is disabled, and it is never
            ' sent to the part; with communication on the assignment has no effect.
            If pEnComm = False Then
                pRegs(11) = putBits(pRegs(11), Value, 4, 0)
            End If
        End Set
    End Property

    Public Property PDALL() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(2, 2)
            Return getBits(pRegs(2), 7, 7)
        End Get
        Set(ByVal Value As Byte)
            pRegs(2) = putBits(pRegs(2), Value, 7, 7)
            If pAutoWrite = True Then pStat = writeRegs(2, 2)
        End Set
    End Property

    Public Property PDPLL() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(2, 2)
            Return getBits(pRegs(2), 6, 6)
        End Get
        Set(ByVal Value As Byte)
            pRegs(2) = putBits(pRegs(2), Value, 6, 6)
            If pAutoWrite = True Then pStat = writeRegs(2, 2)
        End Set
    End Property

    Public Property PDVCO() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(2, 2)
            Return getBits(pRegs(2), 5, 5)
        End Get
        Set(ByVal Value As Byte)
            pRegs(2) = putBits(pRegs(2), Value, 5, 5)
            If pAutoWrite = True Then pStat = writeRegs(2, 2)
        End Set
    End Property

    Public Property PDOUT() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(2, 2)
            Return getBits(pRegs(2), 4, 4)
        End Get
        Set(ByVal Value As Byte)
            pRegs(2) = putBits(pRegs(2), Value, 4, 4)
            If pAutoWrite = True Then pStat = writeRegs(2, 2)
        End Set
    End Property

    Public Property PDREFO() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(2, 2)
            Return getBits(pRegs(2), 3, 3)
        End Get
        Set(ByVal Value As Byte)
            pRegs(2) = putBits(pRegs(2), Value, 3, 3)
            If pAutoWrite = True Then pStat = writeRegs(2, 2)
        End Set
    End Property

    Public Property POR() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(2, 2)
            Return getBits(pRegs(2), 0, 0)
        End Get
        Set(ByVal Value As Byte)
            pRegs(2) = putBits(pRegs(2), Value, 0, 0)
            If pAutoWrite = True Then pStat = writeRegs(2, 2)
        End Set
    End Property

    Public Property PUTB() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(33, 33)
            Return getBits(pRegs(33), 2, 2)
        End Get
        Set(ByVal Value As Byte)
            pRegs(33) = putBits(pRegs(33), Value, 2, 2)
            If pAutoWrite = True Then pStat = writeRegs(33, 33)
        End Set
    End Property

    ''' <summary>
    ''' Ten-bit value: bits 1..0 of register 3 carry the top two bits and register 4 the low eight,
    ''' so 700 stores 2 and 188 (2*256 + 188 = 700) while putBits keeps the rest of register 3.
    ''' </summary>
    Public Property RD() As Integer
        Get
            If pAutoRead = True Then pStat = readRegs(3, 4)
            Return getBits(pRegs(3), 1, 0) * 256L + pRegs(4)
        End Get
        Set(ByVal Value As Integer)
            If Value >= 0 And Value <= 1023 Then
                pOldVal = getBits(pRegs(3), 1, 0) * 256L + pRegs(4)
                pRegs(3) = putBits(pRegs(3), Int(Value / 256), 1, 0)
                pRegs(4) = Value Mod 256
                If pAutoWrite = True Then pStat = writeRegs(3, 4)
                If pOldVal <> Value Then pCalibrated = False
            End If
        End Set
    End Property

    Public ReadOnly Property REV() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(11, 11)
            Return getBits(pRegs(11), 7, 5)
        End Get
    End Property

    Public Property RFO() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(8, 8)
            Return getBits(pRegs(8), 4, 3)
        End Get
        Set(ByVal Value As Byte)
            If Value >= 0 And Value <= 3 Then
                pRegs(8) = putBits(pRegs(8), Value, 4, 3)
                If pAutoWrite = True Then pStat = writeRegs(8, 8)
            End If
        End Set
    End Property

    Public Property SETI() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(35, 35)
            Return getBits(pRegs(35), 5, 0)
        End Get
        Set(ByVal Value As Byte)
            If Value >= 0 And Value <= 63 Then
                pRegs(35) = putBits(pRegs(35), Value, 5, 0)
                If pAutoWrite = True Then pStat = writeRegs(35, 35)
            End If
        End Set
    End Property

    Public ReadOnly Property THI() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(0, 0)
            Return getBits(pRegs(0), 1, 1)
        End Get
    End Property

    Public ReadOnly Property TLO() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(0, 0)
            Return getBits(pRegs(0), 0, 0)
        End Get
    End Property

    Public ReadOnly Property UNLOK() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(0, 0)
            Return getBits(pRegs(0), 5, 5)
        End Get
    End Property

    Public Property UNLOKO() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(37, 37)
            Return getBits(pRegs(37), 7, 7)
        End Get
        Set(ByVal Value As Byte)
            pRegs(37) = putBits(pRegs(37), Value, 7, 7)
            If pAutoWrite = True Then pStat = writeRegs(37, 37)
        End Set
    End Property

    ''' <summary>
    ''' One bit of register 1, chosen by bit (0 to 7); register 1 is also combined with register 0
    ''' in STAT.
    ''' </summary>
    Public Property x(ByVal bit As Byte) As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(1, 1)
            Return getBits(pRegs(1), bit, bit)
        End Get
        Set(ByVal Value As Byte)
            pRegs(1) = putBits(pRegs(1), Value, bit, bit)
            If pAutoWrite = True Then pStat = writeRegs(1, 1)
        End Set
    End Property

    ''' <summary>
    ''' Returns 1 when any bit is set in both register 0 and register 1, else 0; with AutoRead on
    ''' both are fetched in one sequential read. Example: &amp;H24 And &amp;H04 = &amp;H04 gives 1,
    ''' while &amp;H24 And &amp;H03 = 0 gives 0.
    ''' </summary>
    Public Function STAT() As Byte
        Dim statBits As Byte
        If pAutoRead = True Then pStat = readRegs(0, 1)
        statBits = pRegs(0) And pRegs(1)
        If statBits > 0 Then
            STAT = 1
        Else
            STAT = 0
        End If
    End Function

    Public Property EnComm() As Boolean
        Get
            Return pEnComm
        End Get
        Set(ByVal Value As Boolean)
            pEnComm = Value
        End Set
    End Property

    ''' <summary>
    ''' address indexes p590Info directly, so values outside 0 to MAXFTDIDEVICES-1 throw, and
    ''' entries at or beyond count590 do not belong to any board from the latest scan.
    ''' </summary>
    Public ReadOnly Property EE590(ByVal address As Short) As String
        Get
            Return p590Info(address).EE
        End Get
    End Property

    Public ReadOnly Property SN590(ByVal address As Short) As String
        Get
            Return p590Info(address).SN
        End Get
    End Property

    ''' <summary>
    ''' Reading re-runs set590pointer, so it returns -1 and sets p590Pointer to -1 whenever the
    ''' saved serial is not among the boards found. Writing accepts only 0 to count590-1 and stores
    ''' both the index and that entry's serial, so a later find590 can locate the same board again.
    ''' </summary>
    Public Property addr590() As Short
        Get
            Return set590pointer()
        End Get
        Set(ByVal Value As Short)
            If Value < p590Devices And Value >= 0 Then
                p590Pointer = Value
                p590SN = p590Info(Value).SN
            End If
        End Set
    End Property

    ''' <summary>
    ''' Linear search of the current entries for p590SN; the first match wins, and a miss leaves -1
    ''' in p590Pointer.
    ''' </summary>
    Private Function set590pointer() As Short
        Dim ii As Short
        Dim foundIndex As Short = -1
        For ii = 0 To p590Devices - 1
            If p590Info(ii).SN = p590SN Then
                foundIndex = ii
                Exit For
            End If
        Next ii
        p590Pointer = foundIndex
        Return p590Pointer
    End Function

    Public ReadOnly Property count590() As Short
        Get
            Return p590Devices
        End Get
    End Property

    ''' <summary>
    ''' Returns bits msb down to lsb as a right-aligned number. The left shift drops everything
    ''' above msb from the Byte and the right shift drops the bits below lsb: for &amp;HB4
    ''' (10110100) with msb 5 and lsb 4, shifting left 2 gives 11010000 and right 6 gives 11 = 3.
    ''' </summary>
    Private Function getBits(ByVal srcByte As Byte, ByVal msb As Object, ByVal lsb As Object) As Byte
        srcByte = srcByte << (7 - msb)
        getBits = srcByte >> (7 - msb + lsb)
    End Function

    ''' <summary>
    ''' Returns destByte with bits msb..lsb replaced and all other bits kept. The two Not-and-shift
    ''' steps build a mask with zeros only in the field: for msb 4 and lsb 3, Not (255 &lt;&lt; 2)
    ''' is 00000011, shifted left 3 that is 00011000, and Not gives 11100111. srcBits keeps only its
    ''' low msb+1 bits through the shift pair and is then moved up by lsb before being ORed in; the
    ''' setters' range checks are what keep values within the field width.
    ''' </summary>
    Private Function putBits(ByVal destByte As Byte, ByVal srcBits As Byte, ByVal msb As Object, ByVal lsb As Object) As Byte
        Dim mask As Byte = 255
        mask = Not (mask << (msb - lsb + 1))
        mask = Not (mask << lsb)
        destByte = destByte And mask
        srcBits = srcBits << (7 - msb)
        srcBits = srcBits >> (7 - msb)
        srcBits = srcBits << lsb
        putBits = srcBits Or destByte
    End Function

#End Region

#Region "structures"
    ''' <summary>
    ''' Passed ByRef to the EEPROM read and program calls, so field order and sizes must match the
    ''' driver's native structure; VB structures lay their fields out in declaration order.
    ''' </summary>
    Private Structure FT_PROGRAM_DATA
        Public Signature1 As Integer
        Public Signature2 As Integer
        Public Version As Integer
        Public VendorID As Short
        Public ProductID As Short
        Public Manufacturer As Integer
        Public ManufacturerID As Integer
        Public Description As Integer
        Public SerialNumber As Integer
        Public MaxPower As Short
        Public PnP As Short
        Public SelfPowered As Short
        Public RemoteWakeup As Short
        Public Rev4 As Byte
        Public IsoIn As Byte
        Public IsoOut As Byte
        Public PullDownEnable As Byte
        Public SerNumEnable As Byte
        Public USBVersionEnable As Byte
        Public USBVersion As Short
        Public Rev5 As Byte
        Public IsoInA As Byte
        Public IsoInB As Byte
        Public IsoOutA As Byte
        Public IsoOutB As Byte
        Public PullDownEnable5 As Byte
        Public SerNumEnable5 As Byte
        Public USBVersionEnable5 As Byte
        Public USBVersion5 As Short
        Public AIsHighCurrent As Byte
        Public BIsHighCurrent As Byte
        Public IFAIsFifo As Byte
        Public IFAIsFifoTar As Byte
        Public IFAIsFastSer As Byte
        Public AIsVCP As Byte
        Public IFBIsFifo As Byte
        Public IFBIsFifoTar As Byte
        Public IFBIsFastSer As Byte
        Public BIsVCP As Byte
    End Structure

    ''' <summary>
    ''' Result of probing one driver-list index: deviceNum is the index probed, ftHandle the handle
    ''' used during the probe and closed afterwards when nonzero, SN the serial used later to reopen
    ''' the board, EE the first field of its info reply or "&lt;unknown&gt;", and found590 whether
    ''' it answered as a 590.
    ''' </summary>
    Private Structure info590
        Public found590 As Boolean
        Public deviceNum As Integer
        Public ftHandle As Integer
        Public SN As String
        Public EE As String
    End Structure
#End Region
End Class
