' Copies the 256-byte parameter block from LORMETRO.RD_Data into RD_Data_org, then decodes it
' field by field into this form's controls. The fields are little-endian byte pairs (and one
' triple), values returned by LORMETRO.Byte_to_dec, and bit fields that drive check boxes, radio
' buttons and combo boxes. Most numeric values are compared with the target control's Minimum and
' Maximum before assignment, and several ranges are set from values loaded earlier, so the order
' of steps matters. Besides the form, it writes Parameter2's speed and current fields, form-level
' fields such as Max_RPM, Amps and the *_Org copies, and may change LORMETRO.RD_Data(67) and
' LORMETRO's Poti flags. Derived fields are computed last from the already clamped controls, and
' SLR_label_sync runs at the very end.
Partial Class Parameter_SLR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the SLR settings form from the block in LORMETRO.RD_Data. Each value is clamped to its
    ''' field's range, and options are locked, forced or hidden by model, firmware version and the
    ''' forced masks.
    ''' </summary>
    Private Sub Vars_aus_EEPROM_SLR()

        Dim i As Integer
        ' LORMETRODemand is a Decimal, the same type as NumericUpDown.Value, and is reused for
        ' each Byte_to_dec result and each derived value. tmp holds each rescaled current setting
        ' before it is clamped.
        Dim LORMETRODemand As Decimal
        Dim tmp As Double
        ' The loop copies indices 0 through 255, so both LORMETRO.RD_Data and RD_Data_org need at
        ' least 256 elements.
        For i = 0 To 255

            ' The snapshot is taken before anything else touches LORMETRO.RD_Data. Later, byte 67 can
            ' be rewritten in LORMETRO.RD_Data for SLR-HV and SLRi, so RD_Data_org is the only place
            ' that still holds every byte exactly as read.
            RD_Data_org(i) = LORMETRO.RD_Data(i)

        Next

        ' Bytes 191 and 190 hold four packed decimal digits, high nibble first, with byte 191
        ' giving the thousands and hundreds. Example: byte 191 = &H08 and byte 190 = &H70 give
        ' 0*1000 + 8*100 + 7*10 + 0 = 870. The result gates NumericUpDown71 to NumericUpDown74,
        ' the inertia field and the block loaded only for Projekt 32.
        Parameter_File_Version = ((LORMETRO.RD_Data(191) And &HF0) >> 4) * 1000 + ((LORMETRO.RD_Data(191) And &HF)) * 100 + ((LORMETRO.RD_Data(190) And &HF0) >> 4) * 10 + (LORMETRO.RD_Data(190) And &HF)

        ' Both control bytes are only shown as hexadecimal text in labels; no editable control
        ' receives them here.
        Label1.Text = "PreChargeCtrl: 0x" & Format(LORMETRO.RD_Data(21), "X00")
        Label3.Text = "MainSwitchCtrl: 0x" & Format(LORMETRO.RD_Data(22), "X00")

        ' Max_RPM is a 24-bit little-endian value: byte 146 is the low byte, 147 the middle byte
        ' and 184 the high byte. Example: 146 = &H10, 147 = &H27 and 184 = 0 give 16 + 39*256 =
        ' 10000. Max_RPM_alt keeps this unclamped value, and the value later becomes
        ' NumericUpDown17's Maximum.
        Max_RPM = LORMETRO.RD_Data(146) + LORMETRO.RD_Data(147) * &H100 + LORMETRO.RD_Data(184) * &H100 * &H100
        Max_RPM_alt = Max_RPM
        ' This pattern repeats throughout: a value above the control's Maximum is replaced by
        ' Maximum, a value below Minimum is replaced by Minimum, and anything else is assigned as
        ' is, so the assignment stays inside the control's range.
        If Max_RPM > NumericUpDown64.Maximum Then
            NumericUpDown64.Value = NumericUpDown64.Maximum
        ElseIf Max_RPM < NumericUpDown64.Minimum Then
            NumericUpDown64.Value = NumericUpDown64.Minimum
        Else
            NumericUpDown64.Value = Max_RPM
        End If

        ' Bytes 62 and 63 go straight into NumericUpDown32 and NumericUpDown31 as unscaled byte
        ' values.
        NumericUpDown32.Value = LORMETRO.RD_Data(62)
        NumericUpDown31.Value = LORMETRO.RD_Data(63)

        ' Bytes 136-137 form a 16-bit value in tenths. Example: &HE8 and &H03 give 1000, which
        ' shows as 100.0. The same expression is evaluated once per branch, up to three times.
        If ((LORMETRO.RD_Data(136) + LORMETRO.RD_Data(137) * 256) / 10) > NumericUpDown33.Maximum Then
            NumericUpDown33.Value = NumericUpDown33.Maximum
        ElseIf ((LORMETRO.RD_Data(136) + LORMETRO.RD_Data(137) * 256) / 10) < NumericUpDown33.Minimum Then
            NumericUpDown33.Value = NumericUpDown33.Minimum
        Else
            NumericUpDown33.Value = ((LORMETRO.RD_Data(136) + LORMETRO.RD_Data(137) * 256)) / 10
        End If
        ' With LORMETRO.PW_DA set, the raw speed and its limit from bytes 168-169 go to
        ' Parameter2, and NumericUpDown29 shows the limit as a percentage of the speed. A ratio
        ' above 100 takes the control's Maximum and one below 1 takes its Minimum. Example: speed
        ' 100.0 and limit 80.0 give 80. Without PW_DA the percentage is fixed at 100.
        If LORMETRO.PW_DA Then
            Parameter2.J_CW_Spd0 = ((LORMETRO.RD_Data(136) + LORMETRO.RD_Data(137) * 256)) / 10
            Parameter2.J_CW_Spd_Abregel = ((LORMETRO.RD_Data(168) + LORMETRO.RD_Data(169) * 256)) / 10
            If (Parameter2.J_CW_Spd_Abregel / Parameter2.J_CW_Spd0 * 100) > 100 Then
                NumericUpDown29.Value = NumericUpDown29.Maximum
            ElseIf (Parameter2.J_CW_Spd_Abregel / Parameter2.J_CW_Spd0 * 100) < 1 Then
                NumericUpDown29.Value = NumericUpDown29.Minimum
            Else
                NumericUpDown29.Value = (Parameter2.J_CW_Spd_Abregel / Parameter2.J_CW_Spd0 * 100)
            End If
        Else
            NumericUpDown29.Value = 100
        End If


        ' Bytes 144-145 are decoded in tenths like the speed above. Under the same PW_DA rule, the
        ' limit from bytes 172-173 becomes the NumericUpDown28 percentage.
        If ((LORMETRO.RD_Data(144) + LORMETRO.RD_Data(145) * 256)) / 10 > NumericUpDown30.Maximum Then
            NumericUpDown30.Value = NumericUpDown30.Maximum
        ElseIf ((LORMETRO.RD_Data(144) + LORMETRO.RD_Data(145) * 256)) / 10 < NumericUpDown30.Minimum Then
            NumericUpDown30.Value = NumericUpDown30.Minimum
        Else
            NumericUpDown30.Value = ((LORMETRO.RD_Data(144) + LORMETRO.RD_Data(145) * 256)) / 10
        End If

        If LORMETRO.PW_DA Then
            Parameter2.J_CCW_Spd0 = ((LORMETRO.RD_Data(144) + LORMETRO.RD_Data(145) * 256)) / 10
            Parameter2.J_CCW_Spd_Abregel = ((LORMETRO.RD_Data(172) + LORMETRO.RD_Data(173) * 256)) / 10
            If (Parameter2.J_CCW_Spd_Abregel / Parameter2.J_CCW_Spd0 * 100) > 100 Then
                NumericUpDown28.Value = NumericUpDown28.Maximum
            ElseIf (Parameter2.J_CCW_Spd_Abregel / Parameter2.J_CCW_Spd0 * 100) < 1 Then
                NumericUpDown28.Value = NumericUpDown28.Minimum
            Else
                NumericUpDown28.Value = (Parameter2.J_CCW_Spd_Abregel / Parameter2.J_CCW_Spd0 * 100)
            End If
        Else
            NumericUpDown28.Value = 100
        End If


        ' Bit 7 of byte 14 drives CheckBox32 and sets NumericUpDown17's Minimum (2 when set, 0
        ' when clear). It also enables or disables NumericUpDown50 and NumericUpDown62. The
        ' Minimum is set here, before NumericUpDown17's value is clamped below.
        If (LORMETRO.RD_Data(14) And &H80) = &H80 Then
            CheckBox32.Checked = True
            CheckBox32.Text = "Enabled"
            NumericUpDown17.Minimum = 2
            NumericUpDown50.Enabled = True
            NumericUpDown62.Enabled = True
        Else
            CheckBox32.Checked = False
            CheckBox32.Text = "Disabled"
            NumericUpDown17.Minimum = 0
            NumericUpDown50.Enabled = False
            NumericUpDown62.Enabled = False
        End If
        ' NumericUpDown17's Maximum follows the decoded Max_RPM, not NumericUpDown64's clamped
        ' value, so a Max_RPM above NumericUpDown64's range still widens this field.
        NumericUpDown17.Maximum = Max_RPM

        ' Bytes 170-171 are compared only after the range above is set. Example: with Max_RPM
        ' 10000 and a stored 12000, NumericUpDown17 becomes 10000.
        If (LORMETRO.RD_Data(170) + LORMETRO.RD_Data(171) * &H100) > NumericUpDown17.Maximum Then
            NumericUpDown17.Value = NumericUpDown17.Maximum
        ElseIf (LORMETRO.RD_Data(170) + LORMETRO.RD_Data(171) * &H100) < NumericUpDown17.Minimum Then
            NumericUpDown17.Value = NumericUpDown17.Minimum
        Else
            NumericUpDown17.Value = (LORMETRO.RD_Data(170) + LORMETRO.RD_Data(171) * &H100)
        End If

        ' This Maximum has to be set after NumericUpDown17 has its value and before
        ' NumericUpDown50 is clamped. Moving it would let NumericUpDown50 load above
        ' NumericUpDown17.
        NumericUpDown50.Maximum = CInt(NumericUpDown17.Value)	'Vlow max=Vmid
        If (LORMETRO.RD_Data(16) + LORMETRO.RD_Data(17) * 256) > NumericUpDown50.Maximum Then
            NumericUpDown50.Value = NumericUpDown50.Maximum
        ElseIf (LORMETRO.RD_Data(16) + LORMETRO.RD_Data(17) * 256) < NumericUpDown50.Minimum Then
            NumericUpDown50.Value = NumericUpDown50.Minimum
        Else
            NumericUpDown50.Value = (LORMETRO.RD_Data(16) + LORMETRO.RD_Data(17) * 256)
        End If
        'IMOT

        Amps_alt = (((LORMETRO.RD_Data(36) + LORMETRO.RD_Data(37) * 256) / 10))
        ' The stored reference current (bytes 36-37, in tenths) is capped at the current reported
        ' for the active zone in LORMETRO.MStatus. Amps_alt keeps the stored value and Amps keeps
        ' the capped one. Example: stored 500 (50.0) with a zone current of 40 gives Amps 40 and
        ' Amps_alt 50.
        If Amps_alt > LORMETRO.MStatus(LORMETRO.Zone).I Then
            Amps = LORMETRO.MStatus(LORMETRO.Zone).I
        Else
            Amps = Amps_alt
        End If
        ' NumericUpDown63 shows the capped Amps, not the stored value.
        If Amps > NumericUpDown63.Maximum Then
            NumericUpDown63.Value = NumericUpDown63.Maximum
        ElseIf Amps < NumericUpDown63.Minimum Then
            NumericUpDown63.Value = NumericUpDown63.Minimum
        Else
            NumericUpDown63.Value = Amps
        End If
        ' Each current setting below is multiplied by Stromfaktor, Amps_alt / Amps (1 when Amps is
        ' 0). When the reference current was capped, the settings are rescaled to the lower
        ' reference. Example: a raw value of 60 with the ratio 1.5 becomes 90 before clamping.
        Dim Stromfaktor As Double = If(Amps = 0, 1, Amps_alt / Amps)
        ' tmp is reused for each current setting below and holds the rescaled value before
        ' clamping, which Parameter2 receives further down.
        tmp = ((LORMETRO.RD_Data(158) + LORMETRO.RD_Data(159) * &H100)) * Stromfaktor

        If (tmp) > NumericUpDown36.Maximum Then
            NumericUpDown36.Value = NumericUpDown36.Maximum
        ElseIf (tmp) < NumericUpDown36.Minimum Then
            NumericUpDown36.Value = NumericUpDown36.Minimum
        Else
            NumericUpDown36.Value = tmp
        End If


        If LORMETRO.PW_DA Then
            ' Parameter2.J_MtrCur0 takes tmp, the rescaled but unclamped value of bytes 158-159.
            ' J_MtrCur_Abregel takes bytes 164-165 as stored, without Stromfaktor or division.
            ' NumericUpDown34 shows their ratio as a percentage, using the same limits as the
            ' speed percentages. Example: tmp 90 and a stored limit of 72 give 80.
            Parameter2.J_MtrCur_Abregel = ((LORMETRO.RD_Data(164) + LORMETRO.RD_Data(165) * 256))
            Parameter2.J_MtrCur0 = tmp


            If (Parameter2.J_MtrCur_Abregel / Parameter2.J_MtrCur0 * 100) > 100 Then
                NumericUpDown34.Value = NumericUpDown34.Maximum
            ElseIf (Parameter2.J_MtrCur_Abregel / Parameter2.J_MtrCur0 * 100) < 1 Then
                NumericUpDown34.Value = NumericUpDown34.Minimum
            Else
                NumericUpDown34.Value = (Parameter2.J_MtrCur_Abregel / Parameter2.J_MtrCur0 * 100)
            End If
        Else
            NumericUpDown34.Value = 100
        End If


        ' Bytes 18-19 are rescaled the same way and loaded first, because NumericUpDown62's
        ' Maximum below is taken from this control's clamped value.
        tmp = ((LORMETRO.RD_Data(18) + LORMETRO.RD_Data(19) * &H100)) * Stromfaktor

        If (tmp) > NumericUpDown49.Maximum Then
            NumericUpDown49.Value = NumericUpDown49.Maximum
        ElseIf (tmp) < NumericUpDown49.Minimum Then
            NumericUpDown49.Value = NumericUpDown49.Minimum
        Else
            NumericUpDown49.Value = tmp
        End If

        ' CInt rounds NumericUpDown49's value to a whole number for the limit; for example, 90.6
        ' becomes 91.
        NumericUpDown62.Maximum = CInt(NumericUpDown49.Value)	'Ilow max=Imid

        ' Bytes 24-25 are clamped against the whole-number limit just set from NumericUpDown49.
        tmp = ((LORMETRO.RD_Data(24) + LORMETRO.RD_Data(25) * &H100)) * Stromfaktor

        If (tmp) > NumericUpDown62.Maximum Then
            NumericUpDown62.Value = NumericUpDown62.Maximum
        ElseIf (tmp) < NumericUpDown62.Minimum Then
            NumericUpDown62.Value = NumericUpDown62.Minimum
        Else
            NumericUpDown62.Value = tmp
        End If
        'IGEN
        tmp = ((LORMETRO.RD_Data(40) + LORMETRO.RD_Data(41) * &H100)) * Stromfaktor

        If (tmp) > NumericUpDown38.Maximum Then
            NumericUpDown38.Value = NumericUpDown38.Maximum
        ElseIf (tmp) < NumericUpDown38.Minimum Then
            NumericUpDown38.Value = NumericUpDown38.Minimum
        Else
            NumericUpDown38.Value = tmp
        End If

        ' When bit 0 of Control.S_K_Option2 is clear, NumericUpDown38 is forced to 0 and locked.
        ' This overrides the value just loaded from bytes 40-41.
        If (Control.S_K_Option2 And 1) <> 1 Then
            NumericUpDown38.Value = 0
            NumericUpDown38.Enabled = False
        End If

        ' Bytes 160-161 for NumericUpDown37 and, below, bytes 162-163 for NumericUpDown16 are
        ' multiplied by Stromfaktor and clamped like the other current settings.
        tmp = ((LORMETRO.RD_Data(160) + LORMETRO.RD_Data(161) * &H100)) * Stromfaktor

        If (tmp) > NumericUpDown37.Maximum Then
            NumericUpDown37.Value = NumericUpDown37.Maximum
        ElseIf tmp < NumericUpDown37.Minimum Then
            NumericUpDown37.Value = NumericUpDown37.Minimum
        Else
            NumericUpDown37.Value = tmp
        End If
        'IBRK
        tmp = ((LORMETRO.RD_Data(162) + LORMETRO.RD_Data(163) * &H100)) * Stromfaktor

        If (tmp) > NumericUpDown16.Maximum Then
            NumericUpDown16.Value = NumericUpDown16.Maximum
        ElseIf (tmp) < NumericUpDown16.Minimum Then
            NumericUpDown16.Value = NumericUpDown16.Minimum
        Else
            NumericUpDown16.Value = tmp
        End If

        ' The value that LORMETRO.Byte_to_dec returns for each offset is clamped like the integer
        ' fields. Offsets 140, 148 and 152 feed NumericUpDown24, NumericUpDown23 and
        ' NumericUpDown25 in that order.
        LORMETRODemand = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 140)

        If LORMETRODemand > NumericUpDown24.Maximum Then
            NumericUpDown24.Value = NumericUpDown24.Maximum
        ElseIf LORMETRODemand < NumericUpDown24.Minimum Then
            NumericUpDown24.Value = NumericUpDown24.Minimum
        Else
            NumericUpDown24.Value = LORMETRODemand
        End If

        LORMETRODemand = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 148)

        If LORMETRODemand > NumericUpDown23.Maximum Then
            NumericUpDown23.Value = NumericUpDown23.Maximum
        ElseIf LORMETRODemand < NumericUpDown23.Minimum Then
            NumericUpDown23.Value = NumericUpDown23.Minimum
        Else
            NumericUpDown23.Value = LORMETRODemand
        End If

        LORMETRODemand = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 152)

        If LORMETRODemand > NumericUpDown25.Maximum Then
            NumericUpDown25.Value = NumericUpDown25.Maximum
        ElseIf LORMETRODemand < NumericUpDown25.Minimum Then
            NumericUpDown25.Value = NumericUpDown25.Minimum
        Else
            NumericUpDown25.Value = LORMETRODemand
        End If

        ' Single bytes 121, 90 and 91 are used unscaled (0 to 255), each clamped into its control.
        If LORMETRO.RD_Data(121) > NumericUpDown22.Maximum Then
            NumericUpDown22.Value = NumericUpDown22.Maximum
        ElseIf LORMETRO.RD_Data(121) < NumericUpDown22.Minimum Then
            NumericUpDown22.Value = NumericUpDown22.Minimum
        Else
            NumericUpDown22.Value = LORMETRO.RD_Data(121)
        End If

        If LORMETRO.RD_Data(90) > NumericUpDown35.Maximum Then
            NumericUpDown35.Value = NumericUpDown35.Maximum
        ElseIf LORMETRO.RD_Data(90) < NumericUpDown35.Minimum Then
            NumericUpDown35.Value = NumericUpDown35.Minimum
        Else
            NumericUpDown35.Value = LORMETRO.RD_Data(90)
        End If

        If LORMETRO.RD_Data(91) > NumericUpDown15.Maximum Then
            NumericUpDown15.Value = NumericUpDown15.Maximum
        ElseIf LORMETRO.RD_Data(91) < NumericUpDown15.Minimum Then
            NumericUpDown15.Value = NumericUpDown15.Minimum
        Else
            NumericUpDown15.Value = LORMETRO.RD_Data(91)
        End If

        ' Bytes 122 and 123 are loaded only when the active zone's type is "mSLR" or "SLRi". For
        ' other types, NumericUpDown20 and NumericUpDown21 keep whatever they held before this
        ' call.
        If LORMETRO.MStatus(LORMETRO.Zone).Type = "mSLR" Or LORMETRO.MStatus(LORMETRO.Zone).Type = "SLRi" Then

            If LORMETRO.RD_Data(123) > NumericUpDown20.Maximum Then
                NumericUpDown20.Value = NumericUpDown20.Maximum
            ElseIf LORMETRO.RD_Data(123) < NumericUpDown20.Minimum Then
                NumericUpDown20.Value = NumericUpDown20.Minimum
            Else
                NumericUpDown20.Value = LORMETRO.RD_Data(123)
            End If

            If LORMETRO.RD_Data(122) > NumericUpDown21.Maximum Then
                NumericUpDown21.Value = NumericUpDown21.Maximum
            ElseIf LORMETRO.RD_Data(122) < NumericUpDown21.Minimum Then
                NumericUpDown21.Value = NumericUpDown21.Minimum
            Else
                NumericUpDown21.Value = LORMETRO.RD_Data(122)
            End If
        End If


        'Zeit t_wl
        If ((LORMETRO.RD_Data(30) + LORMETRO.RD_Data(31) * 256) / 1000) > NumericUpDown18.Maximum Then
            NumericUpDown18.Value = NumericUpDown18.Maximum
        ElseIf ((LORMETRO.RD_Data(30) + LORMETRO.RD_Data(31) * 256) / 1000) < NumericUpDown18.Minimum Then
            NumericUpDown18.Value = NumericUpDown18.Minimum
        Else
            ' Bytes 30-31 are divided by 1000, so a stored 2500 shows as 2.5.
            NumericUpDown18.Value = ((LORMETRO.RD_Data(30) + LORMETRO.RD_Data(31) * &H100)) / 1000
        End If

        ' The low four bits of byte 56 set CheckBox10 to CheckBox13 and their "Enabled"/"Disabled"
        ' captions. The masks below may change the checked state afterwards, but they leave the
        ' caption as read.
        If (LORMETRO.RD_Data(56) And &H1) = 1 Then
            CheckBox10.Checked = True
            CheckBox10.Text = "Enabled"
        Else
            CheckBox10.Checked = False
            CheckBox10.Text = "Disabled"
        End If

        If (LORMETRO.RD_Data(56) And &H2) = 2 Then
            CheckBox11.Checked = True
            CheckBox11.Text = "Enabled"
        Else
            CheckBox11.Checked = False
            CheckBox11.Text = "Disabled"
        End If

        If (LORMETRO.RD_Data(56) And &H4) = 4 Then
            CheckBox12.Checked = True
            CheckBox12.Text = "Enabled"
        Else
            CheckBox12.Checked = False
            CheckBox12.Text = "Disabled"
        End If

        If (LORMETRO.RD_Data(56) And &H8) = 8 Then
            CheckBox13.Checked = True
            CheckBox13.Text = "Enabled"
        Else
            CheckBox13.Checked = False
            CheckBox13.Text = "Disabled"
        End If
        ' For each of the four bits, the RPM_forced_0 and RPM_forced_1 masks apply in this order.
        ' A clear bit in forced_0 locks the box unchecked, then a set bit in forced_1 locks it
        ' checked, so forced_1 wins when both apply. Example: forced_0 = &H0E and forced_1 = &H01
        ' lock CheckBox10 checked, and neither mask touches CheckBox11 to CheckBox13.
        If (LORMETRO.RPM_forced_0 And &H1) = 0 Then
            CheckBox10.Enabled = False
            CheckBox10.Checked = False
        End If

        If (LORMETRO.RPM_forced_0 And &H2) = 0 Then
            CheckBox11.Enabled = False
            CheckBox11.Checked = False
        End If

        If (LORMETRO.RPM_forced_0 And &H4) = 0 Then
            CheckBox12.Enabled = False
            CheckBox12.Checked = False
        End If

        If (LORMETRO.RPM_forced_0 And &H8) = 0 Then
            CheckBox13.Enabled = False
            CheckBox13.Checked = False
        End If

        If (LORMETRO.RPM_forced_1 And &H1) = &H1 Then
            CheckBox10.Enabled = False
            CheckBox10.Checked = True
        End If

        If (LORMETRO.RPM_forced_1 And &H2) = &H2 Then
            CheckBox11.Enabled = False
            CheckBox11.Checked = True
        End If

        If (LORMETRO.RPM_forced_1 And &H4) = &H4 Then
            CheckBox12.Enabled = False
            CheckBox12.Checked = True
        End If

        If (LORMETRO.RPM_forced_1 And &H8) = &H8 Then
            CheckBox13.Enabled = False
            CheckBox13.Checked = True
        End If
        ' A box is hidden only when its forced_1 bit is set and its forced_0 bit is clear; in the
        ' example above, CheckBox10 is hidden. No line in this method sets Visible back to True
        ' for these boxes.
        If ((LORMETRO.RPM_forced_1 And &H1) = &H1) And ((LORMETRO.RPM_forced_0 And &H1) = 0) Then
            CheckBox10.Visible = False
        End If

        If ((LORMETRO.RPM_forced_1 And &H2) = &H2) And ((LORMETRO.RPM_forced_0 And &H2) = 0) Then
            CheckBox11.Visible = False
        End If

        If ((LORMETRO.RPM_forced_1 And &H4) = &H4) And ((LORMETRO.RPM_forced_0 And &H4) = 0) Then
            CheckBox12.Visible = False
        End If

        If ((LORMETRO.RPM_forced_1 And &H8) = &H8) And ((LORMETRO.RPM_forced_0 And &H8) = 0) Then
            CheckBox13.Visible = False
        End If


        ' Imot
        If (LORMETRO.RD_Data(57) And &H1) = 1 Then
            ' Bits 0 to 3 of byte 57 map to CheckBox14 to CheckBox17 with the same caption rule.
            ' IMOT_forced_0 and IMOT_forced_1 then lock and hide them exactly as the RPM masks do
            ' for byte 56.
            CheckBox14.Checked = True
            CheckBox14.Text = "Enabled"
        Else
            CheckBox14.Checked = False
            CheckBox14.Text = "Disabled"
        End If

        If (LORMETRO.RD_Data(57) And &H2) = 2 Then
            CheckBox15.Checked = True
            CheckBox15.Text = "Enabled"
        Else
            CheckBox15.Checked = False
            CheckBox15.Text = "Disabled"
        End If

        If (LORMETRO.RD_Data(57) And &H4) = 4 Then
            CheckBox16.Checked = True
            CheckBox16.Text = "Enabled"
        Else
            CheckBox16.Checked = False
            CheckBox16.Text = "Disabled"
        End If

        If (LORMETRO.RD_Data(57) And &H8) = 8 Then
            CheckBox17.Checked = True
            CheckBox17.Text = "Enabled"
        Else
            CheckBox17.Checked = False
            CheckBox17.Text = "Disabled"
        End If
        If (LORMETRO.IMOT_forced_0 And &H1) = 0 Then
            CheckBox14.Enabled = False
            CheckBox14.Checked = False
        End If

        If (LORMETRO.IMOT_forced_0 And &H2) = 0 Then
            CheckBox15.Enabled = False
            CheckBox15.Checked = False
        End If

        If (LORMETRO.IMOT_forced_0 And &H4) = 0 Then
            CheckBox16.Enabled = False
            CheckBox16.Checked = False
        End If

        If (LORMETRO.IMOT_forced_0 And &H8) = 0 Then
            CheckBox17.Enabled = False
            CheckBox17.Checked = False
        End If

        If (LORMETRO.IMOT_forced_1 And &H1) = &H1 Then
            CheckBox14.Enabled = False
            CheckBox14.Checked = True
        End If

        If (LORMETRO.IMOT_forced_1 And &H2) = &H2 Then
            CheckBox15.Enabled = False
            CheckBox15.Checked = True
        End If

        If (LORMETRO.IMOT_forced_1 And &H4) = &H4 Then
            CheckBox16.Enabled = False
            CheckBox16.Checked = True
        End If

        If (LORMETRO.IMOT_forced_1 And &H8) = &H8 Then
            CheckBox17.Enabled = False
            CheckBox17.Checked = True
        End If
        If ((LORMETRO.IMOT_forced_1 And &H1) = &H1) And ((LORMETRO.IMOT_forced_0 And &H1) = 0) Then
            CheckBox14.Visible = False
        End If

        If ((LORMETRO.IMOT_forced_1 And &H2) = &H2) And ((LORMETRO.IMOT_forced_0 And &H2) = 0) Then
            CheckBox15.Visible = False
        End If

        If ((LORMETRO.IMOT_forced_1 And &H4) = &H4) And ((LORMETRO.IMOT_forced_0 And &H4) = 0) Then
            CheckBox16.Visible = False
        End If

        If ((LORMETRO.IMOT_forced_1 And &H8) = &H8) And ((LORMETRO.IMOT_forced_0 And &H8) = 0) Then
            CheckBox17.Visible = False
        End If


        ' IGEN
        If (LORMETRO.RD_Data(58) And &H1) = 1 Then
            ' Byte 58 feeds CheckBox18 to CheckBox21, masked by IGEN_forced_0 and IGEN_forced_1 in
            ' the same order: forced off, then forced on, then hidden.
            CheckBox18.Checked = True
            CheckBox18.Text = "Enabled"
        Else
            CheckBox18.Checked = False
            CheckBox18.Text = "Disabled"
        End If

        If (LORMETRO.RD_Data(58) And &H2) = 2 Then
            CheckBox19.Checked = True
            CheckBox19.Text = "Enabled"
        Else
            CheckBox19.Checked = False
            CheckBox19.Text = "Disabled"
        End If

        If (LORMETRO.RD_Data(58) And &H4) = 4 Then
            CheckBox20.Checked = True
            CheckBox20.Text = "Enabled"
        Else
            CheckBox20.Checked = False
            CheckBox20.Text = "Disabled"
        End If

        If (LORMETRO.RD_Data(58) And &H8) = 8 Then
            CheckBox21.Checked = True
            CheckBox21.Text = "Enabled"
        Else
            CheckBox21.Checked = False
            CheckBox21.Text = "Disabled"
        End If

        If (LORMETRO.IGEN_forced_0 And &H1) = 0 Then
            CheckBox18.Enabled = False
            CheckBox18.Checked = False
        End If

        If (LORMETRO.IGEN_forced_0 And &H2) = 0 Then
            CheckBox19.Enabled = False
            CheckBox19.Checked = False
        End If

        If (LORMETRO.IGEN_forced_0 And &H4) = 0 Then
            CheckBox20.Enabled = False
            CheckBox20.Checked = False
        End If

        If (LORMETRO.IGEN_forced_0 And &H8) = 0 Then
            CheckBox21.Enabled = False
            CheckBox21.Checked = False
        End If

        If (LORMETRO.IGEN_forced_1 And &H1) = &H1 Then
            CheckBox18.Enabled = False
            CheckBox18.Checked = True
        End If

        If (LORMETRO.IGEN_forced_1 And &H2) = &H2 Then
            CheckBox19.Enabled = False
            CheckBox19.Checked = True
        End If

        If (LORMETRO.IGEN_forced_1 And &H4) = &H4 Then
            CheckBox20.Enabled = False
            CheckBox20.Checked = True
        End If

        If (LORMETRO.IGEN_forced_1 And &H8) = &H8 Then
            CheckBox21.Enabled = False
            CheckBox21.Checked = True
        End If
        If ((LORMETRO.IGEN_forced_1 And &H1) = &H1) And ((LORMETRO.IGEN_forced_0 And &H1) = 0) Then
            CheckBox18.Visible = False
        End If

        If ((LORMETRO.IGEN_forced_1 And &H2) = &H2) And ((LORMETRO.IGEN_forced_0 And &H2) = 0) Then
            CheckBox19.Visible = False
        End If

        If ((LORMETRO.IGEN_forced_1 And &H4) = &H4) And ((LORMETRO.IGEN_forced_0 And &H4) = 0) Then
            CheckBox20.Visible = False
        End If

        If ((LORMETRO.IGEN_forced_1 And &H8) = &H8) And ((LORMETRO.IGEN_forced_0 And &H8) = 0) Then
            CheckBox21.Visible = False
        End If
        ' Iboost
        If (LORMETRO.RD_Data(59) And &H1) = 1 Then
            ' Byte 59 feeds CheckBox22 to CheckBox25, masked by IALS_forced_0 and IALS_forced_1
            ' with the same three steps.
            CheckBox22.Checked = True
            CheckBox22.Text = "Enabled"
        Else
            CheckBox22.Checked = False
            CheckBox22.Text = "Disabled"
        End If

        If (LORMETRO.RD_Data(59) And &H2) = 2 Then
            CheckBox23.Checked = True
            CheckBox23.Text = "Enabled"
        Else
            CheckBox23.Checked = False
            CheckBox23.Text = "Disabled"
        End If

        If (LORMETRO.RD_Data(59) And &H4) = 4 Then
            CheckBox24.Checked = True
            CheckBox24.Text = "Enabled"
        Else
            CheckBox24.Checked = False
            CheckBox24.Text = "Disabled"
        End If

        If (LORMETRO.RD_Data(59) And &H8) = 8 Then
            CheckBox25.Checked = True
            CheckBox25.Text = "Enabled"
        Else
            CheckBox25.Checked = False
            CheckBox25.Text = "Disabled"
        End If
        If (LORMETRO.IALS_forced_0 And &H1) = 0 Then
            CheckBox22.Enabled = False
            CheckBox22.Checked = False
        End If

        If (LORMETRO.IALS_forced_0 And &H2) = 0 Then
            CheckBox23.Enabled = False
            CheckBox23.Checked = False
        End If

        If (LORMETRO.IALS_forced_0 And &H4) = 0 Then
            CheckBox24.Enabled = False
            CheckBox24.Checked = False
        End If

        If (LORMETRO.IALS_forced_0 And &H8) = 0 Then
            CheckBox25.Enabled = False
            CheckBox25.Checked = False
        End If

        If (LORMETRO.IALS_forced_1 And &H1) = &H1 Then
            CheckBox22.Enabled = False
            CheckBox22.Checked = True
        End If

        If (LORMETRO.IALS_forced_1 And &H2) = &H2 Then
            CheckBox23.Enabled = False
            CheckBox23.Checked = True
        End If

        If (LORMETRO.IALS_forced_1 And &H4) = &H4 Then
            CheckBox24.Enabled = False
            CheckBox24.Checked = True
        End If

        If (LORMETRO.IALS_forced_1 And &H8) = &H8 Then
            CheckBox25.Enabled = False
            CheckBox25.Checked = True
        End If
        If ((LORMETRO.IALS_forced_1 And &H1) = &H1) And ((LORMETRO.IALS_forced_0 And &H1) = 0) Then
            CheckBox22.Visible = False
        End If

        If ((LORMETRO.IALS_forced_1 And &H2) = &H2) And ((LORMETRO.IALS_forced_0 And &H2) = 0) Then
            CheckBox23.Visible = False
        End If

        If ((LORMETRO.IALS_forced_1 And &H4) = &H4) And ((LORMETRO.IALS_forced_0 And &H4) = 0) Then
            CheckBox24.Visible = False
        End If

        If ((LORMETRO.IALS_forced_1 And &H8) = &H8) And ((LORMETRO.IALS_forced_0 And &H8) = 0) Then
            CheckBox25.Visible = False
        End If
        'Ibrk
        If (LORMETRO.RD_Data(60) And &H1) = 1 Then
            ' Byte 60 feeds CheckBox26 to CheckBox29 under IBRK_forced_0 and IBRK_forced_1, the
            ' last of the five bit groups handled this way.
            CheckBox26.Checked = True
            CheckBox26.Text = "Enabled"
        Else
            CheckBox26.Checked = False
            CheckBox26.Text = "Disabled"
        End If

        If (LORMETRO.RD_Data(60) And &H2) = 2 Then
            CheckBox27.Checked = True
            CheckBox27.Text = "Enabled"
        Else
            CheckBox27.Checked = False
            CheckBox27.Text = "Disabled"
        End If

        If (LORMETRO.RD_Data(60) And &H4) = 4 Then
            CheckBox28.Checked = True
            CheckBox28.Text = "Enabled"
        Else
            CheckBox28.Checked = False
            CheckBox28.Text = "Disabled"
        End If

        If (LORMETRO.RD_Data(60) And &H8) = 8 Then
            CheckBox29.Checked = True
            CheckBox29.Text = "Enabled"
        Else
            CheckBox29.Checked = False
            CheckBox29.Text = "Disabled"
        End If
        If (LORMETRO.IBRK_forced_0 And &H1) = 0 Then
            CheckBox26.Enabled = False
            CheckBox26.Checked = False
        End If

        If (LORMETRO.IBRK_forced_0 And &H2) = 0 Then
            CheckBox27.Enabled = False
            CheckBox27.Checked = False
        End If

        If (LORMETRO.IBRK_forced_0 And &H4) = 0 Then
            CheckBox28.Enabled = False
            CheckBox28.Checked = False
        End If

        If (LORMETRO.IBRK_forced_0 And &H8) = 0 Then
            CheckBox29.Enabled = False
            CheckBox29.Checked = False
        End If

        If (LORMETRO.IBRK_forced_1 And &H1) = &H1 Then
            CheckBox26.Enabled = False
            CheckBox26.Checked = True
        End If

        If (LORMETRO.IBRK_forced_1 And &H2) = &H2 Then
            CheckBox27.Enabled = False
            CheckBox27.Checked = True
        End If

        If (LORMETRO.IBRK_forced_1 And &H4) = &H4 Then
            CheckBox28.Enabled = False
            CheckBox28.Checked = True
        End If

        If (LORMETRO.IBRK_forced_1 And &H8) = &H8 Then
            CheckBox29.Enabled = False
            CheckBox29.Checked = True
        End If
        If ((LORMETRO.IBRK_forced_1 And &H1) = &H1) And ((LORMETRO.IBRK_forced_0 And &H1) = 0) Then
            CheckBox26.Visible = False
        End If

        If ((LORMETRO.IBRK_forced_1 And &H2) = &H2) And ((LORMETRO.IBRK_forced_0 And &H2) = 0) Then
            CheckBox27.Visible = False
        End If

        If ((LORMETRO.IBRK_forced_1 And &H4) = &H4) And ((LORMETRO.IBRK_forced_0 And &H4) = 0) Then
            CheckBox28.Visible = False
        End If

        If ((LORMETRO.IBRK_forced_1 And &H8) = &H8) And ((LORMETRO.IBRK_forced_0 And &H8) = 0) Then
            CheckBox29.Visible = False
        End If

        ' Offsets 68, 84, 92 and 96 go through Byte_to_dec into NumericUpDown39 to
        ' NumericUpDown42, each clamped.
        LORMETRODemand = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 68)

        If LORMETRODemand > NumericUpDown39.Maximum Then
            NumericUpDown39.Value = NumericUpDown39.Maximum
        ElseIf LORMETRODemand < NumericUpDown39.Minimum Then
            NumericUpDown39.Value = NumericUpDown39.Minimum
        Else
            NumericUpDown39.Value = LORMETRODemand
        End If

        LORMETRODemand = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 84)

        If LORMETRODemand > NumericUpDown40.Maximum Then
            NumericUpDown40.Value = NumericUpDown40.Maximum
        ElseIf LORMETRODemand < NumericUpDown40.Minimum Then
            NumericUpDown40.Value = NumericUpDown40.Minimum
        Else
            NumericUpDown40.Value = LORMETRODemand
        End If

        LORMETRODemand = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 92)

        If LORMETRODemand > NumericUpDown41.Maximum Then
            NumericUpDown41.Value = NumericUpDown41.Maximum
        ElseIf LORMETRODemand < NumericUpDown41.Minimum Then
            NumericUpDown41.Value = NumericUpDown41.Minimum
        Else
            NumericUpDown41.Value = LORMETRODemand
        End If

        LORMETRODemand = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 96)

        If LORMETRODemand > NumericUpDown42.Maximum Then
            NumericUpDown42.Value = NumericUpDown42.Maximum
        ElseIf LORMETRODemand < NumericUpDown42.Minimum Then
            NumericUpDown42.Value = NumericUpDown42.Minimum
        Else
            NumericUpDown42.Value = LORMETRODemand
        End If
        'Mot control

        LORMETRODemand = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 104)

        ' Offsets 104, 108, 112, 116 and 124 fill NumericUpDown43 to NumericUpDown47 unscaled.
        ' Offsets 112, 116 and 124 are read again further down, with a scale factor, for
        ' NumericUpDown52, NumericUpDown53 and NumericUpDown51.
        If LORMETRODemand > NumericUpDown43.Maximum Then
            NumericUpDown43.Value = NumericUpDown43.Maximum
        ElseIf LORMETRODemand < NumericUpDown43.Minimum Then
            NumericUpDown43.Value = NumericUpDown43.Minimum
        Else
            NumericUpDown43.Value = LORMETRODemand
        End If

        LORMETRODemand = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 108)

        If LORMETRODemand > NumericUpDown44.Maximum Then
            NumericUpDown44.Value = NumericUpDown44.Maximum
        ElseIf LORMETRODemand < NumericUpDown44.Minimum Then
            NumericUpDown44.Value = NumericUpDown44.Minimum
        Else
            NumericUpDown44.Value = LORMETRODemand
        End If

        LORMETRODemand = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 112)

        If LORMETRODemand > NumericUpDown45.Maximum Then
            NumericUpDown45.Value = NumericUpDown45.Maximum
        ElseIf LORMETRODemand < NumericUpDown45.Minimum Then
            NumericUpDown45.Value = NumericUpDown45.Minimum
        Else
            NumericUpDown45.Value = LORMETRODemand
        End If

        LORMETRODemand = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 116)

        If LORMETRODemand > NumericUpDown46.Maximum Then
            NumericUpDown46.Value = NumericUpDown46.Maximum
        ElseIf LORMETRODemand < NumericUpDown46.Minimum Then
            NumericUpDown46.Value = NumericUpDown46.Minimum
        Else
            NumericUpDown46.Value = LORMETRODemand
        End If

        LORMETRODemand = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 124)

        If LORMETRODemand > NumericUpDown47.Maximum Then
            NumericUpDown47.Value = NumericUpDown47.Maximum
        ElseIf LORMETRODemand < NumericUpDown47.Minimum Then
            NumericUpDown47.Value = NumericUpDown47.Minimum
        Else
            NumericUpDown47.Value = LORMETRODemand
        End If

        ' Bytes 166-167 are in tenths, like the speed fields.
        If ((LORMETRO.RD_Data(166) + LORMETRO.RD_Data(167) * 256) / 10) > NumericUpDown48.Maximum Then
            NumericUpDown48.Value = NumericUpDown48.Maximum
        ElseIf ((LORMETRO.RD_Data(166) + LORMETRO.RD_Data(167) * 256) / 10) < NumericUpDown48.Minimum Then
            NumericUpDown48.Value = NumericUpDown48.Minimum
        Else
            NumericUpDown48.Value = ((LORMETRO.RD_Data(166) + LORMETRO.RD_Data(167) * 256) / 10)
        End If

        ' CheckBox7 is cleared first and set only when bit 7 of byte 23 is set, so a checked state
        ' from an earlier load does not carry over.
        CheckBox7.Checked = False
        If (LORMETRO.RD_Data(23) And &H80) = &H80 Then CheckBox7.Checked = True

        'Option 1 Bit7
        'Bit4	io.l and/or
        CheckBox9.Checked = True

        ' CheckBox9 and CheckBox33 are inverted flags. Bit 5 of byte 67 unchecks CheckBox9, and
        ' bit 4 unchecks CheckBox33 and captions it "disabled". The later step for SLR-HV and SLRi
        ' masks byte 67 with &HF8, which leaves bits 4 and 5 as they are.
        If (LORMETRO.RD_Data(67) And &H20) = &H20 Then

            CheckBox9.Checked = False
        End If


        If (LORMETRO.RD_Data(67) And &H10) = &H10 Then

            CheckBox33.Checked = False
            CheckBox33.Text = "disabled"
        Else

            CheckBox33.Checked = True
            CheckBox33.Text = "enabled"
        End If

        ' CheckBox31 follows bit 5 of byte 80 directly and is cleared first, like CheckBox7.
        CheckBox31.Checked = False
        If (LORMETRO.RD_Data(80) And &H20) = &H20 Then CheckBox31.Checked = True


        If (LORMETRO.MStatus(LORMETRO.Zone).Type = "SLR-HV" Or LORMETRO.MStatus(LORMETRO.Zone).Type = "SLRi") Then
            ' This clears mode 3 in the low three bits of byte 67 for SLR-HV and SLRi, and it
            ' writes to LORMETRO.RD_Data itself, not a copy. It runs before the mode combo is filled,
            ' so those types show "IDLE" instead of "Poti". RD_Data_org keeps the value as read.
            If (LORMETRO.RD_Data(67) And &H7) = 3 Then LORMETRO.RD_Data(67) = LORMETRO.RD_Data(67) And &HF8

        End If

        ' NumericUpDown69, NumericUpDown70 and their four labels are hidden first and shown again
        ' only in the two cases below, so their visibility reflects the current block and not an
        ' earlier one.
        NumericUpDown69.Visible = False
        Label182.Visible = False
        Label181.Visible = False

        NumericUpDown70.Visible = False
        Label185.Visible = False
        Label184.Visible = False
        ' When LORMETRO.Version is 840 or later on a Projekt 32 unit, these fields show for every
        ' mode. Otherwise they appear only when the low three bits of byte 67 are 3 ("Poti"). The
        ' step above has already cleared mode 3 for SLR-HV and SLRi, so those types keep the
        ' fields hidden unless the first condition holds.
        If ((LORMETRO.Version >= 840) And (LORMETRO.MStatus(LORMETRO.Zone).Projekt = 32)) Then
            NumericUpDown69.Visible = True
            Label182.Visible = True
            Label181.Visible = True

            NumericUpDown70.Visible = True
            Label185.Visible = True
            Label184.Visible = True
            ' Mode 1 also switches on the Poti menu and flags in LORMETRO. Codes 5..7 in the low three
            ' bits leave ComboBox2's selection unchanged.
            If (LORMETRO.RD_Data(67) And &H7) = 0 Then
                ComboBox2.SelectedItem = "IDLE"
            ElseIf (LORMETRO.RD_Data(67) And &H7) = 1 Then
                ComboBox2.SelectedItem = "TEST (Factory)"
                ' This method only turns the Poti menu item and the two flags on, in either
                ' branch. Loading a block with another mode does not turn them off here.
                LORMETRO.PotiToolStripMenuItem.Visible = True
                LORMETRO.PotiToolStripMenuItem.Enabled = True
                LORMETRO.Poti_vorhanden = True
                LORMETRO.Poti_Mode1 = True
            ElseIf (LORMETRO.RD_Data(67) And &H7) = 2 Then
                ComboBox2.SelectedItem = "Servo"
            ElseIf (LORMETRO.RD_Data(67) And &H7) = 3 Then
                ComboBox2.SelectedItem = "Poti"
            ElseIf (LORMETRO.RD_Data(67) And &H7) = 4 Then
                ComboBox2.SelectedItem = "Can"
            End If
        Else    'V840
            ' Apart from showing the fields for "Poti", this branch picks the same ComboBox2 item
            ' and sets the same Poti flags as the branch above.
            If (LORMETRO.RD_Data(67) And &H7) = 0 Then
                ComboBox2.SelectedItem = "IDLE"
            ElseIf (LORMETRO.RD_Data(67) And &H7) = 1 Then
                ComboBox2.SelectedItem = "TEST (Factory)"
                LORMETRO.PotiToolStripMenuItem.Visible = True
                LORMETRO.PotiToolStripMenuItem.Enabled = True
                LORMETRO.Poti_vorhanden = True
                LORMETRO.Poti_Mode1 = True
            ElseIf (LORMETRO.RD_Data(67) And &H7) = 2 Then
                ComboBox2.SelectedItem = "Servo"
            ElseIf (LORMETRO.RD_Data(67) And &H7) = 3 Then
                ComboBox2.SelectedItem = "Poti"
                NumericUpDown69.Visible = True
                Label182.Visible = True
                Label181.Visible = True

                NumericUpDown70.Visible = True
                Label185.Visible = True
                Label184.Visible = True
            ElseIf (LORMETRO.RD_Data(67) And &H7) = 4 Then
                ComboBox2.SelectedItem = "Can"

            End If
        End If
        ' Bytes 66 and 65 are loaded into NumericUpDown69 and NumericUpDown70 whether or not those
        ' controls are visible.
        NumericUpDown69.Value = LORMETRO.RD_Data(66)
        NumericUpDown70.Value = LORMETRO.RD_Data(65)

        ' The four fields fall back to 1 when LORMETRO.Version or Parameter_File_Version is 774 or
        ' lower, or when any of bytes 34, 35, 38 or 39 is 0. Otherwise each byte is divided by 20;
        ' for example, byte 34 = 30 gives NumericUpDown71 = 1.5.
        If (LORMETRO.Version <= 774) Or ((Parameter_File_Version <= 774)) Or (LORMETRO.RD_Data(34) = 0) Or (LORMETRO.RD_Data(35) = 0) Or (LORMETRO.RD_Data(38) = 0) Or (LORMETRO.RD_Data(39) = 0) Then
            NumericUpDown71.Value = 1
            NumericUpDown72.Value = 1
            NumericUpDown73.Value = 1
            NumericUpDown74.Value = 1

        Else
            NumericUpDown71.Value = LORMETRO.RD_Data(34) / 20
            NumericUpDown72.Value = LORMETRO.RD_Data(35) / 20
            NumericUpDown73.Value = LORMETRO.RD_Data(38) / 20
            NumericUpDown74.Value = LORMETRO.RD_Data(39) / 20
        End If

        ' Offset 124 is read a second time, now multiplied by 1000; for example, a decoded 0.0025
        ' shows as 2.5.
        LORMETRODemand = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 124) * 1000

        If LORMETRODemand > NumericUpDown51.Maximum Then
            NumericUpDown51.Value = NumericUpDown51.Maximum
        ElseIf LORMETRODemand < NumericUpDown51.Minimum Then
            NumericUpDown51.Value = NumericUpDown51.Minimum
        Else
            NumericUpDown51.Value = LORMETRODemand
        End If

        ' R_Org and the other *_Org fields below take the control's value after scaling and
        ' clamping, not the raw decoded value.
        R_Org = NumericUpDown51.Value
        ' ****** Inertia ********

        If ((LORMETRO.Version < 870) Or ((Parameter_File_Version < 870))) Then
            ' When either LORMETRO.Version or Parameter_File_Version is below 870, the inertia
            ' field is set to 1 instead of being read from offset 48.
            NumericUpDown79.Value = 1
        Else

            LORMETRODemand = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 48)

            If LORMETRODemand > NumericUpDown79.Maximum Then
                NumericUpDown79.Value = NumericUpDown79.Maximum
            ElseIf LORMETRODemand < NumericUpDown79.Minimum Then
                NumericUpDown79.Value = NumericUpDown79.Minimum
            Else
                NumericUpDown79.Value = LORMETRODemand
            End If
        End If
        Inertia_Org = NumericUpDown79.Value


        ' Offsets 112 and 116 are multiplied by 1,000,000 for NumericUpDown52 and NumericUpDown53;
        ' for example, a decoded 0.00015 shows as 150.
        LORMETRODemand = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 112) * 1000000

        If LORMETRODemand > NumericUpDown52.Maximum Then
            NumericUpDown52.Value = NumericUpDown52.Maximum
        ElseIf LORMETRODemand < NumericUpDown52.Minimum Then
            NumericUpDown52.Value = NumericUpDown52.Minimum
        Else
            NumericUpDown52.Value = LORMETRODemand
        End If

        Lq_Org = NumericUpDown52.Value

        LORMETRODemand = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 116) * 1000000

        If LORMETRODemand > NumericUpDown53.Maximum Then
            NumericUpDown53.Value = NumericUpDown53.Maximum
        ElseIf LORMETRODemand < NumericUpDown53.Minimum Then
            NumericUpDown53.Value = NumericUpDown53.Minimum
        Else
            NumericUpDown53.Value = LORMETRODemand
        End If

        Ld_Org = NumericUpDown53.Value

        LORMETRODemand = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 44)

        If LORMETRODemand > NumericUpDown54.Maximum Then
            NumericUpDown54.Value = NumericUpDown54.Maximum
        ElseIf LORMETRODemand < NumericUpDown54.Minimum Then
            NumericUpDown54.Value = NumericUpDown54.Minimum
        Else
            NumericUpDown54.Value = LORMETRODemand
        End If

        ke_Org = NumericUpDown54.Value

        ' Byte 20 goes into NumericUpDown55 before the derived value below, which divides by it.
        If LORMETRO.RD_Data(20) > NumericUpDown55.Maximum Then
            NumericUpDown55.Value = NumericUpDown55.Maximum
        ElseIf LORMETRO.RD_Data(20) < NumericUpDown55.Minimum Then
            NumericUpDown55.Value = NumericUpDown55.Minimum
        Else
            NumericUpDown55.Value = LORMETRO.RD_Data(20)
        End If
        ' NumericUpDown56 is derived, not stored: 30·√2 / π / NumericUpDown54 / NumericUpDown55 /
        ' √6, using the clamped control values, so both must be loaded first. Example: 0.05 and 4
        ' give 42.426 / 3.1416 = 13.505, then /0.05 = 270.09, /4 = 67.52 and /2.449 ≈ 27.57.
        LORMETRODemand = 30 * Math.Sqrt(2) / Math.PI / NumericUpDown54.Value / NumericUpDown55.Value / Math.Sqrt(6)

        If LORMETRODemand > NumericUpDown56.Maximum Then
            NumericUpDown56.Value = NumericUpDown56.Maximum
        ElseIf LORMETRODemand < NumericUpDown56.Minimum Then
            NumericUpDown56.Value = NumericUpDown56.Minimum
        Else
            NumericUpDown56.Value = LORMETRODemand
        End If

        ' Bytes 2-3 are in tenths. Bytes 4 and 5 follow as single unscaled bytes for
        ' NumericUpDown58 and NumericUpDown59.
        LORMETRODemand = (LORMETRO.RD_Data(2) + LORMETRO.RD_Data(3) * 256) / 10

        If LORMETRODemand > NumericUpDown57.Maximum Then
            NumericUpDown57.Value = NumericUpDown57.Maximum
        ElseIf LORMETRODemand < NumericUpDown57.Minimum Then
            NumericUpDown57.Value = NumericUpDown57.Minimum
        Else
            NumericUpDown57.Value = LORMETRODemand
        End If

        If LORMETRO.RD_Data(4) > NumericUpDown58.Maximum Then
            NumericUpDown58.Value = NumericUpDown58.Maximum
        ElseIf LORMETRO.RD_Data(4) < NumericUpDown58.Minimum Then
            NumericUpDown58.Value = NumericUpDown58.Minimum
        Else
            NumericUpDown58.Value = LORMETRO.RD_Data(4)
        End If

        If LORMETRO.RD_Data(5) > NumericUpDown59.Maximum Then
            NumericUpDown59.Value = NumericUpDown59.Maximum
        ElseIf LORMETRO.RD_Data(5) < NumericUpDown59.Minimum Then
            NumericUpDown59.Value = NumericUpDown59.Minimum
        Else
            NumericUpDown59.Value = LORMETRO.RD_Data(5)
        End If

        ' Bytes 12-13 are in tenths for NumericUpDown68.
        If (LORMETRO.RD_Data(12) + LORMETRO.RD_Data(13) * 256) / 10 > NumericUpDown68.Maximum Then
            NumericUpDown68.Value = NumericUpDown68.Maximum
        ElseIf (LORMETRO.RD_Data(12) + LORMETRO.RD_Data(13) * 256) / 10 < NumericUpDown68.Minimum Then
            NumericUpDown68.Value = NumericUpDown68.Minimum
        Else
            NumericUpDown68.Value = (LORMETRO.RD_Data(12) + LORMETRO.RD_Data(13) * 256) / 10
        End If

        ' Bytes 186-187 are scaled by 0.000001 and bytes 188-189 by 0.001; for example, a raw 2500
        ' gives 0.0025 and 2.5 respectively.
        If (LORMETRO.RD_Data(186) + LORMETRO.RD_Data(187) * 256) * 0.000001 > NumericUpDown60.Maximum Then
            NumericUpDown60.Value = NumericUpDown60.Maximum
        ElseIf (LORMETRO.RD_Data(186) + LORMETRO.RD_Data(187) * 256) * 0.000001 < NumericUpDown60.Minimum Then
            NumericUpDown60.Value = NumericUpDown60.Minimum
        Else
            NumericUpDown60.Value = (LORMETRO.RD_Data(186) + LORMETRO.RD_Data(187) * 256) * 0.000001
        End If

        If (LORMETRO.RD_Data(188) + LORMETRO.RD_Data(189) * 256) * 0.001 > NumericUpDown61.Maximum Then
            NumericUpDown61.Value = NumericUpDown61.Maximum
        ElseIf (LORMETRO.RD_Data(188) + LORMETRO.RD_Data(189) * 256) * 0.001 < NumericUpDown61.Minimum Then
            NumericUpDown61.Value = NumericUpDown61.Minimum
        Else
            NumericUpDown61.Value = (LORMETRO.RD_Data(188) + LORMETRO.RD_Data(189) * 256) * 0.001
        End If
        Dim wtmp As Integer
        Dim wtmp1 As Integer
        ' The two 16-bit words from bytes 26-27 and 28-29 are decoded only when LORMETRO.Version
        ' is 538 or later. Otherwise the radio buttons and their combo boxes keep their previous
        ' state.
        If LORMETRO.Version >= 538 Then
            wtmp = (LORMETRO.RD_Data(26) + LORMETRO.RD_Data(27) * 256)
            wtmp1 = (LORMETRO.RD_Data(28) + LORMETRO.RD_Data(29) * 256)

            ' Bit 15 of the first word picks between two layouts. When it is set, RadioButton5 is
            ' checked and the remaining 15 bits form one code for ComboBox10; for example, &H8002
            ' gives "Encoder AB+I". When it is clear, RadioButton6 is checked, ComboBox10 is reset
            ' to "no function", and each of the low three nibbles chooses an item for ComboBox6,
            ' ComboBox8 and ComboBox9.
            If (wtmp And &H8000) = &H8000 Then
                RadioButton5.Checked = True

                ' In both branches, rb56 is called after the radio button is set and before any
                ' combo box item is chosen.
                rb56()

                If (wtmp And &H7FFF) = 1 Then
                    ComboBox10.SelectedItem = "HALL-Position-Sensors"
                ElseIf (wtmp And &H7FFF) = 2 Then
                    ComboBox10.SelectedItem = "Encoder AB+I"
                ElseIf (wtmp And &H7FFF) = 3 Then
                    ComboBox10.SelectedItem = "Key Control"
                ElseIf (wtmp And &H7FFF) = 32767 Then
                    ComboBox10.SelectedItem = "Test"
                Else
                    ComboBox10.SelectedItem = "no function"
                End If
                ' cb10 is called only after ComboBox10 has its item.
                cb10()
            Else
                RadioButton6.Checked = True
                rb56()
                ComboBox10.SelectedItem = "no function"
                ' Nibble codes 1 to 4 map to the four named actions, and 0 or 5 to 15 give "no
                ' function". Example: &H0321 gives ComboBox6 "HALL-Sensor-Stop", ComboBox8 "enable
                ' PreCharge/MainSwitch" and ComboBox9 "suspend Trace-Recording". Bits 12 to 14 are
                ' not read in this layout.
                If (wtmp And &HF) = 1 Then
                    ComboBox6.SelectedItem = "HALL-Sensor-Stop"
                ElseIf (wtmp And &HF) = 2 Then
                    ComboBox6.SelectedItem = "enable PreCharge/MainSwitch"
                ElseIf (wtmp And &HF) = 3 Then
                    ComboBox6.SelectedItem = "suspend Trace-Recording"
                ElseIf (wtmp And &HF) = 4 Then
                    ComboBox6.SelectedItem = "clear Faults (if any), same as Servo = neutral"
                Else
                    ComboBox6.SelectedItem = "no function"
                End If
                If (wtmp And &HF0) = &H10 Then
                    ComboBox8.SelectedItem = "HALL-Sensor-Stop"
                ElseIf (wtmp And &HF0) = &H20 Then
                    ComboBox8.SelectedItem = "enable PreCharge/MainSwitch"
                ElseIf (wtmp And &HF0) = &H30 Then
                    ComboBox8.SelectedItem = "suspend Trace-Recording"
                ElseIf (wtmp And &HF0) = &H40 Then
                    ComboBox8.SelectedItem = "clear Faults (if any), same as Servo = neutral"
                Else
                    ComboBox8.SelectedItem = "no function"
                End If
                If (wtmp And &HF00) = &H100 Then
                    ComboBox9.SelectedItem = "HALL-Sensor-Stop"
                ElseIf (wtmp And &HF00) = &H200 Then
                    ComboBox9.SelectedItem = "enable PreCharge/MainSwitch"
                ElseIf (wtmp And &HF00) = &H300 Then
                    ComboBox9.SelectedItem = "suspend Trace-Recording"
                ElseIf (wtmp And &HF00) = &H400 Then
                    ComboBox9.SelectedItem = "clear Faults (if any), same as Servo = neutral"
                Else
                    ComboBox9.SelectedItem = "no function"
                End If
            End If
            'INx_3...4
            If (wtmp1 And &H8000) = &H8000 Then
                ' The second word uses the same bit-15 switch. When the bit is set, RadioButton7
                ' is checked and one code goes to ComboBox14. When it is clear, RadioButton8 is
                ' checked and three nibbles go to ComboBox7, ComboBox15 and ComboBox18.
                RadioButton7.Checked = True
                rb78()
                ' Only the full code &H7FFF selects "Test" and enables CheckBox101, CheckBox102
                ' and CheckBox3. Any other code unchecks and disables all three.
                If (wtmp1 And &H7FFF) = &H7FFF Then
                    ComboBox14.SelectedItem = "Test"
                    CheckBox101.Enabled = True
                    CheckBox102.Enabled = True
                    CheckBox3.Enabled = True
                Else
                    ComboBox14.SelectedItem = "no function"
                    CheckBox101.Enabled = False
                    CheckBox101.Checked = False
                    CheckBox102.Enabled = False
                    CheckBox102.Checked = False
                    CheckBox3.Enabled = False
                    CheckBox3.Checked = False
                End If
            Else
                ' In the nibble layout the three boxes are disabled, but their checked state is
                ' left as it was.
                CheckBox101.Enabled = False
                CheckBox102.Enabled = False
                CheckBox3.Enabled = False
                RadioButton8.Checked = True

                rb78()
                ComboBox14.SelectedItem = "no function"
                ' In each of the three combo boxes, nibble codes 1 to 11 map to the same eleven
                ' output functions, and 0 or 12 to 15 give "no function". Example: &H0B85 gives
                ' ComboBox7 "LoadControl", ComboBox15 "Brake-Resistor" and ComboBox18 "Motor Fan".
                If (wtmp1 And &HF) = 1 Then
                    ComboBox7.SelectedItem = "mirror Input_1"
                ElseIf (wtmp1 And &HF) = 2 Then
                    ComboBox7.SelectedItem = "mirror Input_2"
                ElseIf (wtmp1 And &HF) = 3 Then
                    ComboBox7.SelectedItem = "mirror Input_3"
                ElseIf (wtmp1 And &HF) = 4 Then
                    ComboBox7.SelectedItem = "ERROR"
                ElseIf (wtmp1 And &HF) = 5 Then
                    ComboBox7.SelectedItem = "LoadControl"
                ElseIf (wtmp1 And &HF) = 6 Then
                    ComboBox7.SelectedItem = "mirror red LED"
                ElseIf (wtmp1 And &HF) = 7 Then
                    ComboBox7.SelectedItem = "DERATE any"
                ElseIf (wtmp1 And &HF) = 8 Then
                    ComboBox7.SelectedItem = "Brake-Resistor"
                ElseIf (wtmp1 And &HF) = 9 Then
                    ComboBox7.SelectedItem = "Battery empty"
                ElseIf (wtmp1 And &HF) = 10 Then
                    ComboBox7.SelectedItem = "ECU Fan"
                ElseIf (wtmp1 And &HF) = 11 Then
                    ComboBox7.SelectedItem = "Motor Fan"
                Else
                    ComboBox7.SelectedItem = "no function"
                End If
                If (wtmp1 And &HF0) = &H10 Then
                    ComboBox15.SelectedItem = "mirror Input_1"
                ElseIf (wtmp1 And &HF0) = &H20 Then
                    ComboBox15.SelectedItem = "mirror Input_2"
                ElseIf (wtmp1 And &HF0) = &H30 Then
                    ComboBox15.SelectedItem = "mirror Input_3"
                ElseIf (wtmp1 And &HF0) = &H40 Then
                    ComboBox15.SelectedItem = "ERROR"
                ElseIf (wtmp1 And &HF0) = &H50 Then
                    ComboBox15.SelectedItem = "LoadControl"
                ElseIf (wtmp1 And &HF0) = &H60 Then
                    ComboBox15.SelectedItem = "mirror red LED"
                ElseIf (wtmp1 And &HF0) = &H70 Then
                    ComboBox15.SelectedItem = "DERATE any"
                ElseIf (wtmp1 And &HF0) = &H80 Then
                    ComboBox15.SelectedItem = "Brake-Resistor"
                ElseIf (wtmp1 And &HF0) = &H90 Then
                    ComboBox15.SelectedItem = "Battery empty"
                ElseIf (wtmp1 And &HF0) = &HA0 Then
                    ComboBox15.SelectedItem = "ECU Fan"
                ElseIf (wtmp1 And &HF0) = &HB0 Then
                    ComboBox15.SelectedItem = "Motor Fan"
                Else
                    ComboBox15.SelectedItem = "no function"
                End If
                If (wtmp1 And &HF00) = &H100 Then
                    ComboBox18.SelectedItem = "mirror Input_1"
                ElseIf (wtmp1 And &HF00) = &H200 Then
                    ComboBox18.SelectedItem = "mirror Input_2"
                ElseIf (wtmp1 And &HF00) = &H300 Then
                    ComboBox18.SelectedItem = "mirror Input_3"
                ElseIf (wtmp1 And &HF00) = &H400 Then
                    ComboBox18.SelectedItem = "ERROR"
                ElseIf (wtmp1 And &HF00) = &H500 Then
                    ComboBox18.SelectedItem = "LoadControl"
                ElseIf (wtmp1 And &HF00) = &H600 Then
                    ComboBox18.SelectedItem = "mirror red LED"
                ElseIf (wtmp1 And &HF00) = &H700 Then
                    ComboBox18.SelectedItem = "DERATE any"
                ElseIf (wtmp1 And &HF00) = &H800 Then
                    ComboBox18.SelectedItem = "Brake-Resistor"
                ElseIf (wtmp1 And &HF00) = &H900 Then
                    ComboBox18.SelectedItem = "Battery empty"
                ElseIf (wtmp1 And &HF00) = &HA00 Then
                    ComboBox18.SelectedItem = "ECU Fan"
                ElseIf (wtmp1 And &HF00) = &HB00 Then
                    ComboBox18.SelectedItem = "Motor Fan"
                Else
                    ComboBox18.SelectedItem = "no function"
                End If
            End If
        End If
        ' This test is stricter than the visibility test above. Both LORMETRO.Version and
        ' Parameter_File_Version must be at least 840, together with Projekt 32. Otherwise
        ' NumericUpDown75 to NumericUpDown78, ComboBox16 and ComboBox17 are not touched.
        If ((LORMETRO.Version >= 840) And (Parameter_File_Version >= 840) And (LORMETRO.MStatus(LORMETRO.Zone).Projekt = 32)) Then


            ' When the high byte at offset 103 is &HFF, NumericUpDown78 is set to its Minimum
            ' whatever byte 102 holds. Otherwise bytes 102-103 are read in hundredths; for
            ' example, a raw 350 gives 3.5.
            If LORMETRO.RD_Data(103) = &HFF Then
                NumericUpDown78.Value = NumericUpDown78.Minimum
            ElseIf ((LORMETRO.RD_Data(102) + LORMETRO.RD_Data(103) * &H100)) * 0.01 > NumericUpDown78.Maximum Then
                NumericUpDown78.Value = NumericUpDown78.Maximum
            ElseIf ((LORMETRO.RD_Data(102) + LORMETRO.RD_Data(103) * &H100)) * 0.01 < NumericUpDown78.Minimum Then
                NumericUpDown78.Value = NumericUpDown78.Minimum
            Else
                NumericUpDown78.Value = ((LORMETRO.RD_Data(102) + LORMETRO.RD_Data(103) * &H100)) * 0.01
            End If

            ' Bytes 130-131, 132-133 and 156-157 are likewise in hundredths, for NumericUpDown77,
            ' NumericUpDown76 and NumericUpDown75.
            If ((LORMETRO.RD_Data(130) + LORMETRO.RD_Data(131) * &H100)) * 0.01 > NumericUpDown77.Maximum Then
                NumericUpDown77.Value = NumericUpDown77.Maximum
            ElseIf ((LORMETRO.RD_Data(130) + LORMETRO.RD_Data(131) * &H100)) * 0.01 < NumericUpDown77.Minimum Then
                NumericUpDown77.Value = NumericUpDown77.Minimum
            Else
                NumericUpDown77.Value = ((LORMETRO.RD_Data(130) + LORMETRO.RD_Data(131) * &H100)) * 0.01
            End If

            If ((LORMETRO.RD_Data(132) + LORMETRO.RD_Data(133) * &H100)) * 0.01 > NumericUpDown76.Maximum Then
                NumericUpDown76.Value = NumericUpDown76.Maximum
            ElseIf ((LORMETRO.RD_Data(132) + LORMETRO.RD_Data(133) * &H100)) * 0.01 < NumericUpDown76.Minimum Then
                NumericUpDown76.Value = NumericUpDown76.Minimum
            Else
                NumericUpDown76.Value = ((LORMETRO.RD_Data(132) + LORMETRO.RD_Data(133) * &H100)) * 0.01
            End If

            If ((LORMETRO.RD_Data(156) + LORMETRO.RD_Data(157) * &H100)) * 0.01 > NumericUpDown75.Maximum Then
                NumericUpDown75.Value = NumericUpDown75.Maximum
            ElseIf ((LORMETRO.RD_Data(156) + LORMETRO.RD_Data(157) * &H100)) * 0.01 < NumericUpDown75.Minimum Then
                NumericUpDown75.Value = NumericUpDown75.Minimum
            Else
                NumericUpDown75.Value = ((LORMETRO.RD_Data(156) + LORMETRO.RD_Data(157) * &H100)) * 0.01
            End If

            Dim mx As Byte = LORMETRO.RD_Data(120)

            ' The low nibble of byte 120 picks ComboBox16's item and the high nibble picks
            ' ComboBox17's; codes other than 1 to 3 give "default". Example: &H21 gives "battery
            ' indicator" and "(mode2)".
            If (LORMETRO.RD_Data(120) And &HF) = 1 Then
                ComboBox16.SelectedItem = "battery indicator"
            ElseIf (LORMETRO.RD_Data(120) And &HF) = 2 Then
                ComboBox16.SelectedItem = "(mode2)"
            ElseIf (LORMETRO.RD_Data(120) And &HF) = 3 Then
                ComboBox16.SelectedItem = "(mode3)"
            Else
                ComboBox16.SelectedItem = "default"
            End If

            If (LORMETRO.RD_Data(120) And &HF0) = &H10 Then
                ComboBox17.SelectedItem = "DoubleClick"
            ElseIf (LORMETRO.RD_Data(120) And &HF0) = &H20 Then
                ComboBox17.SelectedItem = "(mode2)"
            ElseIf (LORMETRO.RD_Data(120) And &HF0) = &H30 Then
                ComboBox17.SelectedItem = "(mode3)"
            Else
                ComboBox17.SelectedItem = "default"
            End If

            ' These three steps push each lower field at least 0.01 below the one above it,
            ' working downward from NumericUpDown75. Each check uses the value already lowered by
            ' the step before. Example: 75 = 3.00, 76 = 3.00 and 77 = 3.10 become 3.00, 2.99 and
            ' 2.98.
            If NumericUpDown75.Value < NumericUpDown76.Value + 0.01 Then
                NumericUpDown76.Value = NumericUpDown75.Value - 0.01
            End If

            If NumericUpDown76.Value < NumericUpDown77.Value + 0.01 Then
                NumericUpDown77.Value = NumericUpDown76.Value - 0.01
            End If

            If NumericUpDown77.Value < NumericUpDown78.Value + 0.01 Then
                NumericUpDown78.Value = NumericUpDown77.Value - 0.01
            End If

        End If

        ' Each Maximum is set before its Value. The value is Amps times NumericUpDown34 times
        ' NumericUpDown36, divided by 10000. Example: Amps 40, NumericUpDown34 80 and
        ' NumericUpDown36 100 give 32 for NumericUpDown1 and NumericUpDown66, and 32 / 3 ≈ 10.67
        ' for NumericUpDown2.
        NumericUpDown1.Maximum = Amps * NumericUpDown34.Value * NumericUpDown36.Value / 10000
        NumericUpDown1.Value = Amps * NumericUpDown34.Value * NumericUpDown36.Value / 10000
        NumericUpDown66.Maximum = Amps * NumericUpDown34.Value * NumericUpDown36.Value / 10000
        NumericUpDown66.Value = Amps * NumericUpDown34.Value * NumericUpDown36.Value / 10000
        NumericUpDown2.Maximum = Amps * NumericUpDown34.Value * NumericUpDown36.Value / 10000 / 3
        NumericUpDown2.Value = Amps * NumericUpDown34.Value * NumericUpDown36.Value / 10000 / 3

        ' SLR_label_sync is called last, after every control above has been given its value.
        SLR_label_sync()

    End Sub


End Class
