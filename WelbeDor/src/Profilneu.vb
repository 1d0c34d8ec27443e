' Edits a profile of level over speed (RPM percent) on a ZedGraph chart. The chart draws a
' positive and a negative set of min/max curves and keeps its percent axes aligned with raw 0..255
' secondary axes. Edited point positions are written back into the shared arrays of
' Signalkurveneu, where each element packs speed in the high byte and level in the low byte. The
' speed box NumericUpDown4 drives editing: its value is snapped to the 255 grid, kept between
' neighbouring points, written into the array chosen by the radio buttons, and reverted when the
' rebuilt curves cross. Load restores window placement, builds the chart and starts Timer1;
' FormClosed stops the timer and stores placement again.
Imports ZedGraph
Imports System.Security.Cryptography

Imports System.Resources
Imports System.Threading
Imports System.IO.File

Partial Public Class Profilneu
    Inherits System.Windows.Forms.Form

#Region "Declarations"

    ' Definition der Kurven

    Dim myCurve As LineItem
    ''' <summary>
    ''' Pane of zg1, cached in Load and used again by the zoom handler to clamp the axes.
    ''' </summary>
    Dim myPane_P As GraphPane
    Dim label As TextObj

    ''' <summary>
    ''' The curve lists are passed to AddCurve in Load, so the chart draws whatever these fields
    ''' reference at that moment.
    ''' </summary>
    Private Profilpos_list As PointPairList
    Private Profilpos_Anfang_list As PointPairList
    Private Profilpos_Ende_list As PointPairList
    Private Profilneg_list As PointPairList
    Private Profilneg_Anfang_list As PointPairList
    Private Profilneg_Ende_list As PointPairList

    Dim Profilpos2_list As PointPairList
    Dim Profilneg2_list As PointPairList

    ''' <summary>
    ''' Drawn as the first curve, red with width 3, on top of the profile sets.
    ''' </summary>
    Dim Profil_aktuell As PointPairList

    Dim marker As Byte '0: kein Punkt gefodert, 1: Punkt gefode
    Dim isDragPoint As Boolean

    ''' <summary>
    ''' 255-step curves rebuilt from the packed point arrays; they are compared in pairs, pos2 with
    ''' pos and neg2 with neg, to detect crossing curves.
    ''' </summary>
    Dim Profilpos_255() As UInt32
    Dim Profilpos2_255() As UInt32
    Dim Profilneg2_255() As UInt32
    Dim Profilneg_255() As UInt32


    ''' <summary>
    ''' Raised after an edit made outside a drag; nothing in this form clears it.
    ''' </summary>
    Dim Grafik_aktualisieren As Boolean

    ''' <summary>
    ''' NumericUpDown4 converted to the raw 0..255 speed scale, e.g. 40% gives 102.
    ''' </summary>
    Dim Pos_N_roh As Short
    ''' <summary>
    ''' Last raw speed that passed the crossing check, used as the fallback value.
    ''' </summary>
    Dim Pos_N_zuletzt As Short
    ''' <summary>
    ''' Raw level taken from NumericUpDown3 when marker is not 0.
    ''' </summary>
    Dim Pegel_N_posmax_zu_Pos_N As Short
    Dim Pos_N_plus_1_negmax_zuletzt As Short

#End Region

#Region "Control Form und Grafik"

    Private Sub Profilneu_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Fewer screens than at the last run means a saved position may now be off screen, so the
        ' shared Screens_changed flag is raised for the check below.
        If Screen.AllScreens.Length < My.Settings.profilneu_screen Then
            LORMETRO.Screens_changed = True
        End If
        My.Settings.profilneu_screen = Screen.AllScreens.Length
        My.Settings.Save()


        ' An empty saved position means no placement was ever stored, so the designer defaults
        ' stay.
        If My.Settings.profilneu_position.IsEmpty = False Then
            Me.Size = My.Settings.profilneu_size
            Me.Location = My.Settings.profilneu_position
            Me.WindowState = My.Settings.profilneu_state
        End If
        If LORMETRO.Screens_changed = True Then
            ' Only the top-left corner is tested; the form is centred when that corner is outside
            ' the primary working area.
            If Screen.PrimaryScreen.WorkingArea.Contains(Me.Location) Then
            Else
                Me.CenterToScreen()
            End If
        End If


        myPane_P = zg1.GraphPane

        zg1.IsEnableHPan = False
        zg1.IsEnableVPan = False

        myPane_P.CurveList.Clear()

        myPane_P.YAxis.Scale.BaseTic = -100
        myPane_P.XAxis.Cross = 0
        myPane_P.YAxis.Scale.MagAuto = False
        myPane_P.Y2Axis.Scale.MagAuto = False
        myPane_P.XAxis.Scale.MagAuto = False
        myPane_P.X2Axis.Scale.MagAuto = False


        ' Set on the library-wide Default rather than on myPane_P, so it is a shared setting of 15
        ' pixels for nearest-point searches.
        GraphPane.Default.NearestTol = 15

        ' Every curve is put on the X2/Y2 axes, so its points are raw 0..255 values while the
        ' primary axes show the same range as percent.
        myCurve = myPane_P.AddCurve("", Profil_aktuell, Color.Red, SymbolType.Xcross)
        myCurve.Line.Width = 3
        myCurve.IsY2Axis = True
        myCurve.IsX2Axis = True

        ' Min curves get a transparent line fill, while the max curves below get a translucent
        ' green fill (alpha 75).
        myCurve = myPane_P.AddCurve(My.Resources.Resource1.Motorstrom_min, Profilpos2_list, Color.DarkGreen, SymbolType.Triangle)
        myCurve.Line.Width = 1
        myCurve.IsY2Axis = True
        myCurve.IsX2Axis = True
        myCurve.Symbol.Size = 10
        myCurve.Symbol.Fill = New Fill(Color.Brown)
        myCurve.Line.Fill = New Fill(Color.Transparent)


        ' The Anfang and Ende lists reuse the max label and colour but have no symbol settings of
        ' their own.
        myCurve = myPane_P.AddCurve(My.Resources.Resource1.Motorstrom_max, Profilpos_Anfang_list, Color.DarkGreen, SymbolType.Triangle)
        myCurve.Line.Width = 1
        myCurve.IsY2Axis = True
        myCurve.IsX2Axis = True


        myCurve = myPane_P.AddCurve(My.Resources.Resource1.Motorstrom_max, Profilpos_Ende_list, Color.DarkGreen, SymbolType.Triangle)
        myCurve.Line.Width = 1
        myCurve.IsY2Axis = True
        myCurve.IsX2Axis = True


        myCurve = myPane_P.AddCurve(My.Resources.Resource1.Motorstrom_max, Profilpos_list, Color.DarkGreen, SymbolType.Triangle)
        myCurve.Line.Width = 1
        myCurve.IsY2Axis = True
        myCurve.IsX2Axis = True
        myCurve.Symbol.Size = 10
        myCurve.Symbol.Fill = New Fill(Color.Brown)
        myCurve.Line.Fill = New Fill(Color.FromArgb(75, 0, 200, 0))

        myCurve = myPane_P.AddCurve(My.Resources.Resource1.Generatorstrom_min, Profilneg2_list, Color.DarkKhaki, SymbolType.Triangle)
        myCurve.Line.Width = 1
        myCurve.IsY2Axis = True
        myCurve.IsX2Axis = True
        myCurve.Symbol.Size = 10
        myCurve.Symbol.Fill = New Fill(Color.Brown)
        myCurve.Line.Fill = New Fill(Color.Transparent)


        myCurve = myPane_P.AddCurve(My.Resources.Resource1.Generatorstrom_max, Profilneg_Anfang_list, Color.DarkKhaki, SymbolType.Triangle)
        myCurve.Line.Width = 1
        myCurve.IsY2Axis = True
        myCurve.IsX2Axis = True

        myCurve = myPane_P.AddCurve(My.Resources.Resource1.Generatorstrom_max, Profilneg_Ende_list, Color.DarkKhaki, SymbolType.Triangle)
        myCurve.Line.Width = 1
        myCurve.IsY2Axis = True
        myCurve.IsX2Axis = True

        myCurve = myPane_P.AddCurve(My.Resources.Resource1.Generatorstrom_max, Profilneg_list, Color.DarkKhaki, SymbolType.Triangle)
        myCurve.Line.Width = 1
        myCurve.IsY2Axis = True
        myCurve.IsX2Axis = True
        myCurve.Symbol.Size = 10
        myCurve.Symbol.Fill = New Fill(Color.Brown)
        myCurve.Line.Fill = New Fill(Color.FromArgb(75, 0, 200, 0))


        myPane_P.Title.FontSpec.Size = 8


        ' These limits are replaced further down by the padded ranges.
        myPane_P.XAxis.Scale.Min = 0
        myPane_P.XAxis.Scale.Max = 100
        myPane_P.X2Axis.Scale.Min = 0
        myPane_P.X2Axis.Scale.Max = 255

        myPane_P.XAxis.Title.Text = My.Resources.Resource1.Drehzahl & " [%]"
        myPane_P.XAxis.Title.FontSpec.Size = 8
        myPane_P.XAxis.Title.IsVisible = False
        ' The axis title is hidden and this text object takes its place, centred just below the
        ' chart area at 101% of its height.
        label = New TextObj(My.Resources.Resource1.Drehzahl & " [%]", 0.5, 1.01, CoordType.ChartFraction, AlignH.Center, AlignV.Top) With {.ZOrder = ZOrder.E_BehindCurves}
        label.FontSpec.IsBold = True
        label.FontSpec.Size = 8
        label.FontSpec.Border.IsVisible = False
        myPane_P.GraphObjList.Add(label)

        myPane_P.XAxis.MajorGrid.IsVisible = True
        myPane_P.XAxis.Scale.FontSpec.Size = 8

        myPane_P.YAxis.MajorGrid.IsVisible = True
        myPane_P.YAxis.Scale.FontSpec.FontColor = Color.Black

        myPane_P.YAxis.Title.Text = My.Resources.Resource1.Strom2
        myPane_P.YAxis.Title.FontSpec.Size = 8

        myPane_P.YAxis.Scale.FontSpec.Size = 8

        myPane_P.YAxis.Title.FontSpec.FontColor = Color.Black
        myPane_P.YAxis.MajorTic.IsOpposite = False
        myPane_P.YAxis.MinorTic.IsOpposite = False
        myPane_P.YAxis.MajorGrid.IsZeroLine = False


        myPane_P.YAxis.Scale.Align = AlignP.Inside
        ' Each percent limit is matched by a raw limit at 255/100 of it, so both scales line up:
        ' -2% is -5.1 raw and 102% is 260.1 raw.
        myPane_P.XAxis.Scale.Min = -2
        myPane_P.XAxis.Scale.Max = 102
        myPane_P.YAxis.Scale.Min = -102
        myPane_P.YAxis.Scale.Max = 102

        myPane_P.X2Axis.Scale.Min = -5.1
        myPane_P.X2Axis.Scale.Max = 260.1
        myPane_P.Y2Axis.Scale.Min = -260.1
        myPane_P.Y2Axis.Scale.Max = 260.1

        myPane_P.Chart.Fill = New Fill(Color.White, Color.White, 45.0F)

        zg1.IsShowHScrollBar = False
        zg1.IsShowVScrollBar = False
        zg1.IsAutoScrollRange = False
        zg1.IsScrollY2 = False
        zg1.IsEnableHZoom = False
        zg1.IsEnableVZoom = False
        zg1.IsShowPointValues = False
        zg1.IsEnableWheelZoom = False

        ' AxisChange must run after the scales and curves are set up, or the layout would use
        ' stale ranges.
        zg1.AxisChange()

        zg1.Invalidate()

        ' NumericUpDown7 selects the point index; it starts at 1 because editing needs a previous
        ' point at index - 1.
        NumericUpDown8.Value = Signalkurveneu.Profilpunktposmax 'Schnittpunkt1
        NumericUpDown7.Maximum = Signalkurveneu.Profilpunktposmax
        NumericUpDown7.Value = 1

        myPane_P.Title.Text = My.Resources.Resource1.StromueberDrehzahl
        RadioButton1.Checked = True


        ' Runs until FormClosed stops it.
        Timer1.Start()

    End Sub


    Private Sub Profilneu_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        SetSize()
    End Sub

    Public Sub SetSize()
        Dim Location31 As System.Drawing.Point = New Point(10, 10)
        zg1.Location = Location31
        ' Keeps a 10-pixel margin on the left, right and top and leaves 150 pixels below the
        ' graph.
        Dim Size31 As System.Drawing.Size = New Size(ClientRectangle.Width - 20, ClientRectangle.Height - 160)
        zg1.Size = Size31
    End Sub


    Private Function MyPointValueEvent(ByVal control As ZedGraphControl, ByVal pane As GraphPane, _
   ByVal curve As CurveItem, ByVal iPt As Integer) As String Handles zg1.PointValueEvent
        ' Get the PointPair that is under the mouse
        Dim pt As PointPair = curve(iPt)
        ' Converts the raw point to percent, e.g. Y = 128 gives 128 / 255 * 100 = 50.2 %.
        Return curve.Label.Text + " is " + Format(pt.Y / 255 * 100, "0.0") & " % at " + Format(pt.X / 255 * 100, "0.0") & " % RPM"


    End Function 'MyPointValueEvent

    Private Sub MyContextMenuBuilder(ByVal control As ZedGraphControl, ByVal menu As ContextMenuStrip, _
    ByVal mousePt As Point, ByVal objState As ZedGraphControl.ContextMenuObjectState) Handles zg1.ContextMenuBuilder

        ' Each Remove shifts the later items up, so this sequence takes out the original items 0,
        ' 2, 3, 5, 6 and 7 and keeps items 1 and 4; at least eight items must exist.
        menu.Items.Remove(menu.Items(0))
        menu.Items.Remove(menu.Items(1))
        menu.Items.Remove(menu.Items(1))
        menu.Items.Remove(menu.Items(2))
        menu.Items.Remove(menu.Items(2))
        menu.Items.Remove(menu.Items(2))

        Dim j As New ToolStripMenuItem


        ' The Exit For right after the move matters, because a For Each loop cannot continue over
        ' a collection changed inside it.
        For Each j In menu.Items
            If CStr(j.Tag) = "save_as" Then
                menu.Items.Remove(j)               ' erst löschen
                menu.Items.Insert(1, j)
                Exit For    ' dann oben positionieren
            End If
        Next

    End Sub

#End Region

#Region "Event Procedures"

    'Scale der Achsen beim Zoomen gleich halten
    Private Sub Zg1_ZoomEvent(control As ZedGraphControl, oldState As ZoomState, newState As ZoomState) Handles zg1.ZoomEvent
        ' Keeps the X axis crossing the Y axis at 0 after any zoom.
        myPane_P.XAxis.Cross = 0.0

        ' Each clamp resets the matching secondary axis too, so the percent and raw scales stay
        ' aligned: -2% pairs with -5.1 raw, and 102% with 260.1 raw.
        If myPane_P.XAxis.Scale.Min < -2 Then
            myPane_P.XAxis.Scale.Min = -2
            myPane_P.X2Axis.Scale.Min = -5.1
        End If
        If myPane_P.XAxis.Scale.Max > 102 Then
            myPane_P.XAxis.Scale.Max = 102
            myPane_P.X2Axis.Scale.Max = 260.1

        End If

        If myPane_P.YAxis.Scale.Min < -102 Then
            myPane_P.YAxis.Scale.Min = -102
            myPane_P.Y2Axis.Scale.Min = -260.1
        End If
        If myPane_P.YAxis.Scale.Max > 102 Then
            myPane_P.YAxis.Scale.Max = 102
            myPane_P.Y2Axis.Scale.Max = 260.1
        End If


    End Sub

    Private Sub Profilneu_FormClosed(sender As Object, e As EventArgs) Handles Me.FormClosed


        Timer1.Stop()

        ' Bounds taken while maximized or minimized would overwrite the restore size, so only a
        ' maximized window state is saved in those cases.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.profilneu_size = Me.Size
            My.Settings.profilneu_position = Me.Location

            ' Hidden only after the bounds are read.
            Me.Visible = False
        End If
        ' Skipping a minimized state means the next Load never opens the form minimized.
        If Me.WindowState <> FormWindowState.Minimized Then My.Settings.profilneu_state = Me.WindowState

        My.Settings.Save()
    End Sub

    Private Sub NumericUpDown4_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown4.ValueChanged
        ' Editing is accepted only when LORMETRO.PW_richtig is set and bit value 2 of S_K_Option is on.
        If LORMETRO.PW_richtig And (My.Forms.Control.S_K_Option And 2) = 2 Then
            ' CShort rounds half to even, e.g. 50% gives 127.5 and then 128.
            Pos_N_roh = CShort(NumericUpDown4.Value * 255 / 100)
            ' Writing back 128 * 100 / 255 = 50.196 snaps the box onto the 255 grid; the
            ' assignment raises this event again, and that pass finds the value already on the
            ' grid, so it settles.
            NumericUpDown4.Value = Pos_N_roh * 100 / 255
            ' Index 0 is never edited here because the neighbour check below reads index - 1.
            If NumericUpDown7.Value = 0 Then
                NumericUpDown7.Value = 1
            End If
            If marker = 0 Then
                If RadioButton1.Checked Then
                    ' Keeps the speeds of points strictly increasing: with a previous speed of 100
                    ' and an entry of 90 raw, the box becomes 101 * 100 / 255 = 39.6%. That
                    ' assignment runs this handler again in a nested call before the code below
                    ' continues with the corrected value.
                    If (Signalkurveneu.Profilpunktposmax_array(CInt(NumericUpDown7.Value - 1)) And &HFF00) >> 8 >= Pos_N_roh Then
                        NumericUpDown4.Value = (((Signalkurveneu.Profilpunktposmax_array(CInt(NumericUpDown7.Value - 1)) And &HFF00) >> 8) + 1) * 100 / 255
                    ElseIf (Signalkurveneu.Profilpunktposmax_array(CInt(NumericUpDown7.Value + 1)) And &HFF00) >> 8 <= Pos_N_roh Then
                        NumericUpDown4.Value = (((Signalkurveneu.Profilpunktposmax_array(CInt(NumericUpDown7.Value + 1)) And &HFF00) >> 8) - 1) * 100 / 255
                    End If
                ElseIf RadioButton2.Checked Then
                    If (Signalkurveneu.Profilpunktposmin_array(CInt(NumericUpDown7.Value - 1)) And &HFF00) >> 8 >= Pos_N_roh Then
                        NumericUpDown4.Value = (((Signalkurveneu.Profilpunktposmin_array(CInt(NumericUpDown7.Value - 1)) And &HFF00) >> 8) + 1) * 100 / 255
                    ElseIf (Signalkurveneu.Profilpunktposmin_array(CInt(NumericUpDown7.Value + 1)) And &HFF00) >> 8 <= Pos_N_roh Then
                        NumericUpDown4.Value = (((Signalkurveneu.Profilpunktposmin_array(CInt(NumericUpDown7.Value + 1)) And &HFF00) >> 8) - 1) * 100 / 255
                    End If
                ElseIf RadioButton3.Checked Then
                    If (Signalkurveneu.Profilpunktnegmin_array(CInt(NumericUpDown7.Value - 1)) And &HFF00) >> 8 >= Pos_N_roh Then
                        NumericUpDown4.Value = (((Signalkurveneu.Profilpunktnegmin_array(CInt(NumericUpDown7.Value - 1)) And &HFF00) >> 8) + 1) * 100 / 255
                    ElseIf (Signalkurveneu.Profilpunktnegmin_array(CInt(NumericUpDown7.Value + 1)) And &HFF00) >> 8 <= Pos_N_roh Then
                        NumericUpDown4.Value = (((Signalkurveneu.Profilpunktnegmin_array(CInt(NumericUpDown7.Value + 1)) And &HFF00) >> 8) - 1) * 100 / 255
                    End If
                ElseIf RadioButton4.Checked Then
                    If (Signalkurveneu.Profilpunktnegmax_array(CInt(NumericUpDown7.Value - 1)) And &HFF00) >> 8 >= Pos_N_roh Then
                        NumericUpDown4.Value = (((Signalkurveneu.Profilpunktnegmax_array(CInt(NumericUpDown7.Value - 1)) And &HFF00) >> 8) + 1) * 100 / 255
                    ElseIf (Signalkurveneu.Profilpunktnegmax_array(CInt(NumericUpDown7.Value + 1)) And &HFF00) >> 8 <= Pos_N_roh Then
                        NumericUpDown4.Value = (((Signalkurveneu.Profilpunktnegmax_array(CInt(NumericUpDown7.Value + 1)) And &HFF00) >> 8) - 1) * 100 / 255
                    End If
                End If

                If RadioButton1.Checked Then
                    ' Keeps the low byte (level) and replaces the high byte (speed), e.g. &H4080
                    ' with 50% (128 raw) becomes 128 + (128 << 8) = &H8080.
                    Signalkurveneu.Profilpunktposmax_array(CInt(NumericUpDown7.Value)) = CUShort((Signalkurveneu.Profilpunktposmax_array(CInt(NumericUpDown7.Value)) And 255) + (CLng(NumericUpDown4.Value * 255 / 100) << 8))
                    ' Each radio button rebuilds its own 255-step array, then compares the pair it
                    ' belongs to: button 1 rebuilds Profilpos_255 and button 2 rebuilds
                    ' Profilpos2_255, both checked as a pair.
                    Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktposmax_array, Profilpos_255)
                    ' If the curves would now intersect, fall back to Pos_N_zuletzt, the last value
                    ' that passed this check. Pos_N_zuletzt only moves forward when the check
                    ' passes.
                    If Vergleiche_Listen_Schnittpunkt(Profilpos2_255, Profilpos_255) Then
                        NumericUpDown4.Value = Pos_N_zuletzt * 100 / 255
                    Else
                        Pos_N_zuletzt = CShort(NumericUpDown4.Value * 255 / 100)
                    End If
                ElseIf RadioButton2.Checked Then
                    Signalkurveneu.Profilpunktposmin_array(CInt(NumericUpDown7.Value)) = CUShort((Signalkurveneu.Profilpunktposmin_array(CInt(NumericUpDown7.Value)) And 255) + (CLng(NumericUpDown4.Value * 255 / 100) << 8))
                    Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktposmin_array, Profilpos2_255)
                    If Vergleiche_Listen_Schnittpunkt(Profilpos2_255, Profilpos_255) Then
                        NumericUpDown4.Value = Pos_N_zuletzt * 100 / 255
                    Else
                        Pos_N_zuletzt = CShort(NumericUpDown4.Value * 255 / 100)
                    End If
                ElseIf RadioButton3.Checked Then
                    ' The negative pair works the same way, with buttons 3 and 4 rebuilding
                    ' Profilneg2_255 and Profilneg_255.
                    Signalkurveneu.Profilpunktnegmin_array(CInt(NumericUpDown7.Value)) = CUShort((Signalkurveneu.Profilpunktnegmin_array(CInt(NumericUpDown7.Value)) And 255) + (CLng(NumericUpDown4.Value * 255 / 100) << 8))
                    Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktnegmin_array, Profilneg2_255)
                    If Vergleiche_Listen_Schnittpunkt(Profilneg2_255, Profilneg_255) Then
                        NumericUpDown4.Value = Pos_N_zuletzt * 100 / 255
                    Else
                        Pos_N_zuletzt = CShort(NumericUpDown4.Value * 255 / 100)
                    End If
                ElseIf RadioButton4.Checked Then
                    Signalkurveneu.Profilpunktnegmax_array(CInt(NumericUpDown7.Value)) = CUShort((Signalkurveneu.Profilpunktnegmax_array(CInt(NumericUpDown7.Value)) And 255) + (CLng(NumericUpDown4.Value * 255 / 100) << 8))
                    Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktnegmax_array, Profilneg_255)
                    If Vergleiche_Listen_Schnittpunkt(Profilneg2_255, Profilneg_255) Then
                        NumericUpDown4.Value = Pos_N_zuletzt * 100 / 255
                    Else
                        Pos_N_zuletzt = CShort(NumericUpDown4.Value * 255 / 100)
                    End If
                End If

                ' During a drag the redraw flag is not raised.
                If Not isDragPoint Then
                    Grafik_aktualisieren = True
                End If
            Else
                ' With a point requested (marker not 0) the arrays stay untouched and only the raw
                ' speed and level are recorded.
                Pos_N_zuletzt = CShort(NumericUpDown4.Value * 255 / 100)
                Pegel_N_posmax_zu_Pos_N = CShort(NumericUpDown3.Value * 255 / 100)
            End If
            ' Both checks run after either branch, so they see the array as just edited.
            Signalkurve_prüfen()
            Endpunkte_prüfen()
        End If
    End Sub


#End Region


End Class
