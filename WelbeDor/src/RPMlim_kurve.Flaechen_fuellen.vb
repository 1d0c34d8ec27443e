' Computes the background maps for the speed/current diagram on a worker thread. ThreadTask2 waits
' for a request, chooses the quantity and scaling for the current menu, and hands a motor-side and
' a generator-side function to CreateBitmap_CPU. The Punktberechnen functions turn a bitmap pixel
' into an operating point, evaluate the chosen function once, cache the raw value in zd and return
' a class code. The Fläche_füllen and Linie_füllen routines sample block corners or line steps
' with them and write classes into z or z_HL, or boundary marks into z_HL_I. All of them pass
' intermediate results through shared class fields (Plo, Punktdummy_D, ID, xr, yr, x_X_min and the
' row offsets), so they must run one at a time, and several expect x_X_min and the row offsets to
' already hold the current block.
Imports System.Threading
Imports System.Drawing.Graphics
Imports System.IO.Ports
Imports System.Drawing

Partial Public Class RPMlim_kurve
    Inherits System.Windows.Forms.Form

    '######################################################################################################################################
#Region "Declare Variables"

    'Für Schnellberechnung für Berechnung der Punkte aus einem Bild der Breite 8

    'Für Umrechnung von JPGSize auf m2m.bmp Größenbereich

#End Region
    '######################################################################################################################################
#Region "Berechnung Bildhintergrund"
    ''' <summary>
    ''' Polls while the form is visible. A run starts only when Start_Calc_Picture is set and no run
    ''' is active. The request flag is cleared at the start of a run, so a request made during a run
    ''' causes one more run afterwards.
    ''' </summary>
    Private Sub ThreadTask2()               'Neuberechnung der Kurven
        Do While Me.Visible
            If Task2_aktiv = False And Start_Calc_Picture = True Then
                Task2_aktiv = True
                Start_Calc_Picture = False
                SWh = Stopwatch.StartNew

                ' Nothing is computed while the form is minimized, but the timing, Frame_newh and
                ' the counters below are still updated.
                If Me.WindowState = FormWindowState.Maximized = True Or Me.WindowState = FormWindowState.Normal = True Then
                    If is_menu = 1 Then
                        ' Menus 1 to 4 use Skalierung 100, so function results and the Mmin/Mmax
                        ' limits are in percent; for example, EM1 = 0.95 gives an Mmax of 95.
                        Skalierung = 100 : Prozent = Schrittweite_prozent
                        Mmin = EM2 * 100
                        Mmax = EM1 * 100
                        ' Menu 1 passes the same function for both halves, as do menus 5 to 10;
                        ' menus 2 to 4 pass separate motor-side and generator-side functions.
                        CreateBitmap_CPU(AddressOf F_Menu_1, AddressOf F_Menu_1)

                    ElseIf is_menu = 2 Then
                        Skalierung = 100 : Prozent = Schrittweite_prozent
                        Mmin = EM2 * 100
                        Mmax = EM1 * 100
                        CreateBitmap_CPU(AddressOf F_ETA_Motor_mot_R, AddressOf F_ETA_Motor_gen_R)

                    ElseIf is_menu = 3 Then
                        Skalierung = 100 : Prozent = Schrittweite_prozent
                        Mmin = EE2 * 100
                        Mmax = EE1 * 100
                        CreateBitmap_CPU(AddressOf F_ETA_ecu_mot_R, AddressOf F_ETA_ecu_gen_R)

                    ElseIf is_menu = 4 Then
                        Skalierung = 100 : Prozent = Schrittweite_prozent
                        Mmin = ES2 * 100
                        Mmax = ES1 * 100
                        CreateBitmap_CPU(AddressOf F_ETA_sys_mot_R, AddressOf F_ETA_sys_gen_R)

                    ElseIf is_menu = 5 Then
                        ' Menus 5 to 10 keep the raw function values (Skalierung 1) with Mmin 0
                        ' and Mmax taken from the respective limit, and Punktberechnen then
                        ' expresses each value as a percentage of Mmax.
                        Skalierung = 1 : Prozent = Schrittweite_prozent
                        Mmin = 0
                        Mmax = PM1
                        CreateBitmap_CPU(AddressOf F_Pmech_R, AddressOf F_Pmech_R)

                    ElseIf is_menu = 6 Then
                        Skalierung = 1 : Prozent = Schrittweite_prozent
                        Mmin = 0
                        Mmax = PE1
                        CreateBitmap_CPU(AddressOf F_Pac_R, AddressOf F_Pac_R)

                    ElseIf is_menu = 7 Then
                        Skalierung = 1 : Prozent = Schrittweite_prozent
                        Mmin = 0
                        Mmax = PS1
                        CreateBitmap_CPU(AddressOf F_Pdc_R, AddressOf F_Pdc_R)

                    ElseIf is_menu = 8 Then
                        Skalierung = 1 : Prozent = Schrittweite_prozent
                        Mmin = 0
                        Mmax = PVM1
                        CreateBitmap_CPU(AddressOf F_Pv_mot_R, AddressOf F_Pv_mot_R)

                    ElseIf is_menu = 9 Then
                        Skalierung = 1 : Prozent = Schrittweite_prozent
                        Mmin = 0
                        Mmax = PVE1
                        CreateBitmap_CPU(AddressOf F_Pv_ecu_R, AddressOf F_Pv_ecu_R)

                    ElseIf is_menu = 10 Then
                        Skalierung = 1 : Prozent = Schrittweite_prozent
                        Mmin = 0
                        Mmax = PVS1
                        CreateBitmap_CPU(AddressOf F_Pv_sys_R, AddressOf F_Pv_sys_R)
                    End If
                End If
                SWh.Stop()
                SWtime = SWh.ElapsedMilliseconds
                Frame_newh = True 'Neue Kurven sind jetzt fertig berechnet
                Task2_aktiv = False
                Task2_lastrun = 0
                ' The pause of Task2_sleep ms follows each finished run. Task2_count counts runs
                ' and saturates at 2000, so it cannot overflow.
                System.Threading.Thread.Sleep(Task2_sleep)
                Task2_count += 1
                If Task2_count > 2000 Then Task2_count = 2000
            End If
        Loop
    End Sub
#End Region

#Region "Bild_Modifikationen_M (Kurvenschar motorischer Betrieb)"

    ''' <summary>
    ''' Returns the class of a motor-side pixel: a Prozent-wide band from 0 to 100, a rounded raw
    ''' percentage above 100, 101 for points outside the current limit or above +Mmax, or 102 for
    ''' values below -Mmax. zd caches the scaled raw value for each pixel, with 0 meaning not yet
    ''' computed, so a point whose value is exactly 0 is recomputed on every call.
    ''' </summary>
    Private Function Punktberechnen_M(ByVal x As Int32, ByVal y As Int32, ByRef fpointer As Func(Of Double, Double, Double, A_Konst, Single)) As Int32
        ' The row index decreases as y grows, so motor rows are counted downward from Y_max_m_mod.
        Punktdummy_D = zd(x - X_min, Y_max_m_mod - y)
        ID = 0
        yr = y * yscalefactor_bmp

        If Punktdummy_D = 0 Then
            ' x is converted with xscalefactor_bmp and PolePairs·π/30, the factor from rpm to
            ' electrical rad/s. This only happens when the value is not yet cached.
            xr = x * xscalefactor_bmp * A_Konst_P.PolePairs * Math.PI / 30    'nur bei neuem Punkt von konstantem Viertel
            If yr <= I_Regler_max Then
                ID = F_ID(xr, yr, A_Konst_P)
                ' The point is evaluated only if ID from F_ID lies above -I_Regler_max and (ID,
                ' yr) lies inside the circle whose squared radius is I_Regler_max2; otherwise zd
                ' stays 0.
                If ID > -I_Regler_max AndAlso ID * ID + yr * yr < I_Regler_max2 Then
                    Punktdummy_D = fpointer(xr, yr, ID, A_Konst_P) * Skalierung
                    zd(x - X_min, Y_max_m_mod - y) = Punktdummy_D
                End If
            End If
        End If
        Punktdummy_I = 101
        ' For a cached point ID is still 0 here, so the test reduces to yr <= I_Regler_max and yr²
        ' < I_Regler_max2; for a fresh point it repeats the evaluation test.
        If ID > -I_Regler_max And yr <= I_Regler_max And ID * ID + yr * yr < I_Regler_max2 Then
            If Skalierung = 1 Then
                If Punktdummy_D <= Mmax And Punktdummy_D >= -Mmax Then
                    ' The value is banded as a percentage of Mmax, truncated to a multiple of
                    ' Prozent and made positive. For example, Mmax 10000, Prozent 5 and value
                    ' -3700 give Fix(-7.4) = -7, times 5 = -35, so the result is 35. Values above
                    ' +Mmax keep the default 101.
                    Punktdummy_I = Math.Abs(CInt(Fix(Punktdummy_D / (Prozent * (Mmax / 100))) * Prozent))
                ElseIf Punktdummy_D < -Mmax Then
                    Punktdummy_I = 102
                End If
            Else
                If Punktdummy_D <= 100 Then
                    ' In percent mode, 93.7 with Prozent 5 gives Fix(18.74)·5 = 90, and exactly
                    ' 100 gives 100.
                    Punktdummy_I = CInt(Fix(Punktdummy_D / Prozent) * Prozent)
                Else        ' für Prozentberechnungen > 100 %
                    ' Above 100 the raw value is rounded instead of banded; for example, 104.6
                    ' gives 105.
                    Punktdummy_I = CInt(Punktdummy_D)
                End If
            End If
        End If
        Return Punktdummy_I
    End Function
    ''' <summary>
    ''' Generator counterpart of Punktberechnen_M. The row index Y_max_m_mod - Y_min_g + y grows
    ''' with y. F_ID and fpointer2 receive -yr, which puts the operating point on the negative side
    ''' of the y axis, while the limit tests still use the positive yr.
    ''' </summary>
    Private Function Punktberechnen_G(ByVal x As Int32, ByVal y As Int32, ByRef fpointer2 As Func(Of Double, Double, Double, A_Konst, Single)) As Int32
        Punktdummy_D = zd(x - X_min, Y_max_m_mod - Y_min_g + y)
        ID = 0
        yr = y * yscalefactor_bmp

        If Punktdummy_D = 0 Then
            xr = x * xscalefactor_bmp * A_Konst_P.PolePairs * Math.PI / 30    'nur bei neuem Punkt von konstantem Viertel
            If yr <= I_Regler_max Then
                ID = F_ID(xr, -yr, A_Konst_P)
                If ID > -I_Regler_max AndAlso ID * ID + yr * yr < I_Regler_max2 Then
                    Punktdummy_D = fpointer2(xr, -yr, ID, A_Konst_P) * Skalierung
                    zd(x - X_min, Y_max_m_mod - Y_min_g + y) = Punktdummy_D
                End If
            End If
        End If
        Punktdummy_I = 101
        If ID > -I_Regler_max And yr <= I_Regler_max And ID * ID + yr * yr < I_Regler_max2 Then
            If Skalierung = 1 Then
                If Punktdummy_D <= Mmax And Punktdummy_D >= -Mmax Then
                    Punktdummy_I = Math.Abs(CInt(Fix(Punktdummy_D / (Prozent * (Mmax / 100))) * Prozent))
                ElseIf Punktdummy_D < -Mmax Then
                    Punktdummy_I = 102
                End If
            Else
                If Punktdummy_D <= 100 Then
                    Punktdummy_I = CInt(Fix(Punktdummy_D / Prozent) * Prozent)
                Else        ' für Prozentberechnungen > 100 %
                    Punktdummy_I = CInt(Punktdummy_D)
                End If
            End If
        End If
        Return Punktdummy_I
    End Function

    ''' <summary>
    ''' Checks whether a Dist×Dist block starting at (x, y) has a single class and, if so, fills it.
    ''' Corners and centre are compared in the order upper-left/lower-right, lower-left,
    ''' upper-right, centre, stopping at the first mismatch to save evaluations. Cells are written
    ''' starting from x_X_min and Y_max_m_y, which must already equal x - X_min and Y_max_m_mod - y.
    ''' Column x + Dist and row y + Dist are sampled but not filled, and on any mismatch z is left
    ''' unchanged.
    ''' </summary>
    Private Sub Fläche_füllen_M(ByVal x As Int32, ByVal y As Int32, ByVal Dist As Int32, ByRef fpointer As Func(Of Double, Double, Double, A_Konst, Single))
        Plo = Punktberechnen_M(x, y, fpointer) 'berechnen der Eckpunkte bzw. Abfrage, ob bereits berechnet, wenn nicht berechnung und abspeichern in zd(x,y)
        Pru = Punktberechnen_M(x + Dist, y + Dist, fpointer)    'was beim methode aufruf übergeben wird sind jedoch BITMAP-Koord
        If Plo = Pru Then 'Wenn ein Viereck die gleichen Eckpunkte hat, ist der Inhalt gleich, egal wie deformiert, der Inhalt ist gleich
            Plu = Punktberechnen_M(x, y + Dist, fpointer)
            If Plo = Plu Then
                Pro = Punktberechnen_M(x + Dist, y, fpointer)
                If Pro = Plu Then
                    Pm = Punktberechnen_M(x + Dist \ 2, y + Dist \ 2, fpointer) 'Berechnung des Mittelpunktes
                    If Plo = Pm Then 'wenn alle gleich (Plo=Pm=Pru=Plu=Pro), dann schreibe in z
                        ' For example, with Dist 8, x_X_min 40 and Y_max_m_y 200, columns 40 to 47
                        ' and rows 200 down to 193 are filled.
                        For i = x_X_min To x_X_min + Dist - 1
                            For j = Y_max_m_y To Y_max_m_y - Dist + 1 Step -1
                                z(i, j) = Pm
                            Next
                        Next
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills one 2×2 cell using the corners of the 3×3 grid around it. The four corners at distance
    ''' 2 are computed and cached first. Each in-between point whose two neighbours both have a
    ''' class below 100 then gets the mean of their zd values written into zd, so its following
    ''' Punktberechnen_M call classifies the interpolated value instead of calling F_ID and the
    ''' function.
    ''' </summary>
    Private Sub Fläche_füllen_M3(ByVal x As Int32, ByVal y As Int32, ByRef fpointer As Func(Of Double, Double, Double, A_Konst, Single))
        Plo = Punktberechnen_M(x, y, fpointer) 'berechnen der Eckpunkte bzw. Abfrage, ob bereits berechnet, wenn nicht berechnung und abspeichern in zd(x,y)
        Pro = Punktberechnen_M(x + 2, y, fpointer)
        Plu = Punktberechnen_M(x, y + 2, fpointer)
        Pru = Punktberechnen_M(x + 2, y + 2, fpointer)  'was beim methode aufruf übergeben wird sind jedoch BITMAP-Koord
        x_X_min = x - X_min
        z(x_X_min, Y_max_m_mod - y) = Plo
        ' For example, zd values of 90.2 at x and 91.0 at x+2 give 90.6 at x+1, which is class 90
        ' with Prozent 5. If either end is 101, 102 or 100 and above, no interpolation happens and
        ' the point is evaluated normally unless already cached. A mean of exactly 0 also counts
        ' as not cached.
        If Plo < 100 And Pro < 100 Then zd(x_X_min + 1, Y_max_m_mod - y) = (zd(x_X_min, Y_max_m_mod - y) +
                                      zd(x_X_min + 2, Y_max_m_mod - y)) / 2
        z(x_X_min + 1, Y_max_m_mod - y) = Punktberechnen_M(x + 1, y, fpointer)
        If Plo < 100 And Plu < 100 Then zd(x_X_min, Y_max_m_mod - (y + 1)) = (zd(x_X_min, Y_max_m_mod - y) +
                                      zd(x_X_min, Y_max_m_mod - (y + 2))) / 2
        z(x_X_min, Y_max_m_mod - (y + 1)) = Punktberechnen_M(x, y + 1, fpointer)
        ' The diagonal centre is interpolated only from the (x, y) and (x+2, y+2) corners.
        If Plo < 100 And Pru < 100 Then zd(x_X_min + 1, Y_max_m_mod - (y + 1)) = (zd(x_X_min, Y_max_m_mod - y) +
                                      zd(x_X_min + 2, Y_max_m_mod - (y + 2))) / 2
        z(x_X_min + 1, Y_max_m_mod - (y + 1)) = Punktberechnen_M(x + 1, y + 1, fpointer)

    End Sub

#End Region
#Region "Bild Modificationen zug (generatorischer Betrieb)"
    ''' <summary>
    ''' Generator version of the block fill. Rows run upward from Y_max_m_Y_min_g_y by j, matching
    ''' the increasing row index of Punktberechnen_G. x_X_min and Y_max_m_Y_min_g_y must already
    ''' hold this block's offsets.
    ''' </summary>
    Private Sub Fläche_füllen_G(ByVal x As Int32, ByVal y As Int32, ByVal Dist As Int32, ByRef fpointer2 As Func(Of Double, Double, Double, A_Konst, Single))
        Plo = Punktberechnen_G(x, y, fpointer2) 'berechnen der Eckpunkte bzw. Abfrage, ob bereits berechnet, wenn nicht berechnung und abspeichern in zd(x,y)
        Pru = Punktberechnen_G(x + Dist, y + Dist, fpointer2)    'was beim methode aufruf übergeben wird sind jedoch BITMAP-Koord
        If Plo = Pru Then 'Wenn ein Viereck die gleichen Eckpunkte hat, ist der Inhalt gleich, egal wie deformiert, der Inhalt ist gleich
            Plu = Punktberechnen_G(x, y + Dist, fpointer2)
            If Plo = Plu Then
                Pro = Punktberechnen_G(x + Dist, y, fpointer2)
                If Pro = Plu Then
                    Pm = Punktberechnen_G(x + Dist \ 2, y + Dist \ 2, fpointer2) 'Berechnung des Mittelpunktes
                    If Plo = Pm Then 'wenn alle gleich (Plo=Pm=Pru=Plu=Pro), dann schreibe in z
                        For i = 0 To Dist - 1
                            For j = 0 To Dist - 1
                                z(x_X_min + i, Y_max_m_Y_min_g_y + j) = Pm
                            Next
                        Next
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies the same interpolation as Fläche_füllen_M3 to the generator half. It sets x_X_min
    ''' and Y_max_m_Y_min_g_y itself, and they stay at this cell for later calls.
    ''' </summary>
    Private Sub Fläche_füllen_G3(ByVal x As Int32, ByVal y As Int32, ByRef fpointer2 As Func(Of Double, Double, Double, A_Konst, Single))
        Plo = Punktberechnen_G(x, y, fpointer2) 'berechnen der Eckpunkte bzw. Abfrage, ob bereits berechnet, wenn nicht berechnung und abspeichern in zd(x,y)
        Pro = Punktberechnen_G(x + 2, y, fpointer2)
        Plu = Punktberechnen_G(x, y + 2, fpointer2)
        Pru = Punktberechnen_G(x + 2, y + 2, fpointer2)  'was beim methode aufruf übergeben wird sind jedoch BITMAP-Koord
        x_X_min = x - X_min
        Y_max_m_Y_min_g_y = Y_max_m_mod - Y_min_g + y
        z(x_X_min, Y_max_m_Y_min_g_y) = Plo
        If Plo < 100 And Pro < 100 Then zd(x_X_min + 1, Y_max_m_Y_min_g_y) = (zd(x_X_min, Y_max_m_Y_min_g_y) +
                                      zd(x_X_min + 2, Y_max_m_Y_min_g_y)) / 2
        z(x_X_min + 1, Y_max_m_Y_min_g_y) = Punktberechnen_G(x + 1, y, fpointer2)
        If Plo < 100 And Plu < 100 Then zd(x_X_min, Y_max_m_Y_min_g_y + 1) = (zd(x_X_min, Y_max_m_Y_min_g_y) +
                                      zd(x_X_min, Y_max_m_Y_min_g_y + 2)) / 2
        z(x_X_min, Y_max_m_Y_min_g_y + 1) = Punktberechnen_G(x, y + 1, fpointer2)
        If Plo < 100 And Pru < 100 Then zd(x_X_min + 1, Y_max_m_Y_min_g_y + 1) = (zd(x_X_min, Y_max_m_Y_min_g_y) +
                                      zd(x_X_min + 2, Y_max_m_Y_min_g_y + 2)) / 2
        z(x_X_min + 1, Y_max_m_Y_min_g_y + 1) = Punktberechnen_G(x + 1, y + 1, fpointer2)

    End Sub

#End Region

    '############################################################################################################################################

#Region "Graphic Highlighted"
    ''' <summary>
    ''' Classifies a motor-side pixel for highlighting: 1 inside the band, 2 outside it, 4 outside
    ''' the current limit. In power mode the band is |value| &lt;= highlight percent of Mmax; in
    ''' percent mode it is value &lt;= highlight or above 100. It shares the zd cache with
    ''' Punktberechnen_M. For example, highlight 80 and Mmax 10000 give 1 for ±8000 and 2 for both
    ''' 8500 and -8500.
    ''' </summary>
    Private Function Punktberechnen_M_HL(ByVal x As Int32, ByVal y As Int32, ByRef fpointer As Func(Of Double, Double, Double, A_Konst, Single)) As Int32
        Punktdummy_D = zd(x - X_min, Y_max_m_mod - y)
        ID = 0
        yr = y * yscalefactor_bmp
        If Punktdummy_D = 0 Then
            xr = x * xscalefactor_bmp * A_Konst_P.PolePairs * Math.PI / 30   'nur bei neuem Punkt von konstantem Viertel
            If yr <= I_Regler_max Then
                ID = F_ID(xr, yr, A_Konst_P)
                If ID > -I_Regler_max AndAlso ID * ID + yr * yr < I_Regler_max2 Then
                    Punktdummy_D = fpointer(xr, yr, ID, A_Konst_P) * Skalierung
                    zd(x - X_min, Y_max_m_mod - y) = Punktdummy_D
                End If
            End If
        End If
        If ID > -I_Regler_max And yr <= I_Regler_max And ID * ID + yr * yr < I_Regler_max2 Then
            If Skalierung = 1 Then
                If Punktdummy_D <= (highlight * Mmax / 100) And Punktdummy_D >= -highlight * Mmax / 100 Then
                    Punktberechnen_M_HL = 1
                Else
                    Punktberechnen_M_HL = 2
                End If
            Else
                If Punktdummy_D <= highlight Or (Punktdummy_D > 100) Then
                    Punktberechnen_M_HL = 1
                Else
                    Punktberechnen_M_HL = 2
                End If
            End If
        Else
            Punktberechnen_M_HL = 4
        End If
    End Function
    ''' <summary>
    ''' Generator counterpart with one extra class in power mode: values above +highlight·Mmax/100
    ''' give 3, and only values below the negative threshold give 2. With highlight 80 and Mmax
    ''' 10000, 8500 gives 3 and -8500 gives 2.
    ''' </summary>
    Private Function Punktberechnen_G_HL(ByVal x As Int32, ByVal y As Int32, ByRef fpointer2 As Func(Of Double, Double, Double, A_Konst, Single)) As Int32
        Punktdummy_D = zd(x - X_min, Y_max_m_mod - Y_min_g + y)
        ID = 0
        yr = y * yscalefactor_bmp
        If Punktdummy_D = 0 Then
            xr = x * xscalefactor_bmp * A_Konst_P.PolePairs * Math.PI / 30   'nur bei neuem Punkt von konstantem Viertel
            If yr <= I_Regler_max Then
                ID = F_ID(xr, -yr, A_Konst_P)
                If ID > -I_Regler_max AndAlso ID * ID + yr * yr < I_Regler_max2 Then
                    Punktdummy_D = fpointer2(xr, -yr, ID, A_Konst_P) * Skalierung
                    zd(x - X_min, Y_max_m_mod - Y_min_g + y) = Punktdummy_D
                End If
            End If
        End If
        If ID > -I_Regler_max And yr <= I_Regler_max And ID * ID + yr * yr < I_Regler_max2 Then
            If Skalierung = 1 Then
                If Punktdummy_D <= (highlight * Mmax / 100) And Punktdummy_D >= -highlight * Mmax / 100 Then
                    Punktberechnen_G_HL = 1
                ElseIf Punktdummy_D > (highlight * Mmax / 100) Then
                    Punktberechnen_G_HL = 3
                Else
                    Punktberechnen_G_HL = 2
                End If
            Else
                If Punktdummy_D <= highlight Or (Punktdummy_D > 100) Then
                    Punktberechnen_G_HL = 1
                Else
                    Punktberechnen_G_HL = 2
                End If
            End If
        Else
            Punktberechnen_G_HL = 4
        End If
    End Function

    ''' <summary>
    ''' Uses the same corner-and-centre test as Fläche_füllen_M but writes highlight classes into
    ''' z_HL, again starting from the x_X_min and Y_max_m_y already set for this block.
    ''' </summary>
    Private Sub Fläche_füllen_M_HL(ByVal x As Int32, ByVal y As Int32, ByVal Dist As Int32, ByRef fpointer As Func(Of Double, Double, Double, A_Konst, Single))
        Plo = Punktberechnen_M_HL(x, y, fpointer) 'berechnen der Eckpunkte bzw. Abfrage, ob bereits berechnet, wenn nicht berechnung und abspeichern in zd(x,y)
        Pru = Punktberechnen_M_HL(x + Dist, y + Dist, fpointer)    'was beim methode aufruf übergeben wird sind jedoch BITMAP-Koord
        If Plo = Pru Then 'Wenn ein Viereck die gleichen Eckpunkte hat, ist der Inhalt gleich, egal wie deformiert, der Inhalt ist gleich
            Plu = Punktberechnen_M_HL(x, y + Dist, fpointer)
            If Plo = Plu Then
                Pro = Punktberechnen_M_HL(x + Dist, y, fpointer)
                If Pro = Plu Then
                    Pm = Punktberechnen_M_HL(x + Dist \ 2, y + Dist \ 2, fpointer) 'Berechnung des Mittelpunktes
                    If Plo = Pm Then 'wenn alle gleich (Plo=Pm=Pru=Plu=Pro), dann schreibe in z_HL
                        For i = x_X_min To x_X_min + Dist - 1
                            For j = Y_max_m_y To Y_max_m_y - Dist + 1 Step -1
                                z_HL(i, j) = Pm
                            Next
                        Next
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Classifies each of the four cells of a 2×2 block directly, without interpolation. Columns
    ''' come from x_X_min as already set, and rows from Y_max_m_mod - y.
    ''' </summary>
    Private Sub Fläche_füllen_M3_HL(ByVal x As Int32, ByVal y As Int32, ByRef fpointer As Func(Of Double, Double, Double, A_Konst, Single))
        z_HL(x_X_min, Y_max_m_mod - y) = Punktberechnen_M_HL(x, y, fpointer)
        z_HL(x_X_min + 1, Y_max_m_mod - y) = Punktberechnen_M_HL(x + 1, y, fpointer)
        z_HL(x_X_min, Y_max_m_mod - (y + 1)) = Punktberechnen_M_HL(x, y + 1, fpointer)
        z_HL(x_X_min + 1, Y_max_m_mod - (y + 1)) = Punktberechnen_M_HL(x + 1, y + 1, fpointer)
    End Sub
    Private Sub Fläche_füllen_G_HL(ByVal x As Int32, ByVal y As Int32, ByVal Dist As Int32, ByRef fpointer2 As Func(Of Double, Double, Double, A_Konst, Single))
        ' Unlike the other block fills, the corners are sampled at offset Dist - 1 inside the
        ' block. For Dist 8 the corners lie at offsets 0 and 7 and the centre at 3, and all 8×8
        ' cells from x_X_min and Y_max_m_Y_min_g_y are filled.
        Dim Dist_1 As Int32 = Dist - 1
        Plo = Punktberechnen_G_HL(x, y, fpointer2) 'berechnen der Eckpunkte bzw. Abfrage, ob bereits berechnet, wenn nicht berechnung und abspeichern in zd(x,y)
        Pru = Punktberechnen_G_HL(x + Dist_1, y + Dist_1, fpointer2)    'was beim methode aufruf übergeben wird sind jedoch BITMAP-Koord
        If Plo = Pru Then 'Wenn ein Viereck die gleichen Eckpunkte hat, ist der Inhalt gleich, egal wie deformiert, der Inhalt ist gleich
            Plu = Punktberechnen_G_HL(x, y + Dist_1, fpointer2)
            If Plo = Plu Then
                Pro = Punktberechnen_G_HL(x + Dist_1, y, fpointer2)
                If Pro = Plu Then
                    Pm = Punktberechnen_G_HL(x + Dist_1 \ 2, y + Dist_1 \ 2, fpointer2) 'Berechnung des Mittelpunktes
                    If Plo = Pm Then 'wenn alle gleich (Plo=Pm=Pru=Plu=Pro), dann schreibe in z_HL
                        For i = 0 To Dist_1
                            For j = 0 To Dist_1
                                z_HL(x_X_min + i, Y_max_m_Y_min_g_y + j) = Pm
                            Next
                        Next
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets the generator row offset for y and classifies the four cells of the 2×2 block; the
    ''' column offset x_X_min is taken as already set.
    ''' </summary>
    Private Sub Fläche_füllen_G3_HL(ByVal x As Int32, ByVal y As Int32, ByVal Dist As Int32, ByRef fpointer2 As Func(Of Double, Double, Double, A_Konst, Single))
        Y_max_m_Y_min_g_y = Y_max_m_mod - Y_min_g + y
        z_HL(x_X_min, Y_max_m_Y_min_g_y) = Punktberechnen_G_HL(x, y, fpointer2)
        z_HL(x_X_min + 1, Y_max_m_Y_min_g_y) = Punktberechnen_G_HL(x + 1, y, fpointer2)
        z_HL(x_X_min, Y_max_m_Y_min_g_y + 1) = Punktberechnen_G_HL(x, y + 1, fpointer2)
        z_HL(x_X_min + 1, Y_max_m_Y_min_g_y + 1) = Punktberechnen_G_HL(x + 1, y + 1, fpointer2)
    End Sub
    ''' <summary>
    ''' Marks class boundaries along a vertical run of 33 points, from y to y+32. Whenever two
    ''' neighbouring points differ and neither is 4, the later point gets 1 in z_HL_I, so edges to
    ''' the region outside the current limit are not marked. Rows go down from Y_max_m_y as i grows,
    ''' matching the motor row order.
    ''' </summary>
    Private Sub Linie_füllen_M_HL_V(ByVal x As Int32, ByVal y As Int32, ByRef fpointer As Func(Of Double, Double, Double, A_Konst, Single))
        PZ = Punktberechnen_M_HL(x, y, fpointer)
        For i = 1 To 32
            PZA = PZ
            PZ = Punktberechnen_M_HL(x, y + i, fpointer)
            If PZ <> PZA And PZ <> 4 And PZA <> 4 Then
                z_HL_I(x_X_min, Y_max_m_y - i) = 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Horizontal version: steps x by 1 up to 32 and marks column x_X_min + i on row Y_max_m_y.
    ''' </summary>
    Private Sub Linie_füllen_M_HL_H(ByVal x As Int32, ByVal y As Int32, ByRef fpointer As Func(Of Double, Double, Double, A_Konst, Single))
        PZ = Punktberechnen_M_HL(x, y, fpointer)
        For i = 1 To 32
            PZA = PZ
            PZ = Punktberechnen_M_HL(x + i, y, fpointer)
            If PZ <> PZA And PZ <> 4 And PZA <> 4 Then
                z_HL_I(x_X_min + i, Y_max_m_y) = 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Generator vertical version; the marked rows grow from Y_max_m_Y_min_g_y.
    ''' </summary>
    Private Sub Linie_füllen_G_HL_V(ByVal x As Int32, ByVal y As Int32, ByRef fpointer2 As Func(Of Double, Double, Double, A_Konst, Single))
        PZ = Punktberechnen_G_HL(x, y, fpointer2)
        For i = 1 To 32
            PZA = PZ
            PZ = Punktberechnen_G_HL(x, y + i, fpointer2)
            If PZ <> PZA And PZ <> 4 And PZA <> 4 Then
                z_HL_I(x_X_min, Y_max_m_Y_min_g_y + i) = 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Generator horizontal version, marking along row Y_max_m_Y_min_g_y.
    ''' </summary>
    Private Sub Linie_füllen_G_HL_H(ByVal x As Int32, ByVal y As Int32, ByRef fpointer2 As Func(Of Double, Double, Double, A_Konst, Single))
        PZ = Punktberechnen_G_HL(x, y, fpointer2)
        For i = 1 To 32
            PZA = PZ
            PZ = Punktberechnen_G_HL(x + i, y, fpointer2)
            If PZ <> PZA And PZ <> 4 And PZA <> 4 Then
                z_HL_I(x_X_min + i, Y_max_m_Y_min_g_y) = 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Produces the same marks as Linie_füllen_M_HL_V but tests the run in halves and quarters
    ''' first. A segment whose end classes match is skipped without evaluating its inner points, so
    ''' a boundary that enters and leaves within one segment is not marked. For example, classes 1
    ''' at 0, 1 at 16, 2 at 24 and 2 at 32 lead to a scan of offsets 17 to 24 only.
    ''' </summary>
    Private Sub Linie_füllen_M_HL_V_32(ByVal x As Int32, ByVal y As Int32, ByRef fpointer As Func(Of Double, Double, Double, A_Konst, Single))
        P00 = Punktberechnen_M_HL(x, y, fpointer)
        P32 = Punktberechnen_M_HL(x, y + 32, fpointer)
        If P00 <> P32 Then
            P16 = Punktberechnen_M_HL(x, y + 16, fpointer)
            If P00 <> P16 Then
                P08 = Punktberechnen_M_HL(x, y + 8, fpointer)
                If P00 <> P08 Then
                    PZ = P00
                    For i = 1 To 8
                        PZA = PZ
                        PZ = Punktberechnen_M_HL(x, y + i, fpointer)
                        If PZ <> PZA And PZ <> 4 And PZA <> 4 Then
                            z_HL_I(x_X_min, Y_max_m_y - i) = 1
                        End If
                    Next
                End If
                ' P08 is computed only when offsets 0 and 16 differ, which is why this check stays
                ' inside that branch.
                If P08 <> P16 Then
                    PZ = P08
                    For i = 9 To 16
                        PZA = PZ
                        PZ = Punktberechnen_M_HL(x, y + i, fpointer)
                        If PZ <> PZA And PZ <> 4 And PZA <> 4 Then
                            z_HL_I(x_X_min, Y_max_m_y - i) = 1
                        End If
                    Next
                End If
            End If
            ' The second half is tested independently of the first, since both halves can contain
            ' a change.
            If P16 <> P32 Then
                P24 = Punktberechnen_M_HL(x, y + 24, fpointer)
                If P16 <> P24 Then
                    PZ = P16
                    For i = 17 To 24
                        PZA = PZ
                        PZ = Punktberechnen_M_HL(x, y + i, fpointer)
                        If PZ <> PZA And PZ <> 4 And PZA <> 4 Then
                            z_HL_I(x_X_min, Y_max_m_y - i) = 1
                        End If
                    Next
                End If
                If P24 <> P32 Then
                    PZ = P24
                    For i = 25 To 32
                        PZA = PZ
                        PZ = Punktberechnen_M_HL(x, y + i, fpointer)
                        If PZ <> PZA And PZ <> 4 And PZA <> 4 Then
                            z_HL_I(x_X_min, Y_max_m_y - i) = 1
                        End If
                    Next
                End If
            End If
        End If
    End Sub

#End Region

End Class
