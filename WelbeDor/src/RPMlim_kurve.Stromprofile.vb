' Fills the form's numeric controls from a constants record and loads current profiles from the
' device through LORMETRO, turning them into closed polygon areas that are later drawn as ZedGraph
' polygons. Resize_Areas allocates the shared point, polygon and area arrays that the other
' routines write into, so it has to run before anything is loaded. Stromprofile_laden clears the
' areas, reads two device blocks through F_IProfil_aus_LORMETRO, joins their forward and reversed
' edges into motor and generator polygons, and then builds ParMax. Stromprofile_aktualisieren
' turns the finished areas into graph polygons, so it comes after loading.
Option Explicit On

Imports System.Math

Partial Public Class RPMlim_kurve
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Copies each constant from Konst into its NumericUpDown, clamped to that control's
    ''' Minimum..Maximum, because assigning a Value outside that range throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub NUD_besetzen(ByVal Konst As A_Konst)

        If Konst.UZK_a > NumericUpDown1.Maximum Then
            NumericUpDown1.Value = NumericUpDown1.Maximum
        ElseIf Konst.UZK_a < NumericUpDown1.Minimum Then
            NumericUpDown1.Value = NumericUpDown1.Minimum
        Else
            NumericUpDown1.Value = Konst.UZK_a
        End If

        ' R is shown multiplied by 1000, so R = 0.012 appears as 12. The range test uses the same
        ' scaled value that is later assigned.
        If Konst.R * 1000 > NumericUpDown2.Maximum Then
            NumericUpDown2.Value = NumericUpDown2.Maximum
        ElseIf Konst.R * 1000 < NumericUpDown2.Minimum Then
            NumericUpDown2.Value = NumericUpDown2.Minimum
        Else
            NumericUpDown2.Value = CDec(Konst.R) * 1000
        End If

        ' Lq and Ld are shown multiplied by 1,000,000, so 0.00015 appears as 150. CDec converts
        ' before the multiply, so the assigned Value is a Decimal.
        If Konst.Lq * 1000000 > NumericUpDown3.Maximum Then
            NumericUpDown3.Value = NumericUpDown3.Maximum
        ElseIf Konst.Lq * 1000000 < NumericUpDown3.Minimum Then
            NumericUpDown3.Value = NumericUpDown3.Minimum
        Else
            NumericUpDown3.Value = CDec(Konst.Lq) * 1000000
        End If

        If Konst.Ld * 1000000 > NumericUpDown8.Maximum Then
            NumericUpDown8.Value = NumericUpDown8.Maximum
        ElseIf Konst.Ld * 1000000 < NumericUpDown8.Minimum Then
            NumericUpDown8.Value = NumericUpDown8.Minimum
        Else
            NumericUpDown8.Value = CDec(Konst.Ld) * 1000000
        End If

        If Konst.Id_a > NumericUpDown9.Maximum Then
            NumericUpDown9.Value = NumericUpDown9.Maximum
        ElseIf Konst.Id_a < NumericUpDown9.Minimum Then
            NumericUpDown9.Value = NumericUpDown9.Minimum
        Else
            NumericUpDown9.Value = Konst.Id_a
        End If

        If Konst.klein_ke > NumericUpDown10.Maximum Then
            NumericUpDown10.Value = NumericUpDown10.Maximum
        ElseIf Konst.klein_ke < NumericUpDown10.Minimum Then
            NumericUpDown10.Value = NumericUpDown10.Minimum
        Else
            NumericUpDown10.Value = Konst.klein_ke
        End If

        If Konst.M2 > NumericUpDown12.Maximum Then
            NumericUpDown12.Value = NumericUpDown12.Maximum
        ElseIf Konst.M2 < NumericUpDown12.Minimum Then
            NumericUpDown12.Value = NumericUpDown12.Minimum
        Else
            NumericUpDown12.Value = Konst.M2
        End If

        If Konst.M1 > NumericUpDown15.Maximum Then
            NumericUpDown15.Value = NumericUpDown15.Maximum
        ElseIf Konst.M1 < NumericUpDown15.Minimum Then
            NumericUpDown15.Value = NumericUpDown15.Minimum
        Else
            NumericUpDown15.Value = Konst.M1
        End If

        If Konst.E2 > NumericUpDown28.Maximum Then
            NumericUpDown28.Value = NumericUpDown28.Maximum
        ElseIf Konst.E2 < NumericUpDown28.Minimum Then
            NumericUpDown28.Value = NumericUpDown28.Minimum
        Else
            NumericUpDown28.Value = Konst.E2
        End If

        If Konst.E1 > NumericUpDown29.Maximum Then
            NumericUpDown29.Value = NumericUpDown29.Maximum
        ElseIf Konst.E1 < NumericUpDown29.Minimum Then
            NumericUpDown29.Value = NumericUpDown29.Minimum
        Else
            NumericUpDown29.Value = Konst.E1
        End If

        If Konst.E0 > NumericUpDown30.Maximum Then
            NumericUpDown30.Value = NumericUpDown30.Maximum
        ElseIf Konst.E0 < NumericUpDown30.Minimum Then
            NumericUpDown30.Value = NumericUpDown30.Minimum
        Else
            NumericUpDown30.Value = Konst.E0
        End If

    End Sub

    Private Sub Stromprofile_laden()

        ' Resetting the counts makes each load replace the earlier points and areas instead of
        ' appending to them.
        Punktliste.Count = 0
        Stromprofilpos_Area.Count = 0
        Stromprofilpos2_Area.Count = 0
        stromprofilneg2_Area.Count = 0
        stromprofilneg2_verlaengert_Area.Count = 0
        stromprofilneg_Area.Count = 0
        stromprofilneg_verlaengert_Area.Count = 0
        IProfilMot_Area.Count = 0
        IProfilGen_Area.Count = 0
        ParMax_Area.Count = 0

        F_IProfil_aus_LORMETRO()

        ' The motor outline is the Stromprofilpos edge followed by the Stromprofilpos2 edge in
        ' reverse order, so the two curves join into a single ring that Close_Area_Polygon closes.
        Copy_Area(Stromprofilpos_Area, IProfilMot_Area)
        Add_Area_Reverse(Stromprofilpos2_Area, IProfilMot_Area)
        Close_Area_Polygon(IProfilMot_Area)

        ' The generator outline is built the same way, with the neg2 edge forward and the neg edge
        ' reversed. The extended variant below uses the ×100 tail points.
        Copy_Area(stromprofilneg2_Area, IProfilGen_Area)
        Add_Area_Reverse(stromprofilneg_Area, IProfilGen_Area)
        Close_Area_Polygon(IProfilGen_Area)

        Copy_Area(stromprofilneg2_verlaengert_Area, IprofilGen_verlaengert_Area)
        Add_Area_Reverse(stromprofilneg_verlaengert_Area, IprofilGen_verlaengert_Area)
        Close_Area_Polygon(IprofilGen_verlaengert_Area)

        F_ParMax()
        ' Records how full the shared point and polygon lists are once the profiles and ParMax
        ' have been built.
        Punktlist_Count_Profile = Punktliste.Count
        Polygonlist_Count_Profile = Polygonliste.Count

        LORMETRO.RPMlim_kurve_aktualisieren = 0


    End Sub

    Private Sub F_IProfil_aus_LORMETRO()

        Dim Strom_byte(256) As Byte
        Dim Strom_byte1 As Byte = 0

        ' Each device byte spans 0..255 of the full scale. With A_maxRPM = 5100, RPM_ZW is 20, so
        ' a byte of 128 gives 2560 RPM.
        RPM_ZW = A_maxRPM / 255
        I_ZW = A_Amps / 255

        ' Sets T1_Tick on the LORMETRO object to 0 before each COM_G request.
        LORMETRO.T1_Tick = 0
        Dim Punkt As Punkt
        LORMETRO.LORMETRO_DLL.COM_G(36, Strom_byte)
        ' The block is parsed only when byte 2 of the reply equals 71. Otherwise no areas are
        ' built from this block.
        If Strom_byte(2) = 71 Then
            Strom_byte1 = 0
            ' Counts byte pairs by checking every second byte from index 3 until one reads 0xFF or
            ' 64 pairs have been counted. The pairs themselves start at index 5 as (RPM byte,
            ' current byte).
            While ((Strom_byte(Strom_byte1 * 2 + 3) And &HFF) <> &HFF) And (Strom_byte1 < 64)
                Strom_byte1 = Strom_byte1 + 1
            End While

            For i As Integer = 0 To (Strom_byte1 - 1)
                Punkt.RPM = Strom_byte((i * 2) + 5) * RPM_ZW
                Punkt.Iac = Strom_byte((i * 2) + 1 + 5) * I_ZW
                Add_Point_to_Punktliste(Punkt, TempPunktliste1)
            Next
            Create_Area_from_List(TempPunktliste1, Stromprofilpos_Area)

            Strom_byte1 = 0
            ' The second half of the block is the same layout shifted by 64 bytes. Its currents
            ' are negated, so this half describes the negative-current edge.
            While ((Strom_byte(Strom_byte1 * 2 + 3 + 64) And &HFF) <> &HFF) And (Strom_byte1 < 64)
                Strom_byte1 = Strom_byte1 + 1
            End While

            For i As Integer = 0 To (Strom_byte1 - 1)
                Punkt.RPM = Strom_byte((i * 2) + 5 + 64) * RPM_ZW
                Punkt.Iac = -(Strom_byte((i * 2) + 1 + 5 + 64) * I_ZW)
                ' Each negative point goes into both temporary lists. TempPunktliste2 then gets
                ' one extra point for the extended area.
                Add_Point_to_Punktliste(Punkt, TempPunktliste1)
                Add_Point_to_Punktliste(Punkt, TempPunktliste2)
            Next
            ' The extra point repeats the last pair's current at 100 times its RPM, which carries
            ' the final segment far out along the speed axis. For example, a last point at 3000
            ' RPM gives 300000.
            Punkt.RPM = Strom_byte(((Strom_byte1 - 1) * 2) + 5 + 64) * RPM_ZW * 100
            Punkt.Iac = -(Strom_byte(((Strom_byte1 - 1) * 2) + 1 + 5 + 64) * I_ZW)
            Add_Point_to_Punktliste(Punkt, TempPunktliste2)
            Create_Area_from_List(TempPunktliste1, stromprofilneg_Area)
            Create_Area_from_List(TempPunktliste2, stromprofilneg_verlaengert_Area)

        End If


        LORMETRO.T1_Tick = 0
        ' Request 37 is parsed exactly like request 36. Its positive and negative edges fill the
        ' second (pos2/neg2) areas, which Stromprofile_laden pairs with the first set.
        LORMETRO.LORMETRO_DLL.COM_G(37, Strom_byte)
        If Strom_byte(2) = 71 Then

            Strom_byte1 = 0
            While ((Strom_byte(Strom_byte1 * 2 + 3) And &HFF) <> &HFF) And (Strom_byte1 < 64)
                Strom_byte1 = Strom_byte1 + 1
            End While

            For i As Integer = 0 To (Strom_byte1 - 1)
                Punkt.RPM = Strom_byte((i * 2) + 5) * RPM_ZW
                Punkt.Iac = Strom_byte((i * 2) + 1 + 5) * I_ZW
                Add_Point_to_Punktliste(Punkt, TempPunktliste1)
            Next
            Create_Area_from_List(TempPunktliste1, Stromprofilpos2_Area)

            Strom_byte1 = 0
            While ((Strom_byte(Strom_byte1 * 2 + 3 + 64) And &HFF) <> &HFF) And (Strom_byte1 < 64)
                Strom_byte1 = Strom_byte1 + 1
            End While

            For i As Integer = 0 To (Strom_byte1 - 1)
                Punkt.RPM = Strom_byte((i * 2) + 5 + 64) * RPM_ZW
                Punkt.Iac = -(Strom_byte((i * 2) + 1 + 5 + 64) * I_ZW)
                Add_Point_to_Punktliste(Punkt, TempPunktliste1)
                Add_Point_to_Punktliste(Punkt, TempPunktliste2)
            Next
            Punkt.RPM = Strom_byte(((Strom_byte1 - 1) * 2) + 5 + 64) * RPM_ZW * 100
            Punkt.Iac = -(Strom_byte(((Strom_byte1 - 1) * 2) + 1 + 5 + 64) * I_ZW)
            Add_Point_to_Punktliste(Punkt, TempPunktliste2)
            Create_Area_from_List(TempPunktliste1, stromprofilneg2_Area)
            Create_Area_from_List(TempPunktliste2, stromprofilneg2_verlaengert_Area)

        End If


    End Sub

    Private Sub Stromprofile_aktualisieren()

        ' Clearing slot 0 before rebuilding keeps the graph polygons from collecting points across
        ' repeated refreshes.
        IProfilMot_Poly_ZG(0).Clear()
        Create_Zedgraph_Polygon_from_Polygonlist(IProfilMot_Area, IProfilMot_Poly_ZG, 0)

        IProfilGen_Poly_ZG(0).Clear()
        Create_Zedgraph_Polygon_from_Polygonlist(IProfilGen_Area, IProfilGen_Poly_ZG, 0)

        ParMax_Poly_ZG(0).Clear()
        Create_Zedgraph_Polygon_from_Polygonlist(ParMax_Area, ParMax_Poly_ZG, 0)

        ' F_UserMax runs before the two UserMax graph polygons are rebuilt, because those are
        ' built from UserMax_Area and UserMax_Area_CCW.
        F_UserMax()
        UserMax_Poly_ZG(0).Clear()
        UserMax_Poly_ZG_CCW(0).Clear()
        Create_Zedgraph_Polygon_from_Polygonlist(UserMax_Area, UserMax_Poly_ZG, 0)
        Create_Zedgraph_Polygon_from_Polygonlist(UserMax_Area_CCW, UserMax_Poly_ZG_CCW, 0)

    End Sub
    Public Sub Resize_Areas()

        ' VB ReDim takes upper bounds, so these lists hold 20001 and 10001 points.
        ReDim Punktliste.Punkte(20000)
        ReDim TempPunktliste1.Punkte(10000)
        ReDim TempPunktliste2.Punkte(10000)

        ' Allocates 1001 polygons, each with room for 513 points, in the shared polygon list.
        ReDim Polygonliste.Polygone(1000)
        For i As Integer = 0 To 1000
            ReDim Polygonliste.Polygone(i).Polygonpunkte(512)
        Next

        ' The MKL and MAX areas get 9 polygon slots. All the other areas below get 65.
        ReDim MKL_Area.Polygon(8)
        ReDim MKL_Area_i.Polygon(8)
        ReDim MKL_Area_org.Polygon(8)
        ReDim MAX_Mot_Area.Polygon(8)
        ReDim MAX_Gen_Area.Polygon(8)
        ReDim MAX_MotGen_Area.Polygon(8)
        ReDim HwMax_Area.Polygon(64)
        ReDim ParMax_Area.Polygon(64)
        ReDim UserMax_Area.Polygon(64)
        ReDim UserMax_Area_CCW.Polygon(64)
        ReDim UserMax_verlaengert_Area.Polygon(64)
        ReDim IProfilMot_Area.Polygon(64)
        ReDim IProfilGen_Area.Polygon(64)
        ReDim IprofilGen_verlaengert_Area.Polygon(64)
        ReDim UserMax_und_IProfilMot_Area.Polygon(64)
        ReDim UserMax_und_IProfilGen_Area.Polygon(64)
        ReDim UserMax_und_IProfilMot_Area_i.Polygon(64)
        ReDim UserMax_und_IProfilGen_Area_i.Polygon(64)
        ReDim Stromprofilpos_Area.Polygon(64)
        ReDim Stromprofilpos2_Area.Polygon(64)
        ReDim stromprofilneg2_Area.Polygon(64)
        ReDim stromprofilneg2_verlaengert_Area.Polygon(64)
        ReDim stromprofilneg_Area.Polygon(64)
        ReDim stromprofilneg_verlaengert_Area.Polygon(64)

    End Sub
End Class
