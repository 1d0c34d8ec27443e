Imports System.IO
Imports WelbeDor.My

''' <summary>
''' The parameter screens against the device stand-in, opened as the program opens them: the
''' program starts (Form1 opens LORMETRO), the Parameter menu opens Parameter_SLR (or, with a
''' password not given, Parameter2).
''' </summary>
Public Class ParameterTests
    Implements IDisposable

    Public Sub New()
        standin_reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The open forms are copied into a list first because closing a form removes it from
        ' Application.OpenForms while the loop would still be walking it.
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            ' Either parameter screen may be open, depending on whether the test's device had a
            ' password, so both types are closed.
            If TypeOf f Is WelbeDor.Parameter_SLR Or TypeOf f Is WelbeDor.Parameter2 Then f.Close()
        Next
        MyProject.Forms.LORMETRO.Close()
        standin_reset()
    End Sub

    Private Shared Function Starten() As WelbeDor.LORMETRO
        ' Showing Form1 and pumping messages once lets the main window open and connect before the
        ' test touches LORMETRO.
        MyProject.Forms.Form1.Show()
        Application.DoEvents()
        Return MyProject.Forms.LORMETRO
    End Function

    Private Shared Function Parameter_öffnen(ByVal Haupt As WelbeDor.LORMETRO) As WelbeDor.Parameter_SLR
        ' The menu decides which screen opens; with a password that was not entered, this helper
        ' would return a Parameter_SLR that is not visible.
        Haupt.ParameterToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Return MyProject.Forms.Parameter_SLR
    End Function

    ' The device has the password "x" before the program starts.
    Private Shared Function Mit_Passwort_starten() As WelbeDor.LORMETRO
        Dim Dll As New LORMETROCom.LORMETRO_DLL
        Dll.OpenUSB()
        Dim TX(256) As Byte
        Dim RX(256) As Byte
        ' The password's first character goes at index 11 of the request buffer; the remaining
        ' bytes stay 0.
        TX(11) = Asc("x")
        Dll.Password_ändern(TX, RX)
        Return Starten()
    End Function

    ''' <summary>
    ''' What the device holds now (its own read, not the program's RD_Data).
    ''' </summary>
    Private Shared Function Gerät(ByVal Haupt As WelbeDor.LORMETRO) As Byte()
        Dim Daten(256) As Byte
        Haupt.LORMETRO_DLL.COM_9C(Daten)
        Return Daten
    End Function

    <Fact>
    Public Sub Parameter_menu_reads_the_parameters_from_the_device()
        Dim Haupt = Starten()
        ' The device gets other parameters behind the program's back: max speed 12000 rpm.
        Dim Daten = Gerät(Haupt)
        ' The speed is three bytes, low first: 146 + 147·256 + 184·65536, so &HE0 + &H2E·256 + 0 =
        ' 224 + 11776 = 12000.
        Daten(146) = &HE0 : Daten(147) = &H2E : Daten(184) = 0
        Daten(36) = 0 : Daten(37) = 0                 ' and no motor current, as in a blank block
        ' COM_Z_SLR writes the whole image back to the device together with the program's current
        ' name, which the program does not learn about until it reads again.
        Haupt.LORMETRO_DLL.COM_Z_SLR(Daten, Haupt.Parameterfile)
        Dim P = Parameter_öffnen(Haupt)
        Assert.True(P.Visible)
        Assert.Equal(12000D, P.NumericUpDown64.Value)
        ' NumericUpDown17 takes its Maximum from the max speed, so this checks that the read value
        ' also moved that limit.
        Assert.Equal(12000D, P.NumericUpDown17.Maximum)
        Assert.Equal(CByte(&H2E), Haupt.RD_Data(147))
        ' Without a current the current fields show and write their stored percentages unscaled.
        Assert.Equal(100D, P.NumericUpDown36.Value)
        P.NumericUpDown49.Value = 40
        ' The field's value lands little-endian in bytes 18 and 19: 40 = 40 + 0·256.
        Assert.Equal(40, Haupt.RD_Data(18) + Haupt.RD_Data(19) * 256)
    End Sub

    <Fact>
    Public Sub A_changed_parameter_is_written_and_read_back()
        Dim Haupt = Starten()
        Dim P = Parameter_öffnen(Haupt)
        P.NumericUpDown64.Value = 9000
        ' Button1 writes the edited image to the device and closes the screen, so Visible is False
        ' afterwards.
        P.Button1.PerformClick()
        Application.DoEvents()
        Assert.False(P.Visible)
        Dim Daten = Gerät(Haupt)
        ' Read from the device itself with all three speed bytes, so a value that exceeded 16 bits
        ' would also be caught.
        Assert.Equal(9000, Daten(146) + Daten(147) * 256 + Daten(184) * 65536)
        P = Parameter_öffnen(Haupt)
        Assert.Equal(9000D, P.NumericUpDown64.Value)
        ' Cancel closes without writing.
        P.NumericUpDown64.Value = 7000
        P.Button3.PerformClick()
        ' The 7000 typed before Cancel must not reach the device, which still holds 9000.
        Assert.Equal(9000, Gerät(Haupt)(146) + Gerät(Haupt)(147) * 256)
    End Sub

    <Fact>
    Public Sub Edited_fields_of_every_kind_are_written_back_under_the_active_name()
        Dim Haupt = Starten()
        Dim Daten = Gerät(Haupt)
        ' The name is padded with zero bytes to 17, the name buffer that COM_Z_SLR takes next to
        ' the image.
        Dim Name = Text.Encoding.ASCII.GetBytes("Motor_B".PadRight(17, Chr(0)))
        Haupt.LORMETRO_DLL.COM_Z_SLR(Daten, Name)
        Dim P = Parameter_öffnen(Haupt)
        P.NumericUpDown31.Value = 25               ' Bremsrate, byte 63
        P.NumericUpDown33.Value = 80               ' max. rechts, 136/137 in 0.1
        P.NumericUpDown55.Value = 5                ' Polpaare, byte 20: rpm/V follows
        ' rpm/V is derived from ke (NumericUpDown54) and the 5 pole pairs as 30·√2/π/ke/5/√6; it
        ' is compared to one decimal place.
        Dim rpmV = 30 * Math.Sqrt(2) / Math.PI / CDbl(P.NumericUpDown54.Value) / 5 / Math.Sqrt(6)
        Assert.Equal(rpmV, CDbl(P.NumericUpDown56.Value), 1)
        ' Flipping whatever the device had makes the check independent of the bit's starting
        ' state.
        P.CheckBox7.Checked = Not P.CheckBox7.Checked   ' Option 1, byte 23 bit 7
        Dim Option1 = P.CheckBox7.Checked
        P.ComboBox7.SelectedItem = "LoadControl"   ' Ausgang 1, low nibble of 28
        P.NumericUpDown51.Value = 20               ' R in mΩ: the value in Ω follows
        Assert.Equal(0.02D, P.NumericUpDown47.Value)
        P.NumericUpDown72.Value = 2                ' Faktor Ki: the four are written together
        P.Button1.PerformClick()
        Application.DoEvents()
        ' The active name is stored in the device from byte 208; only its 7 characters are
        ' compared.
        Assert.Equal("Motor_B", Text.Encoding.ASCII.GetString(Gerät(Haupt), 208, 7))

        P = Parameter_öffnen(Haupt)
        Assert.Contains("Motor_B", P.Label7.Text)
        Assert.Equal(25D, P.NumericUpDown31.Value)
        Assert.Equal(80D, P.NumericUpDown33.Value)
        Assert.Equal(5D, P.NumericUpDown55.Value)
        Assert.Equal(rpmV, CDbl(P.NumericUpDown56.Value), 1)
        Assert.Equal(Option1, P.CheckBox7.Checked)
        Assert.Equal("LoadControl", P.ComboBox7.SelectedItem)
        Assert.Equal(0.02, CDbl(P.NumericUpDown47.Value), 5)
        ' Only 72 was edited; 71 must come back as 1, so each factor is written back into its own
        ' place.
        Assert.Equal(1D, P.NumericUpDown71.Value)
        Assert.Equal(2D, P.NumericUpDown72.Value)
    End Sub

    <Fact>
    Public Sub Parameters_are_saved_to_a_file_and_opened_again()
        Dim Haupt = Starten()
        Dim P = Parameter_öffnen(Haupt)
        P.NumericUpDown64.Value = 8000
        P.NumericUpDown32.Value = 20
        P.ComboBox15.SelectedItem = "ERROR"
        ' The file's base name, Motor_A, becomes the program's active name when the file is saved
        ' (checked against Parameterfile below).
        Dim Datei = Path.Combine(Path.GetTempPath(), "Motor_A.slc")
        P.Parameter_speichern(Datei)
        Dim Inhalt = File.ReadAllBytes(Datei)
        ' A saved file is exactly 256 bytes, one for each byte of the parameter image.
        Assert.Equal(256, Inhalt.Length)
        ' The file holds the bytes as the device encodes them, not the plain image.
        Assert.NotEqual(Haupt.RD_Data(146), Inhalt(146))
        Assert.Equal("Motor_A", Text.Encoding.ASCII.GetString(Haupt.Parameterfile, 0, 7))

        P.NumericUpDown64.Value = 5000
        P.NumericUpDown32.Value = 30
        P.ComboBox15.SelectedItem = "Motor Fan"
        ' Loading restores the saved fields and the name over the three values that were changed
        ' after saving.
        P.Parameter_laden(Datei)
        Assert.Equal(8000D, P.NumericUpDown64.Value)
        Assert.Equal(20D, P.NumericUpDown32.Value)
        Assert.Equal("ERROR", P.ComboBox15.SelectedItem)
        Assert.Contains("Motor_A", P.Label7.Text)
        ' Written, the name goes with the parameters into the device (208..223).
        P.Button1.PerformClick()
        Dim Daten = Gerät(Haupt)
        Assert.Equal(8000, Daten(146) + Daten(147) * 256)
        ' After Button1 the loaded name is in the device at bytes 208 onward, together with the
        ' parameters.
        Assert.Equal("Motor_A", Text.Encoding.ASCII.GetString(Daten, 208, 7))
        File.Delete(Datei)
    End Sub

    <Fact>
    Public Sub A_file_of_another_controller_or_a_broken_file_is_refused()
        Dim Haupt = Starten()
        Dim P = Parameter_öffnen(Haupt)
        Dim Datei = Path.Combine(Path.GetTempPath(), "Fremd.slc")
        P.Parameter_speichern(Datei)
        Dim Kurz = Path.Combine(Path.GetTempPath(), "Kurz.slc")
        ' Kurz is 100 zero bytes, too short to be a parameter file.
        File.WriteAllBytes(Kurz, New Byte(99) {})
        ' Another type: decode, change the type, encode again with the device.
        Dim Daten = File.ReadAllBytes(Datei)
        ' The file is decoded and then encoded with the device's own routines, so that only the
        ' type byte at 240 differs from a valid file.
        Haupt.LORMETRO_DLL.COM_Decodieren(Daten)
        Daten(240) = Asc("X")
        Haupt.LORMETRO_DLL.COM_Codieren(Daten)
        File.WriteAllBytes(Datei, Daten.Take(256).ToArray())
        Dim vorher = P.NumericUpDown64.Value
        Using boxes As New MsgBoxes(DialogResult.OK)
            P.Parameter_laden(Kurz)
            P.Parameter_laden(Datei)
            ' One message per refused file, in call order: the short file first, then the file of
            ' the other type.
            Assert.Equal(2, boxes.Texts.Count)
            Assert.Contains(Resources.Resource1.SLCFilefehlerhaft, boxes.Texts(0))
            Assert.Contains(Resources.Resource1.SLCFilenichtkompatibel2, boxes.Texts(1))
        End Using
        ' Neither refused file changed a field.
        Assert.Equal(vorher, P.NumericUpDown64.Value)
        Using boxes As New MsgBoxes(DialogResult.OK)
            ' The base name here is 23 characters long; saving it is refused with exactly one
            ' message.
            P.Parameter_speichern(Path.Combine(Path.GetTempPath(), "Ein_viel_zu_langer_Name.slc"))
            Assert.Contains(Resources.Resource1.Dateinamezulang, boxes.Texts.Single())
        End Using
        File.Delete(Datei)
        File.Delete(Kurz)
    End Sub

    <Fact>
    Public Sub User_limits_open_with_a_password_not_given_and_are_written()
        Dim Haupt = Mit_Passwort_starten()
        ' The menu is clicked directly because Parameter_öffnen would return Parameter_SLR, which
        ' stays hidden here.
        Haupt.ParameterToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Dim P2 = MyProject.Forms.Parameter2
        Assert.True(P2.Visible)
        Assert.False(MyProject.Forms.Parameter_SLR.Visible)
        Assert.True(P2.NumericUpDown15.Visible)
        Assert.Equal(100D, P2.NumericUpDown10.Value)
        P2.NumericUpDown10.Value = 50
        P2.NumericUpDown7.Value = 80
        P2.Button1.PerformClick()
        ' Read the limits the device now holds.
        Dim TX2(256) As Byte
        Dim RX2(256) As Byte
        ' Com_J_SLR with 0 reads the block that holds the user limits; each limit comes back as a
        ' little-endian byte pair from index 4 onward.
        Haupt.LORMETRO_DLL.Com_J_SLR(0, TX2, RX2)
        Assert.Equal(15000, RX2(4) + RX2(5) * 256)
        Assert.Equal(30000, RX2(6) + RX2(7) * 256)
        Assert.Equal(1200, RX2(8) + RX2(9) * 256)
        Assert.Equal(50D, P2.NumericUpDown10.Value)
    End Sub

    <Fact>
    Public Sub With_the_right_password_the_full_screen_shows_and_writes_the_user_limits()
        Dim Haupt = Mit_Passwort_starten()
        ' Clicking the hidden Label4 of the Info window opens the PW form, where the password "x"
        ' is entered.
        Haupt.ÜberToolStripMenuItem.PerformClick()
        Dialog.Klicken(MyProject.Forms.Info.Label4)
        MyProject.Forms.PW.MaskedTextBox1.Text = "x"
        MyProject.Forms.PW.Button1.PerformClick()
        MyProject.Forms.Info.Close()
        ' Both flags must be set, so the full screen opens instead of Parameter2.
        Assert.True(Haupt.PW_DA And Haupt.PW_richtig)
        Dim P = Parameter_öffnen(Haupt)
        Assert.True(P.Visible)
        Assert.False(MyProject.Forms.Parameter2.Visible)
        Assert.Equal(100D, P.NumericUpDown29.Value)
        Assert.Equal(100D, P.NumericUpDown34.Value)
        ' 50 % of max. rechts (100.0) is 50.0 (168/169 in 0.1)
        P.NumericUpDown29.Value = 50
        P.Button1.PerformClick()
        ' 50 % of 100.0 is 50.0, stored in tenths as 500 at bytes 168 and 169.
        Assert.Equal(500, Gerät(Haupt)(168) + Gerät(Haupt)(169) * 256)
        ' Reopening reads the device again, so this shows that the percentage comes back from the
        ' written value.
        Assert.Equal(50D, Parameter_öffnen(Haupt).NumericUpDown29.Value)
    End Sub

    <Fact>
    Public Sub Limits_keep_their_order_and_follow_the_current_range()
        Dim Haupt = Starten()
        ' middle point on (14 bit 7) at 3000 rpm (170/171), low point 1000 rpm (16/17)
        Dim Daten = Gerät(Haupt)
        ' Bit 7 of byte 14 switches the middle point on; 170/171 = &HB8 + &HB·256 = 184 + 2816 =
        ' 3000 rpm and 16/17 = &HE8 + 3·256 = 232 + 768 = 1000 rpm.
        Daten(14) = &H80 : Daten(170) = &HB8 : Daten(171) = &HB : Daten(16) = &HE8 : Daten(17) = 3
        Haupt.LORMETRO_DLL.COM_Z_SLR(Daten, Haupt.Parameterfile)
        Dim P = Parameter_öffnen(Haupt)
        Assert.True(P.CheckBox32.Checked)
        ' The low speed field can go no higher than the middle speed, 3000.
        Assert.Equal(3000D, P.NumericUpDown50.Maximum)
        ' 62 (I low) never above 49 (I middle)
        P.NumericUpDown49.Value = 40
        Assert.Equal(40D, P.NumericUpDown62.Maximum)
        Assert.True(P.NumericUpDown62.Value <= 40)
        Assert.Equal(40, Haupt.RD_Data(18) + Haupt.RD_Data(19) * 256)
        ' 50 (n low) never above 17 (n middle)
        P.NumericUpDown17.Value = 800
        ' Lowering the middle speed to 800, below the low speed of 1000, pulls the low speed down
        ' with it, both on screen and in both byte pairs.
        Assert.Equal(800D, P.NumericUpDown50.Value)
        Assert.Equal(800, Haupt.RD_Data(16) + Haupt.RD_Data(17) * 256)
        Assert.Equal(800, Haupt.RD_Data(170) + Haupt.RD_Data(171) * 256)
        P.CheckBox32.Checked = False
        Assert.False(P.NumericUpDown50.Enabled)
        ' Unchecking clears only bit 7 of byte 14 and disables the low speed field.
        Assert.Equal(CByte(0), CByte(Haupt.RD_Data(14) And &H80))
        ' A smaller current range keeps the amps of the current fields: 50 % of 150 A = 75 A = 100 % of 75 A
        P.NumericUpDown63.Value = 150
        P.NumericUpDown36.Value = 50
        P.NumericUpDown63.Value = 75
        ' 50 % of 150 A is 75 A, which is 100 % of the new 75 A range; the device bytes then hold
        ' 750 at 36/37 and the percentage 100 at 158/159.
        Assert.Equal(100D, P.NumericUpDown36.Value)
        Assert.Equal(750, Haupt.RD_Data(36) + Haupt.RD_Data(37) * 256)
        Assert.Equal(100, Haupt.RD_Data(158) + Haupt.RD_Data(159) * 256)
        ' A limit box sets its bit: RPM group bit 0 = CheckBox10
        P.CheckBox10.Checked = True
        Assert.Equal("Enabled", P.CheckBox10.Text)
        ' The box sets bit 0 of byte 56, and its text shows the new state.
        Assert.Equal(CByte(1), CByte(Haupt.RD_Data(56) And 1))
    End Sub

    <Fact>
    Public Sub Thresholds_75_to_78_stay_in_descending_order()
        Dim Haupt = Starten()
        Dim P = Parameter_öffnen(Haupt)
        P.NumericUpDown75.Value = 50
        P.NumericUpDown76.Value = 40
        P.NumericUpDown77.Value = 30
        P.NumericUpDown78.Value = 20
        ' 60 is above 75's value of 50, so 76 is held one step (0.01) below it: 49.99.
        P.NumericUpDown76.Value = 60
        Assert.Equal(49.99D, P.NumericUpDown76.Value)
        ' Lowering 75 to 25 pushes 76 down to 24.99 and then 77 from 30 to 24.98, while 78 at 20
        ' is already lower and stays.
        P.NumericUpDown75.Value = 25
        Assert.Equal(24.99D, P.NumericUpDown76.Value)
        Assert.Equal(24.98D, P.NumericUpDown77.Value)
        Assert.Equal(20D, P.NumericUpDown78.Value)
        ' The four thresholds are stored in hundredths as little-endian pairs, for example 25.00
        ' as 2500 at 156/157.
        Assert.Equal(2500, Haupt.RD_Data(156) + Haupt.RD_Data(157) * 256)
        Assert.Equal(2499, Haupt.RD_Data(132) + Haupt.RD_Data(133) * 256)
        Assert.Equal(2498, Haupt.RD_Data(130) + Haupt.RD_Data(131) * 256)
        Assert.Equal(2000, Haupt.RD_Data(102) + Haupt.RD_Data(103) * 256)
    End Sub

    <Fact>
    Public Sub Ke_and_rpm_per_volt_follow_each_other()
        Dim Haupt = Starten()
        Dim P = Parameter_öffnen(Haupt)
        P.NumericUpDown55.Value = 4
        P.NumericUpDown54.Value = 0.01D
        ' With ke = 0.01 and 4 pole pairs: 30·√2/π = 13.505, /0.01 = 1350.5, /4 = 337.6, /√6 ≈
        ' 137.8 rpm/V.
        Dim rpmV = 30 * Math.Sqrt(2) / Math.PI / 0.01 / 4 / Math.Sqrt(6)
        Assert.Equal(rpmV, CDbl(P.NumericUpDown56.Value), 3)
        ' ke is stored as a Single at byte 44.
        Assert.Equal(0.01F, BitConverter.ToSingle(Haupt.RD_Data, 44))
        P.NumericUpDown56.Value = 100
        ' Going the other way, 100 rpm/V gives ke = 13.505/100/4/√6 ≈ 0.01378, which is also
        ' written to byte 44.
        Assert.Equal(30 * Math.Sqrt(2) / Math.PI / 100 / 4 / Math.Sqrt(6), CDbl(P.NumericUpDown54.Value), 5)
        Assert.Equal(CDbl(P.NumericUpDown54.Value), BitConverter.ToSingle(Haupt.RD_Data, 44), 5)
    End Sub

    <Fact>
    Public Sub A_regulator_value_beyond_its_range_is_refused()
        Dim Haupt = Starten()
        Dim P = Parameter_öffnen(Haupt)
        P.NumericUpDown39.Value = 0.5D
        ' The regulator value is a Single at byte 68.
        Assert.Equal(0.5F, BitConverter.ToSingle(Haupt.RD_Data, 68))
        Using boxes As New MsgBoxes(DialogResult.OK)
            ' The field's own Maximum is already refused with one Eingabeungültig message.
            P.NumericUpDown39.Value = P.NumericUpDown39.Maximum
            Assert.Contains(Resources.Resource1.Eingabeungültig, boxes.Texts.Single())
        End Using
        ' After the refusal both the field and the image keep the last accepted 0.5.
        Assert.Equal(0.5D, P.NumericUpDown39.Value)
        Assert.Equal(0.5F, BitConverter.ToSingle(Haupt.RD_Data, 68))
    End Sub

    <Fact>
    Public Sub Forced_masks_and_the_option_bit_lock_their_fields()
        Dim Haupt = Starten()
        ' The masks are set on the main form before the screen is opened; the checks below read
        ' the state the screen opens with.
        Haupt.RPM_forced_0 = &HE      ' bit 0 may not be switched on: CheckBox10 off and locked
        Haupt.IMOT_forced_1 = &H1     ' bit 0 forced on and not allowed off: CheckBox14 hidden
        Haupt.IMOT_forced_0 = &HE
        Dim P = Parameter_öffnen(Haupt)
        Assert.False(P.CheckBox10.Enabled)
        Assert.False(P.CheckBox10.Checked)
        Assert.False(P.CheckBox14.Enabled)
        Assert.True(P.CheckBox14.Checked)
        Assert.False(P.CheckBox14.Visible)
        ' A bit that no mask touches leaves its box enabled.
        Assert.True(P.CheckBox11.Enabled)
        ' Without option bit 2.0 the generator current is 0 and locked.
        Assert.False(P.NumericUpDown38.Enabled)
        Assert.Equal(0D, P.NumericUpDown38.Value)
    End Sub

End Class
