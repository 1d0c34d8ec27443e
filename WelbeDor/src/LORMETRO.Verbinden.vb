Option Strict Off

Partial Public Class LORMETRO

    ''' <summary>
    ''' Four bytes from index i, little-endian (BitConverter order), as a Single.
    ''' </summary>
    Public Function Byte_to_Single(ByVal Data As Byte(), ByVal i As Integer) As Single
        Return BitConverter.ToSingle(Data, i)
    End Function

    ''' <summary>
    ''' The same four-byte Single as Byte_to_Single, as a Decimal for the NumericUpDown fields.
    ''' </summary>
    Public Function Byte_to_dec(ByVal Data As Byte(), ByVal i As Integer) As Decimal
        Return CDec(Byte_to_Single(Data, i))
    End Function

    ''' <summary>
    ''' Sends the trace MUX configuration: byte 3 = Mode, bytes 4-67 = Spur0..Spur7 (eight slots
    ''' each), byte 68 = Traceintervall, byte 69 = 1 for the ring buffer.
    ''' </summary>
    Public Sub COM_C(ByVal Mode As Byte)
        Dim TX(256) As Byte
        Dim RX(256) As Byte
        Dim Spuren()() As Byte = {Trace_Mux_SLR.Spur0, Trace_Mux_SLR.Spur1, Trace_Mux_SLR.Spur2, Trace_Mux_SLR.Spur3,
                                  Trace_Mux_SLR.Spur4, Trace_Mux_SLR.Spur5, Trace_Mux_SLR.Spur6, Trace_Mux_SLR.Spur7}
        TX(1) = 70
        TX(3) = Mode
        For k = 0 To 7
            For n = 0 To 7
                TX(4 + k * 8 + n) = Spuren(k)(n)
            Next
        Next
        TX(68) = Traceintervall
        TX(69) = If(Ringbuffer, 1, 0)
        T1_Tick = 0
        LORMETRO_DLL.Com_C(TX, RX)
    End Sub

    Public Sub TraceData_löschen()
        T1_Tick = 0
        LORMETRO_DLL.TagF_löschen()
    End Sub

    ''' <summary>
    ''' Opens the menus that are held back until the password or the options allow them.
    ''' </summary>
    Public Sub Menu_freigeben_Offen()
        ExtrasToolStripMenuItem_Sichtbar = True
        SignalkurveToolStripMenuItem_Sichtbar = True
        OptionenToolStripMenuItem_Sichtbar = True
        TracespeicherToolStripMenuItem_Sichtbar = True
        ExtrasToolStripMenuItem.Visible = True
        SignalkurveToolStripMenuItem.Visible = True
        OptionenToolStripMenuItem.Visible = True
        TracespeicherToolStripMenuItem.Visible = True
    End Sub

    ''' <summary>
    ''' Sets up what the screens read, then connects to the controller and starts the main timer.
    ''' </summary>
    Private Sub LORMETRO_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Trace_Mux_SLR = New Trace_Mux
        Trace_Mux_SLR_default = New Trace_Mux
        Trace_Mux_SLR_user1 = New Trace_Mux
        Trace_Mux_SLR_user2 = New Trace_Mux
        ' Bits 0..3 of the masks act on the four limit boxes of each group in Parameter_SLR: a set
        ' bit in _0 lets a box be switched off, a set bit in _1 forces it on. All boxes stay free.
        RPM_forced_0 = &HF : IMOT_forced_0 = &HF : IGEN_forced_0 = &HF : IALS_forced_0 = &HF : IBRK_forced_0 = &HF
        RPM_forced_1 = 0 : IMOT_forced_1 = 0 : IGEN_forced_1 = 0 : IALS_forced_1 = 0 : IBRK_forced_1 = 0
        Verbinden()
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' Opens the USB connection and reads the parameter image, the identity in it (bytes 224-244,
    ''' as the device stand-in's header states), the option bits and whether a password is set.
    ''' </summary>
    Public Sub Verbinden()
        T1_Tick = 0
        LORMETRO_Online = LORMETRO_DLL.OpenUSB() > 0
        If LORMETRO_Online Then
            LORMETRO_DLL.COM_9C(RD_Data)
            SN_org = BitConverter.ToInt32(RD_Data, 224)
            Version = BitConverter.ToUInt16(RD_Data, 228)
            Version_T = Version \ 1000
            Version_H = (Version \ 100) Mod 10
            Version_Z = (Version \ 10) Mod 10
            Version_E = Version Mod 10
            FirmWare_Version = CStr(Version_T * 10 + Version_H) & "." & Version_Z & Version_E
            MStatus(Zone).Projekt = RD_Data(230)
            MStatus(Zone).I = BitConverter.ToUInt16(RD_Data, 231)
            MStatus(Zone).Flash_Address_max = BitConverter.ToInt32(RD_Data, 233)
            MStatus(Zone).Type = System.Text.Encoding.ASCII.GetString(RD_Data, 237, 8).TrimEnd(Chr(0))
            ' The parameter image holds the trace interval (185) and the ring buffer (78, bit 0),
            ' as Trace_SLR_MUX mirrors them there.
            If RD_Data(185) <> 0 Then
                Traceintervall = RD_Data(185)
            End If
            Ringbuffer = (RD_Data(78) And 1) = 1
            Control.COM_S(1)
            ' An empty password passes only when none is set.
            Dim TX(256) As Byte
            Dim RX(256) As Byte
            LORMETRO_DLL.Password_prüfen(TX, RX)
            PW_DA = RX(3) <> &HFF
            PW_richtig = Not PW_DA
            ' Once at the start the device's own warnings are shown (mode, signal curve).
            LORMETRO_DLL.Regler_Status(True)
        End If
        Status_zeigen()
        If Not LORMETRO_Online Then
            MsgBox(My.Resources.Resource1.KeineUSBVerbindungzum, vbCritical + vbSystemModal + vbMsgBoxSetForeground)
        End If
    End Sub

    ''' <summary>
    ''' PictureBox1 green when the controller answers, red when not; Label4 shows its type, Label2
    ''' its firmware version and Label5 (after Label3) its serial number.
    ''' </summary>
    Private Sub Status_zeigen()
        If LORMETRO_Online Then
            PictureBox1.BackColor = Color.Lime
            Label4.Text = MStatus(Zone).Type & " " & MStatus(Zone).I & " A"
            Label2.Text = Split(Label2.Text, ":")(0) & ": " & FirmWare_Version
            Label5.Text = CStr(SN_org)
        Else
            PictureBox1.BackColor = Color.Red
            Label4.Text = ""
            Label2.Text = Split(Label2.Text, ":")(0) & ":"
            Label5.Text = ""
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Verbinden()
    End Sub

    ''' <summary>
    ''' The main timer (50 ms) counts T1_Tick up. Every screen sets it to 0 before it talks to the
    ''' device, so the cyclic poll runs only after a second in which no screen talked, and then
    ''' every half second.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If T1_Tick < 255 Then
            T1_Tick += 1
        End If
        If LORMETRO_Online And boot_start = 0 And T1_Tick >= 20 Then
            T1_Count_LORMETRO += 1
            If T1_Count_LORMETRO >= 10 Then
                T1_Count_LORMETRO = 0
                If (MStatus(Zone).Projekt = 5) Or (MStatus(Zone).Projekt = 32) Then
                    LORMETRO_DLL.Com_zyklisch_SLR()
                Else
                    LORMETRO_DLL.Com_zyklisch_LORMETRO()
                End If
                PictureBox1.BackColor = If(LORMETRO_DLL.Regler_Status(False) = 0, Color.Red, Color.Lime)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing the main window ends the program: the windows still open close with it.
    ''' </summary>
    Private Sub LORMETRO_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Timer2.Stop()
        LORMETRO_DLL.CloseUSB()
        For Each f As Form In New ArrayList(My.Application.OpenForms)
            f.Close()
        Next
    End Sub

End Class
