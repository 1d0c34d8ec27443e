Imports LORMETROCom
Imports WelbeDor.My

''' <summary>
''' The main window's Extras and Hilfe › Options items and the small dialogs, from the program's
''' start against the stand-in device (a fresh device for every test).
''' </summary>
Public Class DialogTests
    Implements IDisposable

    ''' <summary>
    ''' A second connection for reading and writing the device directly next to the main window's
    ''' connection. Tests that need it open call OpenUSB themselves.
    ''' </summary>
    Private ReadOnly Dll As New LORMETRO_DLL

    Public Sub New()
        standin_reset()
        ' Each test starts the program the same way a real start does: reset the device, show
        ' Form1, pump messages once.
        MyProject.Forms.Form1.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing a form removes it from Application.OpenForms. The forms are therefore copied
        ' into a list first, because closing while enumerating the live collection would throw
        ' InvalidOperationException.
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            f.Close()
        Next
        standin_reset()
    End Sub

    ''' <summary>
    ''' Reads My.Forms.LORMETRO again on each access, so after a Close and restart, as in the
    ''' Sprache test, it returns the new window.
    ''' </summary>
    Private Shared ReadOnly Property Haupt As WelbeDor.LORMETRO
        Get
            Return MyProject.Forms.LORMETRO
        End Get
    End Property

    ''' <summary>
    ''' Copies as many bytes as each string has characters, with no 8-byte cap. Both strings must
    ''' therefore stay at most 8 characters, or the old one runs into the new field at byte 11.
    ''' </summary>
    Private Sub Passwort_setzen(ByVal alt As String, ByVal neu As String)
        Dim TX(256) As Byte
        Dim RX(256) As Byte
        Array.Copy(Text.Encoding.Default.GetBytes(alt), 0, TX, 3, alt.Length)
        Array.Copy(Text.Encoding.Default.GetBytes(neu), 0, TX, 11, neu.Length)
        Dll.Password_ändern(TX, RX)
    End Sub

    ''' <summary>
    ''' Returns True only when RX(3) is &amp;HFF. For "" the bytes 3 to 10 stay zero, which is
    ''' accepted while no password is set.
    ''' </summary>
    Private Function Passwort_gilt(ByVal pw As String) As Boolean
        Dim TX(256) As Byte
        Dim RX(256) As Byte
        Array.Copy(Text.Encoding.Default.GetBytes(pw), 0, TX, 3, pw.Length)
        Dll.Password_prüfen(TX, RX)
        Return RX(3) = &HFF
    End Function

    ''' <summary>
    ''' Sends TX(1)=4 and TX(3)=9 and reads the two factors as singles at RX(3..6) and RX(7..10).
    ''' </summary>
    Private Shared Function Calibrate_Faktoren(ByVal Dll As LORMETRO_DLL) As Single()
        Dim TX(256) As Byte
        Dim RX(256) As Byte
        TX(1) = 4
        TX(3) = 9
        Dll.Com_S(TX, RX)
        Return {BitConverter.ToSingle(RX, 3), BitConverter.ToSingle(RX, 7)}
    End Function

    ''' <summary>
    ''' Sends TX(1)=12 and TX(3)=10 with f1 at bytes 4 to 7 and f2 at bytes 8 to 11.
    ''' </summary>
    Private Shared Sub Calibrate_Faktoren_schreiben(ByVal Dll As LORMETRO_DLL, ByVal f1 As Single, ByVal f2 As Single)
        Dim TX(256) As Byte
        Dim RX(256) As Byte
        TX(1) = 12
        TX(3) = 10
        BitConverter.GetBytes(f1).CopyTo(TX, 4)
        BitConverter.GetBytes(f2).CopyTo(TX, 8)
        Dll.Com_S(TX, RX)
    End Sub

    <Fact>
    Public Sub Ueber_opens_Info_whose_hidden_label_opens_PW_neu_without_a_password()
        Haupt.ÜberToolStripMenuItem.PerformClick()
        Assert.True(MyProject.Forms.Info.Visible)
        Assert.Contains("WelbeDor", MyProject.Forms.Info.Label5.Text)
        ' With no password set, the hidden label must open PW_neu and not PW.
        Dialog.Klicken(MyProject.Forms.Info.Label4)
        Assert.True(MyProject.Forms.PW_neu.Visible)
        Assert.False(MyProject.Forms.PW.Visible)
    End Sub

    <Fact>
    Public Sub PW_neu_changes_the_password_and_refuses_a_wrong_repeat_and_a_wrong_old_one()
        Haupt.ÜberToolStripMenuItem.PerformClick()
        Dialog.Klicken(MyProject.Forms.Info.Label4)
        Dim F = MyProject.Forms.PW_neu
        Using boxes As New MsgBoxes()
            ' The old-password box is empty, which matches no password. Only the repeat differs,
            ' so the refusal must come from the repeat check, and the password stays "".
            F.MaskedTextBox2.Text = "neu1"
            F.MaskedTextBox3.Text = "neu2"
            F.Button1.PerformClick()
            Assert.Contains(WelbeDor.My.Resources.Resource1.PasswortwurdenichtgeändertPasswortwiederholungfalsch, boxes.Texts.Last())
            Assert.True(Passwort_gilt(""))

            F.MaskedTextBox2.Text = "neu1"
            F.MaskedTextBox3.Text = "neu1"
            F.Button1.PerformClick()
            Assert.Contains(WelbeDor.My.Resources.Resource1.Passworterfolgreichgeändert, boxes.Texts.Last())
            ' On success the form disposes itself and the main window's PW_DA turns True.
            Assert.True(F.IsDisposed)
            Assert.True(Haupt.PW_DA)
            Assert.True(Passwort_gilt("neu1"))

            ' With the password entered, the hidden label opens PW_neu again.
            Dialog.Klicken(MyProject.Forms.Info.Label4)
            F = MyProject.Forms.PW_neu
            F.MaskedTextBox1.Text = "falsch"
            F.Button1.PerformClick()
            Assert.Contains(WelbeDor.My.Resources.Resource1.PasswortwurdenichtgeändertAltesPasswortfalsch, boxes.Texts.Last())
            Assert.True(Passwort_gilt("neu1"))

            ' PW_neu is a new instance here, so the new-password boxes are empty. A correct old
            ' password with an empty new one removes the protection.
            F.MaskedTextBox1.Text = "neu1"
            F.Button1.PerformClick()
            Assert.Contains(WelbeDor.My.Resources.Resource1.Passwortschutzwurdeaufgehoben, boxes.Texts.Last())
            Assert.False(Haupt.PW_DA)
            Assert.True(Passwort_gilt(""))
            ' One box for each of the four Button1 clicks.
            Assert.Equal(4, boxes.Texts.Count)
        End Using
    End Sub

    <Fact>
    Public Sub PW_counts_the_wrong_attempts_and_a_right_password_sets_PW_richtig()
        Dll.OpenUSB()
        Passwort_setzen("", "geheim")
        ' The password is written through the test's own connection. Verbinden makes the main
        ' window read the device again, so PW_DA becomes True.
        Haupt.Verbinden()
        Assert.True(Haupt.PW_DA)
        Assert.False(Haupt.PW_richtig)
        Haupt.ÜberToolStripMenuItem.PerformClick()
        Dialog.Klicken(MyProject.Forms.Info.Label4)
        Dim F = MyProject.Forms.PW
        Assert.True(F.Visible)
        Assert.False(MyProject.Forms.PW_neu.Visible)
        Using boxes As New MsgBoxes()
            For Each Versuch In {"a", "b", "c"}
                F.MaskedTextBox1.Text = Versuch
                F.Button1.PerformClick()
            Next
            ' Three wrong attempts give only two boxes, "2 attempts left" and then "last attempt".
            ' The third attempt closes the form without a box.
            Assert.Equal(2, boxes.Texts.Count)
            Assert.Contains(WelbeDor.My.Resources.Resource1.Fehlversuchnoch & "2" & WelbeDor.My.Resources.Resource1.Versucheübrig, boxes.Texts(0))
            Assert.Contains(WelbeDor.My.Resources.Resource1.FehlversuchletzterVersuch, boxes.Texts(1))
            Assert.True(F.IsDisposed)
            Assert.False(Haupt.PW_richtig)

            Dialog.Klicken(MyProject.Forms.Info.Label4)
            F = MyProject.Forms.PW
            F.MaskedTextBox1.Text = "geheim"
            F.Button1.PerformClick()
            ' A correct entry adds no box and sets PW_richtig.
            Assert.Equal(2, boxes.Texts.Count)
        End Using
        Assert.True(Haupt.PW_richtig)
        Assert.True(F.IsDisposed)
    End Sub

    <Fact>
    Public Sub Codieren_sends_the_codes_the_device_refuses_and_shows_the_option_bits()
        Haupt.OptionenFreischaltenToolStripMenuItem.PerformClick()
        Dim F = MyProject.Forms.codieren
        Assert.True(F.Visible)
        Assert.False(F.CheckBox1.Checked)
        ' The options are set after the form has opened with CheckBox1 unchecked, so the boxes
        ' checked below come from reading the device after Button1. &H41 has bits 0 and 6 set,
        ' giving boxes 1 and 7, and bit 7 of &H80 gives box 16.
        standin_set_options(&H41, &H80)
        For Each t In {F.TextBox1, F.TextBox2, F.TextBox3, F.TextBox4, F.TextBox5, F.TextBox6, F.TextBox7, F.TextBox8}
            t.Text = "1A2B"
        Next
        Using boxes As New MsgBoxes()
            F.Button1.PerformClick()
            Assert.Single(boxes.Texts)
            Assert.Contains("Code falsch", boxes.Texts(0))
        End Using
        ' Maps each checked box to its 1-based position and each unchecked one to 0, then drops
        ' the zeros.
        Dim Gesetzt = {F.CheckBox1, F.CheckBox2, F.CheckBox3, F.CheckBox4, F.CheckBox5, F.CheckBox6, F.CheckBox7, F.CheckBox8,
                       F.CheckBox9, F.CheckBox10, F.CheckBox11, F.CheckBox12, F.CheckBox13, F.CheckBox14, F.CheckBox15, F.CheckBox16}.
                       Select(Function(c, i) If(c.Checked, i + 1, 0)).Where(Function(i) i > 0).ToArray()
        Assert.Equal({1, 7, 16}, Gesetzt)
        Assert.Equal(WelbeDor.My.Resources.Resource1.codieren_CheckBox7_Text, F.CheckBox7.Text)
    End Sub

    <Fact>
    Public Sub Calibrate_writes_both_factors_and_shows_factors_out_of_range_at_its_bounds()
        Haupt.CalibrateToolStripMenuItem1.PerformClick()
        Dim F = MyProject.Forms.Calibrate
        Assert.Equal(1D, F.NumericUpDown1.Value)
        F.NumericUpDown1.Value = 1.25D
        F.NumericUpDown2.Value = 0.8D
        F.Button1.PerformClick()
        Dll.OpenUSB()
        ' Read directly from the device after the form's Button1 wrote 1.25 and 0.8.
        Assert.Equal({1.25F, 0.8F}, Calibrate_Faktoren(Dll))
        F.Button2.PerformClick()

        ' Hilfe › Options › Calibrate opens it again with what the device holds; a factor above
        ' 2 shows as 2, and 0 (an uncalibrated device) as 1.
        Haupt.CalibrateToolStripMenuItem.PerformClick()
        F = MyProject.Forms.Calibrate
        Assert.Equal(1.25D, F.NumericUpDown1.Value)
        F.Button2.PerformClick()
        ' Written past the form so that reopening shows how out-of-range factors are displayed.
        Calibrate_Faktoren_schreiben(Dll, 3.0F, 0.0F)
        Haupt.CalibrateToolStripMenuItem.PerformClick()
        F = MyProject.Forms.Calibrate
        Assert.Equal(2D, F.NumericUpDown1.Value)
        Assert.Equal(1D, F.NumericUpDown2.Value)
    End Sub

    <Fact>
    Public Sub Sprache_English_is_kept_and_the_next_start_speaks_it()
        ' Finally switches back to Deutsch even when an assert fails. Sprache is kept in the
        ' settings and in the Shared LORMETRO_DLL.Sprache, so English would otherwise carry into
        ' later tests.
        Try
            Using boxes As New MsgBoxes()
                Haupt.EnglishToolStripMenuItem.PerformClick()
                Assert.Contains("Please restart WelbeDor.", boxes.Texts.Single())
            End Using
            Assert.Equal(CByte(1), WelbeDor.My.MySettingsProperty.Settings.Sprache)
            Assert.Equal(CByte(1), LORMETRO_DLL.Sprache)
            ' Closing and showing Form1 again acts as the next start. Haupt then returns the new
            ' window with English menu texts.
            Haupt.Close()
            MyProject.Forms.Form1.Show()
            Application.DoEvents()
            Assert.Equal("Trace memory", Haupt.TracespeicherToolStripMenuItem.Text)
        Finally
            Using boxes As New MsgBoxes()
                Haupt.DeutschToolStripMenuItem.PerformClick()
                Assert.Contains("WelbeDor bitte neu starten.", boxes.Texts.Single())
            End Using
        End Try
        Assert.Equal(CByte(0), WelbeDor.My.MySettingsProperty.Settings.Sprache)
        Assert.Equal(CByte(0), LORMETRO_DLL.Sprache)
    End Sub

    <Fact>
    Public Sub Arbeitsverzeichnis_takes_the_folder_chosen()
        Dim Ordner = IO.Path.GetTempPath()
        ' Matches the folder dialog by type name, sets the path on the main window's
        ' FolderBrowserDialog and clicks OK. Beantwortet confirms the hook ran.
        Using d As New Dialog(Function(f) f.GetType().Name = "DialogForm",
                              Sub(f)
                                  Haupt.FolderBrowserDialog.SelectedPath = Ordner
                                  Dialog.Klick(f, "OK")
                              End Sub)
            Haupt.ArbeitsverzeichnisToolStripMenuItem.PerformClick()
            Assert.True(d.Beantwortet)
        End Using
        Assert.Equal(Ordner, Haupt.Arbeitsverzeichnis)
    End Sub

    <Fact>
    Public Sub ResetScreenPositionen_sets_every_position_back_to_its_default()
        WelbeDor.My.MySettingsProperty.Settings.Info_Position = New Drawing.Point(300, 200)
        WelbeDor.My.MySettingsProperty.Settings.codieren_position = New Drawing.Point(10, 20)
        WelbeDor.My.MySettingsProperty.Settings.FTB_D8_position = New Drawing.Point(5, 5)
        ' After the reset each position must be empty, that is Point(0, 0).
        Haupt.ResetScreenPositionenToolStripMenuItem.PerformClick()
        Assert.True(WelbeDor.My.MySettingsProperty.Settings.Info_Position.IsEmpty)
        Assert.True(WelbeDor.My.MySettingsProperty.Settings.codieren_position.IsEmpty)
        Assert.True(WelbeDor.My.MySettingsProperty.Settings.FTB_D8_position.IsEmpty)
    End Sub

    <Fact>
    Public Sub ServoeingangOffset_sends_the_offset_and_refuses_one_out_of_range()
        ' "-5" runs first and is accepted without a box. "200" is then refused with
        ' Eingabeungültig, and C_Servooffset must still hold the -5 from the first run.
        For Each Eingabe In {"-5", "200"}
            Using boxes As New MsgBoxes()
                Using d As New Dialog(Function(f) f.Text = "WelbeDor" AndAlso Dialog.Alle(f).OfType(Of TextBox)().Any(),
                                      Sub(f)
                                          Dialog.Alle(f).OfType(Of TextBox)().First().Text = Eingabe
                                          Dialog.Klick(f, "OK")
                                      End Sub)
                    Haupt.ServoeingangOffsetToolStripMenuItem.PerformClick()
                    Assert.True(d.Beantwortet)
                End Using
                If Eingabe = "-5" Then
                    Assert.Empty(boxes.Texts)
                Else
                    Assert.Contains(WelbeDor.My.Resources.Resource1.Eingabeungültig, boxes.Texts.Single())
                End If
            End Using
            Assert.Equal(CSByte(-5), Haupt.C_Servooffset)
            Assert.Equal(CByte(0), LORMETRO_DLL.USB_Fehler)
        Next
    End Sub

    <Fact>
    Public Sub Firmware_aktualisieren_sends_the_file_to_the_bootloader_and_reconnects()
        Dim Datei = IO.Path.GetTempFileName()
        ' A 5000-byte file whose bytes count 0 to 255 and then start again.
        IO.File.WriteAllBytes(Datei, Enumerable.Range(0, 5000).Select(Function(i) CByte(i And &HFF)).ToArray())
        Try
            Using boxes As New MsgBoxes()
                ' What the menu item runs with the file chosen in its OpenFileDialog.
                Haupt.Firmware_aktualisieren(Datei)
                Assert.Contains(WelbeDor.My.Resources.Resource1.SinusLeistungsStellernichtausschalten, boxes.Texts.Single())
            End Using
            ' After the update, the main window is expected to be out of boot mode, online again
            ' and reporting version 880.
            Assert.Equal(CByte(0), Haupt.boot_start)
            Assert.True(Haupt.LORMETRO_Online)
            Assert.Equal(880, Haupt.Version)

            ' A controller of another project refuses the file.
            Haupt.MStatus(Haupt.Zone).Projekt = 5
            Using boxes As New MsgBoxes()
                Haupt.Firmware_aktualisieren(Datei)
                Assert.Equal(3, boxes.Texts.Count)
                Assert.Contains("Kein kompatibles Firmwarefile", boxes.Texts(1))
                Assert.Contains(WelbeDor.My.Resources.Resource1.Updatenichtmöglich, boxes.Texts(2))
            End Using
            Assert.Equal(CByte(&H20), Haupt.MStatus(Haupt.Zone).Projekt)
        Finally
            ' Deletes the temporary file even when an assert fails.
            IO.File.Delete(Datei)
        End Try
    End Sub

End Class
