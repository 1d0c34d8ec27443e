Imports System.IO
Imports System.Globalization
Imports ZedGraph

Partial Public Class RPMlim_kurve
    Inherits System.Windows.Forms.Form

#Region "Laden, Größe, Karten"
    ''' <summary>
    ''' Runs once when the form opens, and the order of its steps matters. First it restores the
    ''' saved settings into the controls. Then it reads the motor constants and sets up the graphs.
    ''' Only after that does it set RPMlim_kurve_geladen, start the background thread and start the
    ''' timer. Handlers that check that flag therefore skip redrawing while the controls are still
    ''' being filled.
    ''' </summary>
    Private Sub RPMlim_kurve_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Point.IsEmpty is True for (0,0). So the saved size, position and state are applied only
        ' when a position other than the top-left corner was stored.
        If Not My.Settings.RPMlim_kurve_position.IsEmpty Then
            Me.Size = My.Settings.RPMlim_kurve_size
            Me.Location = My.Settings.RPMlim_kurve_position
            Me.WindowState = My.Settings.RPMlim_kurve_state
        End If

        ' Pixel je Rechenpunkt (Körnung)
        ComboBox1.Items.AddRange(New Object() {"1", "2", "3", "4"})
        ' The items must be added before SelectedIndex is set, or the stored index would be out of
        ' range. Setting it raises Darstellung_Changed, which does nothing here because the form
        ' is not yet marked as loaded.
        ComboBox1.SelectedIndex = My.Settings.ComboBox1_SelectedIndex
        CheckBox6.Checked = My.Settings.RPMlim_kurve_Checkbox6
        CheckBox7.Checked = My.Settings.RPMlim_kurve_Checkbox7
        NumericUpDown13.Value = My.Settings.RPMlim_kurve_NUD_13
        NumericUpDown14.Value = My.Settings.RPMlim_kurve_NUD_14
        NumericUpDown6.Value = My.Settings.RPMlim_kurve_NUD_6
        NumericUpDown4.Value = My.Settings.RPMlim_kurve_NUD_4
        kontext_menu_standard_checked = My.Settings.RPMlim_kurve_kontext_cursor
        kontext_menu_track_free_cursor_checked = My.Settings.RPMlim_kurve_kontext_track
        kontext_menu_track_ap_cursor_checked = My.Settings.RPMlim_kurve_kontext_track_ap

        NumericUpDown_EM1.Value = My.Settings.RPMlim_kurve_NUD_EM1
        NumericUpDown_EM2.Value = My.Settings.RPMlim_kurve_NUD_EM2
        NumericUpDown_EM3.Value = My.Settings.RPMlim_kurve_NUD_EM3
        RadioButton_EM1.Checked = My.Settings.RPMlim_kurve_RB_EM1
        RadioButton_EM2.Checked = My.Settings.RPMlim_kurve_RB_EM2
        RadioButton_EM5.Checked = My.Settings.RPMlim_kurve_RB_EM5
        RadioButton_EM10.Checked = My.Settings.RPMlim_kurve_RB_EM10
        NumericUpDown_EE1.Value = My.Settings.RPMlim_kurve_NUD_EE1
        NumericUpDown_EE2.Value = My.Settings.RPMlim_kurve_NUD_EE2
        NumericUpDown_EE3.Value = My.Settings.RPMlim_kurve_NUD_EE3
        RadioButton_EE1.Checked = My.Settings.RPMlim_kurve_RB_EE1
        RadioButton_EE2.Checked = My.Settings.RPMlim_kurve_RB_EE2
        RadioButton_EE5.Checked = My.Settings.RPMlim_kurve_RB_EE5
        RadioButton_EE10.Checked = My.Settings.RPMlim_kurve_RB_EE10
        NumericUpDown_ES1.Value = My.Settings.RPMlim_kurve_NUD_ES1
        NumericUpDown_ES2.Value = My.Settings.RPMlim_kurve_NUD_ES2
        NumericUpDown_ES3.Value = My.Settings.RPMlim_kurve_NUD_ES3
        RadioButton_ES1.Checked = My.Settings.RPMlim_kurve_RB_ES1
        RadioButton_ES2.Checked = My.Settings.RPMlim_kurve_RB_ES2
        RadioButton_ES5.Checked = My.Settings.RPMlim_kurve_RB_ES5
        RadioButton_ES10.Checked = My.Settings.RPMlim_kurve_RB_ES10
        NumericUpDown_PM1.Value = My.Settings.RPMlim_kurve_NUD_PM1
        NumericUpDown_PM3.Value = My.Settings.RPMlim_kurve_NUD_PM3
        RadioButton_PM1.Checked = My.Settings.RPMlim_kurve_RB_PM1
        RadioButton_PM2.Checked = My.Settings.RPMlim_kurve_RB_PM2
        RadioButton_PM5.Checked = My.Settings.RPMlim_kurve_RB_PM5
        RadioButton_PM10.Checked = My.Settings.RPMlim_kurve_RB_PM10
        NumericUpDown_PE1.Value = My.Settings.RPMlim_kurve_NUD_PE1
        NumericUpDown_PE3.Value = My.Settings.RPMlim_kurve_NUD_PE3
        RadioButton_PE1.Checked = My.Settings.RPMlim_kurve_RB_PE1
        RadioButton_PE2.Checked = My.Settings.RPMlim_kurve_RB_PE2
        RadioButton_PE5.Checked = My.Settings.RPMlim_kurve_RB_PE5
        RadioButton_PE10.Checked = My.Settings.RPMlim_kurve_RB_PE10
        NumericUpDown_PS1.Value = My.Settings.RPMlim_kurve_NUD_PS1
        NumericUpDown_PS3.Value = My.Settings.RPMlim_kurve_NUD_PS3
        RadioButton_PS1.Checked = My.Settings.RPMlim_kurve_RB_PS1
        RadioButton_PS2.Checked = My.Settings.RPMlim_kurve_RB_PS2
        RadioButton_PS5.Checked = My.Settings.RPMlim_kurve_RB_PS5
        RadioButton_PS10.Checked = My.Settings.RPMlim_kurve_RB_PS10
        NumericUpDown_PVM1.Value = My.Settings.RPMlim_kurve_NUD_PVM1
        NumericUpDown_PVM3.Value = My.Settings.RPMlim_kurve_NUD_PVM3
        RadioButton_PVM1.Checked = My.Settings.RPMlim_kurve_RB_PVM1
        RadioButton_PVM2.Checked = My.Settings.RPMlim_kurve_RB_PVM2
        RadioButton_PVM5.Checked = My.Settings.RPMlim_kurve_RB_PVM5
        RadioButton_PVM10.Checked = My.Settings.RPMlim_kurve_RB_PVM10
        NumericUpDown_PVE1.Value = My.Settings.RPMlim_kurve_NUD_PVE1
        NumericUpDown_PVE3.Value = My.Settings.RPMlim_kurve_NUD_PVE3
        RadioButton_PVE1.Checked = My.Settings.RPMlim_kurve_RB_PVE1
        RadioButton_PVE2.Checked = My.Settings.RPMlim_kurve_RB_PVE2
        RadioButton_PVE5.Checked = My.Settings.RPMlim_kurve_RB_PVE5
        RadioButton_PVE10.Checked = My.Settings.RPMlim_kurve_RB_PVE10
        NumericUpDown_PVS1.Value = My.Settings.RPMlim_kurve_NUD_PVS1
        NumericUpDown_PVS3.Value = My.Settings.RPMlim_kurve_NUD_PVS3
        RadioButton_PVS1.Checked = My.Settings.RPMlim_kurve_RB_PVS1
        RadioButton_PVS2.Checked = My.Settings.RPMlim_kurve_RB_PVS2
        RadioButton_PVS5.Checked = My.Settings.RPMlim_kurve_RB_PVS5
        RadioButton_PVS10.Checked = My.Settings.RPMlim_kurve_RB_PVS10

        ' These two pane references are used by every drawing, zoom and mouse routine of the form.
        ' zg1 holds the main chart and zg2 the narrow second chart.
        myPane_AP = zg1.GraphPane
        myPane_AP2 = zg2.GraphPane

        Resize_Areas()
        ' Lists 0 to 8 must exist before Timer1 first clears lists 0 and 1. Lists 0 and 1 hold the
        ' live crosshair points. Lists 2 and 3 hold the track, and the track file stores them as
        ' the Iq and Id lists.
        For i As Integer = 0 To 8
            Cursor_Crosshair_ZG(i) = New PointPairList
        Next
        ' Creates 101 lists, indices 0 to 100 inclusive.
        For i As Integer = 0 To 100
            colorbar_list(i) = New PointPairList
        Next
        ' Converts a percentage to a 0..255 alpha. For example, 50 % gives 127.5, and CInt rounds
        ' that half to the even value 128.
        AlphaWert_Flächen = CInt(NumericUpDown13.Value * 255 / 100)
        Farben_erzeugen()
        Filter = NumericUpDown4.Value

        ' The order matters. The constants are first read from the controller into A_Konst_P.
        ' NUD_besetzen then shows them in the controls. Motorkonstanten_übernehmen reads them back
        ' with the controls' unit conversions. Only after that are the reset snapshot A_Konst_ORG
        ' and the live set A_Konst_R taken.
        Motorkonstanten_laden()
        NUD_besetzen(A_Konst_P)
        Motorkonstanten_übernehmen()
        A_Konst_ORG = A_Konst_P
        A_Konst_R = A_Konst_P
        Stromprofile_laden()

        myPane_AP.Title.Text = TabControl1.SelectedTab.Text
        myPane_AP.XAxis.Title.Text = "RPM [1/min]"
        myPane_AP.YAxis.Title.Text = "I [Aac]"
        myPane_AP.XAxis.Scale.Min = 0
        ' X runs from 0 to 105 % of the maximum speed. Y is symmetric at ±110 % of the current
        ' limit. For example, 6000 rpm and 50 A give an X range of 0..6300 and a Y range of
        ' -55..55.
        myPane_AP.XAxis.Scale.Max = A_maxRPM * 1.05
        myPane_AP.YAxis.Scale.Min = -A_Amps * 1.1
        myPane_AP.YAxis.Scale.Max = A_Amps * 1.1
        myPane_AP.XAxis.MajorGrid.IsVisible = True
        myPane_AP.YAxis.MajorGrid.IsVisible = True
        myPane_AP.Legend.IsVisible = False
        myPane_AP2.Legend.IsVisible = False
        myPane_AP2.Title.Text = ""
        myPane_AP2.YAxis.IsVisible = False
        myPane_AP2.Y2Axis.IsVisible = True
        myPane_AP2.XAxis.Scale.IsVisible = False
        ' Seeds the value that Zg1_ZoomEvent restores when a zoom would make the X minimum
        ' negative.
        Scalemax = myPane_AP.XAxis.Scale.Max
        ' The status box position is a chart fraction. A value of 0.01 places it 1 % in from the
        ' left and top edges.
        statusfenster_x = 0.01
        statusfenster_y = 0.01
        zg1.IsShowPointValues = True

        ' is_menu is the 1-based tab number that Grenzen_setzen, the cursor labels and the context
        ' menu switch on.
        is_menu = TabControl1.SelectedIndex + 1
        Grenzen_setzen()
        Set_Zedgraph_Polygons()
        Kurven_füllen()
        SetSize()
        zg1.AxisChange()
        myPane_AP2.AxisChange()

        ' Alle_NUD also finds NumericUpDowns nested inside tab pages and group boxes. Every one of
        ' them gets the one-increment wheel behaviour.
        For Each nud As NumericUpDown In Alle_NUD(Me)
            AddHandler nud.MouseWheel, AddressOf ScrollHandlerFunction
        Next

        ' Setting this flag last enables the guarded handlers. The Bild_neu request that follows
        ' is handed to ThreadTask2 by the first timer tick once the thread is idle.
        RPMlim_kurve_geladen = True
        Bild_neu()
        trd2 = New System.Threading.Thread(AddressOf ThreadTask2)
        trd2.IsBackground = True
        trd2.Start()
        ' FormClosed aborts trd2 only while this flag is True.
        Task2_start = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first. It adds a control before its own descendants and returns
    ''' an empty list for a control with no children.
    ''' </summary>
    Private Function Alle_NUD(ByVal Eltern As System.Windows.Forms.Control) As List(Of NumericUpDown)
        Dim Liste As New List(Of NumericUpDown)
        For Each c As System.Windows.Forms.Control In Eltern.Controls
            If TypeOf c Is NumericUpDown Then Liste.Add(DirectCast(c, NumericUpDown))
            Liste.AddRange(Alle_NUD(c))
        Next
        Return Liste
    End Function

    ''' <summary>
    ''' Reglerstrom und maximale Drehzahl (Regler, J-Maxima), Motorkonstanten aus dem Parameterbild
    ''' (Byte-Stellen wie in Parameter_SLR.Vars_aus_EEPROM_SLR).
    ''' </summary>
    Private Sub Motorkonstanten_laden()
        ' Both buffers have 257 bytes, indices 0 to 256. The reply counts as valid only when byte
        ' 2 holds the character J. Otherwise A_maxRPM keeps its previous value.
        Dim TXBuffer(256) As Byte
        Dim RXBuffer(256) As Byte

        A_Amps = LORMETRO.MStatus(LORMETRO.Zone).I
        LORMETRO.T1_Tick = 0
        LORMETRO.LORMETRO_DLL.Com_J_SLR(0, TXBuffer, RXBuffer)
        If RXBuffer(2) = Asc("J") Then
            ' Bytes 10 and 11 form a little-endian value in tenths of an rpm. For example, 96 and
            ' 234 give 96 + 234·256 = 60000, which is 6000 rpm.
            A_maxRPM = (RXBuffer(10) + RXBuffer(11) * 256) / 10
        End If
        I_Regler_max_org = A_Amps
        ' With CheckBox4 cleared the limit is set to 100000, so it is effectively unbounded. The
        ' squared limit is cached, so 50 A gives 2500.
        If CheckBox4.Checked Then I_Regler_max = I_Regler_max_org Else I_Regler_max = 100000
        I_Regler_max2 = I_Regler_max * I_Regler_max

        ' Spannung: Beginn der Überspannungsbegrenzung (Parameter_SLR NumericUpDown24)
        A_Konst_P.UZK_a = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 140)
        ' The values are read at fixed byte offsets of LORMETRO.RD_Data. The pole pair count is
        ' taken as a single raw byte.
        A_Konst_P.R = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 124)
        A_Konst_P.Lq = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 112)
        A_Konst_P.Ld = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 116)
        A_Konst_P.klein_ke = LORMETRO.Byte_to_dec(LORMETRO.RD_Data, 44)
        A_Konst_P.Ke = A_Konst_P.klein_ke
        A_Konst_P.PolePairs = LORMETRO.RD_Data(20)
        ' These values come from the controls and not from the controller.
        ' Motorkonstanten_übernehmen sets them again right afterwards.
        A_Konst_P.M2 = NumericUpDown12.Value
        A_Konst_P.M1 = NumericUpDown15.Value
        A_Konst_P.E2 = NumericUpDown28.Value
        A_Konst_P.E1 = NumericUpDown29.Value
        A_Konst_P.E0 = NumericUpDown30.Value
        A_Konst_P.Id_a = NumericUpDown9.Value
    End Sub

    ''' <summary>
    ''' Grenzen, Schrittweite und Hervorhebung der gewählten Karte.
    ''' </summary>
    Private Sub Grenzen_setzen()
        ' Efficiency limits are entered in percent and kept as fractions, so 85 becomes 0.85.
        ' Power limits stay in watts.
        EM1 = NumericUpDown_EM1.Value / 100 : EM2 = NumericUpDown_EM2.Value / 100
        EE1 = NumericUpDown_EE1.Value / 100 : EE2 = NumericUpDown_EE2.Value / 100
        ES1 = NumericUpDown_ES1.Value / 100 : ES2 = NumericUpDown_ES2.Value / 100
        PM1 = NumericUpDown_PM1.Value : PE1 = NumericUpDown_PE1.Value : PS1 = NumericUpDown_PS1.Value
        PVM1 = NumericUpDown_PVM1.Value : PVE1 = NumericUpDown_PVE1.Value : PVS1 = NumericUpDown_PVS1.Value

        ' Tabs 1 and 2 share the EM controls. Any other is_menu value leaves the previous limits
        ' in place. For the percentage maps, the "2" control is the lower bound and the "1"
        ' control is the upper bound.
        Select Case is_menu
            Case 1, 2 : Prozent_Karte(RadioButton_EM1, RadioButton_EM2, RadioButton_EM5, NumericUpDown_EM2, NumericUpDown_EM1, NumericUpDown_EM3)
            Case 3 : Prozent_Karte(RadioButton_EE1, RadioButton_EE2, RadioButton_EE5, NumericUpDown_EE2, NumericUpDown_EE1, NumericUpDown_EE3)
            Case 4 : Prozent_Karte(RadioButton_ES1, RadioButton_ES2, RadioButton_ES5, NumericUpDown_ES2, NumericUpDown_ES1, NumericUpDown_ES3)
            Case 5 : Leistung_Karte(RadioButton_PM1, RadioButton_PM2, RadioButton_PM5, NumericUpDown_PM1, NumericUpDown_PM3)
            Case 6 : Leistung_Karte(RadioButton_PE1, RadioButton_PE2, RadioButton_PE5, NumericUpDown_PE1, NumericUpDown_PE3)
            Case 7 : Leistung_Karte(RadioButton_PS1, RadioButton_PS2, RadioButton_PS5, NumericUpDown_PS1, NumericUpDown_PS3)
            Case 8 : Leistung_Karte(RadioButton_PVM1, RadioButton_PVM2, RadioButton_PVM5, NumericUpDown_PVM1, NumericUpDown_PVM3)
            Case 9 : Leistung_Karte(RadioButton_PVE1, RadioButton_PVE2, RadioButton_PVE5, NumericUpDown_PVE1, NumericUpDown_PVE3)
            Case 10 : Leistung_Karte(RadioButton_PVS1, RadioButton_PVS2, RadioButton_PVS5, NumericUpDown_PVS1, NumericUpDown_PVS3)
        End Select
        ' Both fields receive the same step chosen by the radio buttons.
        Prozent = Schrittweite_prozent
        Schrittweite = Schrittweite_prozent
    End Sub

    ''' <summary>
    ''' Returns 10 when none of the 1, 2 or 5 buttons is checked, so the 10 button itself is never
    ''' tested.
    ''' </summary>
    Private Function Schritt(ByVal RB1 As RadioButton, ByVal RB2 As RadioButton, ByVal RB5 As RadioButton) As Integer
        If RB1.Checked Then Return 1
        If RB2.Checked Then Return 2
        If RB5.Checked Then Return 5
        Return 10
    End Function

    ''' <summary>
    ''' Percentage maps are scaled by 100 and use the bounds directly as Mmin and Mmax. CInt rounds
    ''' halves to even, so 84.5 becomes 84.
    ''' </summary>
    Private Sub Prozent_Karte(ByVal RB1 As RadioButton, ByVal RB2 As RadioButton, ByVal RB5 As RadioButton, ByVal NUD_unten As NumericUpDown, ByVal NUD_oben As NumericUpDown, ByVal NUD_HL As NumericUpDown)
        Schrittweite_prozent = Schritt(RB1, RB2, RB5)
        Skalierung = 100
        Untergrenze = CInt(NUD_unten.Value)
        Obergrenze = CInt(NUD_oben.Value)
        Obergrenze_value = Obergrenze
        Mmin = Untergrenze
        Mmax = Obergrenze
        highlight = NUD_HL.Value
    End Sub

    ''' <summary>
    ''' Power maps always run over a 0..100 range with scale 1. The real maximum in watts goes into
    ''' Obergrenze_value, Mmax and the label text, for example "(1500W)".
    ''' </summary>
    Private Sub Leistung_Karte(ByVal RB1 As RadioButton, ByVal RB2 As RadioButton, ByVal RB5 As RadioButton, ByVal NUD_max As NumericUpDown, ByVal NUD_HL As NumericUpDown)
        Schrittweite_prozent = Schritt(RB1, RB2, RB5)
        Skalierung = 1
        Untergrenze = 0
        Obergrenze = 100
        Obergrenze_value = CInt(NUD_max.Value)
        Mmin = 0
        Mmax = NUD_max.Value
        highlight = NUD_HL.Value
        P_CB_max = "(" & Format(NUD_max.Value, "0") & "W)"
    End Sub

    ''' <summary>
    ''' Kurven neu aufbauen (Set_Zedgraph_Polygons legt neue Listen an) und füllen.
    ''' </summary>
    Private Sub Kurven_neu()
        ' Rebuilds the polygon lists before filling them. Only zg2 gets AxisChange here, so zg1
        ' keeps its current, possibly zoomed, scale.
        Set_Zedgraph_Polygons()
        Kurven_füllen()
        zg1.Invalidate()
        myPane_AP2.AxisChange()
        zg2.Invalidate()
    End Sub

    ''' <summary>
    ''' The polygon list is cleared before it is rebuilt from MKL_Area, so repeated calls replace
    ''' the curve instead of appending to it.
    ''' </summary>
    Private Sub Kurven_füllen()
        Stromprofile_aktualisieren()
        MKL_Poly_ZG(0).Clear()
        Create_Zedgraph_Polygon_from_Polygonlist(MKL_Area, MKL_Poly_ZG, 0)
    End Sub

    Private Sub Neu_zeichnen()
        ' Used by every settings handler. It re-reads the limits, rebuilds the curves and requests
        ' a new background picture.
        If RPMlim_kurve_geladen = False Then Exit Sub
        Grenzen_setzen()
        Kurven_neu()
        Bild_neu()
    End Sub

    Private Sub RPMlim_kurve_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        If RPMlim_kurve_geladen = False Then Exit Sub
        SetSize()
        Bild_neu()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' is_menu is updated even before loading has finished, so the tab number is right when
        ' Load later reads it. The old background is replaced with white because it belongs to the
        ' previous map; Neu_zeichnen requests the new one.
        is_menu = TabControl1.SelectedIndex + 1
        If RPMlim_kurve_geladen = False Then Exit Sub
        myPane_AP.Title.Text = TabControl1.SelectedTab.Text
        myPane_AP.GraphObjList.RemoveAll(Function(o) CStr(o.Tag) = "aktuell_label")
        myPane_AP.Chart.Fill = New Fill(Color.White)
        SetSize()
        Neu_zeichnen()
    End Sub

    Private Sub Schrittweite_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        RadioButton_EM1.CheckedChanged, RadioButton_EM2.CheckedChanged, RadioButton_EM5.CheckedChanged, RadioButton_EM10.CheckedChanged,
        RadioButton_EE1.CheckedChanged, RadioButton_EE2.CheckedChanged, RadioButton_EE5.CheckedChanged, RadioButton_EE10.CheckedChanged,
        RadioButton_ES1.CheckedChanged, RadioButton_ES2.CheckedChanged, RadioButton_ES5.CheckedChanged, RadioButton_ES10.CheckedChanged,
        RadioButton_PM1.CheckedChanged, RadioButton_PM2.CheckedChanged, RadioButton_PM5.CheckedChanged, RadioButton_PM10.CheckedChanged,
        RadioButton_PE1.CheckedChanged, RadioButton_PE2.CheckedChanged, RadioButton_PE5.CheckedChanged, RadioButton_PE10.CheckedChanged,
        RadioButton_PS1.CheckedChanged, RadioButton_PS2.CheckedChanged, RadioButton_PS5.CheckedChanged, RadioButton_PS10.CheckedChanged,
        RadioButton_PVM1.CheckedChanged, RadioButton_PVM2.CheckedChanged, RadioButton_PVM5.CheckedChanged, RadioButton_PVM10.CheckedChanged,
        RadioButton_PVE1.CheckedChanged, RadioButton_PVE2.CheckedChanged, RadioButton_PVE5.CheckedChanged, RadioButton_PVE10.CheckedChanged,
        RadioButton_PVS1.CheckedChanged, RadioButton_PVS2.CheckedChanged, RadioButton_PVS5.CheckedChanged, RadioButton_PVS10.CheckedChanged
        ' CheckedChanged also fires for the button that loses its check. Filtering on Checked
        ' gives one redraw per change instead of two.
        If DirectCast(sender, RadioButton).Checked Then Neu_zeichnen()
    End Sub

    Private Sub Grenzen_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        NumericUpDown_EM1.ValueChanged, NumericUpDown_EM2.ValueChanged, NumericUpDown_EM3.ValueChanged,
        NumericUpDown_EE1.ValueChanged, NumericUpDown_EE2.ValueChanged, NumericUpDown_EE3.ValueChanged,
        NumericUpDown_ES1.ValueChanged, NumericUpDown_ES2.ValueChanged, NumericUpDown_ES3.ValueChanged,
        NumericUpDown_PM1.ValueChanged, NumericUpDown_PM3.ValueChanged, NumericUpDown_PE1.ValueChanged, NumericUpDown_PE3.ValueChanged,
        NumericUpDown_PS1.ValueChanged, NumericUpDown_PS3.ValueChanged, NumericUpDown_PVM1.ValueChanged, NumericUpDown_PVM3.ValueChanged,
        NumericUpDown_PVE1.ValueChanged, NumericUpDown_PVE3.ValueChanged, NumericUpDown_PVS1.ValueChanged, NumericUpDown_PVS3.ValueChanged
        Neu_zeichnen()
    End Sub

    ''' <summary>
    ''' Motorkonstanten (TabControl2): Umkehrung von NUD_besetzen.
    ''' </summary>
    Private Sub Motorkonstanten_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown8.ValueChanged,
        NumericUpDown9.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown12.ValueChanged, NumericUpDown15.ValueChanged,
        NumericUpDown28.ValueChanged, NumericUpDown29.ValueChanged, NumericUpDown30.ValueChanged
        ' Constant edits do not rebuild the curves. They only copy the controls into A_Konst_P and
        ' request a new background picture.
        If RPMlim_kurve_geladen = False Then Exit Sub
        Motorkonstanten_übernehmen()
        Bild_neu()
    End Sub

    Private Sub Motorkonstanten_übernehmen()
        ' Unit conversion from the controls: R is entered in milli-units and the inductances in
        ' micro-units. For example, 25 gives 0.025 and 150 gives 0.00015. Ke and PolePairs are not
        ' touched here, so they keep the values read from the controller.
        A_Konst_P.UZK_a = NumericUpDown1.Value
        A_Konst_P.R = NumericUpDown2.Value / 1000
        A_Konst_P.Lq = NumericUpDown3.Value / 1000000
        A_Konst_P.Ld = NumericUpDown8.Value / 1000000
        A_Konst_P.Id_a = NumericUpDown9.Value
        A_Konst_P.klein_ke = NumericUpDown10.Value
        A_Konst_P.M2 = NumericUpDown12.Value
        A_Konst_P.M1 = NumericUpDown15.Value
        A_Konst_P.E2 = NumericUpDown28.Value
        A_Konst_P.E1 = NumericUpDown29.Value
        A_Konst_P.E0 = NumericUpDown30.Value
    End Sub

    ''' <summary>
    ''' Deckkraft der Flächen (NumericUpDown13) und der Grenzlinie (NumericUpDown14) in %.
    ''' </summary>
    Private Sub NumericUpDown13_14_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown13.ValueChanged, NumericUpDown14.ValueChanged
        ' Both values are percentages mapped to 0..255. For example, 100 % gives 255 and 40 %
        ' gives 102.
        AlphaWert_Flächen = CInt(NumericUpDown13.Value * 255 / 100)
        Linien_to_Buffer(CByte(NumericUpDown14.Value * 255 / 100))
        Neu_zeichnen()
    End Sub

    Private Sub NumericUpDown4_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown4.ValueChanged
        ' The filter only affects readings taken afterwards, so nothing is redrawn.
        Filter = NumericUpDown4.Value
    End Sub

    Private Sub Kontrollkästchen_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        CheckBox1.CheckedChanged, CheckBox3.CheckedChanged, CheckBox4.CheckedChanged, CheckBox5.CheckedChanged,
        CheckBox6.CheckedChanged, CheckBox7.CheckedChanged, CheckBox9.CheckedChanged
        If RPMlim_kurve_geladen = False Then Exit Sub
        ' Timer1 applies a new background only while CheckBox6 or CheckBox7 is checked. Turning
        ' both off would otherwise leave the last image in place.
        If CheckBox6.Checked = False And CheckBox7.Checked = False Then myPane_AP.Chart.Fill = New Fill(Color.White)
        Neu_zeichnen()
    End Sub

    Private Sub Darstellung_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox1.SelectedIndexChanged, RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged
        ' These options change only the computed background, so the curves are not rebuilt.
        If RPMlim_kurve_geladen Then Bild_neu()
    End Sub

    ''' <summary>
    ''' Setzt die Motorkonstanten auf die beim Öffnen gelesenen zurück.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Restores the constants captured when the form opened. A_Konst_R follows on the next
        ' reading, because Arbeitspunkt_lesen copies A_Konst_P on every tick.
        A_Konst_P = A_Konst_ORG
        NUD_besetzen(A_Konst_P)
        Bild_neu()
    End Sub

    Private Function zg1_PointValueEvent(ByVal sender As ZedGraphControl, ByVal pane As GraphPane, ByVal curve As CurveItem, ByVal iPt As Integer) As String Handles zg1.PointValueEvent
        ' Tooltip text for a hovered curve point, for example "3000 rpm  12.5 A".
        Dim pt As PointPair = curve(iPt)
        Return Format(pt.X, "0") & " rpm  " & Format(pt.Y, "0.0") & " A"
    End Function
#End Region

#Region "Timer: Arbeitspunkt, Bild, Cursor"
    ''' <summary>
    ''' A pending request for a new background picture. Setting it several times before the next
    ''' tick still causes only one calculation.
    ''' </summary>
    Private Bild_Anforderung As Boolean = False

    Private Sub Bild_neu()
        Bild_Anforderung = True
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. In order, it reloads the profiles on external request, reads the
    ''' working point, hands a picture request to ThreadTask2, takes over a finished frame, detects
    ''' zooming, and rebuilds the cursor and the status box.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        If RPMlim_kurve_geladen = False Then Exit Sub

        If LORMETRO.RPMlim_kurve_aktualisieren <> 0 Then
            ' The polygon count is reset before the profiles are reloaded, so the reload starts
            ' from an empty list. The external flag is not cleared here.
            Polygonliste.Count = 0
            Stromprofile_laden()
            Neu_zeichnen()
        End If

        Arbeitspunkt_lesen()

        ' eine Anforderung während eines Durchgangs geht nicht verloren (ThreadTask2 löscht
        ' Start_Calc_Picture zu Beginn des Durchgangs)
        If Bild_Anforderung And Task2_aktiv = False Then
            ' The request is passed on only while ThreadTask2 is idle. Otherwise it stays pending
            ' until a later tick.
            Bild_Anforderung = False
            Start_Calc_Picture = True
        End If

        ' neues Hintergrundbild aus ThreadTask2
        If Frame_newh = True And Task2_aktiv = False Then
            ' The stream is rewound before decoding because it is read from its current position.
            ' A finished frame is dropped without being applied when both background options are
            ' off.
            Frame_newh = False
            Dim Strom As MemoryStream = bmp
            If Strom IsNot Nothing AndAlso (CheckBox6.Checked Or CheckBox7.Checked) Then
                Strom.Position = 0
                flags = New Bitmap(Strom)
                myPane_AP.Chart.Fill = New Fill(flags, Drawing2D.WrapMode.Tile)
            End If
        End If

        ' gezoomt: neu rechnen
        If myPane_AP.XAxis.Scale.Max - myPane_AP.XAxis.Scale.Min <> xscalefactor Or myPane_AP.YAxis.Scale.Max - myPane_AP.YAxis.Scale.Min <> yscalefactor Then
            xscalefactor = myPane_AP.XAxis.Scale.Max - myPane_AP.XAxis.Scale.Min
            yscalefactor = myPane_AP.YAxis.Scale.Max - myPane_AP.YAxis.Scale.Min
            Bild_neu()
        End If

        ' Cursor
        myPane_AP.GraphObjList.RemoveAll(Function(o) CStr(o.Tag) = "aktuell_label")
        ' The live crosshair lists are emptied and refilled on every tick, so each holds at most
        ' one point.
        Cursor_Crosshair_ZG(0).Clear()
        Cursor_Crosshair_ZG(1).Clear()
        If kontext_menu_standard_checked Then
            ' A pinned label keeps its last position, while an unpinned label follows the mouse.
            ' The space bar toggles pinning.
            If kontextlabel_point_pinned = False Then cursorlabel_punkt = kontext_menu_punkt
            Cursor_Crosshair_ZG(1).Add(cursorlabel_punkt.RPM, cursorlabel_punkt.Iac)
            ' Efficiency labels appear on tabs 2 to 4 and power labels on tabs 5 to 7. Tabs 1 and
            ' 8 to 10 show only the crosshair.
            If is_menu >= 2 And is_menu <= 4 Then Eta_aktuell_label(cursorlabel_punkt)
            If is_menu >= 5 And is_menu <= 7 Then P_aktuell_label(cursorlabel_punkt)
        End If
        If kontext_menu_track_free_cursor_checked Then
            Cursor_Crosshair_ZG(0).Add(kontext_menu_punkt.RPM, kontext_menu_punkt.Iac)
            ' The space bar and point dragging accept the mouse point only when it lies inside
            ' MKL_Area, or always when CheckBox9 is checked.
            kontextlabel_point_ok = Point_in_Poly(MKL_Area, kontext_menu_punkt, 100) Or CheckBox9.Checked
        End If

        Statusfenster_zeigen()
        zg1.Invalidate()
        zg2.Invalidate()
    End Sub

    ''' <summary>
    ''' Live-Arbeitspunkt (Drehzahl, Strom) aus dem Regler (J), gefiltert mit NumericUpDown4, die
    ''' letzten NumericUpDown6 + 1 Punkte in RPMlim_RPM_IAC_A1_list.
    ''' </summary>
    Private Sub Arbeitspunkt_lesen()
        ' Polls the controller once per tick. When the reply lacks the J marker, nothing is
        ' updated and no history point is added.
        Dim TXBuffer(256) As Byte
        Dim RXBuffer(256) As Byte

        LORMETRO.T1_Tick = 0
        LORMETRO.LORMETRO_DLL.Com_J_SLR(0, TXBuffer, RXBuffer)
        If RXBuffer(2) <> Asc("J") Then Exit Sub

        ' Speed is a 24-bit little-endian value from bytes 18 to 20. Iq is a 16-bit value in
        ' tenths from bytes 16 and 17, so 125 gives 12.5 A.
        Dim RPM As Double = RXBuffer(18) + RXBuffer(19) * 256 + RXBuffer(20) * 256 * 256
        Dim Iq As Double = (RXBuffer(16) + RXBuffer(17) * 256) / 10
        ' The previous filtered values are saved first, because the next assignment overwrites
        ' A_Konst_R with the current constants.
        Dim RPM_alt As Double = A_Konst_R.RPM_a
        Dim Iq_alt As Double = A_Konst_R.Iq_a
        A_Konst_R = A_Konst_P
        ' This is exponential smoothing. With Filter 3, an old value of 1000 and a new reading of
        ' 2000 give (3000 + 2000) / 4 = 1250. Filter 0 uses the raw reading.
        A_Konst_R.RPM_a = (RPM_alt * Filter + RPM) / (Filter + 1)
        A_Konst_R.Iq_a = (Iq_alt * Filter + Iq) / (Filter + 1)
        ' Converts mechanical rpm to electrical angular speed. For example, 3000 rpm with 4 pole
        ' pairs gives 3000·4·π/30 ≈ 1256.6 rad/s.
        A_Konst_R.Id_a = F_ID(A_Konst_R.RPM_a * A_Konst_R.PolePairs * Math.PI / 30, A_Konst_R.Iq_a, A_Konst_P)

        RPMlim_RPM_IAC_A1_list.Add(A_Konst_R.RPM_a, A_Konst_R.Iq_a)
        ' Keeps the newest NumericUpDown6 + 1 points. After the setting is lowered, all the
        ' surplus oldest points are removed in one call.
        While RPMlim_RPM_IAC_A1_list.Count > NumericUpDown6.Value + 1
            RPMlim_RPM_IAC_A1_list.RemoveAt(0)
        End While
    End Sub

    Private Sub Statusfenster_zeigen()
        ' Uses the same electrical angular speed as Arbeitspunkt_lesen, computed from the filtered
        ' working point.
        Dim w As Double = A_Konst_R.RPM_a * A_Konst_R.PolePairs * Math.PI / 30
        Dim Text As String = "RPM= " & Format(A_Konst_R.RPM_a, "0") & vbLf & "IQ= " & Format(A_Konst_R.Iq_a, "0.0") & " Aac  ID= " & Format(A_Konst_R.Id_a, "0.0") & " Aac" & vbLf &
            "ETA_mot= " & Format(F_ETA_Motor_mot_R(w, A_Konst_R.Iq_a, A_Konst_R.Id_a, A_Konst_R) * 100, "0.0") & "%  P_mech= " & Format(F_Pmech_R(w, A_Konst_R.Iq_a, A_Konst_R.Id_a, A_Konst_R), "0") & "W"
        ' The old box is found and removed by its tag before the new one is added. The mouse-down
        ' handler also uses the "Statusfenster" tag to start dragging the box.
        myPane_AP.GraphObjList.RemoveAll(Function(o) CStr(o.Tag) = "Statusfenster")
        Dim Status As New TextObj(Text, statusfenster_x, statusfenster_y, CoordType.ChartFraction, AlignH.Left, AlignV.Top)
        Status.Tag = "Statusfenster"
        Status.FontSpec.Size = 9
        Status.FontSpec.Fill = New Fill(Color.FromArgb(220, Color.White))
        myPane_AP.GraphObjList.Add(Status)
    End Sub
#End Region

#Region "Kontextmenü"
    Private Sub StandardKontext(ByVal sender As Object, ByVal e As EventArgs)
        ' Toggling the standard cursor always releases a pinned label.
        kontext_menu_standard_checked = Not kontext_menu_standard_checked
        kontextlabel_point_pinned = False
        Kurven_neu()
    End Sub

    Private Sub TrackerCursor(ByVal sender As Object, ByVal e As EventArgs)
        ' Free tracking and working-point tracking exclude each other. Turning one on turns the
        ' other off, while turning one off leaves both off. Any drag in progress is cancelled.
        kontext_menu_track_free_cursor_checked = Not kontext_menu_track_free_cursor_checked
        If kontext_menu_track_free_cursor_checked Then kontext_menu_track_ap_cursor_checked = False
        track_mouse_drag_enable = False
        Kurven_neu()
    End Sub

    Private Sub TrackerAP(ByVal sender As Object, ByVal e As EventArgs)
        kontext_menu_track_ap_cursor_checked = Not kontext_menu_track_ap_cursor_checked
        If kontext_menu_track_ap_cursor_checked Then kontext_menu_track_free_cursor_checked = False
        track_mouse_drag_enable = False
        Kurven_neu()
    End Sub

    Private Sub TrackerClear(ByVal sender As Object, ByVal e As EventArgs)
        ' Only the track lists 2 and 3 are emptied. The live crosshairs are rebuilt by the timer
        ' anyway.
        Cursor_Crosshair_ZG(2).Clear()
        Cursor_Crosshair_ZG(3).Clear()
        track_mouse_drag_enable = False
        zg1.Invalidate()
    End Sub

    Private Sub TrackerSaveAs(ByVal sender As Object, ByVal e As EventArgs)
        Dim Dialog As New SaveFileDialog
        ' The second filter entry lets any file be chosen.
        Dialog.Filter = "Track (*.trk)|*.trk|*.*|*.*"
        Dialog.InitialDirectory = LORMETRO.Arbeitsverzeichnis
        If Dialog.ShowDialog() = DialogResult.OK Then Track_speichern(Dialog.FileName)
    End Sub

    Private Sub TrackerOpenFile(ByVal sender As Object, ByVal e As EventArgs)
        Dim Dialog As New OpenFileDialog
        Dialog.Filter = "Track (*.trk)|*.trk|*.*|*.*"
        Dialog.InitialDirectory = LORMETRO.Arbeitsverzeichnis
        If Dialog.ShowDialog() = DialogResult.OK Then Track_laden(Dialog.FileName)
    End Sub

    ''' <summary>
    ''' Trackdatei: Überschrift, Datum/Zeit, dann je Punkt "Liste;RPM;I;Z" (Liste 2: Iq, Liste 3: Id).
    ''' </summary>
    Friend Sub Track_speichern(ByVal Datei As String)
        Überschrift = "RPMlim_kurve Track"
        DateiZeit = Now.ToString("yyyy-MM-dd HH:mm:ss")
        ' File.Create overwrites an existing file. Disposing the StreamWriter also closes this
        ' stream.
        track = File.Create(Datei)
        Using Schreiber As New StreamWriter(track)
            Schreiber.WriteLine(Überschrift)
            Schreiber.WriteLine(DateiZeit)
            ' The list number is written first so that Track_laden can put each point back into
            ' the same list. Z is saved too, which keeps the -1 marker of working points.
            For Liste As Integer = 2 To 3
                For Each pt As PointPair In Cursor_Crosshair_ZG(Liste)
                    ' Invariant culture keeps the decimal point as "." so that it cannot clash
                    ' with the ";" separator.
                    Schreiber.WriteLine(String.Format(CultureInfo.InvariantCulture, "{0};{1};{2};{3}", Liste, pt.X, pt.Y, pt.Z))
                Next
            Next
        End Using
        Dateien = Datei
    End Sub

    Friend Sub Track_laden(ByVal Datei As String)
        ' Both track lists are emptied first, so loading replaces the track instead of merging it.
        Cursor_Crosshair_ZG(2).Clear()
        Cursor_Crosshair_ZG(3).Clear()
        track = File.OpenRead(Datei)
        Using Leser As New StreamReader(track)
            Überschrift = Leser.ReadLine()
            ' The first two lines are the heading and timestamp and are only stored, not checked.
            DateiZeit = Leser.ReadLine()
            Do While Not Leser.EndOfStream
                Dim Teile() As String = Leser.ReadLine().Split(";"c)
                ' Lines that do not have exactly four fields are skipped. The first field selects
                ' the target list, and Z is restored so that working points stay non-draggable.
                If Teile.Length = 4 Then
                    Cursor_Crosshair_ZG(CInt(Teile(0))).Add(Double.Parse(Teile(1), CultureInfo.InvariantCulture), Double.Parse(Teile(2), CultureInfo.InvariantCulture), Double.Parse(Teile(3), CultureInfo.InvariantCulture))
                End If
            Loop
        End Using
        Dateien = Datei
        Kurven_neu()
    End Sub

    ''' <summary>
    ''' Saves the whole master pane, including titles and overlays, as a PNG image.
    ''' </summary>
    Private Sub BildSpeichern(ByVal sender As Object, ByVal e As EventArgs)
        Dim Dialog As New SaveFileDialog
        Dialog.Filter = "PNG (*.png)|*.png"
        Dialog.InitialDirectory = LORMETRO.Arbeitsverzeichnis
        If Dialog.ShowDialog() = DialogResult.OK Then
            zg1.MasterPane.GetImage().Save(Dialog.FileName, Imaging.ImageFormat.Png)
        End If
    End Sub
#End Region

End Class
