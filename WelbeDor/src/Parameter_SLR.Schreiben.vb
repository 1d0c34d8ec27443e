Imports System.IO

Partial Class Parameter_SLR
    Inherits System.Windows.Forms.Form

    ' Set while one field follows another (ke and rpm/V, or one value shown in two units), so the
    ' pair does not ping-pong.
    Private Folgefeld As Boolean = False

    ''' <summary>
    ''' Restores the window, fills the input-function lists, reads the parameter image from the
    ''' device and shows it. The edit handlers write back only after Init_ready.
    ''' </summary>
    Private Sub Parameter_SLR_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Init_ready stays False through the whole load, so the ValueChanged and
        ' SelectedIndexChanged handlers that fire while the lists and fields are filled write
        ' nothing into LORMETRO.RD_Data.
        Init_ready = False
        ' Fewer screens now than were counted at the last load means the saved position may lie on
        ' a monitor that is gone. For example, 2 saved and 1 now gives 1 < 2, so Screens_changed
        ' is raised and the check below can re-centre the window.
        If Screen.AllScreens.Length < My.Settings.parameter_SLR_screen Then
            LORMETRO.Screens_changed = True
        End If
        ' The current count is stored at once, so the next load compares against this session's
        ' screens.
        My.Settings.parameter_SLR_screen = Screen.AllScreens.Length
        My.Settings.Save()

        ' Screensize & location restoring
        If Not (My.Settings.parameter_SLR_position.IsEmpty) Then
            Me.Size = My.Settings.parameter_SLR_size
            Me.Location = My.Settings.parameter_SLR_position
        End If
        If (LORMETRO.Screens_changed) Then
            ' Only the top-left corner is tested, and only against the primary screen's working
            ' area, so a window whose corner is visible is left where it was.
            If (Screen.PrimaryScreen.WorkingArea.Contains(Me.Location) = False) Then
                Me.CenterToScreen()
            End If
        End If

        ' The three input functions, in the order of their codes 0..4 in bytes 26/27.
        For Each cb As ComboBox In New ComboBox() {ComboBox6, ComboBox8, ComboBox9}
            ' Clearing first keeps the items from doubling when the form loads again. The item
            ' order matters because rb56 stores each box's SelectedIndex as the input's code.
            cb.Items.Clear()
            cb.Items.AddRange(New Object() {"no function", "HALL-Sensor-Stop", "enable PreCharge/MainSwitch", "suspend Trace-Recording", "clear Faults (if any), same as Servo = neutral"})
        Next

        ' T1_Tick is set to 0 before each device call in this form: here, before COM_Z_SLR, before
        ' COM_Codieren and before COM_Decodieren.
        LORMETRO.T1_Tick = 0
        LORMETRO.LORMETRO_DLL.COM_9C(LORMETRO.RD_Data)
        ' After COM_9C, RD_Data bytes 208..223 hold the active parameter file name. It is copied
        ' both to this form's Parameterfile_neu and to LORMETRO.Parameterfile, which Button1 sends
        ' back with the image.
        For i = 0 To 15
            Parameterfile_neu(i) = LORMETRO.RD_Data(208 + i)
            LORMETRO.Parameterfile(i) = Parameterfile_neu(i)
        Next
        Label7.Text = My.Resources.Resource1.aktiveParameter & ": " & Parameterfile_Name(Parameterfile_neu)

        ' Anzeigen runs last, so Init_ready turns True only after every control shows the image
        ' read above.
        Anzeigen()
    End Sub

    ''' <summary>
    ''' Shows LORMETRO.RD_Data; the edit handlers write back only once it is shown.
    ''' </summary>
    Private Sub Anzeigen()
        ' Parameter_laden also calls this, with Init_ready already True, so it is lowered again
        ' while the controls are refilled. Otherwise the refill would rescale currents and rewrite
        ' bytes.
        Init_ready = False
        Vars_aus_EEPROM_SLR()
        ' These are the values Regler_Wert restores when an entry at a field's Maximum is refused.
        ' They must be taken after Vars_aus_EEPROM_SLR has filled the fields.
        NumericUpDown39_value_alt = NumericUpDown39.Value
        NumericUpDown40_value_alt = NumericUpDown40.Value
        NumericUpDown41_value_alt = NumericUpDown41.Value
        NumericUpDown42_value_alt = NumericUpDown42.Value
        NumericUpDown43_value_alt = NumericUpDown43.Value
        NumericUpDown44_value_alt = NumericUpDown44.Value
        Init_ready = True
    End Sub

    Private Sub Parameter_SLR_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Size and position are kept only for a normal window, so the bounds of a minimized or
        ' maximized window never overwrite the saved ones.
        If (Me.WindowState = FormWindowState.Normal) Then
            My.Settings.parameter_SLR_size = Me.Size
            My.Settings.parameter_SLR_position = Me.Location
            My.Settings.Save()
        End If
        ' Both timers are stopped so they do not keep ticking after the form is closed.
        Timer1.Enabled = False
        Timer2.Enabled = False
    End Sub

    ''' <summary>
    ''' The name kept in 16 bytes, up to the first zero.
    ''' </summary>
    Private Function Parameterfile_Name(ByVal Name As Byte()) As String
        Dim s As String = ""
        For i = 0 To 15
            ' A zero byte ends the name. A name that fills all 16 bytes has no zero and is taken
            ' whole. For example, bytes 65, 66, 0 give "AB".
            If Name(i) = 0 Then Exit For
            ' Chr turns each byte into the character with that code, the reverse of the AscW … And
            ' &HFF used when names are stored.
            s = s & Chr(Name(i))
        Next
        Return s
    End Function

    ' ---------------------------------------------------------------------------------------
    ' Buttons

    ''' <summary>
    ''' Writes the parameter image (RD_Data 0..207 and the parameter file name) to the device.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        LORMETRO.T1_Tick = 0
        ' RD_Data goes to the device together with LORMETRO.Parameterfile, which
        ' Parameter_speichern or Parameter_laden may have replaced with a file's name.
        LORMETRO.LORMETRO_DLL.COM_Z_SLR(LORMETRO.RD_Data, LORMETRO.Parameterfile)
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Nothing is sent to the device here, but edits the handlers have already written into
        ' LORMETRO.RD_Data stay in that array.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the parameter image as the device encodes it (COM_Codieren) in a .slc file; the name
    ''' (at most 16 characters without extension) becomes the parameter file name.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim dlg As New SaveFileDialog
        dlg.Filter = "SLC (*.slc)|*.slc"
        dlg.InitialDirectory = LORMETRO.Arbeitsverzeichnis
        ' When the dialog is cancelled, nothing is changed.
        If dlg.ShowDialog() <> DialogResult.OK Then Return
        Parameter_speichern(dlg.FileName)
    End Sub

    Friend Sub Parameter_speichern(ByVal Datei As String)
        Dim Name As String = Path.GetFileNameWithoutExtension(Datei)
        ' The length is recorded, clamped to 255, even for a name that the check below then
        ' refuses.
        File_Name_Len_ohne_Erweiterung = Math.Min(Name.Length, 255)
        ' More than 16 characters cannot fit the 16 name bytes, so the save is refused and no file
        ' is written. For example, a 17-character name shows Dateinamezulang.
        If Name.Length > 16 Then
            MsgBox(My.Resources.Resource1.Dateinamezulang, MsgBoxStyle.Critical)
            Return
        End If
        ' Indices 0..16 are cleared, so File_Name, Parameterfile_neu and LORMETRO.Parameterfile
        ' need at least 17 entries. A 16-character name then still has a zero at index 16.
        For i = 0 To 16
            File_Name(i) = 0
            Parameterfile_neu(i) = 0
        Next
        For i = 0 To Name.Length - 1
            ' Only the low byte of each character's UTF-16 code is kept: "A" (65) stays 65, and a
            ' character above 255 keeps just its low 8 bits.
            File_Name(i) = CByte(AscW(Name(i)) And &HFF)
            Parameterfile_neu(i) = File_Name(i)
        Next
        For i = 0 To 16
            LORMETRO.Parameterfile(i) = Parameterfile_neu(i)
        Next

        ' All 256 bytes are copied, including the identity and version bytes beyond 207 that
        ' Parameter_laden checks. The name then overlays bytes 208..223.
        For i = 0 To 255
            SLCdata(i) = LORMETRO.RD_Data(i)
        Next
        For i = 0 To 15
            SLCdata(208 + i) = Parameterfile_neu(i)
        Next
        LORMETRO.T1_Tick = 0
        ' COM_Codieren works on SLCdata itself; the file receives the array as it stands after the
        ' call.
        LORMETRO.LORMETRO_DLL.COM_Codieren(SLCdata)

        ' FileMode.Create replaces an existing file of the same name. Finally closes the stream
        ' even when Write throws.
        SLC = New FileStream(Datei, FileMode.Create)
        Try
            SLC.Write(SLCdata, 0, 256)
        Finally
            SLC.Close()
        End Try
        ' The label changes only after the 256 bytes were written without an exception.
        Label7.Text = My.Resources.Resource1.aktiveParameter & ": " & Name
    End Sub

    ''' <summary>
    ''' Opens a .slc file: the device decodes it (COM_Decodieren); a file for another controller
    ''' type or a newer firmware is refused. The parameters (0..207) are shown and are written with
    ''' Button1 under the file's name.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim dlg As New OpenFileDialog
        dlg.Filter = "SLC (*.slc)|*.slc"
        dlg.InitialDirectory = LORMETRO.Arbeitsverzeichnis
        If dlg.ShowDialog() <> DialogResult.OK Then Return
        Parameter_laden(dlg.FileName)
    End Sub

    Friend Sub Parameter_laden(ByVal Datei As String)
        Dim Name As String = Path.GetFileNameWithoutExtension(Datei)
        ' A read error is not caught here; the exception reaches the caller.
        Dim Daten As Byte() = File.ReadAllBytes(Datei)
        ' Only a file of exactly 256 bytes, the size Parameter_speichern writes, is accepted.
        If Daten.Length <> 256 Then
            MsgBox(My.Resources.Resource1.SLCFilefehlerhaft, MsgBoxStyle.Critical)
            Return
        End If
        For i = 0 To 255
            SLCdata(i) = Daten(i)
        Next
        LORMETRO.T1_Tick = 0
        ' COM_Decodieren works on SLCdata itself, so every check below reads the decoded bytes.
        LORMETRO.LORMETRO_DLL.COM_Decodieren(SLCdata)

        ' The identity bytes of the decoded image (as LORMETRO.Verbinden reads them: 230 Projekt,
        ' 237.. Type) must match this controller, its version bytes (190/191) must not be newer
        ' than its firmware.
        Dim Typ As String = ""
        ' The type has at most 8 characters (bytes 237..244) and ends at the first zero.
        For i = 237 To 244
            If SLCdata(i) = 0 Then Exit For
            Typ = Typ & Chr(SLCdata(i))
        Next
        ' Each nibble is one decimal digit: byte 191's high and low nibbles give thousands and
        ' hundreds, byte 190's give tens and units. For example, 191 = &H08 and 190 = &H75 give
        ' 0*1000 + 8*100 + 7*10 + 5 = 875.
        Dim Datei_Version As Integer = ((SLCdata(191) And &HF0) >> 4) * 1000 + (SLCdata(191) And &HF) * 100 + ((SLCdata(190) And &HF0) >> 4) * 10 + (SLCdata(190) And &HF)
        ' A decoded image without a type string matches no controller and is refused before the
        ' finer checks.
        If Typ = "" Then
            MsgBox(My.Resources.Resource1.SLCFilenichtkompatibel, MsgBoxStyle.Critical)
            Return
        End If
        ' Or evaluates both sides. A different Projekt byte or a different type string alone is
        ' enough to refuse the file.
        If (SLCdata(230) <> LORMETRO.MStatus(LORMETRO.Zone).Projekt) Or (Typ <> LORMETRO.MStatus(LORMETRO.Zone).Type) Then
            MsgBox(My.Resources.Resource1.SLCFilenichtkompatibel2, MsgBoxStyle.Critical)
            Return
        End If
        ' A file version equal to or lower than the connected firmware passes. For example, file
        ' 875 against firmware 870 is refused.
        If Datei_Version > LORMETRO.Version Then
            MsgBox(My.Resources.Resource1.SLCFilenichtkompatibel3, MsgBoxStyle.Critical)
            Return
        End If

        ' Only 0..207 are taken from the file. Bytes 208 and up in RD_Data keep what the device
        ' reported, so the file's identity bytes never replace the controller's.
        For i = 0 To 207
            LORMETRO.RD_Data(i) = SLCdata(i)
        Next
        For i = 0 To 16
            Parameterfile_neu(i) = 0
        Next
        ' The name comes from the file name, not from the file's bytes 208..223. A longer name is
        ' cut to its first 16 characters, unlike in Parameter_speichern, which refuses it.
        For i = 0 To Math.Min(Name.Length, 16) - 1
            Parameterfile_neu(i) = CByte(AscW(Name(i)) And &HFF)
        Next
        For i = 0 To 16
            LORMETRO.Parameterfile(i) = Parameterfile_neu(i)
        Next
        ' Parameter_geladen is set only here, after the file has passed every check.
        Parameter_geladen = True

        ' Anzeigen refills every control from the new RD_Data with Init_ready lowered, so the
        ' refill writes nothing back.
        Anzeigen()
        ' The label is set after Anzeigen, so it shows the loaded file's name rather than the
        ' device's.
        Label7.Text = My.Resources.Resource1.geladeneParameter & ": " & Name
    End Sub

    ' ---------------------------------------------------------------------------------------
    ' Limits

    Private Sub NumericUpDown64_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown64.ValueChanged
        If Not Init_ready Then Return
        ' Max_RPM is spread over three bytes, low to high at 146, 147 and 184. For example, 70000
        ' = &H11170 gives 146 = &H70, 147 = &H11 and 184 = &H01.
        Max_RPM = CInt(NumericUpDown64.Value)
        ' The flag compares against Max_RPM_alt, not against the previous field value, so going
        ' back to the original rpm clears it again.
        Max_RPM_changed = (Max_RPM <> Max_RPM_alt)
        LORMETRO.RD_Data(146) = Max_RPM And &HFF
        LORMETRO.RD_Data(147) = (Max_RPM >> 8) And &HFF
        LORMETRO.RD_Data(184) = (Max_RPM >> 16) And &HFF
        ' Lowering the Maximum below the current middle rpm makes the NumericUpDown pull its Value
        ' down. NumericUpDown17's handler then writes byte 170 again.
        NumericUpDown17.Maximum = Max_RPM
        SLR_label_sync()
    End Sub

    ''' <summary>
    ''' The current range (bytes 36/37 in 0.1 A). The current fields are percentages of it, so
    ''' they are rescaled to keep their amps.
    ''' </summary>
    Private Sub NumericUpDown63_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown63.ValueChanged
        If Not Init_ready Then Return
        Dim Amps_neu As Integer = CInt(NumericUpDown63.Value)
        ' f is old range / new range; it keeps the amps of each current field. For example, going
        ' from 100 A to 200 A gives f = 0.5, and a motor current of 80 % (80 A) becomes 40 % of
        ' 200 A.
        Dim f As Decimal = CDec(Amps) / Amps_neu
        Amps = Amps_neu
        ' Amps_alt is set equal to Amps, so Strom_schreiben's factor is 1 for the writes these
        ' field changes trigger.
        Amps_alt = Amps_neu
        ' The range is kept in tenths of an ampere. For example, 120 A gives 1200 = &H04B0, so
        ' byte 36 = &HB0 and byte 37 = &H04.
        LORMETRO.RD_Data(36) = (Amps * 10) And &HFF
        LORMETRO.RD_Data(37) = ((Amps * 10) >> 8) And &HFF
        For Each n As NumericUpDown In New NumericUpDown() {NumericUpDown36, NumericUpDown37, NumericUpDown16, NumericUpDown49, NumericUpDown62, NumericUpDown38}
            ' Each percentage is rounded to a whole number and held inside its field's range. For
            ' example, 80 % with f = 2 would be 160 % and ends at the field's Maximum, so those
            ' amps are not kept.
            Dim v As Decimal = Math.Round(n.Value * f)
            If v > n.Maximum Then v = n.Maximum
            If v < n.Minimum Then v = n.Minimum
            ' Setting Value fires each field's own handler while Init_ready is True. The explicit
            ' writes below then store all six final values together, whichever handlers ran.
            n.Value = v
        Next
        Wort_schreiben(158, NumericUpDown36.Value)
        Wort_schreiben(160, NumericUpDown37.Value)
        Wort_schreiben(162, NumericUpDown16.Value)
        Wort_schreiben(18, NumericUpDown49.Value)
        Wort_schreiben(24, NumericUpDown62.Value)
        Wort_schreiben(40, NumericUpDown38.Value)
        SLR_label_sync()
    End Sub

    ''' <summary>
    ''' A 16-bit value, low byte first, as Vars_aus_EEPROM_SLR reads it (RD_Data(i) + RD_Data(i+1)*256).
    ''' </summary>
    Private Sub Wort_schreiben(ByVal i As Integer, ByVal Wert As Decimal)
        ' Math.Round on a Decimal rounds halves to even, so 2.5 is stored as 2. Only the low 16
        ' bits are kept. For example, 1234 gives bytes &HD2 and &H04.
        Dim w As Integer = CInt(Math.Round(Wert))
        LORMETRO.RD_Data(i) = w And &HFF
        LORMETRO.RD_Data(i + 1) = (w >> 8) And &HFF
    End Sub

    ''' <summary>
    ''' A current in percent, as Vars_aus_EEPROM_SLR reads it: the stored value times Amps_alt / Amps,
    ''' or unscaled when Amps is 0.
    ''' </summary>
    Private Sub Strom_schreiben(ByVal i As Integer, ByVal Wert As Decimal)
        ' VB's "/" divides in floating point. For example, with Amps 200, Amps_alt 100 and a field
        ' of 40 the stored value is 80; once NumericUpDown63 has made the two equal, the value is
        ' stored as shown.
        Wort_schreiben(i, Wert * If(Amps = 0, 1, Amps / Amps_alt))
    End Sub

    ' Imid (18/19): the low point may not lie above it.
    Private Sub NumericUpDown49_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown49.ValueChanged
        ' The Maximum is set before the Init_ready check, so the limit also holds while Anzeigen
        ' fills the fields. A lower Maximum pulls NumericUpDown62 down, which fires its own
        ' handler.
        NumericUpDown62.Maximum = CInt(NumericUpDown49.Value)
        If Not Init_ready Then Return
        Strom_schreiben(18, NumericUpDown49.Value)
        ' Ilow is written again because the new Maximum may just have lowered it.
        Strom_schreiben(24, NumericUpDown62.Value)
        SLR_label_sync()
    End Sub

    ' Ilow (24/25)
    Private Sub NumericUpDown62_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown62.ValueChanged
        If Not Init_ready Then Return
        Strom_schreiben(24, NumericUpDown62.Value)
        SLR_label_sync()
    End Sub

    ' Vmid (170/171): the low point may not lie above it.
    Private Sub NumericUpDown17_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown17.ValueChanged
        ' As with Imid, the limit is set even before Init_ready, and a lower Maximum pulls the low
        ' point's rpm down with it.
        NumericUpDown50.Maximum = CInt(NumericUpDown17.Value)
        If Not Init_ready Then Return
        Wort_schreiben(170, NumericUpDown17.Value)
    End Sub

    ' Vlow (16/17): not above the middle point's rpm.
    Private Sub NumericUpDown50_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown50.ValueChanged
        If Not Init_ready Then Return
        ' Assigning the Value fires this handler again. That second pass finds the value in range
        ' and writes it, and this pass then writes the same value.
        If NumericUpDown50.Value > NumericUpDown17.Value Then NumericUpDown50.Value = NumericUpDown17.Value
        Wort_schreiben(16, NumericUpDown50.Value)
        SLR_label_sync()
    End Sub

    ' Motor (158/159), start (160/161), brake (162/163) and generator current (40/41; locked by
    ' Vars_aus_EEPROM_SLR without the option). The user's torque limit is a share of the motor current.
    Private Sub Strom_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown36.ValueChanged, NumericUpDown37.ValueChanged, NumericUpDown16.ValueChanged, NumericUpDown38.ValueChanged
        If Not Init_ready Then Return
        ' All four currents are written whichever one changed, and the user limits follow because
        ' byte 164 is derived from the motor current.
        Strom_schreiben(158, NumericUpDown36.Value)
        Strom_schreiben(160, NumericUpDown37.Value)
        Strom_schreiben(162, NumericUpDown16.Value)
        Strom_schreiben(40, NumericUpDown38.Value)
        Benutzergrenzen_schreiben()
        SLR_label_sync()
    End Sub

    ''' <summary>
    ''' The user tab, read from the image only with PW_DA: the speed limits (168/169, 172/173) as
    ''' percentages of max. rechts / links (136/137, 144/145), the current limit (164/165) as a
    ''' percentage of the motor current.
    ''' </summary>
    Private Sub Benutzergrenzen_schreiben()
        ' Without PW_DA the bytes 164, 168 and 172 are left exactly as they were read.
        If Not LORMETRO.PW_DA Then Return
        ' percent × max / 10 lands in the tenths used at 136/137. For example, 50 % of 3000 gives
        ' 15000, half of the 30000 stored for the maximum. The left side, 172 against 144, works
        ' the same way.
        Wort_schreiben(168, NumericUpDown29.Value * NumericUpDown33.Value / 10)
        Wort_schreiben(172, NumericUpDown28.Value * NumericUpDown30.Value / 10)
        ' The limit is stored in the motor current's own percent. For example, 80 % of a motor
        ' current of 90 % gives 72.
        Wort_schreiben(164, NumericUpDown34.Value * NumericUpDown36.Value / 100)
    End Sub

    Private Sub Benutzer_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown29.ValueChanged, NumericUpDown28.ValueChanged, NumericUpDown34.ValueChanged
        If Not Init_ready Then Return
        Benutzergrenzen_schreiben()
    End Sub

    ''' <summary>
    ''' The other fields that Vars_aus_EEPROM_SLR fills, each into the bytes it is read from with
    ''' the inverse of its scaling: one byte, 16 bits low byte first, or a Single.
    ''' </summary>
    Private Sub Feld_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown32.ValueChanged, NumericUpDown31.ValueChanged, NumericUpDown33.ValueChanged, NumericUpDown30.ValueChanged,
            NumericUpDown18.ValueChanged, NumericUpDown22.ValueChanged, NumericUpDown20.ValueChanged, NumericUpDown21.ValueChanged, NumericUpDown24.ValueChanged, NumericUpDown23.ValueChanged,
            NumericUpDown25.ValueChanged, NumericUpDown48.ValueChanged, NumericUpDown45.ValueChanged, NumericUpDown46.ValueChanged, NumericUpDown47.ValueChanged, NumericUpDown51.ValueChanged,
            NumericUpDown52.ValueChanged, NumericUpDown53.ValueChanged, NumericUpDown57.ValueChanged, NumericUpDown58.ValueChanged, NumericUpDown59.ValueChanged, NumericUpDown68.ValueChanged,
            NumericUpDown60.ValueChanged, NumericUpDown61.ValueChanged, NumericUpDown69.ValueChanged, NumericUpDown70.ValueChanged, NumericUpDown79.ValueChanged
        ' Folgefeld stops the second field of a unit pair from writing the same value back once
        ' Zwei_Einheiten has made it follow.
        If Not Init_ready Or Folgefeld Then Return
        Dim n As NumericUpDown = sender
        Dim Wert As Decimal = n.Value
        If n Is NumericUpDown32 Then
            ' A single-byte field is converted straight to Byte, rounding halves to even. A value
            ' outside 0..255 would raise an OverflowException, so such fields' ranges must stay
            ' within a byte.
            LORMETRO.RD_Data(62) = Wert
        ElseIf n Is NumericUpDown31 Then
            LORMETRO.RD_Data(63) = Wert
        ElseIf n Is NumericUpDown33 Then
            ' The maximum speed is stored in tenths, and byte 168 is recomputed because it is a
            ' share of this maximum.
            Wort_schreiben(136, Wert * 10)
            Benutzergrenzen_schreiben()
        ElseIf n Is NumericUpDown30 Then
            Wort_schreiben(144, Wert * 10)
            Benutzergrenzen_schreiben()
        ElseIf n Is NumericUpDown18 Then
            ' Thousandths: 1.234 is stored as 1234, and the 16 bits hold at most 65.535.
            Wort_schreiben(30, Wert * 1000)
        ElseIf n Is NumericUpDown22 Then
            LORMETRO.RD_Data(121) = Wert
        ElseIf n Is NumericUpDown20 Then
            LORMETRO.RD_Data(123) = Wert
        ElseIf n Is NumericUpDown21 Then
            LORMETRO.RD_Data(122) = Wert
        ElseIf n Is NumericUpDown24 Then
            LORMETRO.dec_to_Byte(Wert, LORMETRO.RD_Data, 140)
        ElseIf n Is NumericUpDown23 Then
            LORMETRO.dec_to_Byte(Wert, LORMETRO.RD_Data, 148)
        ElseIf n Is NumericUpDown25 Then
            LORMETRO.dec_to_Byte(Wert, LORMETRO.RD_Data, 152)
        ElseIf n Is NumericUpDown48 Then
            Wort_schreiben(166, Wert * 10)
        ElseIf n Is NumericUpDown45 Or n Is NumericUpDown52 Then
            ' Either field of the pair may be the sender; Zwei_Einheiten converts from whichever
            ' one was edited.
            Zwei_Einheiten(n, NumericUpDown45, NumericUpDown52, 1000000, 112)     ' Lq in H and in µH
        ElseIf n Is NumericUpDown46 Or n Is NumericUpDown53 Then
            Zwei_Einheiten(n, NumericUpDown46, NumericUpDown53, 1000000, 116)     ' Ld in H and in µH
        ElseIf n Is NumericUpDown47 Or n Is NumericUpDown51 Then
            Zwei_Einheiten(n, NumericUpDown47, NumericUpDown51, 1000, 124)        ' R in Ω and in mΩ
        ElseIf n Is NumericUpDown57 Then
            Wort_schreiben(2, Wert * 10)
        ElseIf n Is NumericUpDown58 Then
            LORMETRO.RD_Data(4) = Wert
        ElseIf n Is NumericUpDown59 Then
            LORMETRO.RD_Data(5) = Wert
        ElseIf n Is NumericUpDown68 Then
            Wort_schreiben(12, Wert * 10)
        ElseIf n Is NumericUpDown60 Then
            ' Millionths: 0.000250 is stored as 250, so this word holds at most 0.065535.
            Wort_schreiben(186, Wert * 1000000)
        ElseIf n Is NumericUpDown61 Then
            Wort_schreiben(188, Wert * 1000)
        ElseIf n Is NumericUpDown69 Then
            LORMETRO.RD_Data(66) = Wert
        ElseIf n Is NumericUpDown70 Then
            LORMETRO.RD_Data(65) = Wert
        ElseIf n Is NumericUpDown79 Then
            ' The inertia is read from the image only from version 870 on.
            If (LORMETRO.Version >= 870) And (Parameter_File_Version >= 870) Then LORMETRO.dec_to_Byte(Wert, LORMETRO.RD_Data, 48)
        End If
    End Sub

    ' One Single (at i) shown in two fields: in its own unit (Feld, regulator tab) and times Faktor
    ' (Feld_mal, motor tab).
    Private Sub Zwei_Einheiten(ByVal n As NumericUpDown, ByVal Feld As NumericUpDown, ByVal Feld_mal As NumericUpDown, ByVal Faktor As Decimal, ByVal i As Integer)
        Dim Wert As Decimal = n.Value
        ' An entry in the scaled field is divided back to the base unit before it is stored. For
        ' example, Lq = 250 µH gives 0.00025 H as the Single at 112.
        If n Is Feld_mal Then Wert = Wert / Faktor
        LORMETRO.dec_to_Byte(Wert, LORMETRO.RD_Data, i)
        ' Both fields are set, the edited one included. Setting a field to the value it already
        ' has fires no ValueChanged, and Wert_setzen clamps a value the other field's range cannot
        ' hold.
        Folgen(Feld, Wert)
        Folgen(Feld_mal, Wert * Faktor)
    End Sub

    ' Shows the value in the other field of a pair without writing it again.
    Private Sub Folgen(ByVal n As NumericUpDown, ByVal Wert As Decimal)
        ' Raising Folgefeld makes Feld_ValueChanged and NumericUpDown56's handler return at once
        ' for this assignment. It is lowered again right after, so the next user edit is written.
        Folgefeld = True
        Wert_setzen(n, Wert)
        Folgefeld = False
    End Sub

    ''' <summary>
    ''' Kp / Ki factors (bytes 34, 35, 38, 39 in twentieths). From version 775 on; the four are read
    ''' together (all shown as 1 when one byte is 0), so they are written together.
    ''' </summary>
    Private Sub Faktor_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown71.ValueChanged, NumericUpDown72.ValueChanged, NumericUpDown73.ValueChanged, NumericUpDown74.ValueChanged
        ' Both the connected firmware and Parameter_File_Version must be above 774; otherwise no
        ' factor byte is touched.
        If Not Init_ready Or (LORMETRO.Version <= 774) Or (Parameter_File_Version <= 774) Then Return
        ' Twentieths: 1.5 is stored as 30. A byte holds at most 12.75, and a larger value would
        ' overflow the Byte conversion.
        LORMETRO.RD_Data(34) = NumericUpDown71.Value * 20
        LORMETRO.RD_Data(35) = NumericUpDown72.Value * 20
        LORMETRO.RD_Data(38) = NumericUpDown73.Value * 20
        LORMETRO.RD_Data(39) = NumericUpDown74.Value * 20
    End Sub

    ' Option 1 (byte 23 bit 7), inputs AND-ed (byte 67 bit 5, inverted), option byte 80 bit 5.
    Private Sub Option_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox7.CheckedChanged, CheckBox9.CheckedChanged, CheckBox31.CheckedChanged
        If Not Init_ready Then Return
        ' All three bits are rewritten whichever box changed. Bit_schreiben leaves every other bit
        ' of these bytes as it was.
        Bit_schreiben(23, &H80, CheckBox7.Checked)
        ' Inverted: a checked box clears bit 5 of byte 67.
        Bit_schreiben(67, &H20, Not CheckBox9.Checked)
        Bit_schreiben(80, &H20, CheckBox31.Checked)
    End Sub

    Private Sub NumericUpDown35_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown35.ValueChanged
        If Not Init_ready Then Return
        ' CByte rounds halves to even and throws for a value outside 0..255.
        LORMETRO.RD_Data(90) = CByte(NumericUpDown35.Value)
    End Sub

    Private Sub NumericUpDown15_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown15.ValueChanged
        If Not Init_ready Then Return
        LORMETRO.RD_Data(91) = CByte(NumericUpDown15.Value)
    End Sub

    ''' <summary>
    ''' The middle point (byte 14 bit 7): with it the middle rpm starts at 2 and the low point is
    ''' editable.
    ''' </summary>
    Private Sub CheckBox32_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox32.CheckedChanged
        ' The caption and the enabled state are set before the Init_ready check, so they also
        ' follow the box while Anzeigen fills it. Raising the Minimum to 2 pulls a lower middle
        ' rpm up and fires its handler.
        If CheckBox32.Checked Then
            CheckBox32.Text = "Enabled"
            NumericUpDown17.Minimum = 2
            NumericUpDown50.Enabled = True
            NumericUpDown62.Enabled = True
        Else
            CheckBox32.Text = "Disabled"
            NumericUpDown17.Minimum = 0
            NumericUpDown50.Enabled = False
            NumericUpDown62.Enabled = False
        End If
        If Not Init_ready Then Return
        ' Only bit 7 changes; the other bits of byte 14 keep their values.
        Bit_schreiben(14, &H80, CheckBox32.Checked)
    End Sub

    Private Sub Bit_schreiben(ByVal i As Integer, ByVal Maske As Byte, ByVal Gesetzt As Boolean)
        If Gesetzt Then
            ' Or sets only the mask bits, and And Not clears only them. For example, &H05 with
            ' mask &H80 set gives &H85, and cleared gives &H05 again.
            LORMETRO.RD_Data(i) = LORMETRO.RD_Data(i) Or Maske
        Else
            LORMETRO.RD_Data(i) = LORMETRO.RD_Data(i) And (Not Maske)
        End If
    End Sub

    ''' <summary>
    ''' CheckBox10..29: bits 0..3 of bytes 56 (RPM), 57 (IMOT), 58 (IGEN), 59 (IALS), 60 (IBRK).
    ''' The forced masks have already locked the boxes they force.
    ''' </summary>
    Private Sub CheckBox10_29_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox10.CheckedChanged, CheckBox11.CheckedChanged, CheckBox12.CheckedChanged, CheckBox13.CheckedChanged,
            CheckBox14.CheckedChanged, CheckBox15.CheckedChanged, CheckBox16.CheckedChanged, CheckBox17.CheckedChanged,
            CheckBox18.CheckedChanged, CheckBox19.CheckedChanged, CheckBox20.CheckedChanged, CheckBox21.CheckedChanged,
            CheckBox22.CheckedChanged, CheckBox23.CheckedChanged, CheckBox24.CheckedChanged, CheckBox25.CheckedChanged,
            CheckBox26.CheckedChanged, CheckBox27.CheckedChanged, CheckBox28.CheckedChanged, CheckBox29.CheckedChanged
        Dim cb As CheckBox = CType(sender, CheckBox)
        If cb.Checked Then
            cb.Text = "Enabled"
        Else
            cb.Text = "Disabled"
        End If
        If Not Init_ready Then Return
        ' The number is read from the control's name after the 8 characters "CheckBox", so the
        ' boxes' names must keep that form. For example, CheckBox17 gives n = 7, which is byte 57,
        ' mask 8 (bit 3).
        Dim n As Integer = CInt(cb.Name.Substring(8)) - 10
        ' n \ 4 picks the byte and n Mod 4 the bit. For example, CheckBox29 gives n = 19, which is
        ' byte 60, bit 3.
        Bit_schreiben(56 + n \ 4, CByte(1 << (n Mod 4)), cb.Checked)
    End Sub

    ' Byte 67 bit 4, inverted: set means disabled.
    Private Sub CheckBox33_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox33.CheckedChanged
        If CheckBox33.Checked Then
            CheckBox33.Text = "enabled"
        Else
            CheckBox33.Text = "disabled"
        End If
        If Not Init_ready Then Return
        ' Checked clears bit 4; unchecked sets it.
        Bit_schreiben(67, &H10, Not CheckBox33.Checked)
    End Sub

    ' ---------------------------------------------------------------------------------------
    ' Regulators: gains as Singles; a value at the field's Maximum lies beyond the allowed range
    ' and is refused.

    Private Function Regler_Wert(ByVal n As NumericUpDown, ByRef Wert_alt As Decimal, ByVal i As Integer) As Boolean
        If Not Init_ready Then Return False
        If n.Value >= n.Maximum Then
            MsgBox(My.Resources.Resource1.Eingabeungültig, MsgBoxStyle.Exclamation)
            ' Restoring the old value fires ValueChanged again. That pass accepts the old value,
            ' which lies below the Maximum, and writes it back, so the bytes never keep the
            ' refused entry.
            n.Value = Wert_alt
            Return False
        End If
        ' Wert_alt moves only on an accepted value, so the next refused entry returns to the last
        ' good one. The callers ignore the Boolean result.
        Wert_alt = n.Value
        LORMETRO.dec_to_Byte(n.Value, LORMETRO.RD_Data, i)
        Return True
    End Function

    Private Sub NumericUpDown39_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown39.ValueChanged
        ' Each gain lives as a Single at its own offset: 68, 84, 92, 96, 104 and 108 for fields 39
        ' to 44.
        Regler_Wert(NumericUpDown39, NumericUpDown39_value_alt, 68)
    End Sub

    Private Sub NumericUpDown40_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown40.ValueChanged
        Regler_Wert(NumericUpDown40, NumericUpDown40_value_alt, 84)
    End Sub

    Private Sub NumericUpDown41_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown41.ValueChanged
        Regler_Wert(NumericUpDown41, NumericUpDown41_value_alt, 92)
    End Sub

    Private Sub NumericUpDown42_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown42.ValueChanged
        Regler_Wert(NumericUpDown42, NumericUpDown42_value_alt, 96)
    End Sub

    Private Sub NumericUpDown43_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown43.ValueChanged
        Regler_Wert(NumericUpDown43, NumericUpDown43_value_alt, 104)
    End Sub

    Private Sub NumericUpDown44_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown44.ValueChanged
        Regler_Wert(NumericUpDown44, NumericUpDown44_value_alt, 108)
    End Sub

    ' ---------------------------------------------------------------------------------------
    ' Motor: ke [Vs] and rpm/V convert into each other with the pole pairs (NumericUpDown55).

    Private Function ke_rpmV(ByVal Wert As Decimal) As Decimal
        ' Or evaluates both tests, and either zero gives 0 instead of a division by zero.
        If Wert = 0 Or NumericUpDown55.Value = 0 Then Return 0
        ' The result is 30·√2 / (π · Wert · pole pairs · √6). For example, 0.01 Vs with 7 pole
        ' pairs gives about 78.76 rpm/V. The formula is its own inverse, since 78.76 returns 0.01,
        ' so it converts in both directions.
        Return CDec(30 * Math.Sqrt(2) / Math.PI / Wert / NumericUpDown55.Value / Math.Sqrt(6))
    End Function

    Private Sub Wert_setzen(ByVal n As NumericUpDown, ByVal Wert As Decimal)
        ' Assigning a Value outside Minimum..Maximum would throw ArgumentOutOfRangeException, so a
        ' converted value is clamped to the field's edge instead.
        If Wert > n.Maximum Then
            n.Value = n.Maximum
        ElseIf Wert < n.Minimum Then
            n.Value = n.Minimum
        Else
            n.Value = Wert
        End If
    End Sub

    Private Sub NumericUpDown54_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown54.ValueChanged
        If Not Init_ready Then Return
        ' When ke was edited directly, rpm/V follows with Folgefeld raised, so NumericUpDown56's
        ' handler returns and does not convert back.
        If Not Folgefeld Then
            Folgefeld = True
            Wert_setzen(NumericUpDown56, ke_rpmV(NumericUpDown54.Value))
            Folgefeld = False
        End If
        ' Only ke is stored, as the Single at 44. rpm/V exists only on screen, and ke is written
        ' even when this change came from NumericUpDown56.
        LORMETRO.dec_to_Byte(NumericUpDown54.Value, LORMETRO.RD_Data, 44)
    End Sub

    Private Sub NumericUpDown56_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown56.ValueChanged
        If Not Init_ready Or Folgefeld Then Return
        Folgefeld = True
        ' The converted ke may be clamped to NumericUpDown54's range. The rpm/V field keeps what
        ' the user typed, and byte 44 gets the clamped ke.
        Wert_setzen(NumericUpDown54, ke_rpmV(NumericUpDown56.Value))
        Folgefeld = False
        LORMETRO.dec_to_Byte(NumericUpDown54.Value, LORMETRO.RD_Data, 44)
    End Sub

    ' Pole pairs (byte 20): the rpm/V field follows as it does for ke.
    Private Sub NumericUpDown55_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown55.ValueChanged
        If Not Init_ready Then Return
        ' The pole pairs go into byte 20 as one byte, so the field's range must stay within
        ' 0..255.
        LORMETRO.RD_Data(20) = NumericUpDown55.Value
        ' Only the rpm/V display is recomputed. Folgen keeps its handler from turning the new
        ' value back into a different ke.
        Folgen(NumericUpDown56, ke_rpmV(NumericUpDown54.Value))
    End Sub

    ' The measured ke of the identification, shown as rpm/V beside it.
    Private Sub NumericUpDown10_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown10.ValueChanged
        ' No Init_ready check: the measured values are only displayed, and nothing is written to
        ' RD_Data.
        Wert_setzen(NumericUpDown9, ke_rpmV(NumericUpDown10.Value))
    End Sub

    Private Sub NumericUpDown12_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown12.ValueChanged
        Wert_setzen(NumericUpDown14, ke_rpmV(NumericUpDown12.Value))
    End Sub

    ' ---------------------------------------------------------------------------------------
    ' SLQ thresholds (0.01 units): 75 > 76 > 77 > 78, at least 0.01 apart.

    Private Sub Schwellen_ordnen()
        ' The order is enforced from the top down: NumericUpDown75 is never moved, and each lower
        ' threshold is pushed to 0.01 below the one above. For example, 0.50/0.50/0.45/0.46
        ' becomes 0.50/0.49/0.45/0.44.
        If NumericUpDown75.Value < NumericUpDown76.Value + 0.01D Then
            ' Wert_setzen fires the lower field's handler, which calls Schwellen_ordnen again.
            ' That nested pass finds the order already kept and rewrites the same four words.
            Wert_setzen(NumericUpDown76, NumericUpDown75.Value - 0.01D)
        End If
        If NumericUpDown76.Value < NumericUpDown77.Value + 0.01D Then
            Wert_setzen(NumericUpDown77, NumericUpDown76.Value - 0.01D)
        End If
        If NumericUpDown77.Value < NumericUpDown78.Value + 0.01D Then
            Wert_setzen(NumericUpDown78, NumericUpDown77.Value - 0.01D)
        End If
        ' Hundredths: 0.50 is stored as 50. All four words are written on every pass, whichever
        ' threshold moved.
        Wort_schreiben(156, NumericUpDown75.Value * 100)
        Wort_schreiben(132, NumericUpDown76.Value * 100)
        Wort_schreiben(130, NumericUpDown77.Value * 100)
        Wort_schreiben(102, NumericUpDown78.Value * 100)
    End Sub

    Private Sub NumericUpDown75_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown75.ValueChanged
        If Not Init_ready Then Return
        Schwellen_ordnen()
    End Sub

    Private Sub NumericUpDown76_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown76.ValueChanged
        If Not Init_ready Then Return
        ' Raising a threshold up to or above the one above it holds it 0.01 below instead of
        ' pushing the higher one up.
        If NumericUpDown76.Value > NumericUpDown75.Value - 0.01D Then Wert_setzen(NumericUpDown76, NumericUpDown75.Value - 0.01D)
        Schwellen_ordnen()
    End Sub

    Private Sub NumericUpDown77_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown77.ValueChanged
        If Not Init_ready Then Return
        If NumericUpDown77.Value > NumericUpDown76.Value - 0.01D Then Wert_setzen(NumericUpDown77, NumericUpDown76.Value - 0.01D)
        Schwellen_ordnen()
    End Sub

    Private Sub NumericUpDown78_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown78.ValueChanged
        If Not Init_ready Then Return
        If NumericUpDown78.Value > NumericUpDown77.Value - 0.01D Then Wert_setzen(NumericUpDown78, NumericUpDown77.Value - 0.01D)
        Schwellen_ordnen()
    End Sub

    ' Byte 120: low nibble ComboBox16, high nibble ComboBox17; "default" (or none) is 0.
    Private Function Modus(ByVal cb As ComboBox, ByVal Modus1 As String) As Byte
        ' Modus1 is the first mode's text, which differs per box ("battery indicator" or
        ' "DoubleClick"). Modes 2 and 3 use the same texts in both boxes.
        If cb.SelectedItem = Modus1 Then Return 1
        If cb.SelectedItem = "(mode2)" Then Return 2
        If cb.SelectedItem = "(mode3)" Then Return 3
        Return 0
    End Function

    Private Sub ComboBox16_17_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox16.SelectedIndexChanged, ComboBox17.SelectedIndexChanged
        If Not Init_ready Then Return
        If sender Is ComboBox16 Then
            ' The high nibble is kept. For example, &H21 with "(mode3)" becomes &H23.
            LORMETRO.RD_Data(120) = (LORMETRO.RD_Data(120) And &HF0) Or Modus(ComboBox16, "battery indicator")
        Else
            ' The low nibble is kept. For example, &H21 with "DoubleClick" becomes &H11.
            LORMETRO.RD_Data(120) = (LORMETRO.RD_Data(120) And &HF) Or (Modus(ComboBox17, "DoubleClick") << 4)
        End If
    End Sub

    ' ---------------------------------------------------------------------------------------
    ' Operating mode: low three bits of byte 67.

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        If Not Init_ready Then Return
        Dim m As Byte = 0
        If ComboBox2.SelectedItem = "TEST (Factory)" Then
            ' Choosing "TEST (Factory)" also shows and enables the Poti menu entry in LORMETRO and
            ' sets its Poti flags.
            m = 1
            LORMETRO.PotiToolStripMenuItem.Visible = True
            LORMETRO.PotiToolStripMenuItem.Enabled = True
            LORMETRO.Poti_vorhanden = True
            LORMETRO.Poti_Mode1 = True
        ElseIf ComboBox2.SelectedItem = "Servo" Then
            m = 2
        ElseIf ComboBox2.SelectedItem = "Poti" Then
            m = 3
        ElseIf ComboBox2.SelectedItem = "Can" Then
            m = 4
        End If
        ' Bits 3..7 are kept, among them bits 4 and 5, which CheckBox33 and CheckBox9 control. An
        ' unknown item stores mode 0.
        LORMETRO.RD_Data(67) = (LORMETRO.RD_Data(67) And &HF8) Or m
        ' The Poti fields: always with firmware 840 on Projekt 32, else only in mode Poti.
        If Not ((LORMETRO.Version >= 840) And (LORMETRO.MStatus(LORMETRO.Zone).Projekt = 32)) Then
            ' The fields shown or hidden here are the Poti values NumericUpDown69 and
            ' NumericUpDown70, which write bytes 66 and 65.
            NumericUpDown69.Visible = (m = 3)
            Label182.Visible = (m = 3)
            Label181.Visible = (m = 3)
            NumericUpDown70.Visible = (m = 3)
            Label185.Visible = (m = 3)
            Label184.Visible = (m = 3)
        End If
    End Sub

    ' ---------------------------------------------------------------------------------------
    ' Inputs (bytes 26/27): bit 15 set = one function for all inputs (ComboBox10), else three
    ' 4-bit codes (ComboBox6, 8, 9). Outputs (28/29): bit 15 set = ComboBox14, else ComboBox7,
    ' 15, 18.

    Private Sub rb56()
        ' Enabling follows the radio button even before Init_ready, so Anzeigen's fill also locks
        ' the unused boxes.
        ComboBox10.Enabled = RadioButton5.Checked
        ComboBox6.Enabled = Not RadioButton5.Checked
        ComboBox8.Enabled = Not RadioButton5.Checked
        ComboBox9.Enabled = Not RadioButton5.Checked
        If Not Init_ready Then Return
        Dim w As Integer
        If RadioButton5.Checked Then
            Dim f As Integer = 0
            If ComboBox10.SelectedItem = "HALL-Position-Sensors" Then
                f = 1
            ElseIf ComboBox10.SelectedItem = "Encoder AB+I" Then
                f = 2
            ElseIf ComboBox10.SelectedItem = "Key Control" Then
                f = 3
            End If
            ' Bit 15 marks the shared function, and its code sits in the low bits. For example,
            ' "Encoder AB+I" gives &H8002, so byte 26 = &H02 and byte 27 = &H80.
            w = &H8000 Or f
        Else
            ' Each input's SelectedIndex is a nibble, and -1 (nothing chosen) counts as 0. For
            ' example, indices 1, 3 and 4 give &H0431, so byte 26 = &H31 and byte 27 = &H04.
            w = Math.Max(ComboBox6.SelectedIndex, 0) Or (Math.Max(ComboBox8.SelectedIndex, 0) << 4) Or (Math.Max(ComboBox9.SelectedIndex, 0) << 8)
        End If
        LORMETRO.RD_Data(26) = w And &HFF
        LORMETRO.RD_Data(27) = (w >> 8) And &HFF
    End Sub

    ''' <summary>
    ''' With one function for all inputs, the three inputs' pictures and roles follow it.
    ''' </summary>
    Private Sub cb10()
        Dim Rollen As String() = {"", "", ""}
        If ComboBox10.SelectedItem = "HALL-Position-Sensors" Then
            Rollen = New String() {"HALL A", "HALL B", "HALL C"}
        ElseIf ComboBox10.SelectedItem = "Encoder AB+I" Then
            Rollen = New String() {"A", "B", "I"}
        ElseIf ComboBox10.SelectedItem = "Key Control" Then
            Rollen = New String() {"Key 1", "Key 2", "Key 3"}
        End If
        Label201.Text = Rollen(0)
        Label202.Text = Rollen(1)
        Label203.Text = Rollen(2)
        ' The pictures appear only in shared mode with one of the three known functions; with "no
        ' function" or the per-input mode they stay hidden.
        PictureBox1.Visible = RadioButton5.Checked And Rollen(0) <> ""
        PictureBox2.Visible = PictureBox1.Visible
        PictureBox3.Visible = PictureBox1.Visible
    End Sub

    Private Sub rb78()
        ComboBox14.Enabled = RadioButton7.Checked
        ComboBox7.Enabled = Not RadioButton7.Checked
        ComboBox15.Enabled = Not RadioButton7.Checked
        ComboBox18.Enabled = Not RadioButton7.Checked
        If Not Init_ready Then Return
        Dim w As Integer
        If RadioButton7.Checked Then
            w = &H8000
            ' "Test" writes &HFFFF, bit 15 plus every lower bit. Any other shared choice stores
            ' &H8000 with no code.
            If ComboBox14.SelectedItem = "Test" Then w = &HFFFF
        Else
            ' As for the inputs, the three outputs' indices become nibbles, and nothing chosen
            ' counts as 0.
            w = Math.Max(ComboBox7.SelectedIndex, 0) Or (Math.Max(ComboBox15.SelectedIndex, 0) << 4) Or (Math.Max(ComboBox18.SelectedIndex, 0) << 8)
        End If
        LORMETRO.RD_Data(28) = w And &HFF
        LORMETRO.RD_Data(29) = (w >> 8) And &HFF
    End Sub

    Private Sub RadioButton5_6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged, RadioButton6.CheckedChanged
        ' Switching a radio pair fires CheckedChanged for both buttons. Handling only the newly
        ' checked one runs rb56 and cb10 once.
        If Not Init_ready Or Not CType(sender, RadioButton).Checked Then Return
        rb56()
        cb10()
    End Sub

    Private Sub RadioButton7_8_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton7.CheckedChanged, RadioButton8.CheckedChanged
        If Not Init_ready Or Not CType(sender, RadioButton).Checked Then Return
        rb78()
    End Sub

    ' Each input's / output's own function.
    Private Sub ComboBox6_8_9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox6.SelectedIndexChanged, ComboBox8.SelectedIndexChanged, ComboBox9.SelectedIndexChanged
        ' There is no Init_ready check here, because rb56 applies its own: during the fill it only
        ' sets the enabled states.
        rb56()
    End Sub

    Private Sub ComboBox7_15_18_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox7.SelectedIndexChanged, ComboBox15.SelectedIndexChanged, ComboBox18.SelectedIndexChanged
        rb78()
    End Sub

    Private Sub ComboBox10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox10.SelectedIndexChanged
        If Not Init_ready Then Return
        ' The labels and pictures are updated first, and then bytes 26/27 are rewritten with the
        ' new shared function.
        cb10()
        rb56()
    End Sub

    Private Sub ComboBox14_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox14.SelectedIndexChanged
        If Not Init_ready Then Return
        If ComboBox14.SelectedItem = "Test" Then
            CheckBox101.Enabled = True
            CheckBox102.Enabled = True
            CheckBox3.Enabled = True
        Else
            ' Outside "Test" these three boxes are both unchecked and locked. Their state is not
            ' written to RD_Data here.
            CheckBox101.Enabled = False
            CheckBox101.Checked = False
            CheckBox102.Enabled = False
            CheckBox102.Checked = False
            CheckBox3.Enabled = False
            CheckBox3.Checked = False
        End If
        rb78()
    End Sub

    ' ---------------------------------------------------------------------------------------
    ' Power up: the picture shows the chosen state of precharge (P) and main switch (M).

    Private Sub Power_UP_Bild()
        ' RadioButton1 and RadioButton4 carry the chosen states, and the handler below covers all
        ' four buttons, so any change redraws the picture. Nothing is written to RD_Data here.
        start_precharge = RadioButton1.Checked
        main_switch = RadioButton4.Checked
        If start_precharge And main_switch Then
            Power_UP_TP.BackgroundImage = My.Resources.Resources.Power_UP_Pon_Mon
        ElseIf start_precharge Then
            Power_UP_TP.BackgroundImage = My.Resources.Resources.Power_UP_Pon_Moff
        ElseIf main_switch Then
            Power_UP_TP.BackgroundImage = My.Resources.Resources.Power_UP_Poff_Mon
        Else
            Power_UP_TP.BackgroundImage = My.Resources.Resources.Power_UP_Poff_Moff
        End If
    End Sub

    Private Sub RadioButton1_4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged, RadioButton4.CheckedChanged
        Power_UP_Bild()
    End Sub

    ' ---------------------------------------------------------------------------------------

    ''' <summary>
    ''' The labels beside the current percentages show what they mean in amps.
    ''' </summary>
    Private Sub SLR_label_sync()
        ' Amps is the range from NumericUpDown63, so each label is amps × percent / 100 with one
        ' decimal. For example, 120 A at 80 % shows "% = 96.0 A".
        Label53.Text = "% = " & Format(Amps * NumericUpDown36.Value / 100, "0.0") & " A"
        Label40.Text = "% = " & Format(Amps * NumericUpDown38.Value / 100, "0.0") & " A"
        Label54.Text = "% = " & Format(Amps * NumericUpDown37.Value / 100, "0.0") & " A"
        Label17.Text = "% = " & Format(Amps * NumericUpDown16.Value / 100, "0.0") & " A"
        Label108.Text = "% = " & Format(Amps * NumericUpDown49.Value / 100, "0.0") & " A"
        Label140.Text = "% = " & Format(Amps * NumericUpDown62.Value / 100, "0.0") & " A"
    End Sub

End Class
