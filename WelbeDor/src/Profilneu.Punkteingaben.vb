' Handles the spinners that edit profile point N and its neighbours N - 1 and N + 1. N is chosen
' by NumericUpDown7, and the points live in the arrays held by Signalkurveneu. Each array element
' keeps a position in its high byte and a level in its low byte, both on a 0 to 255 scale that the
' spinners show as percent. Every handler rounds its percent to a whole raw step and shows it
' back; the position handlers also keep points strictly ordered against their neighbours. The
' handler then writes the byte into an array, rebuilds that array's curve with
' Erzeuge_Profilkurve_255 and asks Vergleiche_Listen_Schnittpunkt whether it now crosses its
' partner curve: posmax pairs with posmin, negmin with negmax. A crossing edit is undone by
' setting the spinner back to the last accepted value, which re-enters the same handler, while a
' nonzero marker makes a handler only record the shown values as last accepted.
Partial Public Class Profilneu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scratch raw position and level of the point edited by the four level handlers. They are set
    ''' afresh at the start of every marker = 0 run, including nested runs, so they carry nothing
    ''' from one edit to the next.
    ''' </summary>
    Private xx, yy As Short
    ''' <summary>
    ''' Raw 0 to 255 values. The fields ending in _zuletzt hold the last accepted values that a
    ''' crossing edit reverts to, those ending in _roh the freshly snapped input.
    ''' </summary>
    Private Pos_N_plus_1_roh As Short
    Private Pos_N_plus_1_zuletzt As Short
    Private Pegel_N_posmax_zu_Pos_N_plus_1 As Short
    Private Pos_N_minus_1_roh As Short
    Private Pos_N_minus_1_zuletzt As Short
    Private Pegel_N_posmax_zu_Pos_N_minus_1 As Short
    Private Pegel_N_posmax_roh As Short
    ''' <summary>
    ''' Position and level of point N, saved as a pair by the NumericUpDown3 handler; on a revert
    ''' only the level is put back into the spinner.
    ''' </summary>
    Private Pos_N_posmax_zuletzt As Short
    Private Pegel_N_posmax_zuletzt As Short
    Private Pegel_N_negmax_roh As Short
    ''' <summary>
    ''' Saved with Pegel_N_negmax_zuletzt by the NumericUpDown10 handler; that level is held
    ''' negated, unlike the positive-side levels.
    ''' </summary>
    Private Pos_N_negmax_zuletzt As Short
    Private Pegel_N_negmax_zuletzt As Short
    Private Pegel_N_minus_1_posmax_roh As Short
    Private Pos_N_minus_1_posmax_zuletzt As Short
    Private Pegel_N_minus_1_posmax_zuletzt As Short
    Private Pegel_N_minus_1_negmax_roh As Short
    Private Pos_N_minus_1_negmax_zuletzt As Short
    Private Pegel_N_minus_1_negmax_zuletzt As Short

    ''' <summary>
    ''' Edits the position of point N + 1 (array index N + 1) in whichever of the four arrays
    ''' RadioButton1 to RadioButton4 selects.
    ''' </summary>
    Private Sub NumericUpDown6_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown6.ValueChanged
        ' VB compares before it applies And, so the handler runs only when LORMETRO.PW_richtig is
        ' set and bit &H2 of Control.S_K_Option is set. Otherwise the spinner keeps the typed
        ' value and nothing is rounded, written or checked.
        If (LORMETRO.PW_richtig And (Control.S_K_Option And &H2) = &H2) Then
            ' The Short conversion rounds to the nearest raw step, halves to even. Example: 50%
            ' gives 127.5, stored as 128 and shown back as 50.196%. Assigning Value raises this
            ' handler again when the shown value differs, and that nested pass maps to the same
            ' step 128.
            Pos_N_plus_1_roh = NumericUpDown6.Value * 255 / 100
            NumericUpDown6.Value = (Pos_N_plus_1_roh * 100) / 255
            ' Index 0 is lifted to 1 so that index N - 1, used by the neighbouring handlers, never
            ' goes below 0.
            If NumericUpDown7.Value = 0 Then NumericUpDown7.Value = 1
            If marker = 0 Then
                ' N + 2 is read only while N is below NumericUpDown8.Value; at the last point no
                ' right-hand clamp is done.
                If (NumericUpDown7.Value < NumericUpDown8.Value) Then
                    If RadioButton1.Checked = True Then
                        ' Keeps pos(N) < pos(N + 1) < pos(N + 2). An input at or past N + 2
                        ' becomes one step left of it, and one at or before N becomes one step
                        ' right of it; the N + 2 test comes first and wins if both hold. Example:
                        ' N + 2 at 100 and an input of 40% (raw 102) gives 99 * 100 / 255 =
                        ' 38.82%. That assignment re-enters the handler, so Pos_N_plus_1_roh, a
                        ' field, already holds 99 when this run goes on.
                        If (Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value + 2) And &HFF00) >> 8 <= Pos_N_plus_1_roh Then
                            NumericUpDown6.Value = ((((Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value + 2) And &HFF00) >> 8) - 1) * 100) / 255
                        ElseIf (Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value) And &HFF00) >> 8 >= Pos_N_plus_1_roh Then
                            NumericUpDown6.Value = ((((Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value) And &HFF00) >> 8) + 1) * 100) / 255
                        End If
                    ElseIf RadioButton2.Checked = True Then
                        ' The same clamp against the posmin array; RadioButton3 applies it to
                        ' negmin and RadioButton4 to negmax.
                        If (Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value + 2) And &HFF00) >> 8 <= Pos_N_plus_1_roh Then
                            NumericUpDown6.Value = ((((Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value + 2) And &HFF00) >> 8) - 1) * 100) / 255
                        ElseIf (Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value) And &HFF00) >> 8 >= Pos_N_plus_1_roh Then
                            NumericUpDown6.Value = ((((Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value) And &HFF00) >> 8) + 1) * 100) / 255
                        End If
                    ElseIf RadioButton3.Checked = True Then
                        If (Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value + 2) And &HFF00) >> 8 <= Pos_N_plus_1_roh Then
                            NumericUpDown6.Value = ((((Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value + 2) And &HFF00) >> 8) - 1) * 100) / 255
                        ElseIf (Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value) And &HFF00) >> 8 >= Pos_N_plus_1_roh Then
                            NumericUpDown6.Value = ((((Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value) And &HFF00) >> 8) + 1) * 100) / 255
                        End If
                    ElseIf RadioButton4.Checked = True Then
                        If (Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value + 2) And &HFF00) >> 8 <= Pos_N_plus_1_roh Then
                            NumericUpDown6.Value = ((((Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value + 2) And &HFF00) >> 8) - 1) * 100) / 255
                        ElseIf (Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value) And &HFF00) >> 8 >= Pos_N_plus_1_roh Then
                            NumericUpDown6.Value = ((((Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value) And &HFF00) >> 8) + 1) * 100) / 255
                        End If
                    End If

                End If

                ' Element N + 1 keeps its level byte (And &HFF) and takes the spinner's position
                ' shifted into the high byte. The edited array is rebuilt into its own curve, and
                ' that curve is tested against the partner curve of the other array in its pair.
                If RadioButton1.Checked = True Then
                    Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value + 1) = (Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value + 1) And &HFF) + ((NumericUpDown6.Value * 255 / 100) << 8) ' x-Wert
                    Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktposmax_array, Profilpos_255)
                    If Vergleiche_Listen_Schnittpunkt(Profilpos2_255, Profilpos_255) Then
                        ' Setting the spinner back raises ValueChanged again. That nested run writes
                        ' Pos_N_plus_1_zuletzt back into the array and rebuilds the curve, so the
                        ' crossing edit is undone only through this re-entry. The array itself is
                        ' not restored here.
                        NumericUpDown6.Value = (Pos_N_plus_1_zuletzt * 100) / 255
                    Else : Pos_N_plus_1_zuletzt = Pos_N_plus_1_roh
                    End If
                ElseIf RadioButton2.Checked = True Then
                    ' A posmin edit rebuilds Profilpos2_255 and is tested against the same posmax
                    ' pair as RadioButton1.
                    Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value + 1) = (Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value + 1) And &HFF) + ((NumericUpDown6.Value * 255 / 100) << 8) ' x-Wert
                    Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktposmin_array, Profilpos2_255)
                    If Vergleiche_Listen_Schnittpunkt(Profilpos2_255, Profilpos_255) Then
                        NumericUpDown6.Value = (Pos_N_plus_1_zuletzt * 100) / 255
                    Else : Pos_N_plus_1_zuletzt = Pos_N_plus_1_roh
                    End If
                ElseIf RadioButton3.Checked = True Then
                    ' The negative side pairs negmin (Profilneg2_255) with negmax (Profilneg_255)
                    ' in the same way.
                    Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value + 1) = (Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value + 1) And &HFF) + ((NumericUpDown6.Value * 255 / 100) << 8) ' x-Wert
                    Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktnegmin_array, Profilneg2_255)
                    If Vergleiche_Listen_Schnittpunkt(Profilneg2_255, Profilneg_255) Then
                        NumericUpDown6.Value = (Pos_N_plus_1_zuletzt * 100) / 255
                    Else : Pos_N_plus_1_zuletzt = Pos_N_plus_1_roh
                    End If
                ElseIf RadioButton4.Checked = True Then
                    Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value + 1) = (Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value + 1) And &HFF) + ((NumericUpDown6.Value * 255 / 100) << 8) ' x-Wert
                    Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktnegmax_array, Profilneg_255)
                    If Vergleiche_Listen_Schnittpunkt(Profilneg2_255, Profilneg_255) Then
                        NumericUpDown6.Value = (Pos_N_plus_1_zuletzt * 100) / 255
                    Else : Pos_N_plus_1_zuletzt = Pos_N_plus_1_roh
                    End If
                End If
                ' Set whether the edit was kept or reverted.
                Grafik_aktualisieren = True
            Else
                ' With marker nonzero the arrays are not touched: the shown position only becomes
                ' the value a later crossing edit reverts to, and N's level from NumericUpDown3 is
                ' recorded beside it.
                Pos_N_plus_1_zuletzt = NumericUpDown6.Value * 255 / 100
                Pegel_N_posmax_zu_Pos_N_plus_1 = NumericUpDown3.Value * 255 / 100
            End If
            ' Both checks run after every guarded change, with or without the write, and again
            ' inside each nested run that a clamp or revert triggers.
            Signalkurve_prüfen()
            Endpunkte_prüfen()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the N + 1 handler for the position of point N - 1 (NumericUpDown1), with the clamp
    ''' directions swapped.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        If (LORMETRO.PW_richtig And (Control.S_K_Option And &H2) = &H2) Then
            Pos_N_minus_1_roh = NumericUpDown1.Value * 255 / 100
            NumericUpDown1.Value = (Pos_N_minus_1_roh * 100) / 255
            If NumericUpDown7.Value = 0 Then NumericUpDown7.Value = 1
            If marker = 0 Then
                ' Clamping needs N > 1 so that index N - 2 is at least 0. It keeps pos(N - 2) <
                ' pos(N - 1) < pos(N). Example: N - 2 at 60 and an input of 20% (raw 51) gives 61
                ' * 100 / 255 = 23.92%, one step right of the neighbour.
                If (NumericUpDown7.Value > 1) Then
                    If RadioButton1.Checked = True Then
                        If (Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value - 2) And &HFF00) >> 8 >= Pos_N_minus_1_roh Then
                            NumericUpDown1.Value = ((((Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value - 2) And &HFF00) >> 8) + 1) * 100) / 255
                        ElseIf (Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value) And &HFF00) >> 8 <= Pos_N_minus_1_roh Then
                            NumericUpDown1.Value = ((((Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value) And &HFF00) >> 8) - 1) * 100) / 255
                        End If
                    ElseIf RadioButton2.Checked = True Then
                        ' The same clamp on posmin; RadioButton3 uses negmin and RadioButton4
                        ' negmax.
                        If (Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value - 2) And &HFF00) >> 8 >= Pos_N_minus_1_roh Then
                            NumericUpDown1.Value = ((((Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value - 2) And &HFF00) >> 8) + 1) * 100) / 255
                        ElseIf (Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value) And &HFF00) >> 8 <= Pos_N_minus_1_roh Then
                            NumericUpDown1.Value = ((((Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value) And &HFF00) >> 8) - 1) * 100) / 255
                        End If
                    ElseIf RadioButton3.Checked = True Then
                        If (Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value - 2) And &HFF00) >> 8 >= Pos_N_minus_1_roh Then
                            NumericUpDown1.Value = ((((Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value - 2) And &HFF00) >> 8) + 1) * 100) / 255
                        ElseIf (Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value) And &HFF00) >> 8 <= Pos_N_minus_1_roh Then
                            NumericUpDown1.Value = ((((Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value) And &HFF00) >> 8) - 1) * 100) / 255
                        End If
                    ElseIf RadioButton4.Checked = True Then
                        If (Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value - 2) And &HFF00) >> 8 >= Pos_N_minus_1_roh Then
                            NumericUpDown1.Value = ((((Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value - 2) And &HFF00) >> 8) + 1) * 100) / 255
                        ElseIf (Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value) And &HFF00) >> 8 <= Pos_N_minus_1_roh Then
                            NumericUpDown1.Value = ((((Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value) And &HFF00) >> 8) - 1) * 100) / 255
                        End If
                    End If
                End If

                If RadioButton1.Checked = True Then
                    ' The position byte of element N - 1 is replaced and its level byte is kept. A
                    ' revert at Pos_N_minus_1_zuletzt re-enters and writes the old position back.
                    Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value - 1) = (Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value - 1) And &HFF) + ((NumericUpDown1.Value * 255 / 100) << 8) ' x-Wert
                    Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktposmax_array, Profilpos_255)
                    If Vergleiche_Listen_Schnittpunkt(Profilpos2_255, Profilpos_255) Then
                        NumericUpDown1.Value = (Pos_N_minus_1_zuletzt * 100) / 255
                    Else : Pos_N_minus_1_zuletzt = Pos_N_minus_1_roh
                    End If
                ElseIf RadioButton2.Checked = True Then
                    Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value - 1) = (Signalkurveneu.Profilpunktposmin_array(NumericUpDown7.Value - 1) And &HFF) + ((NumericUpDown1.Value * 255 / 100) << 8) ' x-Wert
                    ' A posmin edit rebuilds Profilpos2_255 and is tested against posmax, as in
                    ' the N + 1 handler.
                    Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktposmin_array, Profilpos2_255)
                    If Vergleiche_Listen_Schnittpunkt(Profilpos2_255, Profilpos_255) Then
                        NumericUpDown1.Value = (Pos_N_minus_1_zuletzt * 100) / 255
                    Else : Pos_N_minus_1_zuletzt = Pos_N_minus_1_roh
                    End If
                ElseIf RadioButton3.Checked = True Then
                    Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value - 1) = (Signalkurveneu.Profilpunktnegmin_array(NumericUpDown7.Value - 1) And &HFF) + ((NumericUpDown1.Value * 255 / 100) << 8) ' x-Wert
                    Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktnegmin_array, Profilneg2_255)
                    If Vergleiche_Listen_Schnittpunkt(Profilneg2_255, Profilneg_255) Then
                        NumericUpDown1.Value = (Pos_N_minus_1_zuletzt * 100) / 255
                    Else : Pos_N_minus_1_zuletzt = Pos_N_minus_1_roh
                    End If
                ElseIf RadioButton4.Checked = True Then
                    Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value - 1) = (Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value - 1) And &HFF) + ((NumericUpDown1.Value * 255 / 100) << 8) ' x-Wert
                    Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktnegmax_array, Profilneg_255)
                    If Vergleiche_Listen_Schnittpunkt(Profilneg2_255, Profilneg_255) Then
                        NumericUpDown1.Value = (Pos_N_minus_1_zuletzt * 100) / 255
                    Else : Pos_N_minus_1_zuletzt = Pos_N_minus_1_roh
                    End If
                End If
                Grafik_aktualisieren = True
            Else
                ' With marker nonzero only the shown position is taken as the last accepted one,
                ' and N's level from NumericUpDown3 is recorded beside it.
                Pos_N_minus_1_zuletzt = NumericUpDown1.Value * 255 / 100
                Pegel_N_posmax_zu_Pos_N_minus_1 = NumericUpDown3.Value * 255 / 100
            End If
            Signalkurve_prüfen()
            Endpunkte_prüfen()
        End If
    End Sub

    ''' <summary>
    ''' Edits the level of point N (NumericUpDown3). It always writes the posmax array and tests it
    ''' against posmin, whatever radio button is checked. Levels do not affect point order, so there
    ''' is no neighbour clamp.
    ''' </summary>
    Private Sub NumericUpDown3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown3.ValueChanged
        If (LORMETRO.PW_richtig And (Control.S_K_Option And &H2) = &H2) Then
            Pegel_N_posmax_roh = NumericUpDown3.Value * 255 / 100
            NumericUpDown3.Value = (Pegel_N_posmax_roh * 100) / 255
            ' For N > 1 a level of 0 is raised to one raw step; the literal is 100 / 255 cut to 15
            ' places. The nested run computes 0.99999… from it, which rounds to step 1, so only
            ' points at index 1 or below can keep level 0.
            If NumericUpDown7.Value > 1 Then
                If NumericUpDown3.Value < 100 / 255 Then NumericUpDown3.Value = 0.392156862745098D
            End If
            If marker = 0 Then
                ' The position of N comes from NumericUpDown4, which this handler only reads; it
                ' is kept so that position and level are saved together.
                xx = NumericUpDown4.Value * 255 / 100
                yy = NumericUpDown3.Value * 255 / 100
                ' Keeps the position byte (And &HFF00) and replaces the level byte; the Decimal
                ' sum is rounded when stored.
                Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value) = (Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value) And &HFF00) + (NumericUpDown3.Value * 255 / 100)
                Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktposmax_array, Profilpos_255)
                ' A crossing sets only the spinner back; the nested run it raises writes the old
                ' level into the array and rebuilds the curve.
                If Vergleiche_Listen_Schnittpunkt(Profilpos2_255, Profilpos_255) Then
                    xx = Pos_N_posmax_zuletzt
                    yy = Pegel_N_posmax_zuletzt
                    NumericUpDown3.Value = (yy * 100) / 255
                Else
                    Pos_N_posmax_zuletzt = xx
                    Pegel_N_posmax_zuletzt = yy
                End If
                Grafik_aktualisieren = True
            Else
                ' With marker nonzero, N's shown position and level are only recorded as the pair
                ' to revert to.
                Pos_N_posmax_zuletzt = NumericUpDown4.Value * 255 / 100
                Pegel_N_posmax_zuletzt = NumericUpDown3.Value * 255 / 100
            End If

            Signalkurve_prüfen()
            Endpunkte_prüfen()
        End If
    End Sub

    ''' <summary>
    ''' Edits the level of point N on the negative side (NumericUpDown10). It always writes the
    ''' negmax array and tests it against negmin.
    ''' </summary>
    Private Sub NumericUpDown10_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown10.ValueChanged
        If (LORMETRO.PW_richtig And (Control.S_K_Option And &H2) = &H2) Then
            Pegel_N_negmax_roh = NumericUpDown10.Value * 255 / 100
            NumericUpDown10.Value = (Pegel_N_negmax_roh * 100) / 255
            ' The same one-step minimum level for N > 1 as on the positive side.
            If NumericUpDown7.Value > 1 Then
                If NumericUpDown10.Value < 100 / 255 Then NumericUpDown10.Value = 0.392156862745098D
            End If
            If marker = 0 Then
                xx = NumericUpDown4.Value * 255 / 100
                ' The negative-side level is stored positive in the array but kept negated in yy and
                ' Pegel_N_negmax_zuletzt, and the undo negates it back. Example: 10% gives 25.5,
                ' rounded to 26, kept as -26 and shown again as 10.196%.
                yy = -CShort(NumericUpDown10.Value * 255 / 100)
                Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value) = (Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value) And &HFF00) + (NumericUpDown10.Value * 255 / 100)
                Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktnegmax_array, Profilneg_255)
                If Vergleiche_Listen_Schnittpunkt(Profilneg2_255, Profilneg_255) Then
                    xx = Pos_N_negmax_zuletzt
                    yy = Pegel_N_negmax_zuletzt
                    NumericUpDown10.Value = (-yy * 100) / 255
                Else
                    Pos_N_negmax_zuletzt = xx
                    Pegel_N_negmax_zuletzt = yy
                End If
                ' This is the only handler here that leaves Grafik_aktualisieren untouched while
                ' isDragPoint is set.
                If Not isDragPoint Then Grafik_aktualisieren = True
            Else
                Pos_N_negmax_zuletzt = NumericUpDown4.Value * 255 / 100
                ' Recorded negated, to match what the marker = 0 path stores in yy.
                Pegel_N_negmax_zuletzt = -CShort(NumericUpDown10.Value * 255 / 100)
            End If

            Signalkurve_prüfen()
            Endpunkte_prüfen()
        End If
    End Sub

    ''' <summary>
    ''' Edits the level of point N - 1 in posmax (NumericUpDown2), paired with N - 1's position from
    ''' NumericUpDown1. It is tested against posmin.
    ''' </summary>
    Private Sub NumericUpDown2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        If (LORMETRO.PW_richtig And (Control.S_K_Option And &H2) = &H2) Then

            Pegel_N_minus_1_posmax_roh = NumericUpDown2.Value * 255 / 100
            NumericUpDown2.Value = (Pegel_N_minus_1_posmax_roh * 100) / 255
            ' Index 0 is lifted to 1 so that element N - 1 exists.
            If NumericUpDown7.Value = 0 Then NumericUpDown7.Value = 1
            If NumericUpDown7.Value > 1 Then
                If NumericUpDown2.Value < 100 / 255 Then NumericUpDown2.Value = 0.392156862745098D
            End If
            If marker = 0 Then
                xx = NumericUpDown1.Value * 255 / 100
                yy = NumericUpDown2.Value * 255 / 100
                ' Keeps the position byte of element N - 1 and replaces its level byte.
                Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value - 1) = (Signalkurveneu.Profilpunktposmax_array(NumericUpDown7.Value - 1) And &HFF00) + (NumericUpDown2.Value * 255 / 100)
                Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktposmax_array, Profilpos_255)
                ' A crossing restores only the spinner; the re-entered run writes
                ' Pegel_N_minus_1_posmax_zuletzt back into the array.
                If Vergleiche_Listen_Schnittpunkt(Profilpos2_255, Profilpos_255) Then
                    xx = Pos_N_minus_1_posmax_zuletzt
                    yy = Pegel_N_minus_1_posmax_zuletzt
                    NumericUpDown2.Value = (yy * 100) / 255
                Else
                    Pos_N_minus_1_posmax_zuletzt = xx
                    Pegel_N_minus_1_posmax_zuletzt = yy
                End If
                Grafik_aktualisieren = True
            Else
                ' With marker nonzero, N - 1's shown position and level only become the pair to
                ' revert to.
                Pos_N_minus_1_posmax_zuletzt = NumericUpDown1.Value * 255 / 100
                Pegel_N_minus_1_posmax_zuletzt = NumericUpDown2.Value * 255 / 100
            End If

            Signalkurve_prüfen()
            Endpunkte_prüfen()
        End If
    End Sub


    ''' <summary>
    ''' Edits the level of point N - 1 on the negative side (NumericUpDown9). It writes negmax, is
    ''' tested against negmin, and is held negated like the NumericUpDown10 level.
    ''' </summary>
    Private Sub NumericUpDown9_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown9.ValueChanged
        If (LORMETRO.PW_richtig And (Control.S_K_Option And &H2) = &H2) Then

            Pegel_N_minus_1_negmax_roh = NumericUpDown9.Value * 255 / 100
            NumericUpDown9.Value = (Pegel_N_minus_1_negmax_roh * 100) / 255
            If NumericUpDown7.Value = 0 Then NumericUpDown7.Value = 1
            If NumericUpDown7.Value > 1 Then
                If NumericUpDown9.Value < 100 / 255 Then NumericUpDown9.Value = 0.392156862745098D
            End If
            If marker = 0 Then
                xx = NumericUpDown1.Value * 255 / 100
                ' Negated as in the NumericUpDown10 handler, while the array below stores the
                ' positive step.
                yy = -CShort(NumericUpDown9.Value * 255 / 100)
                Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value - 1) = (Signalkurveneu.Profilpunktnegmax_array(NumericUpDown7.Value - 1) And &HFF00) + (NumericUpDown9.Value * 255 / 100)
                Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktnegmax_array, Profilneg_255)
                If Vergleiche_Listen_Schnittpunkt(Profilneg2_255, Profilneg_255) Then
                    xx = Pos_N_minus_1_negmax_zuletzt
                    yy = Pegel_N_minus_1_negmax_zuletzt
                    ' Negating the saved level again gives the positive percent the spinner shows.
                    NumericUpDown9.Value = (-yy * 100) / 255
                Else
                    Pos_N_minus_1_negmax_zuletzt = xx
                    Pegel_N_minus_1_negmax_zuletzt = yy
                End If
                Grafik_aktualisieren = True
            Else
                Pos_N_minus_1_negmax_zuletzt = NumericUpDown1.Value * 255 / 100
                ' Recorded negated, so a later revert through -yy shows a positive level.
                Pegel_N_minus_1_negmax_zuletzt = -CShort(NumericUpDown9.Value * 255 / 100)
            End If

            Signalkurve_prüfen()
            Endpunkte_prüfen()
        End If
    End Sub
End Class
