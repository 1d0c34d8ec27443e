Imports System.Runtime.InteropServices
Imports LORMETROCom

''' <summary>
''' The test-only calls of the device stand-in (stubs/ftd2xx_standin.c), the same .so that
''' LORMETROCom.dll.config maps FTD2XX.DLL to.
''' </summary>
Friend Module StandIn
    ''' <summary>
    ''' Sets the two option bytes that the device reports. MainWindowDeviceTests expects
    ''' Control.S_K_Option and S_K_Option2 to show exactly these values after the program starts,
    ''' for example 5 and 1.
    ''' </summary>
    <DllImport("libftd2xx_standin.so")>
    Public Sub standin_set_options(ByVal b1 As Byte, ByVal b2 As Byte)
    End Sub
    ''' <summary>
    ''' With 0, OpenUSB returns 0 in the tests that call this, and a later command goes through the
    ''' path that shows the cable message.
    ''' </summary>
    <DllImport("libftd2xx_standin.so")>
    Public Sub standin_set_present(ByVal present As Integer)
    End Sub
    ''' <summary>
    ''' Called in every constructor and Dispose here, so presence, options and password set by one
    ''' test do not reach the next one.
    ''' </summary>
    <DllImport("libftd2xx_standin.so")>
    Public Sub standin_reset()
    End Sub
End Module

''' <summary>
''' Each job of LORMETRO_DLL against the stand-in device: a fresh device for every test.
''' </summary>
Public Class DeviceTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each Fact, so this LORMETRO_DLL and the
    ''' constructor and Dispose pair run once around every test.
    ''' </summary>
    Private ReadOnly Dll As New LORMETRO_DLL

    Public Sub New()
        standin_reset()
        ' Every test in this class starts with an open connection. If the open fails, the test
        ' fails here before its own body runs.
        Assert.Equal(1, Dll.OpenUSB())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        standin_reset()
    End Sub

    ''' <summary>
    ''' Builds a 257-byte send buffer (indices 0 to 256) with the old password at bytes 3 to 10 and
    ''' the new one at 11 to 18, each cut to 8 bytes. "geheim" fills 3 to 8 and leaves 9 and 10
    ''' zero. When neu is Nothing, bytes 11 to 18 stay zero, which is the form passed to
    ''' Password_prüfen.
    ''' </summary>
    Private Shared Function Passwort(ByVal alt As String, Optional ByVal neu As String = Nothing) As Byte()
        Dim TX(256) As Byte
        Dim b = Text.Encoding.Default.GetBytes(alt)
        Array.Copy(b, 0, TX, 3, Math.Min(8, b.Length))
        If neu IsNot Nothing Then
            b = Text.Encoding.Default.GetBytes(neu)
            Array.Copy(b, 0, TX, 11, Math.Min(8, b.Length))
        End If
        Return TX
    End Function

    <Fact>
    Public Sub Connect_finds_the_device_and_polls_it()
        ' Right after OpenUSB, Regler_Status(False) is expected to be 1, and after one
        ' Com_zyklisch_SLR poll USB_OK is expected to be 0.
        Assert.Equal(CByte(1), Dll.Regler_Status(False))
        Dll.Com_zyklisch_SLR()
        Assert.Equal(CByte(0), Dll.USB_OK())
    End Sub

    <Fact>
    Public Sub No_device_is_reported_and_a_command_ends_in_the_cable_message()
        standin_set_present(0)
        ' The constructor has already opened the present device. This second open, with the device
        ' absent, is the one that must report 0.
        Assert.Equal(0, Dll.OpenUSB())
        Dim RX(256) As Byte
        ' MsgBoxes answers each message box with Cancel and records its text. Exactly one box is
        ' expected, then USB_OK 2 and a reply byte 2 different from &H47.
        Using boxes As New MsgBoxes(DialogResult.Cancel)
            Dll.COM_G(36, RX)
            Assert.Equal(1, boxes.Texts.Count)
        End Using
        Assert.Equal(CByte(2), Dll.USB_OK())
        Assert.NotEqual(CByte(&H47), RX(2))
    End Sub

    <Fact>
    Public Sub Parameter_image_reads_back_what_was_written()
        Dim Daten(256) As Byte
        Dim Datei(16) As Byte
        For i = 0 To 207
            ' The pattern makes neighbouring bytes differ, so a shift or swap in the readback
            ' fails. For example, i=0 gives 3, i=1 gives 10 and i=37 gives 262 And 255 = 6.
            Daten(i) = CByte((i * 7 + 3) And &HFF)
        Next
        For i = 0 To 15
            Datei(i) = CByte(&H30 + i)
        Next
        Dll.COM_Z_SLR(Daten, Datei)
        Dim Gelesen(256) As Byte
        ' The readback layout checked below: parameter bytes at 0 to 207 and the 16 file bytes at
        ' 208 to 223.
        Dll.COM_9C(Gelesen)
        For i = 0 To 207
            Assert.Equal(Daten(i), Gelesen(i))
        Next
        For i = 0 To 15
            Assert.Equal(Datei(i), Gelesen(208 + i))
        Next
        ' The identity behind the written bytes stays: firmware 880, Projekt &H20.
        Assert.Equal(880, Gelesen(228) + Gelesen(229) * 256)
        ' 880 is stored little-endian as &H70 at byte 228 and &H03 at byte 229 (112 + 3 × 256).
        Assert.Equal(CByte(&H20), Gelesen(230))
    End Sub

    <Fact>
    Public Sub A_block_reads_512_points_that_change_over_time()
        Dim RX(256) As Byte
        ' Argument 255 is expected to return the point count at RX(3..4): 512 = 0 + 2 × 256.
        ' Argument 20 returns singles from byte 3, and offset 3 + 4 × 5 = 23 is the sixth of them.
        ' The 200 ms sleep gives that value time to change.
        Dll.COM_H(255, RX)
        Assert.Equal(CByte(&H48), RX(2))
        Assert.Equal(512, RX(3) + RX(4) * 256)
        Dll.COM_H(20, RX)
        Dim Erst = BitConverter.ToSingle(RX, 3 + 4 * 5)
        Threading.Thread.Sleep(200)
        Dll.COM_H(20, RX)
        Assert.Equal(CByte(&H48), RX(2))
        Assert.NotEqual(Erst, BitConverter.ToSingle(RX, 3 + 4 * 5))
    End Sub

    <Fact>
    Public Sub Erasing_the_trace_memory_empties_it()
        Dim RX(256) As Byte
        Threading.Thread.Sleep(300)
        Dll.COM_F(0, RX)
        ' The count is read as a UInt32 at RX(3..6).
        Dim Vorher = BitConverter.ToUInt32(RX, 3)
        Assert.True(Vorher >= 2)               ' one sample per 100 ms at the first interval
        Dll.TagF_löschen()
        Dll.COM_F(0, RX)
        Assert.Equal(CByte(&H46), RX(2))
        ' The bound is below 2 rather than exactly 0, which leaves room for one sample taken
        ' between the erase and the read.
        Assert.True(BitConverter.ToUInt32(RX, 3) < 2)
    End Sub

    <Fact>
    Public Sub Password_changes_only_with_the_old_password()
        Dim RX(256) As Byte
        ' A reset device has no password, so the change from "" to "geheim" is accepted. Later,
        ' the wrong old password "falsch" gets 0 and "geheim" stays valid.
        Dll.Password_ändern(Passwort("", "geheim"), RX)
        Assert.Equal(CByte(&HFF), RX(3))
        Dll.Password_prüfen(Passwort("geheim"), RX)
        Assert.Equal(CByte(&HFF), RX(3))
        Dll.Password_prüfen(Passwort("falsch"), RX)
        Assert.Equal(CByte(0), RX(3))
        Dll.Password_ändern(Passwort("falsch", ""), RX)
        Assert.Equal(CByte(0), RX(3))
        Dll.Password_prüfen(Passwort("geheim"), RX)
        Assert.Equal(CByte(&HFF), RX(3))
    End Sub

    <Fact>
    Public Sub Option_codes_are_refused_and_set_no_option()
        Dim TX(256) As Byte
        For i = 3 To 18
            ' Bytes 3 to 18 get 33, 44, … up to 198, a code the device refuses.
            TX(i) = CByte(i * 11)
        Next
        Using boxes As New MsgBoxes(DialogResult.OK)
            Dll.Optionen_freischalten(TX)
            Assert.Single(boxes.Texts)
            Assert.Contains("Code falsch", boxes.Texts(0))
        End Using
        Dim TXS(256) As Byte
        Dim RXS(256) As Byte
        TXS(1) = 4
        TXS(3) = 1
        ' With TXS(1)=4 and TXS(3)=1, both reply bytes RXS(3) and RXS(4) must be 0, which shows
        ' that the refused code set no option bit.
        Dll.Com_S(TXS, RXS)
        Assert.Equal(CByte(&H53), RXS(2))
        Assert.Equal(CByte(0), RXS(3))
        Assert.Equal(CByte(0), RXS(4))
    End Sub

End Class

''' <summary>
''' The main window's connection: started as the program starts (Form1 opens LORMETRO).
''' </summary>
Public Class MainWindowDeviceTests
    Implements IDisposable

    Public Sub New()
        ' Only a reset, with no OpenUSB. The connection comes from the program start in Starten.
        standin_reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' After Close, the next access to the My.Forms default instance creates a new form, so
        ' each test gets a fresh main window.
        WelbeDor.My.MyProject.Forms.LORMETRO.Close()
        standin_reset()
    End Sub

    Private Shared Function Starten() As WelbeDor.LORMETRO
        WelbeDor.My.MyProject.Forms.Form1.Show()
        ' Pumps the message queue once so that Form1's start sequence has run before the test
        ' reads the main window.
        Application.DoEvents()
        Return WelbeDor.My.MyProject.Forms.LORMETRO
    End Function

    <Fact>
    Public Sub Start_shows_the_device_connected_with_its_firmware_version()
        Dim Haupt = Starten()
        ' A reset device is expected to show a Lime indicator, "8.80" for version 880, serial
        ' 12345, no password (PW_DA False) and option byte 0.
        Assert.Equal(Drawing.Color.Lime, Haupt.PictureBox1.BackColor)
        Assert.Contains("8.80", Haupt.Label2.Text)
        Assert.Equal(880, Haupt.Version)
        Assert.Equal(CByte(&H20), Haupt.MStatus(Haupt.Zone).Projekt)
        Assert.Equal("SLRi", Haupt.MStatus(Haupt.Zone).Type)
        Assert.Equal(12345, Haupt.SN_org)
        Assert.False(Haupt.PW_DA)
        Assert.Equal(CByte(0), WelbeDor.My.MyProject.Forms.Control.S_K_Option)
    End Sub

    <Fact>
    Public Sub Start_without_device_says_so()
        ' With no device, the start is expected to show a single box with KeineUSBVerbindungzum, a
        ' red indicator and LORMETRO_Online False.
        standin_set_present(0)
        Dim Haupt As WelbeDor.LORMETRO
        Using boxes As New MsgBoxes(DialogResult.OK)
            Haupt = Starten()
            Assert.Single(boxes.Texts)
            Assert.Contains(WelbeDor.My.Resources.Resource1.KeineUSBVerbindungzum, boxes.Texts(0))
        End Using
        Assert.Equal(Drawing.Color.Red, Haupt.PictureBox1.BackColor)
        Assert.False(Haupt.LORMETRO_Online)
    End Sub

    <Fact>
    Public Sub Start_reads_a_set_password_and_the_option_bits()
        Dim Dll As New LORMETRO_DLL
        Dll.OpenUSB()
        Dim TX(256) As Byte
        Dim RX(256) As Byte
        ' TX is all zero except byte 11, so the old password is empty and the new one is "x". The
        ' start must then find PW_DA True and PW_richtig False until the password is entered.
        TX(11) = Asc("x")
        Dll.Password_ändern(TX, RX)
        standin_set_options(5, 1)
        Dim Haupt = Starten()
        Assert.True(Haupt.PW_DA)
        Assert.False(Haupt.PW_richtig)
        Assert.Equal(CByte(5), WelbeDor.My.MyProject.Forms.Control.S_K_Option)
        Assert.Equal(CByte(1), WelbeDor.My.MyProject.Forms.Control.S_K_Option2)
    End Sub

End Class
