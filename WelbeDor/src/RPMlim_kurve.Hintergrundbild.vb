Imports System.IO

Partial Public Class RPMlim_kurve
    Inherits System.Windows.Forms.Form

#Region "   Motormodell (w = elektrische Kreisfrequenz in 1/s, iq/id in Aac)"
    ''' <summary>
    ''' Feldstrom id zum Punkt (w, iq): Konst.Id_a, solange die Spannung
    ''' ud = R·id - w·Lq·iq, uq = R·iq + w·(Ld·id + ke) unter UZK/√3 bleibt, sonst der Feldschwächstrom,
    ''' bei dem sie UZK/√3 erreicht. Ist der Punkt auch damit nicht erreichbar, -1E9 (ausserhalb).
    ''' </summary>
    Public Function F_ID(ByVal w As Double, ByVal iq As Double, ByVal Konst As A_Konst) As Double
        ' Umax is the phase voltage limit taken from the DC link voltage; the check below compares
        ' the length of the (ud, uq) vector with it, so both are squared to avoid a square root.
        Dim Umax As Double = Konst.UZK_a / Math.Sqrt(3)
        Dim id As Double = Konst.Id_a
        Dim ud As Double = Konst.R * id - w * Konst.Lq * iq
        Dim uq As Double = Konst.R * iq + w * (Konst.Ld * id + Konst.klein_ke)
        If ud * ud + uq * uq <= Umax * Umax Then Return id

        ' The weakening branch solves (w·Lq·iq)² + (w·(Ld·id + ke))² = Umax² for id and leaves out
        ' R. Example: Umax 34.64 V, w 1000, Lq 0.0001, iq 100 gives Rest 0.0012 - 0.0001 = 0.0011.
        Dim Rest As Double = (Umax / w) ^ 2 - (Konst.Lq * iq) ^ 2
        ' A negative Rest means the q-axis voltage alone already exceeds the limit, so no id can
        ' reach the point.
        If Rest < 0 Then Return -1000000000.0
        ' Continuing the example with ke 0.04 and Ld 0.0001: (0.03317 - 0.04) / 0.0001 = -68.3 A.
        ' At w = 0 the quotient becomes infinite and the clamp below returns Id_a.
        id = (Math.Sqrt(Rest) - Konst.klein_ke) / Konst.Ld
        ' The clamp stops the result from exceeding the configured field current.
        If id > Konst.Id_a Then id = Konst.Id_a
        Return id
    End Function

    'Luftspaltleistung
    Public Function F_Pideal(ByVal w As Double, ByVal iq As Double, ByVal id As Double, ByVal Konst As A_Konst) As Single
        ' The factor 1.5 turns dq amplitude quantities into three-phase power. The (Ld - Lq)·id
        ' term adds the reluctance part to the magnet part ke.
        F_Pideal = 1.5 * w * iq * (Konst.klein_ke + (Konst.Ld - Konst.Lq) * id)
    End Function

    'Kupferverluste
    Public Function F_Pcu(ByVal iq As Double, ByVal id As Double, ByVal Konst As A_Konst) As Single
        F_Pcu = 1.5 * Konst.R * (iq * iq + id * id)
    End Function

    'Eisen- und Reibungsverluste
    Public Function F_Pfe(ByVal w As Double, ByVal iq As Double, ByVal id As Double, ByVal Konst As A_Konst) As Single
        ' This is a quadratic in w with coefficients M2, M1 and M0; iq and id are not used in it.
        F_Pfe = w * (Konst.M2 * w + Konst.M1) + Konst.M0
    End Function

    'Pac => Pmech ( Motorbetrieb)
    Public Function F_ETA_Motor_mot_R(ByVal w As Double, ByVal iq As Double, ByVal id As Double, ByVal Konst As A_Konst) As Single
        ' The efficiency is the ratio of F_Pmech_R to F_Pac_R.
        Dim PAC, PMech, ETA As Single
        PAC = F_Pac_R(w, iq, id, Konst)
        If PAC <> 0 Then
            PMech = F_Pmech_R(w, iq, id, Konst)
            ETA = PMech / PAC
        Else
            ' 1.03 (zero input power) and 1.02 (negative ratio) lie above any real efficiency, so
            ' both cases stay distinguishable from measured values.
            ETA = 1.03
        End If
        If ETA < 0 Then ETA = 1.02
        F_ETA_Motor_mot_R = ETA
    End Function

    ''' <summary>
    ''' Karte 1 (Arbeitsbereich): jeder erreichbare Punkt 100 %, so zeigt das Bild nur den Bereich.
    ''' </summary>
    Public Function F_Menu_1(ByVal w As Double, ByVal iq As Double, ByVal id As Double, ByVal Konst As A_Konst) As Single
        F_Menu_1 = 1
    End Function

    ''' <summary>
    ''' Lineare Abbildung von x aus [in_min, in_max] auf [out_min, out_max].
    ''' </summary>
    Public Function F_Map(ByVal x As Double, ByVal in_min As Double, ByVal in_max As Double, ByVal out_min As Double, ByVal out_max As Double) As Double
        ' Example: x = 50 from [0, 100] to [1, 100] gives 50 · 99 / 100 + 1 = 50.5. If in_min
        ' equals in_max the division yields an infinite or NaN result.
        F_Map = (x - in_min) * (out_max - out_min) / (in_max - in_min) + out_min
    End Function
#End Region

#Region "   Bereiche"
    ''' <summary>
    ''' True, wenn der Punkt in einem der Polygone des Bereichs liegt (Strahlverfahren); die Polygone
    ''' werden dabei auf Prozent % gestreckt (100 = wie sie sind).
    ''' </summary>
    Friend Function Point_in_Poly(ByRef Area As Area, ByVal Punkt As Punkt, ByVal Prozent As Double) As Boolean
        Dim innen As Boolean = False
        For a As Integer = 1 To Area.Count
            ' Area holds only polygon indices; the vertices are looked up through Polygonliste and
            ' Punktliste.
            Dim Poly As Polygon = Polygonliste.Polygone(Area.Polygon(a))
            ' j starts at the last vertex, so the first edge tested is the closing edge from the
            ' last vertex back to the first.
            Dim j As Integer = Poly.Count
            For i As Integer = 1 To Poly.Count
                Dim Pi_ As Punkt = Punktliste.Punkte(Poly.Polygonpunkte(i).ho)
                Dim Pj As Punkt = Punktliste.Punkte(Poly.Polygonpunkte(j).ho)
                ' Scaling by Prozent stretches about the origin (0 RPM, 0 A). At 110 %, a vertex
                ' at 1000 RPM moves to 1100.
                Dim xi As Double = Pi_.RPM * Prozent / 100, yi As Double = Pi_.Iac * Prozent / 100
                Dim xj As Double = Pj.RPM * Prozent / 100, yj As Double = Pj.Iac * Prozent / 100
                ' The first test ensures that yi and yj lie on opposite sides of the point, so yj
                ' - yi cannot be zero when AndAlso evaluates the division.
                If ((yi > Punkt.Iac) <> (yj > Punkt.Iac)) AndAlso
                   (Punkt.RPM < (xj - xi) * (Punkt.Iac - yi) / (yj - yi) + xi) Then
                    innen = Not innen
                End If
                j = i
            Next
            If innen Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Builds a closed rectangle from 0 to RPM_max and from I_mot down to -I_gen. The fifth point
    ''' repeats the first to close the outline, and the generator current is stored as a negative
    ''' Iac.
    ''' </summary>
    Private Sub Rechteck_Area(ByVal RPM_max As Double, ByVal I_mot As Double, ByVal I_gen As Double, ByRef Area As Area)
        Dim P As Punkt
        P.RPM = 0 : P.Iac = I_mot : Add_Point_to_Punktliste(P, TempPunktliste1)
        P.RPM = RPM_max : Add_Point_to_Punktliste(P, TempPunktliste1)
        P.Iac = -I_gen : Add_Point_to_Punktliste(P, TempPunktliste1)
        P.RPM = 0 : Add_Point_to_Punktliste(P, TempPunktliste1)
        P.Iac = I_mot : Add_Point_to_Punktliste(P, TempPunktliste1)
        Create_Area_from_List(TempPunktliste1, Area)
    End Sub

    ''' <summary>
    ''' Parametergrenzen (maximale Drehzahl, Reglerstrom) als Rechteck; der Arbeitsbereich MKL_Area
    ''' sind die Motor- und Generatorflächen des Stromprofils.
    ''' </summary>
    Private Sub F_ParMax()
        ' ParMax uses A_Amps for both the motor and the generator side.
        ParMax_Area.Count = 0
        Rechteck_Area(A_maxRPM, A_Amps, A_Amps, ParMax_Area)

        MKL_Area.Count = 0
        ' MKL_Area copies only polygon indices, so it shares its polygons with the two profile
        ' areas.
        For i As Integer = 1 To IProfilMot_Area.Count
            MKL_Area.Count += 1
            MKL_Area.Polygon(MKL_Area.Count) = IProfilMot_Area.Polygon(i)
        Next
        For i As Integer = 1 To IProfilGen_Area.Count
            MKL_Area.Count += 1
            MKL_Area.Polygon(MKL_Area.Count) = IProfilGen_Area.Polygon(i)
        Next
    End Sub

    ''' <summary>
    ''' Benutzergrenzen (Drehzahl CW/CCW, Strom) aus dem Regler (J), als Rechteck je Drehrichtung.
    ''' Setzt Punkt- und Polygonliste auf den Stand nach dem Stromprofil zurück.
    ''' </summary>
    Private Sub F_UserMax()
        Dim TXBuffer(256) As Byte
        Dim RXBuffer(256) As Byte

        LORMETRO.T1_Tick = 0
        ' The reply is checked by its third byte. The values below are little-endian 16-bit words,
        ' e.g. bytes 0x10, 0x27 give 10000, which becomes 1000 after the division by 10.
        LORMETRO.LORMETRO_DLL.Com_J_SLR(0, TXBuffer, RXBuffer)
        If RXBuffer(2) = Asc("J") Then
            A_Spd0 = (RXBuffer(4) + RXBuffer(5) * 256) / 10
            A_Spd_CCW = (RXBuffer(6) + RXBuffer(7) * 256) / 10
            ' Example: A_Amps 300, word 8..9 equal to 50 and word 14..15 equal to 100 give a limit
            ' of 150. A zero divisor leaves the previous A_MotorLim in place.
            If (RXBuffer(14) + RXBuffer(15) * 256) <> 0 Then
                A_MotorLim = A_Amps * (RXBuffer(8) + RXBuffer(9) * 256) / (RXBuffer(14) + RXBuffer(15) * 256)
            End If
            ' The regenerative limit always follows the motor limit, even when no valid reply was
            ' received.
            A_RegenLim = A_MotorLim
        End If

        ' Cutting the counts back to the values saved after the profile drops entries appended
        ' later, so repeated calls do not let the lists grow.
        Punktliste.Count = Punktlist_Count_Profile
        Polygonliste.Count = Polygonlist_Count_Profile
        UserMax_Area.Count = 0
        UserMax_Area_CCW.Count = 0
        Rechteck_Area(A_Spd0, A_MotorLim, A_RegenLim, UserMax_Area)
        Rechteck_Area(A_Spd_CCW, A_MotorLim, A_RegenLim, UserMax_Area_CCW)
    End Sub
#End Region

#Region "   Hintergrundbild"
    ''' <summary>
    ''' Berechnet das Kennfeld über der Fläche des Diagramms (ein Bildpunkt je Körnung Pixel) in
    ''' Blöcken von Dist Punkten (fpointer motorisch, fpointer2 generatorisch), zieht bei CheckBox7
    ''' die Linie des highlight-Werts und legt das Bild als 32-bit-BMP in bmp ab.
    ''' </summary>
    Private Sub CreateBitmap_CPU(ByVal fpointer As Func(Of Double, Double, Double, A_Konst, Single), ByVal fpointer2 As Func(Of Double, Double, Double, A_Konst, Single))
        ' Dist is the block edge in bitmap points: 16 for Fast_picture 1, 4 for Fast_picture 3, 8
        ' otherwise.
        Dim Dist As Integer = 8
        If Fast_picture = 1 Then Dist = 16
        If Fast_picture = 3 Then Dist = 4
        If ComboBox1.SelectedIndex >= 0 Then Körnung = ComboBox1.SelectedIndex + 1 Else Körnung = 2

        ' Körnung is the number of screen pixels per bitmap point. For example, a chart 600 pixels
        ' wide with Körnung 2 gives Breite 300.
        Dim Breite As Integer = CInt(myPane_AP.Chart.Rect.Width / Körnung)
        Dim Höhe As Integer = CInt(myPane_AP.Chart.Rect.Height / Körnung)
        If Breite < 2 Or Höhe < 2 Then Exit Sub

        xscalefactor_bmp = (myPane_AP.XAxis.Scale.Max - myPane_AP.XAxis.Scale.Min) / Breite
        yscalefactor_bmp = (myPane_AP.YAxis.Scale.Max - myPane_AP.YAxis.Scale.Min) / Höhe

        X_min = CInt(myPane_AP.XAxis.Scale.Min / xscalefactor_bmp)
        X_max = X_min + Breite
        ' The range is rounded up to whole blocks: 300 / 8 = 37.5, rounded up to 38 blocks, which
        ' is 304 points.
        X_max_mod = X_min + CInt(Math.Ceiling(Breite / Dist)) * Dist
        Y_max_m = CInt(myPane_AP.YAxis.Scale.Max / yscalefactor_bmp)
        Y_max_g = Höhe - Y_max_m
        Y_min_m = 0
        Y_min_g = 0
        ' The extra Dist leaves one spare block row. With Y_max_m 150 and Dist 8, the result is
        ' 152 + 8 = 160.
        Y_max_m_mod = CInt(Math.Ceiling(Math.Max(Y_max_m, 0) / Dist)) * Dist + Dist
        Y_max_g_mod = CInt(Math.Ceiling(Math.Max(Y_max_g, 0) / Dist)) * Dist + Dist

        ' The z arrays hold the motor rows first (row Y_max_m_mod - y), then the generator rows
        ' below them (row Y_max_m_mod + y). The extra Dist + 40 gives room for writes past the
        ' rounded edges.
        ReDim z(X_max_mod - X_min + Dist + 40, Y_max_m_mod + Y_max_g_mod + Dist + 40)
        ReDim zd(X_max_mod - X_min + Dist + 40, Y_max_m_mod + Y_max_g_mod + Dist + 40)
        ReDim z_HL_I(X_max_mod - X_min + Dist + 40, Y_max_m_mod + Y_max_g_mod + Dist + 40)

        '   motorischer Bereich
        For x As Integer = X_min To X_max_mod - Dist Step Dist
            For y As Integer = 0 To Y_max_m_mod - Dist Step Dist
                ' These shared fields are updated before each fill call, together with x and y.
                x_X_min = x - X_min
                Y_max_m_y = Y_max_m_mod - y
                ' -1 marks the block as unresolved. If the block fill leaves the mark in place,
                ' the block is refined in 2 × 2 cells by the M3 routine.
                z(x_X_min, Y_max_m_y) = -1
                Fläche_füllen_M(x, y, Dist, fpointer)
                If z(x - X_min, Y_max_m_mod - y) = -1 Then
                    For xx As Integer = x To x + Dist - 2 Step 2
                        For yy As Integer = y To y + Dist - 2 Step 2
                            Fläche_füllen_M3(xx, yy, fpointer)
                        Next
                    Next
                End If
            Next
        Next
        '   generatorischer Bereich
        For x As Integer = X_min To X_max_mod - Dist Step Dist
            For y As Integer = Y_min_g To Y_max_g_mod - Dist Step Dist
                x_X_min = x - X_min
                Y_max_m_Y_min_g_y = Y_max_m_mod - Y_min_g + y
                z(x_X_min, Y_max_m_Y_min_g_y) = -1
                Fläche_füllen_G(x, y, Dist, fpointer2)
                If z(x - X_min, Y_max_m_mod - Y_min_g + y) = -1 Then
                    For xx As Integer = x To x + Dist - 2 Step 2
                        For yy As Integer = y To y + Dist - 2 Step 2
                            x_X_min = xx - X_min
                            Fläche_füllen_G3(xx, yy, fpointer2)
                        Next
                    Next
                End If
            Next
        Next

        '   Hervorhebung: Grenzlinie des highlight-Werts
        If CheckBox7.Checked Then
            ' The highlight scan visits every column in steps of 32 rows, and the second loop
            ' visits every row in steps of 32 columns, so the line is found in both directions.
            For x As Integer = X_min To X_max_mod - 1
                x_X_min = x - X_min
                For y As Integer = 0 To Y_max_m_mod - 33 Step 32
                    Y_max_m_y = Y_max_m_mod - y
                    Linie_füllen_M_HL_V_32(x, y, fpointer)
                Next
                For y As Integer = Y_min_g To Y_max_g_mod - 1 Step 32
                    Y_max_m_Y_min_g_y = Y_max_m_mod - Y_min_g + y
                    Linie_füllen_G_HL_V_32(x, y, fpointer2)
                Next
            Next
            For x As Integer = X_min To X_max_mod - 1 Step 32
                x_X_min = x - X_min
                For y As Integer = 0 To Y_max_m_mod - 1
                    Y_max_m_y = Y_max_m_mod - y
                    Linie_füllen_M_HL_H_32(x, y, fpointer)
                Next
                For y As Integer = Y_min_g To Y_max_g_mod - 1
                    Y_max_m_Y_min_g_y = Y_max_m_mod - Y_min_g + y
                    Linie_füllen_G_HL_H_32(x, y, fpointer2)
                Next
            Next
        End If

        '   BMP: Kopf, dann die Zeilen von unten nach oben
        bmp = New MemoryStream
        Bitmap_stream_kopf()
        ReDim bufferBytes_bmp(Breite * Höhe * 4 - 1)
        ' Versatz maps chart row r into z, whose rows start at the rounded-up top. With Y_max_m
        ' 150 and Y_max_m_mod 160, chart row 0 is z row 10.
        Dim Versatz As Integer = Y_max_m_mod - Y_max_m
        Dim Farbe() As Byte
        For r As Integer = Höhe - 1 To 0 Step -1
            For c As Integer = 0 To Breite - 1
                ' The highlight line takes priority over the color map. Without CheckBox6 every
                ' pixel gets entry 103.
                If CheckBox7.Checked AndAlso z_HL_I(c, r + Versatz) = 1 Then
                    Farbe = Color_Linien.BufferBytes
                ElseIf CheckBox6.Checked Then
                    Farbe = Color_buffer(Farbindex(z(c, r + Versatz))).BufferBytes
                Else
                    Farbe = Color_buffer(103).BufferBytes
                End If
                ' Each pixel takes four bytes, matching the 32-bit format and the Breite · Höhe ·
                ' 4 buffer.
                bufferBytes_bmp(Pixel_Count) = Farbe(0)
                bufferBytes_bmp(Pixel_Count + 1) = Farbe(1)
                bufferBytes_bmp(Pixel_Count + 2) = Farbe(2)
                bufferBytes_bmp(Pixel_Count + 3) = Farbe(3)
                Pixel_Count += 4
            Next
        Next
        bmp.Write(bufferBytes_bmp, 0, bufferBytes_bmp.Length)
    End Sub

    ''' <summary>
    ''' Farbe eines Punkts: Bänder zwischen Untergrenze und Obergrenze auf Farben2(0/1..100) wie die
    ''' Farbskala; darunter und ausserhalb Farben2(101), Marken Farben2(102, 103).
    ''' </summary>
    Private Function Farbindex(ByVal Wert As Integer) As Integer
        ' The marker values 101..103 are passed through before the limits are applied, so the
        ' limits never clip them.
        If Wert < 0 Then Return 101
        If Wert > 103 Then Return 103
        If Wert > 100 Then Return Wert
        If Wert < Untergrenze Then Return 101
        If Wert > Obergrenze Then Return 100
        ' Only a lower limit of 0 can produce index 0. Example: limits 50..100 and Wert 75 give
        ' F_Map = 50.5, which CInt rounds to even, giving 50.
        If Untergrenze = 0 Then Return CInt(F_Map(Wert, Untergrenze, Obergrenze, 0, 100))
        Return CInt(F_Map(Wert, Untergrenze, Obergrenze, 1, 100))
    End Function

    ''' <summary>
    ''' Farben2(0..100): Verlauf blau - grün - gelb - rot; 101 ausserhalb des Bereichs, 102 unter
    ''' -Mmax, 103 Marke (Nenner 0) und leere Fläche.
    ''' </summary>
    Private Sub Farben_erzeugen()
        For i As Integer = 0 To 100
            ' The hue runs from 240° at i = 0 down to 0° at i = 100, in steps of 2.4°. The worked
            ' values are: i 0 blue (0, 0, 255); i 50 (h 120) green; i 75 (h 60) yellow (255, 255,
            ' 0); i 100 red.
            Dim h As Double = 240 - 2.4 * i
            ' Case Else is reached only at h = 240 (i = 0), where b = 0 gives pure blue.
            Dim Sektor As Integer = CInt(Math.Floor(h / 60)) Mod 6
            Dim f As Double = h / 60 - Math.Floor(h / 60)
            Dim a As Integer = CInt(255 * (1 - f)), b As Integer = CInt(255 * f)
            Select Case Sektor
                Case 0 : Farben2(i) = Color.FromArgb(255, 255, b, 0)
                Case 1 : Farben2(i) = Color.FromArgb(255, a, 255, 0)
                Case 2 : Farben2(i) = Color.FromArgb(255, 0, 255, b)
                Case 3 : Farben2(i) = Color.FromArgb(255, 0, a, 255)
                Case Else : Farben2(i) = Color.FromArgb(255, b, 0, 255)
            End Select
        Next
        Farben2(101) = Color.FromArgb(255, 235, 235, 235)
        Farben2(102) = Color.FromArgb(255, 0, 0, 96)
        Farben2(103) = Color.White
        ' Farben2 must be filled before the conversion into the byte buffers.
        Color_to_Buffer()
        ' The percent value is scaled to a byte: 50 % gives 127.5, which CByte rounds to 128.
        Linien_to_Buffer(CByte(NumericUpDown14.Value * 255 / 100))
        Highlight_to_Buffer()
    End Sub
#End Region

End Class
