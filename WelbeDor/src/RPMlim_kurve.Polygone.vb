' Turns lists of RPM/Iac points into ZedGraph curves for this form and sets up the two chart
' panes, including an optional colour bar on myPane_AP2. Points live in the shared 1-based
' Punktliste. Each polygon in Polygonliste stores vertex entries whose ho field indexes into
' Punktliste. An Area stores the indices of its polygons in Polygonliste. Create_Area_from_List
' moves a temporary point list into these pools, and the area helpers copy, reverse-append or
' close polygons by copying vertex entries, so the points themselves are shared.
' Create_Zedgraph_Polygon_from_Polygonlist appends an area to a PointPairList array, and
' Set_Zedgraph_Polygons creates index 0 of those arrays anew and adds the curves.
Imports System.Drawing.Font
Imports System.Drawing.Drawing2D
Imports ZedGraph
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Imaging
Imports System.Threading.Thread

Partial Public Class RPMlim_kurve
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds every curve on myPane_AP and the colour bar on myPane_AP2 from the checkbox and
    ''' context-menu flags. The polygon lists it adds start out empty.
    ''' </summary>
    Private Sub Set_Zedgraph_Polygons()

        ' Both panes are cleared first, so a repeated call rebuilds the curves instead of stacking
        ' them on top of the old ones.
        myPane_AP.CurveList.Clear()
        myPane_AP2.CurveList.Clear()

        ' The operating-point list always gets a curve. Only its symbol changes with the AP
        ' tracking mode: a circle when tracking, a star otherwise.
        If kontext_menu_track_ap_cursor_checked Then
            myCurve = myPane_AP.AddCurve("", RPMlim_RPM_IAC_A1_list, Color.White, SymbolType.Circle)
        Else
            myCurve = myPane_AP.AddCurve("", RPMlim_RPM_IAC_A1_list, Color.White, SymbolType.Star)
        End If
        myCurve.Line.Width = 2
        myCurve.Symbol.Size = 10
        myCurve.Symbol.Fill = New Fill(Color.Brown)

        ' kontextlabel_point_pinned decides between the two crosshair styles. An unpinned standard
        ' cursor gets an XCross, and a pinned point gets a Plus. Both draw Cursor_Crosshair_ZG(1).
        If kontext_menu_standard_checked And kontextlabel_point_pinned = False Then ' cursor standard punkt kontextmenü
            myCurve = myPane_AP.AddCurve("", Cursor_Crosshair_ZG(1), Color.Black, SymbolType.XCross)
            myCurve.Symbol.Size = 12
            myCurve.Symbol.Fill = New Fill(Color.Black)
            myCurve.Line.Width = 1
        End If

        If kontextlabel_point_pinned Then ' cursor standard punkt kontextmenü
            myCurve = myPane_AP.AddCurve("", Cursor_Crosshair_ZG(1), Color.Black, SymbolType.Plus)
            myCurve.Symbol.Size = 12
            myCurve.Symbol.Fill = New Fill(Color.Black)
            myCurve.Line.Width = 1
        End If
        If kontext_menu_track_free_cursor_checked Then  ' cursor freier tracking
            myCurve = myPane_AP.AddCurve("", Cursor_Crosshair_ZG(0), Color.Black, SymbolType.Circle)
            myCurve.Symbol.Size = 9
            myCurve.Symbol.Fill = New Fill(Color.Black)
            myCurve.Line.Width = 1
        End If
        ' The selected-point curve is also added when neither tracking mode is on, provided
        ' Cursor_Crosshair_ZG(2) already holds points. The curve is kept in selectedcurve rather
        ' than myCurve.
        If kontext_menu_track_ap_cursor_checked Or kontext_menu_track_free_cursor_checked Or Cursor_Crosshair_ZG(2).Count > 0 Then  ' selected curve punkt
            selectedcurve = myPane_AP.AddCurve("", Cursor_Crosshair_ZG(2), Color.Black, SymbolType.Circle)
            selectedcurve.Symbol.Size = 6
            selectedcurve.Symbol.Fill = New Fill(Color.Black)
            selectedcurve.Line.Width = 1
        End If


        ' Only index 0 of each polygon array is replaced by a new empty list, and higher indices
        ' are left as they are. These are the lists passed to the AddCurve calls below.
        MKL_Poly_ZG(0) = New PointPairList : MKL_Poly_ZG_i(0) = New PointPairList
        MAX_Mot_ZG(0) = New PointPairList : MAX_Gen_ZG(0) = New PointPairList : MAX_MotGen_ZG(0) = New PointPairList
        MKL_Poly_ZG_org(0) = New PointPairList
        HwMax_Poly_ZG(0) = New PointPairList
        ParMax_Poly_ZG(0) = New PointPairList
        UserMax_Poly_ZG(0) = New PointPairList
        UserMax_Poly_ZG_CCW(0) = New PointPairList
        IProfilMot_Poly_ZG(0) = New PointPairList
        IProfilGen_Poly_ZG(0) = New PointPairList
        IProfilMot_Poly_ZG_i(0) = New PointPairList
        IProfilGen_Poly_ZG_i(0) = New PointPairList
        UserMax_und_IProfilMot_Poly_ZG(0) = New PointPairList
        UserMax_und_IProfilGen_Poly_ZG(0) = New PointPairList
        UserMax_und_IProfilMot_Poly_ZG_i(0) = New PointPairList
        UserMax_und_IProfilGen_Poly_ZG_i(0) = New PointPairList

        ' muss zuerst hinzugefügt werden
        If CheckBox1.Checked Then
            myCurve = myPane_AP.AddCurve("", MKL_Poly_ZG_org(0), Color.LimeGreen, SymbolType.XCross)
            myCurve.Line.Width = 2.5
        End If

        ' CheckBox5 chooses between an XCross and a Star symbol. The dotted line with visible
        ' symbols is used only when the original polygon is shown (CheckBox1) and CheckBox3 is
        ' unchecked.
        If CheckBox5.Checked = False Then
            myCurve = myPane_AP.AddCurve("", MKL_Poly_ZG(0), Color.LimeGreen, SymbolType.XCross)
            myCurve.Line.Width = 2.5
            If CheckBox1.Checked And CheckBox3.Checked = False Then
                myCurve.Line.Style = Drawing2D.DashStyle.Dot
                myCurve.Symbol.IsVisible = True
            End If
        Else
            myCurve = myPane_AP.AddCurve("", MKL_Poly_ZG(0), Color.LimeGreen, SymbolType.Star)
            myCurve.Line.Width = 2.5
        End If

        myCurve = myPane_AP.AddCurve("", ParMax_Poly_ZG(0), Color.FromArgb(75, 0, 200, 0), SymbolType.XCross)
        myCurve.Line.Width = 2
        myCurve.Symbol.IsVisible = False

        myCurve = myPane_AP.AddCurve("", UserMax_Poly_ZG(0), Color.FromArgb(75, 0, 200, 0), SymbolType.XCross)
        myCurve.Line.Width = 2
        myCurve.Symbol.IsVisible = False

        myCurve = myPane_AP.AddCurve("", UserMax_Poly_ZG_CCW(0), Color.FromArgb(75, 0, 200, 0), SymbolType.XCross)
        myCurve.Line.Width = 2
        myCurve.Line.Style = Drawing2D.DashStyle.Dash
        myCurve.Symbol.IsVisible = True

        ' This transparent, zero-width curve only carries a fill, and the white fill is set only
        ' when CheckBox9 is unchecked. Fills here are bound with FillBound.NextCurve, so keep the
        ' add order of these curves when inserting new ones.
        myCurve = myPane_AP.AddCurve("", MKL_Poly_ZG_i(0), Color.Transparent, SymbolType.XCross) ' für ifill
        myCurve.Line.Width = 0
        myCurve.Symbol.IsVisible = False
        If CheckBox9.Checked = False Then
            myCurve.Line.Fill = New Fill(Color.White)
            myCurve.Line.Fill.Bound(FillBound.NextCurve)
        End If

        myCurve = myPane_AP.AddCurve("", IProfilMot_Poly_ZG(0), Color.FromArgb(75, 0, 255, 0), SymbolType.XCross)
        myCurve.Line.Width = 2
        myCurve.Symbol.IsVisible = False

        myCurve = myPane_AP.AddCurve("", IProfilGen_Poly_ZG(0), Color.FromArgb(75, 0, 255, 0), SymbolType.XCross)
        myCurve.Line.Width = 2
        myCurve.Symbol.IsVisible = False

        ' Same fill-carrier pattern for the combined user/motor list, but the white fill is always
        ' set, with alpha AlphaWert_Flächen.
        myCurve = myPane_AP.AddCurve("", UserMax_und_IProfilMot_Poly_ZG_i(0), Color.Transparent, SymbolType.XCross) ' für ifill
        myCurve.Line.Width = 0
        myCurve.Symbol.IsVisible = False
        myCurve.Line.Fill = New Fill(Color.FromArgb(AlphaWert_Flächen, Color.White))
        myCurve.Line.Fill.Bound(FillBound.NextCurve)

        myCurve = myPane_AP.AddCurve("", UserMax_und_IProfilGen_Poly_ZG_i(0), Color.Transparent, SymbolType.XCross) ' für ifill
        myCurve.Line.Width = 0
        myCurve.Symbol.IsVisible = False
        myCurve.Line.Fill = New Fill(Color.FromArgb(AlphaWert_Flächen, Color.White))
        myCurve.Line.Fill.Bound(FillBound.NextCurve)

        myCurve = myPane_AP.AddCurve("", HwMax_Poly_ZG(0), Color.FromArgb(75, 0, 255, 0), SymbolType.XCross)
        myCurve.Line.Width = 2
        myCurve.Symbol.IsVisible = False

        ' MKL_Poly_ZG(0) is added a second time. The earlier curve draws the line, and this
        ' transparent copy only carries the area fill.
        myCurve = myPane_AP.AddCurve("", MKL_Poly_ZG(0), Color.Transparent, SymbolType.XCross)
        myCurve.Line.Width = 2
        myCurve.Symbol.IsVisible = False
        ' The fill is Farben2(101) either in menu 1 with CheckBox9 off, or when neither CheckBox6
        ' nor CheckBox7 is checked. In every other case the fill is a transparent brush. The same
        ' condition also makes the chart background transparent below.
        If (is_menu = 1 And CheckBox9.Checked = False) Or (CheckBox6.Checked = False And CheckBox7.Checked = False) Then
            myCurve.Line.Fill = New Fill(Farben2(101))
        Else
            myCurve.Line.Fill = New Fill(Brushes.Transparent)
        End If
        myCurve.Line.Fill.Bound(FillBound.NextCurve)
        If (is_menu = 1 And CheckBox9.Checked = False) Or (CheckBox6.Checked = False And CheckBox7.Checked = False) Then
            myPane_AP.Chart.Fill = New Fill(Brushes.Transparent)
        End If

        '########################### Anzeige Efficiency chart ##############################################################
        If (CheckBox6.Checked Or CheckBox7.Checked) And is_menu > 1 Then
            SetSize()

            ' The white reference bar at x = 0.25 with height 1 is added before the coloured bars.
            colorbar_list_weiß = New PointPairList
            colorbar_list_weiß.Clear()
            colorbar_list_weiß.Add(0.25, 1) '  Punkt  weiß

            ' ArbeitsPunkt_Bar starts empty. Its curve uses a size-50 star on the Y2 axis.
            ArbeitsPunkt_Bar = New PointPairList


            colorbar_line = myPane_AP2.AddCurve("", ArbeitsPunkt_Bar, Color.Brown, SymbolType.Star)
            colorbar_line.Line.Width = 2
            colorbar_line.Symbol.Size = 50
            colorbar_line.IsY2Axis = True
            colorbar_line.Symbol.Fill = New Fill(Color.Brown)


            colorbar = myPane_AP2.AddBar("", colorbar_list_weiß, Color.FromArgb(AlphaWert_Flächen, Color.White))
            colorbar.Bar.Fill = New Fill(Color.FromArgb(AlphaWert_Flächen, Color.White))
            colorbar.IsY2Axis = True
            colorbar.Bar.Border.IsVisible = False

            ' Each step adds one bar at x = 0.5 whose height is the top of its band. With
            ' Untergrenze 0, Obergrenze 100 and a step of 10, the loop gives 11 bars with heights
            ' 0.1, 0.2 … 1.1. The Y2 maximum clamp below cuts the last one off at 1.
            For farbe As Integer = Untergrenze To Obergrenze Step Schrittweite_prozent
                colorbar_list(farbe) = New PointPairList
                colorbar_list(farbe).Clear()
                colorbar_list(farbe).Add(0.5, (farbe + Schrittweite_prozent) / 100) ' Punkt farbe 
                colorbar = myPane_AP2.AddBar("", colorbar_list(farbe), Color.Transparent)

                ' The only difference between these two branches is the fourth argument passed to
                ' F_Map: 0 when Untergrenze is 0, and 1 otherwise.
                If Untergrenze = 0 Then
                    colorbar.Bar.Fill = New Fill(Farben2(F_Map(farbe, Untergrenze, Obergrenze, 0, 100)))
                Else
                    colorbar.Bar.Fill = New Fill(Farben2(F_Map(farbe, Untergrenze, Obergrenze, 1, 100)))
                End If

                colorbar.IsY2Axis = True
                colorbar.Bar.Border.IsVisible = False

            Next

            ' is_menu 2 to 4 label efficiency values and hide the title. Values 5 to 10 label
            ' power values and show P_CB_max in black. Any other value leaves the titles
            ' unchanged.
            If is_menu = 2 Then
                myPane_AP2.XAxis.Title.Text = "ETA_mot"
                myPane_AP2.Title.FontSpec.FontColor = Color.Transparent
            ElseIf is_menu = 3 Then
                myPane_AP2.XAxis.Title.Text = "ETA_ECU"
                myPane_AP2.Title.FontSpec.FontColor = Color.Transparent
            ElseIf is_menu = 4 Then
                myPane_AP2.XAxis.Title.Text = "ETA_sys"
                myPane_AP2.Title.FontSpec.FontColor = Color.Transparent
            ElseIf is_menu = 5 Then
                myPane_AP2.XAxis.Title.Text = "P_mech"
                myPane_AP2.Title.Text = P_CB_max
                myPane_AP2.Title.FontSpec.FontColor = Color.Black
            ElseIf is_menu = 6 Then
                myPane_AP2.XAxis.Title.Text = "P_ac"
                myPane_AP2.Title.Text = P_CB_max
                myPane_AP2.Title.FontSpec.FontColor = Color.Black
            ElseIf is_menu = 7 Then
                myPane_AP2.XAxis.Title.Text = "P_dc"
                myPane_AP2.Title.Text = P_CB_max
                myPane_AP2.Title.FontSpec.FontColor = Color.Black
            ElseIf is_menu = 8 Then
                myPane_AP2.XAxis.Title.Text = "Pv_mot"
                myPane_AP2.Title.Text = P_CB_max
                myPane_AP2.Title.FontSpec.FontColor = Color.Black
            ElseIf is_menu = 9 Then
                myPane_AP2.XAxis.Title.Text = "Pv_ECU"
                myPane_AP2.Title.Text = P_CB_max
                myPane_AP2.Title.FontSpec.FontColor = Color.Black
            ElseIf is_menu = 10 Then
                myPane_AP2.XAxis.Title.Text = "Pv_sys"
                myPane_AP2.Title.Text = P_CB_max
                myPane_AP2.Title.FontSpec.FontColor = Color.Black
            End If


            myPane_AP2.Y2Axis.Scale.IsVisible = True
            ' The Y2 range follows the percent limits: Untergrenze 20 and Obergrenze 120 give 0.2
            ' to 1.2, which is then capped at 1.
            myPane_AP2.Y2Axis.Scale.Min = (Untergrenze) / 100
            myPane_AP2.Y2Axis.Scale.Max = (Obergrenze) / 100
            If myPane_AP2.Y2Axis.Scale.Max > 1 Then
                myPane_AP2.Y2Axis.Scale.Max = 1
            End If
            ' The fixed X range 0.25 to 0.75 frames the white bar at 0.25 and the coloured bars at
            ' 0.5.
            myPane_AP2.XAxis.Scale.Min = 0.25
            myPane_AP2.XAxis.Scale.Max = 0.75

            zg2.Visible = True
            myPane_AP2.Y2Axis.Scale.BaseTic = (Untergrenze) / 100
            myPane_AP2.Y2Axis.Scale.MinorStep = (Schrittweite_prozent) / 100
            myPane_AP2.Y2Axis.Scale.MajorStep = (Schrittweite_prozent) / 100
        Else
            ' This branch resets indices 0 to 100 regardless of Untergrenze and Obergrenze, so
            ' colorbar_list needs an upper bound of at least 100. zg2 is hidden and SetSize runs
            ' on every pass.
            For farbe As Integer = 0 To 100
                myPane_AP2.Y2Axis.Scale.IsVisible = False
                colorbar_list(farbe) = New PointPairList
                colorbar_list(farbe).Clear()
                zg2.Visible = False
                SetSize()
            Next
        End If
    End Sub
    ''' <summary>
    ''' Appends P to Punktliste and returns the index of the last stored point. Slot 0 is never
    ''' written, because the count is incremented before each write.
    ''' </summary>
    Friend Function Add_Point_to_Punktliste(ByRef P As Punkt, ByRef Punktliste As Punktlist) As Integer

        If Punktliste.Count > 0 Then
            ' Capacity is checked only when the list is not empty. The array grows by 10000 once
            ' Count reaches its last index minus one.
            If Punktliste.Count >= Punktliste.Punkte.Length - 1 Then
                ReDim Preserve Punktliste.Punkte(Punktliste.Punkte.Length + 10000)
            End If
        End If

        Punktliste.Count = Punktliste.Count + 1
        ' A point with NaN in RPM or Iac is dropped: the count is rolled back. With Count 5, a NaN
        ' point returns 5, which is the index of the previous point, while a valid point is
        ' written to slot 6 and returns 6.
        If Double.IsNaN(P.RPM) Or Double.IsNaN(P.Iac) Then
            Punktliste.Count = Punktliste.Count - 1
        Else
            Punktliste.Punkte(Punktliste.Count).RPM = P.RPM
            Punktliste.Punkte(Punktliste.Count).Iac = P.Iac
        End If

        Return Punktliste.Count
    End Function


    ''' <summary>
    ''' Allocates the next polygon slot and copies every point of TPLISTE into Punktliste, storing
    ''' each returned index as a vertex ho. A dropped NaN point therefore repeats the previous
    ''' vertex's index.
    ''' </summary>
    Private Function Add_Polygon_to_Polygonliste(ByRef TPLISTE As Punktlist) As UShort

        ' The new slot's count is reset before the growth check. Its Polygonpunkte array must
        ' already exist, because its Length is read further down.
        Polygonliste.Count = Polygonliste.Count + 1
        Polygonliste.Polygone(Polygonliste.Count).Count = 0

        If Polygonliste.Count >= Polygonliste.Polygone.Length - 1 Then
            ' When the pool grows by 1000 slots, every slot with a missing or shorter point array
            ' is given at least 513 entries.
            ReDim Preserve Polygonliste.Polygone(Polygonliste.Polygone.Length + 1000)
            For j As Integer = 0 To Polygonliste.Polygone.Length - 1
                ' Every slot whose point array is missing or smaller gets upper bound 512 (513
                ' entries); larger arrays keep their size.
                If Polygonliste.Polygone(j).Polygonpunkte Is Nothing OrElse Polygonliste.Polygone(j).Polygonpunkte.Length < 513 Then
                    ReDim Preserve Polygonliste.Polygone(j).Polygonpunkte(512)
                End If
            Next
        End If

        ' A polygon of 600 points in a 513-entry slot triggers ReDim to upper bound 700. That
        ' leaves room for later appends by Add_Area_Reverse and Close_Area_Polygon, which do no
        ' resizing of their own.
        If TPLISTE.Count >= Polygonliste.Polygone(Polygonliste.Count).Polygonpunkte.Length - 1 Then
            ReDim Preserve Polygonliste.Polygone(Polygonliste.Count).Polygonpunkte(TPLISTE.Count + 100)
        End If

        For n As Integer = 1 To TPLISTE.Count
            Polygonliste.Polygone(Polygonliste.Count).Count += 1
            Polygonliste.Polygone(Polygonliste.Count).Polygonpunkte(Polygonliste.Polygone(Polygonliste.Count).Count).ho = Add_Point_to_Punktliste(TPLISTE.Punkte(n), Punktliste)
        Next

        ' The index is returned as UShort, so it only fits polygon indices up to 65535.
        Return Polygonliste.Count
    End Function

    ''' <summary>
    ''' Stores TPLISTE as a new polygon of Area. Area.Polygon is 1-based like the other pools.
    ''' </summary>
    Friend Sub Create_Area_from_List(ByRef TPLISTE As Punktlist, ByRef Area As Area)

        'Folgende Subroutine erzeugt eine Liste von Punkten, welche die Grenze der Bereiches ergeben.
        Area.Count += 1
        ' The polygon index array doubles its length when it gets close to full.
        If Area.Count >= Area.Polygon.Length - 1 Then
            ReDim Preserve Area.Polygon(Area.Polygon.Length * 2)
        End If
        Area.Polygon(Area.Count) = Add_Polygon_to_Polygonliste(TPLISTE)
        ' Only the count is reset, so the caller can refill the same temporary list. Its old
        ' points stay in the array but are ignored.
        TPLISTE.Count = 0

    End Sub
    ''' <summary>
    ''' Appends the area's outline to Zedgraphlist(index) without clearing it first.
    ''' Clear_Zedgraph_List_Array or a new list must be used beforehand to start fresh.
    ''' </summary>
    Private Sub Create_Zedgraph_Polygon_from_Polygonlist(ByRef area As Area, ByRef Zedgraphlist() As PointPairList, ByVal index As Integer)

        For z As Integer = 1 To area.Count
            ' An area with several polygons is joined along Iac = 0. With A = (1000,5),(2000,8)
            ' and B = (3000,4), the points are
            ' (1000,0),(1000,5),(2000,8),(2000,0),(3000,0),(3000,4),(3000,0),(1000,0). A single
            ' polygon gets no zero points.
            If area.Count > 1 Then
                Zedgraphlist(index).Add(Punktliste.Punkte(Polygonliste.Polygone(area.Polygon(z)).Polygonpunkte(1).ho).RPM, 0)
            End If
            For v As Integer = 1 To Polygonliste.Polygone(area.Polygon(z)).Count
                Dim x As Double = Punktliste.Punkte(Polygonliste.Polygone(area.Polygon(z)).Polygonpunkte(v).ho).RPM
                Dim y As Double = Punktliste.Punkte(Polygonliste.Polygone(area.Polygon(z)).Polygonpunkte(v).ho).Iac
                Zedgraphlist(index).Add(x, y)
            Next
            If area.Count > 1 Then
                Zedgraphlist(index).Add(Punktliste.Punkte(Polygonliste.Polygone(area.Polygon(z)).Polygonpunkte(Polygonliste.Polygone(area.Polygon(z)).Count).ho).RPM, 0)
            End If
        Next
        If area.Count > 1 Then
            Zedgraphlist(index).Add(Punktliste.Punkte(Polygonliste.Polygone(area.Polygon(1)).Polygonpunkte(1).ho).RPM, 0)
        End If

        ' ZG_Polygon_Counter counts calls, one per area output, not points.
        ZG_Polygon_Counter += 1

    End Sub
    ''' <summary>
    ''' Empties every list in the array from index 0 up. Every element must already be a list.
    ''' </summary>
    Private Sub Clear_Zedgraph_List_Array(ByRef Zedgraph_list() As PointPairList)
        For z As Integer = 0 To UBound(Zedgraph_list, 1)
            Zedgraph_list(z).Clear()
        Next
    End Sub
    ''' <summary>
    ''' For each polygon position in Area1, appends that polygon's vertices in reverse order to the
    ''' polygon at the same position in Area2. Area2 needs at least Area1.Count polygons, each with
    ''' spare capacity.
    ''' </summary>
    Private Sub Add_Area_Reverse(ByRef Area1 As Area, ByRef Area2 As Area)
        'folgende Funktion kehrt die Polygone eines zweiten areas um und hängt weitere area an.
        'Area sind gleichwertig

        For aktuelle_area = 1 To Area1.Count
            Dim laenge_area_2 As Integer
            laenge_area_2 = Polygonliste.Polygone(Area2.Polygon(aktuelle_area)).Count
            For z As Integer = 1 To Polygonliste.Polygone(Area1.Polygon(aktuelle_area)).Count
                ' Vertex z of Area1 goes after Area2's existing vertices, counted from the end.
                ' Area2 [a,b] plus Area1 [c,d,e] gives [a,b,e,d,c]. Only the ho entries are
                ' copied, so the points in Punktliste are shared.
                Polygonliste.Polygone(Area2.Polygon(aktuelle_area)).Polygonpunkte(z + laenge_area_2) = Polygonliste.Polygone(Area1.Polygon(aktuelle_area)).Polygonpunkte((Polygonliste.Polygone(Area1.Polygon(aktuelle_area)).Count + 1) - z)
            Next
            Polygonliste.Polygone(Area2.Polygon(aktuelle_area)).Count += Polygonliste.Polygone(Area1.Polygon(aktuelle_area)).Count

        Next
    End Sub
    ''' <summary>
    ''' Creates new polygon slots at the end of Polygonliste, holding copies of Area1's vertex
    ''' entries, and points Area2 at them. Later changes to Area2's vertex lists then leave Area1
    ''' unchanged, but the points in Punktliste are not duplicated. No growth check is done, so the
    ''' pool and Area2.Polygon must already have room.
    ''' </summary>
    Private Sub Copy_Area(ByRef Area1 As Area, ByRef Area2 As Area)
        'Kopiert eine Area als Polygonliste
        Dim aktuelle_area As Integer
        For aktuelle_area = 1 To Area1.Count
            Polygonliste.Count += 1
            Polygonliste.Polygone(Polygonliste.Count).Count = Polygonliste.Polygone(Area1.Polygon(aktuelle_area)).Count
            For z As Integer = 1 To Polygonliste.Polygone(Area1.Polygon(aktuelle_area)).Count
                Polygonliste.Polygone(Polygonliste.Count).Polygonpunkte(z) = Polygonliste.Polygone(Area1.Polygon(aktuelle_area)).Polygonpunkte(z)
            Next
            Area2.Polygon(aktuelle_area) = Polygonliste.Count
        Next
        Area2.Count = Area1.Count

    End Sub
    ''' <summary>
    ''' Appends a copy of each polygon's first vertex to its end. Each call adds one more vertex, so
    ''' calling it twice repeats the first vertex twice.
    ''' </summary>
    Private Sub Close_Area_Polygon(ByRef Area1 As Area)
        'schliesst das Polygon area_count

        For aktuelle_area = 1 To Area1.Count

            Polygonliste.Polygone(Area1.Polygon(aktuelle_area)).Count += 1
            Polygonliste.Polygone(Area1.Polygon(aktuelle_area)).Polygonpunkte(Polygonliste.Polygone(Area1.Polygon(aktuelle_area)).Count) = _
                Polygonliste.Polygone(Area1.Polygon(aktuelle_area)).Polygonpunkte(1)
        Next

    End Sub


End Class
