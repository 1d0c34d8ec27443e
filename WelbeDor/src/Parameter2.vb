''' <summary>
''' Reads motor-protection limits from a connected unit through LORMETRO.LORMETRO_DLL, shows them as
''' percentages of the unit's maxima in numeric controls, and writes edited percentages back. The
''' Projekt of the current zone selects one of two reply layouts. Projects 5 and 32 carry separate
''' CW and CCW speeds in 0.1 rpm steps, and the others carry one speed. Button1 and the ValueChanged
''' handlers compute from maxima and live values that only the load read fills. Window size,
''' position and screen count persist in My.Settings between openings.
''' </summary>
Public Class Parameter2
    ''' <summary>
    ''' Live current and speed from the load read. J_ITrqRated is filled only in the
    ''' single-direction layout, where the current label divides by it.
    ''' </summary>
    Private J_Amps As Double
    Private J_Max_RPM As Single
    Private J_ITrqRated As Single

    ''' <summary>
    ''' Maxima (Spd0, MtrCur0) and unit-reported limits (Abregel) from the last reply. Each shown
    ''' percentage is an Abregel value divided by its matching maximum, times 100.
    ''' </summary>
    Public J_Spd0 As Single
    Public J_CW_Spd0 As Double
    Public J_CCW_Spd0 As Double
    Public J_CW_Spd_Abregel As Double
    Public J_CCW_Spd_Abregel As Double
    Public J_MtrCur0 As Double
    Public J_MtrCur_Abregel As Double
    ''' <summary>
    ''' Each buffer holds 257 bytes (indices 0 to 256). Bytes 4 onward carry little-endian fields,
    ''' and a reply is parsed only when byte 2 is "J".
    ''' </summary>
    Private RXBuffer(256) As Byte
    Private TXBuffer(256) As Byte

    ''' <summary>
    ''' Restores window placement, then reads the unit once and seeds the percentage controls and
    ''' their labels.
    ''' </summary>
    Private Sub Parameter2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' If fewer screens exist than at the last opening, the shared Screens_changed flag is set,
        ' and below it decides whether the restored position gets re-centred.
        If Screen.AllScreens.Length < My.Settings.parameter2_screen Then
            LORMETRO.Screens_changed = True
        End If
        ' The count is stored only after the comparison, so the next opening compares against this
        ' session's count.
        My.Settings.parameter2_screen = Screen.AllScreens.Length
        My.Settings.Save()

        ' Screensize & location restoring
        If Not (My.Settings.parameter2_position.IsEmpty) Then
            Me.Size = My.Settings.parameter2_size
            Me.Location = My.Settings.parameter2_position
        End If
        If (LORMETRO.Screens_changed) Then
            ' Only the top-left corner is tested. A window restored outside the primary working
            ' area is centred instead.
            If (Screen.PrimaryScreen.WorkingArea.Contains(Me.Location) = False) Then
                Me.CenterToScreen()
            End If
        End If


        ' Drehrichtungen CW - CCW

        If ((LORMETRO.MStatus(LORMETRO.Zone).Projekt = 5) Or (LORMETRO.MStatus(LORMETRO.Zone).Projekt = 32)) Then

            Me.NumericUpDown15.Visible = True
            Me.Label13.Visible = True
            LORMETRO.T1_Tick = 0
            ' Passes mode 0 with TXBuffer untouched, whereas Button1 fills bytes 4 onward and
            ' passes 1; the reply lands in RXBuffer.
            LORMETRO.LORMETRO_DLL.Com_J_SLR(0, TXBuffer, RXBuffer)

            Me.Label3.Text = "Spd_CW"
            Me.Label2.Text = "Spd_CCW"

            ' If byte 2 is not "J", no field changes and the controls keep their designer values.
            If (RXBuffer(2) = Asc("J")) Then

                ''Funktionen für Motorschutz
                Me.J_CW_Spd_Abregel = (RXBuffer(4) + (RXBuffer(5) * 256)) / 10 ''Rückgabewert der von der Einheit abgeregelt wurde in [0.1rpm]
                Me.J_CCW_Spd_Abregel = (RXBuffer(6) + (RXBuffer(7) * 256)) / 10 ''Rückgabewert der von der Einheit abgeregelt wurde in [0.1rpm]
                ' Each field is the low byte plus the high byte times 256. For example, bytes 220
                ' and 5 give 220 + 1280 = 1500, which the speed fields then divide by 10 to get
                ' 150.0.
                Me.J_MtrCur_Abregel = RXBuffer(8) + (RXBuffer(9) * 256)
                Me.J_CW_Spd0 = (RXBuffer(10) + (RXBuffer(11) * 256)) / 10 ' Max Drehzahl CW in 0.1rpm
                Me.J_CCW_Spd0 = (RXBuffer(12) + (RXBuffer(13) * 256)) / 10 ' Max Drehzahl CCW in 0.1rpm
                Me.J_MtrCur0 = RXBuffer(14) + (RXBuffer(15) * 256) ' Motor (Blockier-)Strom                
                Me.J_Amps = (RXBuffer(16) + (RXBuffer(17) * 256)) / 10 ' Aktueller Strom in A
                ' Speed takes three bytes here, with byte 20 weighted by 65536.
                Me.J_Max_RPM = RXBuffer(18) + (RXBuffer(19) * 256) + (RXBuffer(20) * 256 * 256) ''Aktuelle Motor Drehzahl [rpm]

                ' The percentage is clamped to the control's own bounds, because assigning Value
                ' outside Minimum..Maximum throws. For example, a limit of 40 over a maximum of 50
                ' gives 80.
                If (((J_MtrCur_Abregel / J_MtrCur0) * 100) > NumericUpDown7.Maximum) Then
                    NumericUpDown7.Value = NumericUpDown7.Maximum
                ElseIf (((J_MtrCur_Abregel / J_MtrCur0) * 100) < NumericUpDown7.Minimum) Then
                    NumericUpDown7.Value = NumericUpDown7.Minimum
                Else
                    NumericUpDown7.Value = ((J_MtrCur_Abregel / J_MtrCur0) * 100)
                End If

                ' Assigning Value raises ValueChanged only when the value changes, so the label is
                ' also set here directly. For example, J_Amps 2.0 at 80 % with J_MtrCur0 50 gives
                ' 2.0 * 80 * 50 / 10000 = 0.8.
                Me.Label8.Text = "[%] " + Format(((J_Amps * NumericUpDown7.Value * J_MtrCur0) / 10000), "0.0") + " Aac"
                '----------------------------------------
                ''     Velocity CW

                If (((J_CW_Spd_Abregel / J_CW_Spd0) * 100) > NumericUpDown10.Maximum) Then
                    NumericUpDown10.Value = NumericUpDown10.Maximum
                ElseIf (((J_CW_Spd_Abregel / J_CW_Spd0) * 100) < NumericUpDown10.Minimum) Then
                    NumericUpDown10.Value = NumericUpDown10.Minimum
                Else
                    NumericUpDown10.Value = ((J_CW_Spd_Abregel / J_CW_Spd0) * 100)
                End If

                ' For example, J_Max_RPM 3000 at 80 % with J_CW_Spd0 150 gives 3000 * 80 * 150 /
                ' 10000 = 3600.
                Me.Label11.Text = "[%] " + Format(((J_Max_RPM * NumericUpDown10.Value * J_CW_Spd0) / 10000), "0") + " RPM"
                '----------------------------------------
                ''     Velocity CCW

                If (((J_CCW_Spd_Abregel / J_CCW_Spd0) * 100) > NumericUpDown15.Maximum) Then
                    NumericUpDown15.Value = NumericUpDown15.Maximum
                ElseIf (((J_CCW_Spd_Abregel / J_CCW_Spd0) * 100) < NumericUpDown15.Minimum) Then
                    NumericUpDown15.Value = NumericUpDown15.Minimum
                Else
                    NumericUpDown15.Value = ((J_CCW_Spd_Abregel / J_CCW_Spd0) * 100)
                End If

                Me.Label13.Text = "[%] " + Format(((J_Max_RPM * NumericUpDown15.Value * J_CCW_Spd0) / 10000), "0") + " RPM"
            End If

        Else
            ' Single-direction layout: the CCW control stays hidden, and its handler updates
            ' nothing outside projects 5 and 32.
            Me.NumericUpDown15.Visible = False
            Me.Label13.Visible = False
            LORMETRO.T1_Tick = 0
            LORMETRO.LORMETRO_DLL.Com_J_SLR(0, TXBuffer, RXBuffer)

            If (RXBuffer(2) = Asc("J")) Then

                ''Funktionen für Motorschutz
                Me.J_CW_Spd_Abregel = RXBuffer(4) + (RXBuffer(5) * 256) ''Rückgabewert der von der Einheit abgeregelt wurde in [0.1rpm]
                ' These fields are raw values with no division by 10, and their offsets differ
                ' from the other layout, so changes to one layout's parsing do not carry over to
                ' the other.
                Me.J_MtrCur_Abregel = RXBuffer(6) + (RXBuffer(7) * 256)
                Me.J_Spd0 = RXBuffer(8) + (RXBuffer(9) * 256) ' Max Drehzahl in Rpm
                Me.J_MtrCur0 = RXBuffer(10) + (RXBuffer(11) * 256) ' Motor (Blockier-)Strom
                Me.J_ITrqRated = RXBuffer(12) + (RXBuffer(13) * 256)
                Me.J_Amps = RXBuffer(14) + (RXBuffer(15) * 256) ' Aktueller Strom in A
                Me.J_Max_RPM = RXBuffer(16) + (RXBuffer(17) * 256) ''Aktuelle Motor Drehzahl [rpm]

                ' This clamp uses the fixed range 1 to 100 instead of the control's bounds, so the
                ' control's Minimum and Maximum must cover that range.
                If (((J_MtrCur_Abregel / J_MtrCur0) * 100) > 100) Then
                    NumericUpDown7.Value = NumericUpDown7.Maximum
                ElseIf (((J_MtrCur_Abregel / J_MtrCur0) * 100) < 1) Then
                    NumericUpDown7.Value = NumericUpDown7.Minimum
                Else
                    NumericUpDown7.Value = ((J_MtrCur_Abregel / J_MtrCur0) * 100)
                End If

                ' This formula divides by J_ITrqRated and then by 1000.
                ' NumericUpDown7_ValueChanged repeats it, so both places must change together.
                Me.Label8.Text = "[%] " + Format(((J_Amps * NumericUpDown7.Value * J_MtrCur0) / J_ITrqRated) / 1000, "0.0") + " Aac"
                '----------------------------------------
                ''     Velocity CW

                If (((J_CW_Spd_Abregel / J_Spd0) * 100) > 100) Then
                    NumericUpDown10.Value = NumericUpDown10.Maximum
                ElseIf (((J_CW_Spd_Abregel / J_Spd0) * 100) < 1) Then
                    NumericUpDown10.Value = NumericUpDown10.Minimum
                Else
                    NumericUpDown10.Value = ((J_CW_Spd_Abregel / J_Spd0) * 100)
                End If

                ' The constant 109.22 is used as it stands. The same expression appears in
                ' NumericUpDown10_ValueChanged and Button1.
                Me.Label11.Text = "[%] " + Format(((J_Max_RPM * NumericUpDown10.Value * J_Spd0) / 109.22) / 10000, "0") + " RPM"

            End If

        End If

    End Sub

    ''' <summary>
    ''' Recomputes the current label from the stored fields whenever the percentage changes, whether
    ''' the user or code changed it, using the same per-layout formula as the load handler.
    ''' </summary>
    Private Sub NumericUpDown7_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown7.ValueChanged

        If ((LORMETRO.MStatus(LORMETRO.Zone).Projekt = 5) Or (LORMETRO.MStatus(LORMETRO.Zone).Projekt = 32)) Then
            Me.Label8.Text = "[%] " + Format(((J_Amps * NumericUpDown7.Value * J_MtrCur0) / 10000), "0.0") + " Aac"
        Else
            Me.Label8.Text = "[%] " + Format(((J_Amps * NumericUpDown7.Value * J_MtrCur0) / J_ITrqRated) / 1000, "0.0") + " Aac"
        End If

    End Sub

    Private Sub NumericUpDown10_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown10.ValueChanged

        If ((LORMETRO.MStatus(LORMETRO.Zone).Projekt = 5) Or (LORMETRO.MStatus(LORMETRO.Zone).Projekt = 32)) Then
            Me.Label11.Text = "[%] " + Format(((J_Max_RPM * NumericUpDown10.Value * J_CW_Spd0) / 10000), "0") + " RPM"
        Else
            Me.Label11.Text = "[%] " + Format(((J_Max_RPM * NumericUpDown10.Value * J_Spd0) / 109.22) / 10000, "0") + " RPM"
        End If

    End Sub


    ''' <summary>
    ''' Only projects 5 and 32 show this control, so the other layout has no label to update.
    ''' </summary>
    Private Sub NumericUpDown15_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown15.ValueChanged

        If ((LORMETRO.MStatus(LORMETRO.Zone).Projekt = 5) Or (LORMETRO.MStatus(LORMETRO.Zone).Projekt = 32)) Then
            Me.Label13.Text = "[%] " + Format(((J_Max_RPM * NumericUpDown15.Value * J_CCW_Spd0) / 10000), "0") + " RPM"
        End If

    End Sub

    ''' <summary>
    ''' Converts the percentages back to raw values, sends them, and displays the limits that the
    ''' unit returns.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim tmp16 As Integer
        If ((LORMETRO.MStatus(LORMETRO.Zone).Projekt = 5) Or (LORMETRO.MStatus(LORMETRO.Zone).Projekt = 32)) Then

            ' The result is sent as two bytes, so only values from 0 to 65535 go out intact.
            ' Example: 80 % of a 1500 rpm maximum gives 80 * 1500 / 10 = 12000, sent in 0.1 rpm
            ' units.
            tmp16 = (NumericUpDown10.Value * J_CW_Spd0) / (10)
            ' Decimal times Double yields a Double, which is rounded to the nearest integer on
            ' assignment to tmp16. The low byte goes first, so 12000 is sent as 224 and 46 (46 *
            ' 256 + 224).
            TXBuffer(4) = tmp16 And 255
            ' The mask keeps only the high byte's bits, so the division by 256 yields that byte.
            tmp16 = tmp16 And 65280
            TXBuffer(5) = (tmp16 / 256) And 255

            tmp16 = (NumericUpDown15.Value * J_CCW_Spd0) / (10)
            TXBuffer(6) = tmp16 And 255
            tmp16 = tmp16 And 65280
            TXBuffer(7) = (tmp16 / 256) And 255

            ' Torque Limit                     
            tmp16 = (NumericUpDown7.Value * J_MtrCur0) / (100)
            ' The torque value is a percentage of J_MtrCur0 with no 0.1 scaling: 80 % of 50 gives
            ' 40, sent as bytes 40 and 0.
            TXBuffer(8) = tmp16 And 255
            tmp16 = tmp16 And 65280
            TXBuffer(9) = (tmp16 / 256) And 255


            LORMETRO.T1_Tick = 0
            ' Mode 1 sends the payload. The reply uses offsets 4 to 9 for the limits the unit
            ' accepted.
            LORMETRO.LORMETRO_DLL.Com_J_SLR(1, TXBuffer, RXBuffer)

            ' Only the three limits are re-read here. Maxima, J_Amps and J_Max_RPM keep their
            ' values from the load read.
            If (RXBuffer(2) = Asc("J")) Then

                ''Funktionen für Motorschutz
                Me.J_CW_Spd_Abregel = (RXBuffer(4) + (RXBuffer(5) * 256)) / 10 ''Rückgabewert der von der Einheit abgeregelt wurde in [0.1rpm]
                Me.J_CCW_Spd_Abregel = (RXBuffer(6) + (RXBuffer(7) * 256)) / 10 ''Rückgabewert der von der Einheit abgeregelt wurde in [0.1rpm]
                Me.J_MtrCur_Abregel = RXBuffer(8) + (RXBuffer(9) * 256)

                If (((J_CW_Spd_Abregel / J_CW_Spd0) * 100) > 100) Then
                    NumericUpDown10.Value = NumericUpDown10.Maximum
                ElseIf (((J_CW_Spd_Abregel / J_CW_Spd0) * 100) < 1) Then
                    NumericUpDown10.Value = NumericUpDown10.Minimum
                Else
                    NumericUpDown10.Value = ((J_CW_Spd_Abregel / J_CW_Spd0) * 100)
                End If

                Me.Label11.Text = "[%] " + Format(((J_Max_RPM * NumericUpDown10.Value * J_CW_Spd0) / 10000), "0") + " RPM"
                '----------------------------------------
                ''     Velocity CCW

                If (((J_CCW_Spd_Abregel / J_CCW_Spd0) * 100) > 100) Then
                    NumericUpDown15.Value = NumericUpDown15.Maximum
                ElseIf (((J_CCW_Spd_Abregel / J_CCW_Spd0) * 100) < 1) Then
                    NumericUpDown15.Value = NumericUpDown15.Minimum
                Else
                    NumericUpDown15.Value = ((J_CCW_Spd_Abregel / J_CCW_Spd0) * 100)
                End If

                Me.Label13.Text = "[%] " + Format(((J_Max_RPM * NumericUpDown15.Value * J_CCW_Spd0) / 10000), "0") + " RPM"
                '----------------------------------------
                ''Drehmoment

                If (((J_MtrCur_Abregel / J_MtrCur0) * 100) > 100) Then
                    NumericUpDown7.Value = NumericUpDown7.Maximum
                ElseIf (((J_MtrCur_Abregel / J_MtrCur0) * 100) < 1) Then
                    NumericUpDown7.Value = NumericUpDown7.Minimum
                Else
                    NumericUpDown7.Value = ((J_MtrCur_Abregel / J_MtrCur0) * 100)
                End If

                Me.Label8.Text = "[%] " + Format(((J_Amps * NumericUpDown7.Value * J_MtrCur0) / 10000), "0.0") + " Aac"

            End If

        Else
            ' Single-direction speed is a whole percentage of J_Spd0, without 0.1 steps. For
            ' example, 80 % of 1500 gives 1200, sent as bytes 176 and 4.
            tmp16 = (NumericUpDown10.Value * J_Spd0) / (100)
            TXBuffer(4) = tmp16 And 255
            tmp16 = tmp16 And 65280
            TXBuffer(5) = (tmp16 / 256) And 255

            ' Torque Limit                     
            tmp16 = (NumericUpDown7.Value * J_MtrCur0) / (100)
            TXBuffer(6) = tmp16 And 255
            tmp16 = tmp16 And 65280
            TXBuffer(7) = (tmp16 / 256) And 255

            LORMETRO.T1_Tick = 0
            ' This branch sends with Com_J_LORMETRO, while the load handler read this layout with
            ' Com_J_SLR.
            LORMETRO.LORMETRO_DLL.Com_J_LORMETRO(1, TXBuffer, RXBuffer)

            ' The reply holds speed at bytes 4-5 and current at bytes 6-7, the same order as the
            ' payload just sent.
            If (RXBuffer(2) = Asc("J")) Then

                ''Funktionen für Motorschutz
                Me.J_CW_Spd_Abregel = RXBuffer(4) + (RXBuffer(5) * 256) ''Rückgabewert der von der Einheit abgeregelt wurde in [0.1rpm]
                Me.J_MtrCur_Abregel = RXBuffer(6) + (RXBuffer(7) * 256)

                ' Torque Limit
                If (((J_MtrCur_Abregel / J_MtrCur0) * 100) > 100) Then
                    NumericUpDown7.Value = NumericUpDown7.Maximum
                ElseIf (((J_MtrCur_Abregel / J_MtrCur0) * 100) < 1) Then
                    NumericUpDown7.Value = NumericUpDown7.Minimum
                Else
                    NumericUpDown7.Value = ((J_MtrCur_Abregel / J_MtrCur0) * 100)
                End If

                Me.Label8.Text = "[%] " + Format(((J_Amps * NumericUpDown7.Value * J_MtrCur0) / J_ITrqRated) / 1000, "0.0") + " Aac"
                '----------------------------------------
                '  Velocity


                If (((J_CW_Spd_Abregel / J_Spd0) * 100) > 100) Then
                    NumericUpDown10.Value = NumericUpDown10.Maximum
                ElseIf (((J_CW_Spd_Abregel / J_Spd0) * 100) < 1) Then
                    NumericUpDown10.Value = NumericUpDown10.Minimum
                Else
                    NumericUpDown10.Value = ((J_CW_Spd_Abregel / J_Spd0) * 100)
                End If

                Me.Label11.Text = "[%] " + Format(((J_Max_RPM * NumericUpDown10.Value * J_Spd0) / 109.22) / 10000, "0") + " RPM"

            End If
        End If

    End Sub

    ''' <summary>
    ''' Placement is saved only in the Normal state, so a maximized or minimized window does not
    ''' overwrite the last normal size and position that load restores.
    ''' </summary>
    Private Sub Parameter2_FormClosed(sender As Object, e As EventArgs) Handles Me.FormClosed
        If (Me.WindowState = FormWindowState.Normal) Then
            My.Settings.parameter2_size = Me.Size
            My.Settings.parameter2_position = Me.Location
            My.Settings.Save()
        End If
    End Sub

End Class
