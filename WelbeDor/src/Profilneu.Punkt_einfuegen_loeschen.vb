' Edits the point list of the profile curve chosen by RadioButton1 to RadioButton4. It changes the
' level of the point after the selection on the positive or negative max curve, tracks the
' selected point, inserts a midpoint after it, and deletes it. Each point is a 16-bit entry in a
' Signalkurveneu array, with the position in the high byte and the level in the low byte, while
' the NumericUpDown controls show both as 0 to 100 percent. Level edits and deletions rebuild the
' curve with Erzeuge_Profilkurve_255 and test it against its partner curve with
' Vergleiche_Listen_Schnittpunkt, undoing the change on a crossing. The handlers share marker, xx,
' yy and Grafik_aktualisieren, and they call Signalkurve_prüfen and Endpunkte_prüfen after their
' change.
Imports System.Math
Imports LORMETROCom.HID_.Universal_Serial_Bus
Imports ZedGraph

Partial Public Class Profilneu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts False, so the first selection change only sets it. Every later change made while
    ''' isDragPoint is False copies the selection into lastindex and dragIndex.
    ''' </summary>
    Dim draglock As Boolean
    ''' <summary>
    ''' Zero-based form of the selection, set through CByte, so it must stay within 0 to 255.
    ''' lastindex keeps the one-based NumericUpDown7 value.
    ''' </summary>
    Dim dragIndex As Integer

    Dim lastindex As Byte

    ''' <summary>
    ''' Pos_N_plus_1_posmax_zuletzt/Pegel_N_plus_1_posmax_zuletzt hold the last accepted raw x/y of
    ''' the point after the selection on the positive curve.
    ''' Pos_N_plus_1_negmax_zuletzt/Pegel_N_plus_1_negmax_zuletzt hold the same for the negative
    ''' curve, with Pegel_N_plus_1_negmax_zuletzt negated. These are the rollback values after a
    ''' crossing.
    ''' </summary>
    Dim Pegel_N_plus_1_posmax_roh As Short
    Dim Pos_N_plus_1_posmax_zuletzt As Short
    Dim Pegel_N_plus_1_posmax_zuletzt As Short
    ''' <summary>
    ''' The _roh fields hold the percent input converted to 0 to 255 and rounded by the Short
    ''' conversion. They are used only to snap the display back onto that grid.
    ''' </summary>
    Dim Pegel_N_plus_1_negmax_roh As Short
    Dim Pegel_N_plus_1_negmax_zuletzt As Short


    ''' <summary>
    ''' Sets the level of the point after the selection, array index NumericUpDown7.Value + 1, on
    ''' the positive max curve. It acts only when PW_richtig is set and bit value 2 of
    ''' Control.S_K_Option is on.
    ''' </summary>
    Private Sub NumericUpDown5_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown5.ValueChanged
        If LORMETRO.PW_richtig And (Control.S_K_Option And 2) = 2 Then
            ' Converting to raw rounds to a Short, and writing the result back snaps the display
            ' to steps of 1/2.55 percent. For example, 50 becomes 127.5, rounds to 128 and shows
            ' as about 50.196. Setting Value raises this handler again, but that pass maps 50.196
            ' back to 128 and sets the same Value, so the recursion stops.
            Pegel_N_plus_1_posmax_roh = NumericUpDown5.Value * 255 / 100

            NumericUpDown5.Value = (Pegel_N_plus_1_posmax_roh * 100) / 255
            ' Unless the selection is the last point, the level floor is one raw step, 1/2.55
            ' percent, so this point's level cannot fall to 0.
            If NumericUpDown7.Value < NumericUpDown8.Value Then
                If NumericUpDown5.Value < (1 / 2.55) Then
                    NumericUpDown5.Value = 1 / 2.55
                End If
            End If


            ' marker is 0 for an edit made in the control. Button2 sets it to 1 while it refreshes
            ' the fields after a deletion.
            If marker = 0 Then



                xx = NumericUpDown6.Value * 255 / 100
                yy = NumericUpDown5.Value * 255 / 100


                ' Keeps the position byte (&HFF00) and replaces only the level byte. For example,
                ' entry &H8040 with 50.196 percent becomes &H8080.
                Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value + 1) = (Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value + 1) And &HFF00) + NumericUpDown5.Value * 255 / 100
                Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktposmax_array, Profilpos_255)
                ' A True result is treated as a crossing with the partner curve. The edit then rolls
                ' back to the last accepted point held in
                ' Pos_N_plus_1_posmax_zuletzt/Pegel_N_plus_1_posmax_zuletzt.
                If Vergleiche_Listen_Schnittpunkt(Profilpos2_255, Profilpos_255) Then
                    xx = Pos_N_plus_1_posmax_zuletzt
                    yy = Pegel_N_plus_1_posmax_zuletzt
                    ' The rollback writes only the display. Because the Value changes, this
                    ' handler runs again with the old level, and that pass writes it back into the
                    ' array and rebuilds Profilpos_255.
                    NumericUpDown5.Value = (yy * 100) / 255
                Else
                    Pos_N_plus_1_posmax_zuletzt = xx
                    Pegel_N_plus_1_posmax_zuletzt = yy
                End If

                Grafik_aktualisieren = True

            Else

                ' Under marker 1, the values now shown count as accepted, so the next crossing
                ' rolls back to them.
                Pos_N_plus_1_posmax_zuletzt = NumericUpDown6.Value * 255 / 100
                Pegel_N_plus_1_posmax_zuletzt = NumericUpDown5.Value * 255 / 100


            End If
            Signalkurve_prüfen()

            Endpunkte_prüfen()

        End If
    End Sub

    ''' <summary>
    ''' Same steps as the NumericUpDown5 handler, applied to the negative max curve. The rebuilt
    ''' Profilneg_255 is checked against Profilneg2_255.
    ''' </summary>
    Private Sub NumericUpDown12_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown12.ValueChanged
        If LORMETRO.PW_richtig And (Control.S_K_Option And 2) = 2 Then

            Pegel_N_plus_1_negmax_roh = NumericUpDown12.Value * 255 / 100
            NumericUpDown12.Value = (Pegel_N_plus_1_negmax_roh * 100) / 255

            If NumericUpDown7.Value < NumericUpDown8.Value Then
                If NumericUpDown12.Value < (1 / 2.55) Then
                    NumericUpDown12.Value = 1 / 2.55
                End If
            End If

            If marker = 0 Then


                xx = NumericUpDown6.Value * 255 / 100
                ' The negative curve keeps y negated in yy and Pegel_N_plus_1_negmax_zuletzt, while
                ' the array stores the positive byte. The restore path negates it back.
                yy = -NumericUpDown12.Value * 255 / 100


                Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value + 1) = (Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value + 1) And &HFF00) + NumericUpDown12.Value * 255 / 100
                Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktnegmax_array, Profilneg_255)
                If Vergleiche_Listen_Schnittpunkt(Profilneg2_255, Profilneg_255) Then
                    xx = Pos_N_plus_1_negmax_zuletzt
                    yy = Pegel_N_plus_1_negmax_zuletzt
                    NumericUpDown12.Value = (-yy * 100) / 255
                Else
                    Pos_N_plus_1_negmax_zuletzt = xx
                    Pegel_N_plus_1_negmax_zuletzt = yy
                End If

                Grafik_aktualisieren = True

            Else

                Pos_N_plus_1_negmax_zuletzt = NumericUpDown6.Value * 255 / 100
                Pegel_N_plus_1_negmax_zuletzt = -NumericUpDown12.Value * 255 / 100


            End If
            Signalkurve_prüfen()

            Endpunkte_prüfen()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every selection change, including the one Button1 makes when it selects the inserted
    ''' point.
    ''' </summary>
    Private Sub NumericUpDown7_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown7.ValueChanged
        If LORMETRO.PW_richtig Then
            ' Point numbers start at 1. Setting 0 to 1 raises this handler again, so the rest of
            ' the body then runs once inside that call and once more after it returns.
            If NumericUpDown7.Value = 0 Then NumericUpDown7.Value = 1
            Init_neu()
            Grafik_aktualisieren = True
            Signalkurve_prüfen()

            Endpunkte_prüfen()
            ' Selection changes while isDragPoint is set are not copied into lastindex and
            ' dragIndex. Neither is the first change, made while draglock is still False.
            If draglock And Not isDragPoint Then
                lastindex = NumericUpDown7.Value
                dragIndex = CByte(NumericUpDown7.Value - 1)
            End If
            draglock = True
        End If
    End Sub

    ''' <summary>
    ''' Inserts a point after the selection on the chosen curve. It needs a selection before the
    ''' last point and fewer than 30 points, so the count tops out at 30. The new count is stored in
    ''' the matching Signalkurveneu count field.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If LORMETRO.PW_richtig And (Control.S_K_Option And 2) = 2 Then
            If NumericUpDown7.Value < NumericUpDown8.Value And NumericUpDown8.Value < 30 Then
                NumericUpDown8.Value = NumericUpDown8.Value + 1

                If RadioButton1.Checked Then
                    Signalkurveneu.Profilpunktposmax = NumericUpDown8.Value
                ElseIf RadioButton2.Checked Then
                    Signalkurveneu.Profilpunktposmin = NumericUpDown8.Value
                ElseIf RadioButton3.Checked Then
                    Signalkurveneu.Profilpunktnegmin = NumericUpDown8.Value
                ElseIf RadioButton4.Checked Then
                    Signalkurveneu.Profilpunktnegmax = NumericUpDown8.Value
                End If
                Dim neupos1 As UInt32
                Dim neupos2 As UInt32
                ' i is the new count minus the selection, and the loop copies from the top down so
                ' each entry is read before it is overwritten. With selection 3 and 5 points (now
                ' 6), i is 3, and entries 6, 5, 4 and 3 move to 7, 6, 5 and 4, which frees index 4
                ' for the new point. The array must therefore reach index count + 1.
                Dim i As Decimal = NumericUpDown8.Value - NumericUpDown7.Value
                For zähler = 0 To i Step 1
                    If RadioButton1.Checked Then
                        Signalkurveneu.Profilpunktposmax_array(NumericUpDown8.Value - zähler + 1) = Signalkurveneu.Profilpunktposmax_array(NumericUpDown8.Value - zähler)
                    ElseIf RadioButton2.Checked Then
                        Signalkurveneu.Profilpunktposmin_array(NumericUpDown8.Value - zähler + 1) = Signalkurveneu.Profilpunktposmin_array(NumericUpDown8.Value - zähler)
                    ElseIf RadioButton3.Checked Then
                        Signalkurveneu.Profilpunktnegmin_array(NumericUpDown8.Value - zähler + 1) = Signalkurveneu.Profilpunktnegmin_array(NumericUpDown8.Value - zähler)
                    ElseIf RadioButton4.Checked Then
                        Signalkurveneu.Profilpunktnegmax_array(NumericUpDown8.Value - zähler + 1) = Signalkurveneu.Profilpunktnegmax_array(NumericUpDown8.Value - zähler)
                    End If
                Next

                If RadioButton1.Checked Then
                    ' The position is half the sum of the two neighbours' high bytes, masked back
                    ' to whole bytes, so a half step is dropped. For example, &H10 and &H11 give
                    ' &H10. The neighbours are the selection and index N + 2, which now holds the
                    ' old next point.
                    neupos1 = ((Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value) And &HFF00) + (Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value + 2) And &HFF00)) / 2 And &HFF00
                    ' The level is the sum of the two low bytes, halved. Assigning the Double to
                    ' UInt32 rounds half to even, so 10 and 11 give 10, while 11 and 12 give 12.
                    neupos2 = (Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value) And &HFF) + (Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value + 2) And &HFF)
                    neupos2 = neupos2 / 2
                    Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value + 1) = neupos1 + neupos2
                ElseIf RadioButton2.Checked Then
                    neupos1 = ((Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value) And &HFF00) + (Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value + 2) And &HFF00)) / 2 And &HFF00
                    neupos2 = (Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value) And &HFF) + (Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value + 2) And &HFF)
                    neupos2 = neupos2 / 2
                    Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value + 1) = neupos1 + neupos2
                ElseIf RadioButton3.Checked Then
                    neupos1 = ((Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value) And &HFF00) + (Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value + 2) And &HFF00)) / 2 And &HFF00
                    neupos2 = (Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value) And &HFF) + (Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value + 2) And &HFF)
                    neupos2 = neupos2 / 2
                    Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value + 1) = neupos1 + neupos2
                ElseIf RadioButton4.Checked Then
                    neupos1 = ((Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value) And &HFF00) + (Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value + 2) And &HFF00)) / 2 And &HFF00
                    neupos2 = (Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value) And &HFF) + (Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value + 2) And &HFF)
                    neupos2 = neupos2 / 2
                    Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value + 1) = neupos1 + neupos2
                End If


                ' The selection range grows to the new count. The following increment then selects
                ' the inserted point and raises NumericUpDown7's handler, which reloads the
                ' fields.
                NumericUpDown7.Maximum = NumericUpDown8.Value


                NumericUpDown7.Value = NumericUpDown7.Value + 1

            End If
            ' These checks run even when the condition above blocked the insertion.
            Signalkurve_prüfen()
            Endpunkte_prüfen()

        End If


    End Sub

    ''' <summary>
    ''' Deletes the selected point. The first and last points are never deleted, and a list needs
    ''' more than two points, so at least two remain.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If LORMETRO.PW_richtig And (Control.S_K_Option And 2) = 2 Then
            If NumericUpDown8.Value > 2 And NumericUpDown7.Value <> 1 And NumericUpDown7.Value <> NumericUpDown8.Value Then
                ' Trace: selection 3 of 5 gives i = 2 and copies 4 to 3, 5 to 4 and 6 to 5, so the
                ' entry after the last point moves down as well. erster keeps the deleted value
                ' for the rollback.
                Dim i As Decimal = NumericUpDown8.Value - NumericUpDown7.Value

                ' Each single shift is checked against the partner curve at once. On a crossing,
                ' all entries shifted so far get their old values back and a message is shown.
                ' The point count and the selection are then left as they were.
                Dim erster As UInt16
                For zähler = 0 To i Step 1
                    If RadioButton1.Checked Then
                        ' Each branch rebuilds the list of the edited curve (Profilpos_255,
                        ' Profilpos2_255, Profilneg2_255 or Profilneg_255) and compares it with
                        ' its positive or negative partner.
                        Dim tempi As UInt16 = Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value + zähler)
                        If zähler = 0 Then erster = tempi
                        Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value + zähler) = Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value + 1 + zähler)
                        Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktposmax_array, Profilpos_255)
                        If Vergleiche_Listen_Schnittpunkt(Profilpos2_255, Profilpos_255) Then
                            Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value + zähler) = tempi
                            ' tempi restores the entry of the failing step. The helper restores
                            ' the earlier steps and point N, which must happen before the
                            ' selection can change.
                            Verschiebung_zurücknehmen(Signalkurveneu.Profilpunktposmax_array, zähler, erster)
                            MsgBox(My.Resources.Resource1.stromprofilschneidetsich2, MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal Or MsgBoxStyle.MsgBoxSetForeground)
                            Exit Sub
                        End If
                    ElseIf RadioButton2.Checked Then
                        Dim tempi As UInt16 = Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value + zähler)
                        If zähler = 0 Then erster = tempi
                        Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value + zähler) = Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value + 1 + zähler)
                        Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktposmin_array, Profilpos2_255)
                        If Vergleiche_Listen_Schnittpunkt(Profilpos2_255, Profilpos_255) Then
                            Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value + zähler) = tempi
                            Verschiebung_zurücknehmen(Signalkurveneu.Profilpunktposmin_array, zähler, erster)
                            MsgBox(My.Resources.Resource1.stromprofilschneidetsich2, MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal Or MsgBoxStyle.MsgBoxSetForeground)
                            Exit Sub
                        End If
                    ElseIf RadioButton3.Checked Then
                        Dim tempi As UInt16 = Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value + zähler)
                        If zähler = 0 Then erster = tempi
                        Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value + zähler) = Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value + 1 + zähler)
                        Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktnegmin_array, Profilneg2_255)
                        If Vergleiche_Listen_Schnittpunkt(Profilneg2_255, Profilneg_255) Then
                            Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value + zähler) = tempi
                            Verschiebung_zurücknehmen(Signalkurveneu.Profilpunktnegmin_array, zähler, erster)
                            MsgBox(My.Resources.Resource1.stromprofilschneidetsich2, MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal Or MsgBoxStyle.MsgBoxSetForeground)
                            Exit Sub
                        End If
                    ElseIf RadioButton4.Checked Then
                        Dim tempi As UInt16 = Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value + zähler)
                        If zähler = 0 Then erster = tempi
                        Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value + zähler) = Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value + 1 + zähler)
                        Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktnegmax_array, Profilneg_255)
                        If Vergleiche_Listen_Schnittpunkt(Profilneg2_255, Profilneg_255) Then
                            Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value + zähler) = tempi
                            Verschiebung_zurücknehmen(Signalkurveneu.Profilpunktnegmax_array, zähler, erster)
                            MsgBox(My.Resources.Resource1.stromprofilschneidetsich2, MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal Or MsgBoxStyle.MsgBoxSetForeground)
                            Exit Sub
                        End If
                    End If
                Next
                ' Reached only when no step crossed. Since the selection is never the last point,
                ' it stays within the reduced count, and NumericUpDown7.Value does not change.
                NumericUpDown8.Value = NumericUpDown8.Value - 1
                If RadioButton1.Checked Then
                    Signalkurveneu.Profilpunktposmax = NumericUpDown8.Value
                ElseIf RadioButton2.Checked Then
                    Signalkurveneu.Profilpunktposmin = NumericUpDown8.Value
                ElseIf RadioButton3.Checked Then
                    Signalkurveneu.Profilpunktnegmin = NumericUpDown8.Value
                ElseIf RadioButton4.Checked Then
                    Signalkurveneu.Profilpunktnegmax = NumericUpDown8.Value
                End If
                NumericUpDown7.Maximum = NumericUpDown8.Value
                ' While marker is 1, the handlers of NumericUpDown5 and NumericUpDown12 only record
                ' Pos_N_plus_1_posmax_zuletzt/Pegel_N_plus_1_posmax_zuletzt or
                ' Pos_N_plus_1_negmax_zuletzt/Pegel_N_plus_1_negmax_zuletzt. They do not write the
                ' refreshed display values back into the arrays. marker must return to 0 afterwards.
                marker = 1

                ' Because NumericUpDown7.Value is unchanged, its handler does not run, so the
                ' fields are refreshed here. The selection now holds the former next point. For
                ' example, &H8040 shows as 50.196 percent position and 25.098 percent level.
                If RadioButton1.Checked Then
                    NumericUpDown4.Value = (((Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value) And &HFF00) >> 8) * 100) / 255
                    NumericUpDown3.Value = ((Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value) And &HFF) * 100) / 255

                ElseIf RadioButton2.Checked Then
                    NumericUpDown4.Value = (((Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value) And &HFF00) >> 8) * 100) / 255
                    NumericUpDown16.Value = ((Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value) And &HFF) * 100) / 255

                ElseIf RadioButton3.Checked Then
                    NumericUpDown4.Value = (((Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value) And &HFF00) >> 8) * 100) / 255
                    NumericUpDown13.Value = ((Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value) And &HFF) * 100) / 255

                ElseIf RadioButton4.Checked Then
                    NumericUpDown4.Value = (((Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value) And &HFF00) >> 8) * 100) / 255
                    NumericUpDown10.Value = ((Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value) And &HFF) * 100) / 255

                End If

                ' Neighbours are shown only for an inner selection. NumericUpDown1 and
                ' NumericUpDown6 show the positions of the previous and next points, and the
                ' chosen curve's own pair of controls shows their levels.
                If NumericUpDown7.Value > 1 And NumericUpDown7.Value < NumericUpDown8.Value Then

                    If RadioButton1.Checked Then
                        NumericUpDown1.Value = (((Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value - 1) And &HFF00) >> 8) * 100) / 255
                        NumericUpDown6.Value = (((Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value + 1) And &HFF00) >> 8) * 100) / 255

                        NumericUpDown5.Value = ((Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value + 1) And &HFF) * 100) / 255
                        NumericUpDown2.Value = ((Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value - 1) And &HFF) * 100) / 255

                    ElseIf RadioButton2.Checked Then
                        NumericUpDown1.Value = (((Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value - 1) And &HFF00) >> 8) * 100) / 255
                        NumericUpDown6.Value = (((Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value + 1) And &HFF00) >> 8) * 100) / 255

                        NumericUpDown15.Value = ((Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value + 1) And &HFF) * 100) / 255
                        NumericUpDown17.Value = ((Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value - 1) And &HFF) * 100) / 255

                    ElseIf RadioButton3.Checked Then
                        NumericUpDown1.Value = (((Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value - 1) And &HFF00) >> 8) * 100) / 255
                        NumericUpDown6.Value = (((Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value + 1) And &HFF00) >> 8) * 100) / 255

                        NumericUpDown11.Value = ((Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value + 1) And &HFF) * 100) / 255
                        NumericUpDown14.Value = ((Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value - 1) And &HFF) * 100) / 255

                    ElseIf RadioButton4.Checked Then
                        NumericUpDown1.Value = (((Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value - 1) And &HFF00) >> 8) * 100) / 255
                        NumericUpDown6.Value = (((Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value + 1) And &HFF00) >> 8) * 100) / 255


                        NumericUpDown9.Value = ((Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value - 1) And &HFF) * 100) / 255
                        NumericUpDown12.Value = ((Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value + 1) And &HFF) * 100) / 255

                    End If

                End If
                Grafik_aktualisieren = True
                marker = 0
                ' zg1 is the ZedGraph control, and Invalidate makes it repaint with the changed
                ' list.
                zg1.Invalidate()
            End If
            Signalkurve_prüfen()

            Endpunkte_prüfen()

        End If
    End Sub

    ''' <summary>
    ''' Undoes the shifts before step bis of a deletion: entries N + 1 to N + bis - 1 take back the
    ''' value that now stands one to their left, and point N gets erster, its value before step 0.
    ''' </summary>
    Private Sub Verschiebung_zurücknehmen(ByVal Profil() As UInt16, ByVal bis As Integer, ByVal erster As UInt16)
        ' Walks from bis - 1 down to 1, so each entry reads its left neighbour before that
        ' neighbour is restored. With bis = 2 after selection 3 of 5, entry 4 takes entry 3, which
        ' still holds old entry 4, and then entry 3 gets erster. With bis of 0 or 1, only entry N
        ' is set.
        For rück = bis - 1 To 1 Step -1
            Profil(NumericUpDown7.Value + rück) = Profil(NumericUpDown7.Value + rück - 1)
        Next
        ' The base index is NumericUpDown7.Value, so this must run while the selection is still
        ' the deleted point. Profil is passed ByVal but is the same array object, so these writes
        ' land in the Signalkurveneu array.
        Profil(NumericUpDown7.Value) = erster
    End Sub
End Class
