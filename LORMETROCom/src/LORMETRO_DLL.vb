' Drives a device attached through the D2XX driver library FTD2XX.DLL by exchanging checksummed
' request and reply frames, plus a few raw byte handshakes for bootloading. A request starts with
' &H21, then a length byte L, a command byte and the payload, and byte L holds the sum of bytes 0
' to L-1 modulo 256. A reply uses the same layout but starts with &H3F. Most command methods fill
' a buffer and pass it through Daten_senden into DataUSB, which sends the frame, finds the reply
' marker, checks the reply, retries and reconnects. Each exchange first polls a busy flag for
' about 50 ms and silently skips its work if the flag stays set. Protected commands are wrapped in
' Aufschliessen and Abschliessen, and OpenUSB has to run first so that USB_Handle refers to an
' open device.
Option Compare Text
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Globalization
Public Class LORMETRO_DLL
    ''' <summary>
    ''' Platform-invoke bindings into FTD2XX.DLL, several of them under aliases of the library's own
    ''' entry points. Each returns a status code where 0 means success, and DataUSB treats any
    ''' nonzero status as a lost link.
    ''' </summary>
    Private Declare Function FT_GetNumberOfDevices Lib "FTD2XX.DLL" Alias "FT_ListDevices" (ByRef lngNumberOfDevices As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef pvArg2 As String, ByVal lngFlags As Integer) As Integer
    Private Declare Function FT_OpenByDescription Lib "FTD2XX.DLL" Alias "FT_OpenEx" (<MarshalAs(UnmanagedType.VBByRefStr)> ByRef Description As String, ByVal lngFlags As Integer, ByRef lngHandle As Integer) As Integer
    Private Declare Function FT_Close Lib "FTD2XX.DLL" (ByVal lngHandle As Integer) As Integer
    Private Declare Function FT_Read_Bytes Lib "FTD2XX.DLL" Alias "FT_Read" (ByVal lngHandle As Integer, ByVal lpvBuffer As Byte(), ByVal lngBufferSize As Integer, ByRef lngBytesReturned As Integer) As Integer
    Private Declare Function FT_Write_Bytes Lib "FTD2XX.DLL" Alias "FT_Write" (ByVal lngHandle As Integer, ByVal lpvBuffer As Byte(), ByVal lngBufferSize As Integer, ByRef lngBytesWritten As Integer) As Integer
    Private Declare Function FT_SetBaudRate Lib "FTD2XX.DLL" (ByVal lngHandle As Integer, ByVal lngBaudRate As Integer) As Integer
    Private Declare Function FT_SetDataCharacteristics Lib "FTD2XX.DLL" (ByVal lngHandle As Integer, ByVal byWordLength As Byte, ByVal byStopBits As Byte, ByVal byParity As Byte) As Integer
    Private Declare Function FT_SetTimeouts Lib "FTD2XX.DLL" (ByVal lngHandle As Integer, ByVal lngReadTimeout As Integer, ByVal lngWriteTimeout As Integer) As Integer
    Private Declare Function FT_SetFlowControl Lib "FTD2XX.DLL" (ByVal lngHandle As Integer, ByVal intFlowControl As Integer, ByVal byXonChar As Byte, ByVal byXoffChar As Byte) As Integer
    Private Declare Function FT_ResetDevice Lib "FTD2XX.DLL" (ByVal lngHandle As Integer) As Integer
    Private Declare Function FT_Purge Lib "FTD2XX.DLL" (ByVal lngHandle As Integer, ByVal lngMask As Integer) As Integer
    Private Declare Function FT_SetLatencyTimer Lib "FTD2XX.DLL" (ByVal lngHandle As Integer, ByVal ucTimer As Byte) As Integer
    Private Declare Function FT_GetQueueStatus Lib "FTD2XX.DLL" (ByVal lngHandle As Integer, ByRef ucRXQ As Byte) As Integer
    ''' <summary>
    ''' Shared across all instances, so every LORMETRO_DLL object uses one handle, one busy flag and one
    ''' pair of TAG flags.
    ''' </summary>
    Public Shared TAG_zyklisch As Boolean = False
    ''' <summary>
    ''' Daten_senden and the multi-frame methods raise this flag around their exchanges. DataUSB
    ''' runs only when exactly one of TAG and TAG_zyklisch is True, so while a cyclic poll and a
    ''' command overlap, DataUSB skips the exchange.
    ''' </summary>
    Public Shared TAG As Boolean = False
    ''' <summary>
    ''' Cooperative lock on the handle. Each exchange waits up to five 10 ms sleeps for it to clear
    ''' and skips its work without any report if it is still set.
    ''' </summary>
    Public Shared USB_Busy As Boolean = False
    ''' <summary>
    ''' Handle returned by FT_OpenEx. It is 0 until OpenUSB runs and is replaced on every reconnect
    ''' inside DataUSB.
    ''' </summary>
    Public Shared USB_Handle As Integer = 0
    ''' <summary>
    ''' Link status read through USB_OK. It is 0 after a DataUSB call whose last pass had a good
    ''' driver status, 1 once a reconnect was needed, and 2 after the user cancelled the retry
    ''' dialog and the port was closed.
    ''' </summary>
    Public Shared USB_Fehler As Byte = 0
    ''' <summary>
    ''' Language chosen by SpracheWählen: 0 selects German cultures and any other value selects
    ''' English.
    ''' </summary>
    Public Shared Sprache As Byte = 0
    ''' <summary>
    ''' Outcome of EchoUSB_SLR: 0 means no error, 1 means a bad length, checksum or status byte, and
    ''' 2 means a three-byte reply with a matching checksum. Boot_SLR seeds this value and hands it
    ''' back.
    ''' </summary>
    Private CRC_Fehler_DLL As Byte = 0
    ''' <summary>
    ''' Set to 1 just before DataUSB shows a connection or retry dialog, and reset to 0 when DataUSB
    ''' returns.
    ''' </summary>
    Private Übertragungsfehler_Control As Byte = 0
    ''' <summary>
    ''' Instance frame buffers with indices 0 to 256. Many public methods have parameters with these
    ''' same names, which hide the fields inside those methods, so only methods without such a
    ''' parameter build their frames here.
    ''' </summary>
    Private TXBuffer(256) As Byte
    Private RXBuffer(256) As Byte
    ''' <summary>
    ''' Counts the attached devices with flag &amp;H80000000 (number-only listing), opens the device
    ''' by its description with flag 2, closes and reopens it, and then applies KonfigUSB. The open
    ''' status is not checked. The return value is the device count, or 0 if any call throws, for
    ''' example when the DLL cannot be loaded.
    ''' </summary>
    Public Function OpenUSB() As Integer
        Try
            Dim dev_no As Integer
            Dim descript As String
            descript = Chr(0)
            FT_GetNumberOfDevices(dev_no, descript, &H80000000)
            descript = "SinusLeistungsSteller"
            FT_OpenByDescription(descript, 2, USB_Handle)
            FT_Close(USB_Handle)
            descript = "SinusLeistungsSteller"
            FT_OpenByDescription(descript, 2, USB_Handle)
            KonfigUSB()
            Return dev_no
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Resets the device, purges both the receive and transmit buffers (mask 3), and sets a 2 ms
    ''' latency timer, 115200 baud, 8 data bits with one stop bit and no parity, no flow control,
    ''' and 1000 ms read and write timeouts. The status codes land in i and are ignored. DataUSB
    ''' calls this again after each reconnect so the reopened handle gets the same settings.
    ''' </summary>
    Sub KonfigUSB()
        Dim i As Integer
        i = FT_ResetDevice(USB_Handle)
        i = FT_Purge(USB_Handle, 3)
        i = FT_SetLatencyTimer(USB_Handle, 1 + 1)
        i = FT_SetBaudRate(USB_Handle, 115200)
        i = FT_SetDataCharacteristics(USB_Handle, 8, 0, 0)
        i = FT_SetFlowControl(USB_Handle, 0, 0, 0)
        i = FT_SetTimeouts(USB_Handle, 1000, 1000)
    End Sub
    ''' <summary>
    ''' Closes the shared handle but leaves USB_Handle unchanged, so later calls still use the old
    ''' value until OpenUSB or a reconnect replaces it.
    ''' </summary>
    Public Sub CloseUSB()
        FT_Close(USB_Handle)
    End Sub
    ''' <summary>
    ''' Raw single-byte exchange used by the bootloader handshakes. It writes chout, then waits up
    ''' to the 1000 ms read timeout for one reply byte and returns it in chin. If the busy flag
    ''' stays set through the wait, nothing is sent and chin keeps its value.
    ''' </summary>
    Sub EchoUSB(ByRef chout As Byte, ByRef chin As Byte)
        Dim check As Byte = 0
        While USB_Busy = True And check < 5
            Threading.Thread.Sleep(10)
            check += 1
        End While
        If USB_Busy = False Then
            USB_Busy = True
            Dim echo_bytes(1) As Byte
            echo_bytes(0) = chout
            Dim ergebnis As Integer
            FT_Write_Bytes(USB_Handle, echo_bytes, 1, ergebnis)
            echo_bytes(0) = 0
            If chout = 0 Then
                echo_bytes(0) = &HFF
            End If
            Dim read_msg As Integer
            FT_Read_Bytes(USB_Handle, echo_bytes, 1, read_msg)
            chin = echo_bytes(0)
            USB_Busy = False
        End If
    End Sub
    ''' <summary>
    ''' Sends one boot block of 2064 bytes (indices 0 to 2063), so the caller's buffer needs at
    ''' least that many elements. Timeouts are raised to 15 s for the write and both reads. This
    ''' method can set CRC_Fehler_DLL but never clears it, so resetting it is left to Boot_SLR. If
    ''' the busy flag stays set, nothing is sent and the error value is untouched.
    ''' </summary>
    Sub EchoUSB_SLR(ByRef TXbuffer As Byte(), ByRef RXbuffer_short As UInt16())
        Dim check As Byte = 0
        While USB_Busy = True And check < 5
            Threading.Thread.Sleep(10)
            check += 1
        End While
        If USB_Busy = False Then
            USB_Busy = True
            Dim read_bytes(256) As Byte
            ' Zeroing the buffers means a short or missing reply leaves zeros behind, and the
            ' checks below reject that as an unexpected length or a zero first byte.
            For i = 0 To 255
                read_bytes(i) = 0
                RXBuffer(i) = 0
            Next
            Dim ergebnis As Integer
            Dim read_msg As Integer
            Dim crc As UInt32
            FT_SetTimeouts(USB_Handle, 15000, 15000)
            FT_Write_Bytes(USB_Handle, TXbuffer, 2063 + 1, ergebnis)
            FT_Read_Bytes(USB_Handle, RXBuffer, 2, read_msg)
            ' RXBuffer(1) is the reply length, and reading length-1 more bytes puts the reply
            ' checksum last in read_bytes.
            FT_Read_Bytes(USB_Handle, read_bytes, RXBuffer(1) - 1, read_msg)
            ' A four-byte reply carries two data bytes and a checksum. It is an error unless
            ' read_bytes(2) equals the low byte of the sum of both header bytes and both data
            ' bytes, read_bytes(1) is 0 and RXBuffer(0) is nonzero. Example: header 3F 04 with
            ' data 00 00 requires a checksum of &H43.
            If RXBuffer(1) = 4 Then
                crc = (CUInt(RXBuffer(0)) + RXBuffer(1) + read_bytes(0) + read_bytes(1)) And &HFFUI
                If (read_bytes(2) <> crc) Or read_bytes(1) > 0 Or (RXBuffer(0) = 0) Then
                    CRC_Fehler_DLL = 1
                End If
            ElseIf RXBuffer(1) = 3 Then
                crc = (CUInt(RXBuffer(0)) + RXBuffer(1) + read_bytes(0)) And &HFFUI
                If (read_bytes(1) = crc) Then
                    CRC_Fehler_DLL = 2
                End If
            Else
                CRC_Fehler_DLL = 1
            End If
            FT_SetTimeouts(USB_Handle, 1000, 1000)
            USB_Busy = False
        End If
    End Sub
    ''' <summary>
    ''' Core exchange for framed commands. It writes the checksum into TXbuffer at the index given
    ''' by the length byte and sends length+1 bytes. It then hunts byte by byte for the &amp;H3F
    ''' reply marker and reads the reply length and body into RXbuffer from index 2. This repeats
    ''' until a reply has a good checksum and a command byte other than &amp;H3F. RXbuffer needs at
    ''' least 257 elements because index 256 is cleared on every pass.
    ''' </summary>
    Public Sub DataUSB(ByRef TXbuffer As Byte(), ByRef RXbuffer As Byte())
        If (TAG_zyklisch = False And TAG = True) Or (TAG_zyklisch = True And TAG = False) Then
            Dim check As Byte = 0
            While USB_Busy = True And check < 5
                Threading.Thread.Sleep(10)
                check += 1
            End While
            If USB_Busy = False Then
                USB_Busy = True
                Dim Daten_OK As Byte = 0
                Dim Daten(256) As Byte
                Dim Fehlercheck As Byte = 0
                Dim Daten_check As Integer
                TXbuffer(TXbuffer(1)) = 0
                Dim crc As Short = 0
                ' Checksum example: the bytes 21 03 53 sum to &H77, which goes into TXbuffer(3),
                ' so four bytes are sent.
                For i = 0 To TXbuffer(1) - 1
                    crc = (crc + TXbuffer(i)) And &HFF
                Next
                TXbuffer(TXbuffer(1)) = crc
                ' Daten_check counts failed passes, and a value of 0 ends the loop, so it starts
                ' at 1.
                Daten_check = 1
                While (Daten_check >= 1)
                    Dim gesendet As Integer
                    Dim ergebnis As Integer
                    Dim read_msg As Integer
                    ' Both receive arrays are wiped on every pass so that bytes from an earlier
                    ' attempt cannot satisfy the checks below.
                    For i = 0 To 256
                        RXbuffer(i) = 0
                        Daten(i) = 0
                    Next
                    Dim check_time As Byte = 0
                    ' StartTime anchors the 700 ms limit on the marker hunt below.
                    Dim StartTime As DateTime = DateTime.Now
                    Dim StopTime As DateTime = DateTime.Now
                    FT_Write_Bytes(USB_Handle, TXbuffer, TXbuffer(1) + 1, gesendet)
                    ergebnis = 0
                    'NICHT AUS TIMER PROJEKT ENTFERNEN !!!!!!!!!!!!!!!!!!!!!!!!!!!!
                    Thread.Sleep(1)
                    ' Gives the reply about 30 polls at 1 ms intervals to start arriving before
                    ' the first read.
                    check_time = 0
                    Dim A As Byte
                    ergebnis = FT_GetQueueStatus(USB_Handle, A)
                    While A < 1 And check_time < 30
                        ergebnis = FT_GetQueueStatus(USB_Handle, A)
                        check_time += 1
                        Thread.Sleep(1)
                    End While
                    check_time = 0
                    ' Reads single bytes until one is &H3F, discarding any bytes before it. It
                    ' gives up after 10 non-marker bytes, or once 700 ms have passed since
                    ' sending, and either way leaves check_time at 10.
                    While ((RXbuffer(0) <> &H3F) And (check_time < 10))
                        ergebnis = FT_Read_Bytes(USB_Handle, RXbuffer, 1, read_msg)
                        If (RXbuffer(0) <> &H3F) Then
                            check_time += 1
                            StopTime = DateTime.Now
                            If DateTime.Now.Subtract(StartTime).TotalMilliseconds > 700 Then
                                check_time = 10
                            End If
                        End If
                    End While
                    ' Only when a marker was found is the next byte read as the reply length into
                    ' RXbuffer(1). Otherwise RXbuffer(1) stays 0 from the wipe and no body is
                    ' read.
                    If check_time < 10 Then
                        check_time = 0
                        ergebnis = FT_GetQueueStatus(USB_Handle, A)
                        While A < RXbuffer(1) - 1 And check_time < 30
                            ergebnis = FT_GetQueueStatus(USB_Handle, A)
                            check_time += 1
                            Thread.Sleep(1)
                        End While
                        ergebnis = FT_Read_Bytes(USB_Handle, Daten, 1, read_msg)
                        RXbuffer(1) = Daten(0)
                    End If
                    ' Reads length-1 bytes and places them at RXbuffer(2) onward, so the reply
                    ' checksum ends up at RXbuffer(length). Example: a length of 5 reads four
                    ' bytes into indices 2 to 5. If the queue wait above used all 30 tries, the
                    ' body is skipped.
                    If check_time < 30 And RXbuffer(1) > 0 Then
                        check_time = 0
                        ergebnis = FT_GetQueueStatus(USB_Handle, A)
                        While A < RXbuffer(1) - 1 And check_time < 30
                            ergebnis = FT_GetQueueStatus(USB_Handle, A)
                            check_time += 1
                            Thread.Sleep(1)
                        End While
                        ergebnis = FT_Read_Bytes(USB_Handle, Daten, RXbuffer(1) - 1, read_msg)
                        For i = 0 To RXbuffer(1) - 1
                            RXbuffer(i + 2) = Daten(i)
                        Next
                    End If
                    ' A nonzero status from the last driver call counts as a lost link. The pass
                    ' counts as failed, and the handle is closed and reopened by description after
                    ' 100 ms. While reopening fails, it keeps retrying in rounds of eleven and
                    ' shows a cable and power dialog on the eleventh try of each round. The outer
                    ' loop ends only when an open succeeds, and KonfigUSB then runs.
                    If ergebnis <> 0 Then
                        Daten_check += 1
                        USB_Fehler = 1
                        Daten_OK = 1
                        FT_Close(USB_Handle)
                        Thread.Sleep(100)
                        Dim descript As String
                        descript = "SinusLeistungsSteller"
                        ergebnis = FT_OpenByDescription(descript, 2, USB_Handle)
                        While ergebnis <> 0
                            For i = 0 To 10
                                FT_Close(USB_Handle)
                                Thread.Sleep(100)
                                descript = "SinusLeistungsSteller"
                                ergebnis = FT_OpenByDescription(descript, 2, USB_Handle)
                                If i = 10 Then
                                    ' timeout Meldung
                                    Übertragungsfehler_Control = 1
                                    MsgBox(My.Resources.Resource1.SeriellesKabelprüfen + vbNewLine + My.Resources.Resource1.USBKabelprüfen + vbNewLine + My.Resources.Resource1.Stromversorgungprüfen, vbCritical + vbSystemModal + vbMsgBoxSetForeground)
                                    Thread.Sleep(1000)
                                End If
                                If ergebnis = 0 Then
                                    i = 10
                                End If
                            Next
                        End While
                        KonfigUSB()
                    Else
                        Daten_OK = 0
                    End If
                    ' A reply is accepted only if the sum of bytes 0 to length-1 matches the byte
                    ' at the length index, the marker is &H3F and the command byte is not &H3F.
                    ' Any other outcome counts as a failure and waits 100 ms before the same frame
                    ' is sent again.
                    crc = 0
                    For i = 0 To RXbuffer(1) - 1
                        crc = (crc + RXbuffer(i)) And &HFF
                    Next
                    If (crc = RXbuffer(RXbuffer(1))) And (RXbuffer(0) = &H3F) And (RXbuffer(2) <> &H3F) Then
                        Daten_check = 0
                    Else
                        Daten_check += 1
                        Thread.Sleep(100)
                    End If
                    ' After five failed passes, the user is asked to check cable and power. Cancel
                    ' closes the port, sets USB_Fehler to 2 and ends the loop. Any other answer
                    ' resets the count to 1 and retrying continues.
                    If Daten_check >= 5 Then
                        Übertragungsfehler_Control = 1
                        If MsgBox(My.Resources.Resource1.SeriellesKabelprüfen + vbNewLine + My.Resources.Resource1.Stromversorgungprüfen, vbCritical + vbSystemModal + vbMsgBoxSetForeground + vbOKCancel + vbYesNo) = vbCancel Then
                            Daten_OK = 1
                            CloseUSB()
                            Daten_check = 0
                            USB_Busy = False
                            USB_Fehler = 2
                        Else
                            Daten_check = 1
                        End If
                    End If
                    ' A well-formed reply whose command byte is &H3F has already been counted as a
                    ' failure above. For &H2A and &H52 requests it shows the matching notice on
                    ' each such pass. For other commands a transmission error dialog appears from
                    ' the fourth such reply on, because Fehlercheck keeps its count across passes.
                    If (crc = RXbuffer(RXbuffer(1))) And (RXbuffer(0) = &H3F) And (RXbuffer(2) = &H3F) Then
                        If TXbuffer(2) = &H2A Then 'isp
                            MsgBox(My.Resources.Resource1.Downloadzulässig, vbCritical + vbSystemModal + vbMsgBoxSetForeground)
                        ElseIf TXbuffer(2) = &H52 Then 'reset
                            MsgBox(My.Resources.Resource1.Resetzulässig, vbCritical + vbSystemModal + vbMsgBoxSetForeground)
                        Else
                            Fehlercheck += 1
                            If (Fehlercheck > 3) Then
                                MsgBox(My.Resources.Resource1.Übertragungsfehler, vbCritical + vbSystemModal + vbMsgBoxSetForeground)
                            End If
                        End If
                    End If
                End While
                ' USB_Fehler returns to 0 only when the last pass had a good driver status, so a
                ' reconnect earlier in the same call is forgotten once a later pass succeeds.
                If Daten_OK = 0 Then
                    USB_Fehler = 0
                End If
                Übertragungsfehler_Control = 0
                USB_Busy = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sends TXBuffer(0) as a single raw byte, with no framing, no checksum and no busy-flag check.
    ''' </summary>
    Public Sub WriteByte()
        Dim ergebnis As Integer
        FT_Write_Bytes(USB_Handle, TXBuffer, 1, ergebnis)
    End Sub
    ''' <summary>
    ''' Sends the fixed frame 21 03 42 with checksum &amp;H66 (&amp;H21 + &amp;H03 + &amp;H42),
    ''' bypassing DataUSB and its retries. It then reads the two-byte reply header and length-1
    ''' further bytes into the same local array. The reply is discarded, and the second read uses
    ''' whatever length byte arrived.
    ''' </summary>
    Public Sub Passwort_aktivieren()
        Dim check As Byte = 0
        While USB_Busy = True And check < 5
            Threading.Thread.Sleep(10)
            check += 1
        End While
        If USB_Busy = False Then
            USB_Busy = True
            Dim Data(4) As Byte
            Data(0) = &H21
            Data(1) = &H3
            Data(2) = &H42
            Data(Data(1)) = 0
            Dim crc As Short = 0
            For i = 0 To Data(1) - 1
                crc = (crc + Data(i)) And &HFF
            Next
            Data(Data(1)) = crc
            Dim ergebnis As Integer
            FT_Write_Bytes(USB_Handle, Data, Data(1) + 1, ergebnis)
            FT_Read_Bytes(USB_Handle, Data, 2, ergebnis)
            FT_Read_Bytes(USB_Handle, Data, Data(1) - 1, ergebnis)
            USB_Busy = False
        End If
    End Sub
    ''' <summary>
    ''' Probes with command &amp;HEE and payload 7, whose checksum is &amp;H1A (the low byte of
    ''' &amp;H11A), and reads the reply directly instead of through DataUSB. Returns 0 when the
    ''' device is busy or the body read reports a nonzero status, 1 when the reply echoes &amp;HEE,
    ''' and 2 otherwise. The reply checksum is not checked.
    ''' </summary>
    Public Function Mux_da() As Byte
        Dim check As Byte = 0
        While USB_Busy = True And check < 5
            Threading.Thread.Sleep(10)
            check += 1
        End While
        If USB_Busy = False Then
            USB_Busy = True
            Dim Daten(256) As Byte
            TXBuffer(0) = &H21
            TXBuffer(1) = &H4
            TXBuffer(2) = &HEE
            TXBuffer(3) = &H7
            TXBuffer(TXBuffer(1)) = 0
            Dim crc As Short = 0
            For i = 0 To TXBuffer(1) - 1
                crc = (crc + TXBuffer(i)) And &HFF
            Next
            TXBuffer(TXBuffer(1)) = crc
            Dim ergebnis As Integer
            Dim read_bytes As Byte
            FT_Write_Bytes(USB_Handle, TXBuffer, TXBuffer(1) + 1, ergebnis)
            FT_Read_Bytes(USB_Handle, RXBuffer, 2, ergebnis)
            read_bytes = FT_Read_Bytes(USB_Handle, Daten, RXBuffer(1) - 1, ergebnis)
            For i = 0 To RXBuffer(1) - 1
                RXBuffer(i + 2) = Daten(i)
            Next
            USB_Busy = False
            ' read_bytes holds the driver status of the body read, not a byte count.
            If read_bytes <> 0 Then
                Return 0
            Else
                If RXBuffer(2) = &HEE Then
                    Return 1
                Else
                    Return 2
                End If
            End If
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Requests status with frame 21 03 53 (checksum &amp;H77) and reads the reply directly.
    ''' Returns 0 when busy, on a failed read, on a bad checksum, or when the reply does not echo
    ''' &amp;H53. Otherwise it returns 1 if the reply reaches index 41 and that byte is 0, and 2 if
    ''' that byte is nonzero or the length is 4 to 41. A length of 3 or less falls through to 0.
    ''' </summary>
    Public Function Regler_Status(ByRef message As Boolean) As Byte
        Dim check As Byte = 0
        While USB_Busy = True And check < 5
            Threading.Thread.Sleep(10)
            check += 1
        End While
        If USB_Busy = False Then
            USB_Busy = True
            Dim Data(256) As Byte
            TXBuffer(0) = &H21
            TXBuffer(1) = &H3
            TXBuffer(2) = &H53
            TXBuffer(TXBuffer(1)) = 0
            Dim crc As Short = 0
            For i = 0 To TXBuffer(1) - 1
                crc = (crc + TXBuffer(i)) And &HFF
            Next
            TXBuffer(TXBuffer(1)) = crc
            Dim ergebnis As Integer
            Dim read_bytes As Byte
            FT_Write_Bytes(USB_Handle, TXBuffer, TXBuffer(1) + 1, ergebnis)
            FT_Read_Bytes(USB_Handle, RXBuffer, 2, ergebnis)
            read_bytes = FT_Read_Bytes(USB_Handle, Data, RXBuffer(1) - 1, ergebnis)
            For i = 0 To RXBuffer(1) - 1
                RXBuffer(i + 2) = Data(i)
            Next
            If read_bytes = 0 Then
                crc = 0
                For i = 0 To RXBuffer(1) - 1
                    crc = (crc + RXBuffer(i)) And &HFF
                Next
                If (crc = RXBuffer(RXBuffer(1))) And (RXBuffer(0) = &H3F) And (RXBuffer(2) = &H53) Then
                    ' When message is True and the reply has at least 62 bytes, the low three bits
                    ' of byte 61 pick a mode notice for the values 0 and 1, and bit 3 of byte 13
                    ' adds a waveform notice. Example: byte 61 = &H09 gives &H09 And 7 = 1, so
                    ' Mode1 is shown.
                    If message = True Then
                        If (RXBuffer(1) >= 62) Then
                            If ((RXBuffer(61) And &H7) = 0) Then
                                MsgBox(My.Resources.Resource1.Mode0, vbCritical + vbSystemModal + vbMsgBoxSetForeground)
                            End If
                            If ((RXBuffer(61) And &H7) = 1) Then
                                MsgBox(My.Resources.Resource1.Mode1, vbCritical + vbSystemModal + vbMsgBoxSetForeground)
                            End If
                            If ((RXBuffer(13) And &H8) = 8) Then
                                MsgBox(My.Resources.Resource1.Signalkurvefalsch, vbCritical + vbSystemModal + vbMsgBoxSetForeground)
                            End If
                        End If
                    End If
                    USB_Busy = False
                    If RXBuffer(1) >= 42 Then
                        If RXBuffer(41) = 0 Then
                            Return 1
                        Else
                            Return 2
                        End If
                    ElseIf RXBuffer(1) > 3 Then
                        Return 2
                    End If
                End If
            End If
            USB_Busy = False
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Sends the &amp;H43 frame directly and reads the reply into RXBuffer, where the body
    ''' overwrites the header from index 0. Returns the driver status of the body read, which is 0
    ''' on success. It also returns 0 when the busy flag stays set.
    ''' </summary>
    Public Function TagC_Firmwarealt() As Byte
        Dim check As Byte = 0
        While USB_Busy = True And check < 5
            Threading.Thread.Sleep(10)
            check += 1
        End While
        If USB_Busy = False Then
            USB_Busy = True
            TXBuffer(0) = &H21
            TXBuffer(1) = &H3
            TXBuffer(2) = &H43
            TXBuffer(TXBuffer(1)) = 0
            Dim crc As Short = 0
            For i = 0 To TXBuffer(1) - 1
                crc = (crc + TXBuffer(i)) And &HFF
            Next
            TXBuffer(TXBuffer(1)) = crc
            Dim ergebnis As Integer
            Dim read_bytes As Byte
            FT_Write_Bytes(USB_Handle, TXBuffer, TXBuffer(1) + 1, ergebnis)
            FT_Read_Bytes(USB_Handle, RXBuffer, 2, ergebnis)
            read_bytes = FT_Read_Bytes(USB_Handle, RXBuffer, RXBuffer(1) - 1, ergebnis)
            USB_Busy = False
            Return read_bytes
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Raises the timeouts to 15 s, sends command &amp;H46 with payload &amp;HFF, 0 through
    ''' Daten_senden, and then restores 1000 ms. The busy flag is held only around the timeout
    ''' change and released before Daten_senden, which waits on the flag itself. If setting the
    ''' timeouts fails, nothing is sent.
    ''' </summary>
    Public Sub TagF_löschen()
        Dim check As Byte = 0
        While USB_Busy = True And check < 5
            Threading.Thread.Sleep(10)
            check += 1
        End While
        If USB_Busy = False Then
            USB_Busy = True
            If (FT_SetTimeouts(USB_Handle, 15000, 15000)) = 0 Then
                USB_Busy = False
                TXBuffer(0) = &H21
                TXBuffer(1) = &H5
                TXBuffer(2) = &H46
                TXBuffer(3) = &HFF
                TXBuffer(4) = 0
                Daten_senden(TXBuffer, RXBuffer)
                FT_SetTimeouts(USB_Handle, 1000, 1000)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Standard entry point for a single command. It raises TAG so that DataUSB's gate opens, waits
    ''' on the busy flag, lets DataUSB do the exchange and lowers TAG again. The caller's TXBuffer
    ''' must already hold the length byte and payload, and DataUSB adds the checksum.
    ''' </summary>
    Public Sub Daten_senden(ByRef TXBuffer As Byte(), ByRef RXBuffer As Byte())
        TAG = True
        Dim check As Byte = 0
        While USB_Busy = True And check < 5
            Threading.Thread.Sleep(10)
            check += 1
        End While
        If USB_Busy = False Then
            DataUSB(TXBuffer, RXBuffer)
        End If
        TAG = False
    End Sub
    ''' <summary>
    ''' Background poll with command &amp;H43 on local buffers, so the instance buffers are never
    ''' touched. It raises TAG_zyklisch instead of TAG, and the reply is dropped, so its only
    ''' effects are USB_Fehler and any reconnect.
    ''' </summary>
    Public Sub Com_zyklisch_LORMETRO()
        Dim CD_Tx(256) As Byte
        Dim CD_Rx(256) As Byte
        CD_Tx(0) = &H21
        CD_Tx(1) = &H3
        CD_Tx(2) = &H43
        Threading.Thread.Sleep(10)
        TAG_zyklisch = True
        Dim check As Byte = 0
        While USB_Busy = True And check < 5
            Threading.Thread.Sleep(10)
            check += 1
        End While
        If USB_Busy = False Then
            DataUSB(CD_Tx, CD_Rx)
        End If
        TAG_zyklisch = False
    End Sub
    ''' <summary>
    ''' Same poll as Com_zyklisch_LORMETRO, but with command byte 0.
    ''' </summary>
    Public Sub Com_zyklisch_SLR()
        Dim CD_Tx(256) As Byte
        Dim CD_Rx(256) As Byte
        CD_Tx(0) = &H21
        CD_Tx(1) = &H3
        CD_Tx(2) = &H0
        Threading.Thread.Sleep(10)
        TAG_zyklisch = True
        Dim check As Byte = 0
        While USB_Busy = True And check < 5
            Threading.Thread.Sleep(10)
            check += 1
        End While
        If USB_Busy = False Then
            DataUSB(CD_Tx, CD_Rx)
        End If
        TAG_zyklisch = False
    End Sub
    ''' <summary>
    ''' Sets only the marker and command &amp;H43, so the caller provides TXBuffer(1) and any
    ''' payload. Com_S, Com_T and Com_D follow the same pattern with &amp;H53, &amp;H54 and
    ''' &amp;H44.
    ''' </summary>
    Public Sub Com_C(ByRef TXBuffer As Byte(), ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(2) = &H43
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    ''' <summary>
    ''' A length of 8 puts Schreiben at byte 3, leaves bytes 4 to 7 for the caller and places the
    ''' checksum at byte 8. Com_J_SLR uses length 10, so there the caller fills bytes 4 to 9.
    ''' </summary>
    Public Sub Com_J_LORMETRO(ByRef Schreiben As Byte, ByRef TXBuffer As Byte(), ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(1) = &H8
        TXBuffer(2) = &H4A
        TXBuffer(3) = Schreiben
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    Public Sub Com_J_SLR(ByRef Schreiben As Byte, ByRef TXBuffer As Byte(), ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(1) = &HA
        TXBuffer(2) = &H4A
        TXBuffer(3) = Schreiben
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    Public Sub Com_S(ByRef TXBuffer As Byte(), ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(2) = &H53
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    ''' <summary>
    ''' The length byte fixes the payload span: &amp;HE means the caller supplies bytes 3 to 13 here
    ''' and in Com_0x1C, while &amp;H6 in Com_0x1B covers bytes 3 to 5.
    ''' </summary>
    Public Sub Com_0x19(ByRef TXBuffer As Byte(), ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(1) = &HE
        TXBuffer(2) = &H19
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    Public Sub Com_0x1B(ByRef TXBuffer As Byte(), ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(1) = &H6
        TXBuffer(2) = &H1B
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    Public Sub Com_0x1C(ByRef TXBuffer As Byte(), ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(1) = &HE
        TXBuffer(2) = &H1C
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    Public Sub Com_T(ByRef TXBuffer As Byte(), ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(2) = &H54
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    ''' <summary>
    ''' Builds command &amp;H42 with the start byte in the instance buffer, so the reply lands in
    ''' the instance RXBuffer.
    ''' </summary>
    Public Sub Com_SLP_BOOT(ByRef start As Byte)
        TXBuffer(0) = &H21
        TXBuffer(1) = &H4
        TXBuffer(2) = &H42
        TXBuffer(3) = start
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    ''' <summary>
    ''' The request is built in the instance TXBuffer, while the reply goes to the caller's buffer,
    ''' which needs at least 257 elements because DataUSB clears index 256.
    ''' </summary>
    Public Sub Com_VECT_LORMETRO(ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(1) = &H3
        TXBuffer(2) = &H8
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    ''' <summary>
    ''' Command &amp;H18 with no payload; the long variant below adds the payload byte &amp;HA5.
    ''' </summary>
    Public Sub Com_VECT_SLR_kurz(ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(1) = &H3
        TXBuffer(2) = &H18
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    Public Sub Com_VECT_SLR_lang(ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(1) = &H4
        TXBuffer(2) = &H18
        TXBuffer(3) = &HA5
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    ''' <summary>
    ''' Writes RD_Data 0 to 207 and eight Parameterfile bytes inside an unlock, using two frames.
    ''' The first is &amp;H5A with RD_Data 0 to 127 (length &amp;H83 = 131, payload bytes 3 to 130).
    ''' The second is &amp;H58 with RD_Data 128 to 207, Parameterfile 0 to 7 at bytes 83 to 90 and
    ''' zeros at 91 to 98 (length &amp;H63 = 99). Neither reply is checked.
    ''' </summary>
    Public Sub COM_Z_LORMETRO(ByRef RD_Data As Byte(), ByRef Parameterfile As Byte(), ByRef Servofile As Byte())
        Aufschliessen()
        TXBuffer(0) = &H21
        TXBuffer(1) = &H83
        TXBuffer(2) = &H5A
        For i = 0 To 127
            TXBuffer(i + 3) = RD_Data(i)
        Next
        ' TAG stays raised across both frames, and DataUSB is called directly rather than through
        ' Daten_senden, so TAG is not lowered between the two frames.
        TAG = True
        Dim check As Byte = 0
        While USB_Busy = True And check < 5
            Threading.Thread.Sleep(10)
            check += 1
        End While
        If USB_Busy = False Then
            DataUSB(TXBuffer, RXBuffer)
        End If
        ' The second frame reuses TXBuffer. The first frame's checksum at index 131 lies beyond
        ' the new length of 99 and is not sent.
        TXBuffer(0) = &H21
        TXBuffer(1) = &H63
        TXBuffer(2) = &H58
        For i = 0 To 79
            TXBuffer(i + 3) = RD_Data(i + 128)
        Next
        For i = 0 To 7
            TXBuffer(i + 3 + 80) = Parameterfile(i) 'datum
        Next
        For i = 0 To 7
            TXBuffer(i + 3 + 88) = 0  'reserve
        Next
        check = 0
        While USB_Busy = True And check < 5
            Threading.Thread.Sleep(10)
            check += 1
        End While
        If USB_Busy = False Then
            DataUSB(TXBuffer, RXBuffer)
        End If
        TAG = False
        Abschliessen()
    End Sub
    ''' <summary>
    ''' Sends the same two frames as COM_Z_LORMETRO, but with 16 Parameterfile bytes at 83 to 98,
    ''' and it checks the first reply. Until that reply echoes &amp;H5A, the whole unlock, send and
    ''' lock cycle repeats, with no attempt limit. The second frame's reply is not checked.
    ''' </summary>
    Public Sub COM_Z_SLR(ByRef RD_Data As Byte(), ByRef Parameterfile As Byte())
        Dim finished As Boolean = False
        While finished = False
            Aufschliessen()
            TXBuffer(0) = &H21
            TXBuffer(1) = &H83
            TXBuffer(2) = &H5A
            For i = 0 To 127
                TXBuffer(i + 3) = RD_Data(i)
            Next
            TAG = True
            Dim check As Byte = 0
            While USB_Busy = True And check < 5
                Threading.Thread.Sleep(10)
                check += 1
            End While
            If USB_Busy = False Then
                DataUSB(TXBuffer, RXBuffer)
            End If
            If RXBuffer(2) = &H5A Then
                TXBuffer(0) = &H21
                TXBuffer(1) = &H63
                TXBuffer(2) = &H58
                For i = 0 To 79
                    TXBuffer(i + 3) = RD_Data(i + 128)
                Next
                For i = 0 To 15
                    TXBuffer(i + 3 + 80) = Parameterfile(i) 'datum
                Next
                check = 0
                While USB_Busy = True And check < 5
                    Threading.Thread.Sleep(10)
                    check += 1
                End While
                If USB_Busy = False Then
                    DataUSB(TXBuffer, RXBuffer)
                End If
                TAG = False
                finished = True
            Else
                finished = False
            End If
            Abschliessen()
        End While
    End Sub
    ''' <summary>
    ''' Sends command &amp;H45 between Aufschliessen and Abschliessen.
    ''' </summary>
    Public Sub COM_E()
        Aufschliessen()
        TXBuffer(0) = &H21
        TXBuffer(1) = &H3
        TXBuffer(2) = &H45
        Daten_senden(TXBuffer, RXBuffer)
        Abschliessen()
    End Sub
    ''' <summary>
    ''' Command &amp;H52 with &amp;H10; COM_R_HW sends &amp;H80 instead. If the device answers with
    ''' &amp;H3F as the command byte, DataUSB shows its reset notice.
    ''' </summary>
    Public Sub COM_R_SW()
        TXBuffer(0) = &H21
        TXBuffer(1) = &H4
        TXBuffer(2) = &H52
        TXBuffer(3) = &H10
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    Public Sub COM_R_HW()
        TXBuffer(0) = &H21
        TXBuffer(1) = &H4
        TXBuffer(2) = &H52
        TXBuffer(3) = &H80
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    ''' <summary>
    ''' Sub-command 2 of &amp;H53 carries the offset in byte 4. COM_liveTrace uses sub-command
    ''' &amp;HFF of the same command and returns the reply in the caller's buffer.
    ''' </summary>
    Public Sub COM_Servooffset(ByRef offset As Byte)
        TXBuffer(0) = &H21
        TXBuffer(1) = &H5
        TXBuffer(2) = &H53
        TXBuffer(3) = &H2
        TXBuffer(4) = offset
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    Public Sub COM_liveTrace(ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(1) = &H4
        TXBuffer(2) = &H53
        TXBuffer(3) = &HFF
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    ''' <summary>
    ''' The block number goes in byte 3; COM_H differs only in using command &amp;H48.
    ''' </summary>
    Public Sub COM_G(ByRef Block As Byte, ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(1) = &H4
        TXBuffer(2) = &H47
        TXBuffer(3) = Block
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    Public Sub COM_H(ByRef Block As Byte, ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(1) = &H4
        TXBuffer(2) = &H48
        TXBuffer(3) = Block
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    ''' <summary>
    ''' Command &amp;H41 with no payload; the two SLR variants add a payload byte of 0 or &amp;HA5.
    ''' </summary>
    Public Sub COM_A_LORMETRO(ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(1) = &H3
        TXBuffer(2) = &H41
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    Public Sub COM_A_SLR_kurz(ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(1) = &H4
        TXBuffer(2) = &H41
        TXBuffer(3) = &H0
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    Public Sub COM_A_SLR_lang(ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(1) = &H4
        TXBuffer(2) = &H41
        TXBuffer(3) = &HA5
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    ''' <summary>
    ''' Clears indices 0 to 256 of the caller's buffer before sending Mode with &amp;H46, so that
    ''' buffer needs at least 257 elements.
    ''' </summary>
    Public Sub COM_F(ByRef Mode As Byte, ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(1) = &H4
        TXBuffer(2) = &H46
        TXBuffer(3) = Mode
        For i = 0 To 256
            RXBuffer(i) = 0
        Next
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    ''' <summary>
    ''' Runs a three-step exchange inside an unlock. It sends SLCdata 0 to 127 with &amp;H4F, and
    ''' only if that reply echoes &amp;H4F does it send 128 to 255 with &amp;H50. If that reply
    ''' echoes &amp;H50, its 128 payload bytes replace SLCdata 0 to 127, and a bare &amp;H51 request
    ''' then fetches the bytes that replace 128 to 255. SLCdata is changed in place and needs 256
    ''' elements. If the last step fails, only the first half has been replaced.
    ''' </summary>
    Public Sub COM_Codieren(ByRef SLCdata As Byte())
        Aufschliessen()
        TXBuffer(0) = &H21
        TXBuffer(1) = &H83
        TXBuffer(2) = &H4F
        For i = 0 To 127
            TXBuffer(i + 3) = SLCdata(i)
        Next
        TAG = True
        Dim check As Byte = 0
        While USB_Busy = True And check < 5
            Threading.Thread.Sleep(10)
            check += 1
        End While
        If USB_Busy = False Then
            DataUSB(TXBuffer, RXBuffer)
        End If
        If RXBuffer(2) = &H4F Then
            TXBuffer(0) = &H21
            TXBuffer(1) = &H83
            TXBuffer(2) = &H50
            For i = 0 To 127
                TXBuffer(i + 3) = SLCdata(i + 128)
            Next
            check = 0
            While USB_Busy = True And check < 5
                Threading.Thread.Sleep(10)
                check += 1
            End While
            If USB_Busy = False Then
                DataUSB(TXBuffer, RXBuffer)
            End If
            If RXBuffer(2) = &H50 Then
                For i = 0 To 127
                    SLCdata(i) = RXBuffer(i + 3)
                Next
                TXBuffer(0) = &H21
                TXBuffer(1) = &H3
                TXBuffer(2) = &H51
                check = 0
                While USB_Busy = True And check < 5
                    Threading.Thread.Sleep(10)
                    check += 1
                End While
                If USB_Busy = False Then
                    DataUSB(TXBuffer, RXBuffer)
                End If
                If RXBuffer(2) = &H51 Then
                    For i = 0 To 127
                        SLCdata(i + 128) = RXBuffer(i + 3)
                    Next
                End If
            End If
        End If
        TAG = False
        Abschliessen()
    End Sub
    ''' <summary>
    ''' The caller supplies the length and payload; COM_D_F sends the same command with no payload
    ''' from the instance buffer.
    ''' </summary>
    Public Sub Com_D(ByRef TXBuffer As Byte(), ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(2) = &H44
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    Public Sub COM_D_F()
        TXBuffer(0) = &H21
        TXBuffer(1) = &H3
        TXBuffer(2) = &H44
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    ''' <summary>
    ''' Selects Zone with command &amp;HEE on local buffers. Unlike the other senders, it checks the
    ''' busy flag once without waiting, and DataUSB's own wait follows.
    ''' </summary>
    Public Sub switch_MUX(ByRef Zone As Byte)
        Dim Data(256) As Byte
        Dim read_bytes(256) As Byte
        Data(0) = &H21
        Data(1) = &H4
        Data(2) = &HEE
        Data(3) = Zone
        TAG = True
        If USB_Busy = False Then
            DataUSB(Data, read_bytes)
        End If
        TAG = False
    End Sub
    ''' <summary>
    ''' Mirror of COM_Codieren using commands &amp;H4B, &amp;H4C and &amp;H4D. The same echo checks
    ''' gate each step, and SLCdata is replaced in place half by half.
    ''' </summary>
    Public Sub COM_Decodieren(ByRef SLCdata As Byte())
        Aufschliessen()
        TXBuffer(0) = &H21
        TXBuffer(1) = &H83
        TXBuffer(2) = &H4B
        For i As Int16 = 0 To 127
            TXBuffer(i + 3) = SLCdata(i)
        Next
        TAG = True
        Dim check As Byte = 0
        While USB_Busy = True And check < 5
            Threading.Thread.Sleep(10)
            check += 1
        End While
        If USB_Busy = False Then
            DataUSB(TXBuffer, RXBuffer)
        End If
        If RXBuffer(2) = &H4B Then
            TXBuffer(0) = &H21
            TXBuffer(1) = &H83
            TXBuffer(2) = &H4C
            For i As Int16 = 0 To 127
                TXBuffer(i + 3) = SLCdata(i + 128)
            Next
            check = 0
            While USB_Busy = True And check < 5
                Threading.Thread.Sleep(10)
                check += 1
            End While
            If USB_Busy = False Then
                DataUSB(TXBuffer, RXBuffer)
            End If
            If RXBuffer(2) = &H4C Then
                For i As Int16 = 0 To 127
                    SLCdata(i) = RXBuffer(i + 3)
                Next
                TXBuffer(0) = &H21
                TXBuffer(1) = &H3
                TXBuffer(2) = &H4D
                check = 0
                While USB_Busy = True And check < 5
                    Threading.Thread.Sleep(10)
                    check += 1
                End While
                If USB_Busy = False Then
                    DataUSB(TXBuffer, RXBuffer)
                End If
                If RXBuffer(2) = &H4D Then
                    For i As Int16 = 0 To 127
                        SLCdata(i + 128) = RXBuffer(i + 3)
                    Next
                End If
            End If
        End If
        TAG = False
        Abschliessen()
    End Sub
    ''' <summary>
    ''' Unlock sequence run before protected commands. It sends the first 128 bytes of a 256-byte
    ''' array as command &amp;HDA, and when that reply echoes &amp;HDA, sends the remaining 128
    ''' bytes as &amp;HD8, each in a 131-byte frame. It repeats until the latest reply has a nonzero
    ''' byte 3, with no attempt limit, so the call blocks until the device answers that way.
    ''' </summary>
    Public Sub Aufschliessen()
        Dim Schlüssel(256) As Byte
        Dim Antwort(256) As Byte
        Dim i1 As Int16
        Dim Schlüssel1 As Byte() = New Byte(255) {} ' Platzhalter: 256-Byte-Schlüssel zum Aufschliessen
        Antwort(3) = 0
        ' DataUSB wipes Antwort on every pass, so a round without a valid reply reads 0 at byte 3
        ' and starts over.
        While Antwort(3) = 0
            Schlüssel(0) = &H21
            Schlüssel(1) = &H83
            Schlüssel(2) = &HDA 'reserve
            For i1 = 0 To 127
                Schlüssel(i1 + 3) = Schlüssel1(i1)
            Next
            TAG = True
            Dim check As Byte = 0
            While USB_Busy = True And check < 5
                Threading.Thread.Sleep(10)
                check += 1
            End While
            If USB_Busy = False Then
                DataUSB(Schlüssel, Antwort)
            End If
            If Antwort(2) = &HDA Then
                Schlüssel(0) = &H21
                Schlüssel(1) = &H83
                Schlüssel(2) = &HD8 'reserve
                For i1 = 0 To 127
                    Schlüssel(i1 + 3) = Schlüssel1(i1 + 128)
                Next
                check = 0
                While USB_Busy = True And check < 5
                    Threading.Thread.Sleep(10)
                    check += 1
                End While
                If USB_Busy = False Then
                    DataUSB(Schlüssel, Antwort)
                End If
            End If
            TAG = False
        End While
    End Sub
    ''' <summary>
    ''' Lock sequence run after protected commands. It is built like Aufschliessen, with commands
    ''' &amp;HDA then &amp;HD8 and its own 256-byte array, and likewise loops until a reply has a
    ''' nonzero byte 3.
    ''' </summary>
    Public Sub Abschliessen()
        Dim Schlüssel4(0 To 256) As Byte
        Dim Antwort(256) As Byte
        Dim Schlüssel1 As Byte() = New Byte(255) {} ' Platzhalter: 256-Byte-Schlüssel zum Abschliessen
        Antwort(3) = 0
        While Antwort(3) = 0
            Schlüssel4(0) = &H21
            Schlüssel4(1) = &H83
            Schlüssel4(2) = &HDA
            For i1 = 0 To 127
                Schlüssel4(i1 + 3) = Schlüssel1(i1)
            Next
            TAG = True
            Dim check As Byte = 0
            While USB_Busy = True And check < 5
                Threading.Thread.Sleep(10)
                check += 1
            End While
            If USB_Busy = False Then
                DataUSB(Schlüssel4, Antwort)
            End If
            If Antwort(2) = &HDA Then
                Schlüssel4(0) = &H21
                Schlüssel4(2) = &HD8
                Schlüssel4(1) = &H83
                For i1 = 0 To 127
                    Schlüssel4(i1 + 3) = Schlüssel1(i1 + 128)
                Next
                check = 0
                While USB_Busy = True And check < 5
                    Threading.Thread.Sleep(10)
                    check += 1
                End While
                If USB_Busy = False Then
                    DataUSB(Schlüssel4, Antwort)
                End If
            End If
            TAG = False
        End While
    End Sub
    ''' <summary>
    ''' Reads a 256-byte data set inside an unlock with two echo-checked requests, &amp;H9C and then
    ''' &amp;H9E. Both halves are stored in reverse. The first reply's bytes 3 to 130 go to RD_Data
    ''' 255 down to 128, and the second reply's bytes go to 127 down to 0, so RXBuffer(3) of the
    ''' second reply ends up in RD_Data(127). RXBuffer still holds the last reply after the call.
    ''' </summary>
    Public Sub COM_9C(ByRef RD_Data As Byte())
        Dim i As Int16
        Aufschliessen()
        TXBuffer(0) = &H21
        TXBuffer(1) = &H3
        TXBuffer(2) = &H9C
        TAG = True
        Dim check As Byte = 0
        While USB_Busy = True And check < 5
            Threading.Thread.Sleep(10)
            check += 1
        End While
        If USB_Busy = False Then
            DataUSB(TXBuffer, RXBuffer)
        End If
        If RXBuffer(2) = &H9C Then
            For i = 0 To 127
                RD_Data(255 - i) = RXBuffer(i + 3)
            Next
            TXBuffer(0) = &H21
            TXBuffer(1) = &H3
            TXBuffer(2) = &H9E
            check = 0
            While USB_Busy = True And check < 5
                Threading.Thread.Sleep(10)
                check += 1
            End While
            If USB_Busy = False Then
                DataUSB(TXBuffer, RXBuffer)
            End If
            If RXBuffer(2) = &H9E Then
                For i = 0 To 127
                    RD_Data(127 - i) = RXBuffer(i + 3)
                Next
            End If
        End If
        TAG = False
        Abschliessen()
    End Sub
    Public Function Übertragungsfehler() As Byte
        Return Übertragungsfehler_Control
    End Function
    ''' <summary>
    ''' Returns USB_Fehler; because that field is shared, it reflects the latest DataUSB call from
    ''' any instance.
    ''' </summary>
    Public Function USB_OK() As Byte
        Return USB_Fehler
    End Function
    ''' <summary>
    ''' Sets the application and current-thread culture to German for 0 and to US English otherwise.
    ''' The UI culture decides which language the My.Resources texts in the dialogs use.
    ''' </summary>
    Public Sub SpracheWählen(ByRef Sprache_LORMETRO As Byte) 'siehe I.011
        Sprache = Sprache_LORMETRO
        If Sprache = 0 Then
            My.Application.ChangeUICulture("de")
            My.Application.ChangeCulture("de-DE")
            System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("de-DE")
        Else
            My.Application.ChangeUICulture("en")
            My.Application.ChangeCulture("en-US")
            System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("en-US")
        End If
    End Sub
    ''' <summary>
    ''' Inside an unlock, sends command &amp;H42 with length &amp;H15 (21). The payload is eight
    ''' 16-bit values from a table chosen by SN and Projekt, each written high byte first into bytes
    ''' 3 to 18, with bytes 19 and 20 left at 0. Example: &amp;H85F becomes &amp;H08 then &amp;H5F.
    ''' For an SN and Projekt pair not in the table, Parameter keeps its zeroed default and every
    ''' payload byte is 0.
    ''' </summary>
    Public Sub Optionen_richtig_stellen(ByVal SN As Integer, ByVal Projekt As Byte)
        Dim Parameter(8) As Integer
        Aufschliessen()
        TXBuffer(0) = &H21
        TXBuffer(1) = &H15
        TXBuffer(2) = &H42 'reserve
        For i = 3 To 21 Step 1
            TXBuffer(i) = 0
        Next
        If SN = 1077 And Projekt = 1 Then
            Parameter = New Integer() {&H85F, &H85F, &H5E6, &H5FA, &H1A0, &H729, &H6BF, &H3F8}
        End If
        If SN = 281 And Projekt = 3 Then
            Parameter = New Integer() {&H18C, &H18C, &H6D3, &H265, &H3A5, &H593, &H45F, &H595}
        End If
        If SN = 26 And Projekt = 3 Then
            Parameter = New Integer() {&H6D3, &H6D3, &H18C, &H5FA, &H265, &H18C, &H3F8, &H6CC}
        End If
        TXBuffer(3) = (&HFF00 And Parameter(0)) >> 8
        TXBuffer(4) = (&HFF And Parameter(0))
        TXBuffer(5) = (&HFF00 And Parameter(1)) >> 8
        TXBuffer(6) = (&HFF And Parameter(1))
        TXBuffer(7) = (&HFF00 And Parameter(2)) >> 8
        TXBuffer(8) = (&HFF And Parameter(2))
        TXBuffer(9) = (&HFF00 And Parameter(3)) >> 8
        TXBuffer(10) = (&HFF And Parameter(3))
        TXBuffer(11) = (&HFF00 And Parameter(4)) >> 8
        TXBuffer(12) = (&HFF And Parameter(4))

        TXBuffer(13) = (&HFF00 And Parameter(5)) >> 8
        TXBuffer(14) = (&HFF And Parameter(5))
        TXBuffer(15) = (&HFF00 And Parameter(6)) >> 8
        TXBuffer(16) = (&HFF And Parameter(6))
        TXBuffer(17) = (&HFF00 And Parameter(7)) >> 8
        TXBuffer(18) = (&HFF And Parameter(7))
        Daten_senden(TXBuffer, RXBuffer)
        Abschliessen()
    End Sub
    ''' <summary>
    ''' The caller fills bytes 3 to 20 of its buffer, and this method sets the marker, length
    ''' &amp;H15 and command &amp;H42 and sends it inside an unlock. Reply byte 3 values 1, 2 and 3
    ''' each show a rejection message, and any other value shows nothing. The reply is read from the
    ''' instance RXBuffer.
    ''' </summary>
    Public Sub Optionen_freischalten(ByRef TXBuffer As Byte())
        Aufschliessen()
        TXBuffer(0) = &H21
        TXBuffer(1) = &H15
        TXBuffer(2) = &H42 'reserve
        Daten_senden(TXBuffer, RXBuffer)
        If RXBuffer(3) = &H1 Then
            MsgBox("Code falsch, LORMETRO-WMon neu starten")
        ElseIf RXBuffer(3) = &H2 Then
            MsgBox("Code falsch")
        ElseIf RXBuffer(3) = &H3 Then
            MsgBox("Code falsch, Seriennummer stimmt nicht überein")
        End If
        Abschliessen()
    End Sub
    ''' <summary>
    ''' Sends an eight-byte value in bytes 3 to 10 (length &amp;H0B), calling DataUSB directly with
    ''' TAG raised just as Daten_senden would. Once the exchange returns, those bytes are zeroed in
    ''' the caller's buffer.
    ''' </summary>
    Public Sub Password_prüfen(ByRef TXBuffer As Byte(), ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(1) = &HB
        TXBuffer(2) = &H42 'reserve
        TAG = True
        Dim check As Byte = 0
        While USB_Busy = True And check < 5
            Threading.Thread.Sleep(10)
            check += 1
        End While
        If USB_Busy = False Then
            DataUSB(TXBuffer, RXBuffer)
        End If
        For i = 0 To 7
            TXBuffer(i + 3) = 0
        Next
        TAG = False
    End Sub
    ''' <summary>
    ''' Length &amp;H13 (19) carries sixteen payload bytes in positions 3 to 18, and all of them are
    ''' zeroed after sending, in two runs of eight.
    ''' </summary>
    Public Sub Password_ändern(ByRef TXBuffer As Byte(), ByRef RXBuffer As Byte())
        TXBuffer(0) = &H21
        TXBuffer(1) = &H13
        TXBuffer(2) = &H42 'reserve
        Daten_senden(TXBuffer, RXBuffer)
        For i = 0 To 7
            TXBuffer(i + 3) = 0
        Next
        For i = 0 To 7
            TXBuffer(i + 11) = 0
        Next
    End Sub
    ''' <summary>
    ''' Sends command &amp;H2A; a reply with &amp;H3F as the command byte makes DataUSB show its
    ''' download notice.
    ''' </summary>
    Public Sub Boot_einleiten_LORMETRO()
        TXBuffer(0) = &H21
        TXBuffer(1) = &H3
        TXBuffer(2) = &H2A
        Daten_senden(TXBuffer, RXBuffer)
    End Sub
    ''' <summary>
    ''' Bootloader preamble sent over EchoUSB: one mode byte (0 for plain, &amp;H3A when codiert),
    ''' then bootstart and bootsize, each low byte first. Example: bootstart &amp;H1234 sends
    ''' &amp;H34 then &amp;H12, since (&amp;H1234 And &amp;HFF00) / &amp;H100 is exactly &amp;H12.
    ''' Only the low 16 bits of each value are sent, and the echoed bytes are ignored.
    ''' </summary>
    Public Sub Addresse_senden(ByRef codiert As Boolean, ByRef bootstart As Integer, ByRef bootsize As Integer)
        Dim wert As Byte
        Dim dummy As Byte
        If codiert = False Then
            wert = 0
            EchoUSB(wert, dummy)
        Else
            wert = &H3A
            EchoUSB(wert, dummy)
        End If
        wert = bootstart And &HFF
        EchoUSB(wert, dummy)
        wert = (bootstart And &HFF00) / &H100
        EchoUSB(wert, dummy)
        wert = bootsize And &HFF
        EchoUSB(wert, dummy)
        wert = (bootsize And &HFF00) / &H100
        EchoUSB(wert, dummy)
    End Sub
    ''' <summary>
    ''' Handshake made of single-byte echoes. &amp;H33 and &amp;H34 must come back unchanged, then
    ''' two zero bytes must return &amp;H42 and &amp;H4C, and five more zero bytes collect the rest
    ''' of a seven-character version string. Versions that compare at or above "BL1.200" under
    ''' Option Compare Text echo Projekt and require the device to return the same value, while
    ''' older versions accept only Projekt 1. Returns 1 on success and 0 otherwise.
    ''' </summary>
    Public Function Bootloader_abfrage(ByRef Projekt As Byte, ByVal Bootloader_Version As String) As Byte
        Dim wert, dummy As Byte
        wert = &H33
        EchoUSB(wert, dummy)
        If dummy = &H33 Then
            wert = &H34
            EchoUSB(wert, dummy)
            If dummy = &H34 Then
                wert = &H0
                EchoUSB(wert, dummy)
                If dummy = &H42 Then
                    Bootloader_Version = Chr(dummy)
                    wert = &H0
                    EchoUSB(wert, dummy)
                    If dummy = &H4C Then
                        Bootloader_Version = Bootloader_Version + Chr(dummy)
                        For i = 0 To 4
                            wert = &H0
                            EchoUSB(wert, dummy)
                            Bootloader_Version = Bootloader_Version + Chr(dummy)
                        Next
                        If Bootloader_Version >= "BL1.200" Then
                            EchoUSB(Projekt, dummy)
                            ' Projekt is ByRef, so when 0 is passed in it takes the device's
                            ' reply, which then always matches.
                            If Projekt = 0 Then
                                Projekt = dummy
                            End If
                            If dummy = Projekt Then
                                Return 1
                            Else
                                MsgBox(My.Resources.Resource1.KeinkompatiblesFirmwarefilegewählt, vbCritical + vbSystemModal + vbMsgBoxSetForeground) '20131122 Keinkompatibles Firmware file gewählt.
                                Return 0
                            End If
                        Else
                            If Projekt = 1 Then
                                wert = &H0
                                EchoUSB(wert, dummy)
                            Else
                                wert = &H0
                                EchoUSB(wert, dummy)
                                Return 0
                            End If
                            Return 1
                        End If
                    Else
                        ' A device that sends the first version byte but not the second triggers a
                        ' power-cycle notice, and the port is closed, so OpenUSB must run again.
                        MsgBox(My.Resources.Resource1.StromversorgungzumReglerunterbrechen + vbNewLine + My.Resources.Resource1.WelbeDorbitteneustarten, vbCritical + vbSystemModal + vbMsgBoxSetForeground)
                        CloseUSB()
                        Return 0
                    End If
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Sends one 2064-byte boot block. Bytes 0 to 4 and the end byte 2063 are set here, and the
    ''' caller supplies bytes 5 to 2062. CRC_Fehler seeds the error state and receives the outcome.
    ''' For the first block only, the block is resent while an error is reported, up to ten extra
    ''' times, and setting i to 30 simply ends the loop once a send succeeds.
    ''' </summary>
    Public Sub Boot_SLR(ByRef Txbuffer As Byte(), ByRef CRC_Fehler As Byte, ByRef first_block As Boolean)
        Dim RX_buffer(256) As UInt16
        Dim i As Integer = 0
        Txbuffer(0) = &H21
        Txbuffer(1) = 0 'laenge oberes byte
        Txbuffer(2) = &H5
        Txbuffer(3) = &H4
        Txbuffer(4) = &H2A
        Txbuffer(2063) = &H4E
        CRC_Fehler_DLL = CRC_Fehler
        EchoUSB_SLR(Txbuffer, RX_buffer)
        If first_block Then
            While i < 10
                If CRC_Fehler_DLL > 0 Then
                    CRC_Fehler_DLL = 0
                    EchoUSB_SLR(Txbuffer, RX_buffer)
                    i += 1
                Else
                    i = 30
                End If
            End While
        End If
        CRC_Fehler = CRC_Fehler_DLL
    End Sub
    ''' <summary>
    ''' Clears the two low bits of byte 67 and writes only bytes 0 to 127 back in one &amp;H5A
    ''' frame. If COM_9C gets no echoed &amp;H9E reply, nothing is written.
    ''' </summary>
    Public Sub ModeaufNull()

        Dim Data1(256) As Byte
        ' Cleared first so that a stale &H9E left in RXBuffer by an earlier call cannot pass the
        ' check after COM_9C.
        RXBuffer(2) = 0
        COM_9C(Data1)
        If RXBuffer(2) <> &H9E Then
            Return
        End If
        ' COM_9C has locked again before it returns, so a fresh unlock is needed before writing.
        Aufschliessen()
        Data1(67) = Data1(67) And &HFC
        TXBuffer(0) = &H21
        TXBuffer(1) = &H83
        TXBuffer(2) = &H5A
        ' The frame matches the first frame of COM_Z_LORMETRO. Because Data1 is in COM_9C's
        ' reversed layout, bytes 0 to 127 are the half that came from the &H9E request.
        For i = 0 To 127
            TXBuffer(i + 3) = Data1(i)
        Next
        Daten_senden(TXBuffer, RXBuffer)
        Abschliessen()
    End Sub
End Class
