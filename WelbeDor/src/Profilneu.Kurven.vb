Imports ZedGraph

Partial Public Class Profilneu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rückfallwerte (roh 0..255) der Strom-Eingaben der Minimalkurven, wie
    ''' Pos_N_posmax_zuletzt/Pegel_N_posmax_zuletzt bei NumericUpDown3: x und y des zuletzt
    ''' angenommenen Punkts. Die Felder auf _roh halten die frisch gerastete Eingabe.
    ''' </summary>
    Private Pegel_N_posmin_roh, Pos_N_posmin_zuletzt, Pegel_N_posmin_zuletzt As Short
    Private Pegel_N_minus_1_posmin_roh, Pos_N_minus_1_posmin_zuletzt, Pegel_N_minus_1_posmin_zuletzt As Short
    Private Pegel_N_plus_1_posmin_roh, Pos_N_plus_1_posmin_zuletzt, Pegel_N_plus_1_posmin_zuletzt As Short
    Private Pegel_N_negmin_roh, Pos_N_negmin_zuletzt, Pegel_N_negmin_zuletzt As Short
    Private Pegel_N_minus_1_negmin_roh, Pos_N_minus_1_negmin_zuletzt, Pegel_N_minus_1_negmin_zuletzt As Short
    Private Pegel_N_plus_1_negmin_roh, Pos_N_plus_1_negmin_zuletzt, Pegel_N_plus_1_negmin_zuletzt As Short

#Region "Kurven"

    ''' <summary>
    ''' Macht aus den Punkten eines Profils (Index 1 bis zum ersten Punkt mit Drehzahl 255, höchstens
    ''' 30) den Strom für jede Drehzahl 0..255, zwischen den Punkten linear.
    ''' </summary>
    Private Sub Erzeuge_Profilkurve_255(ByVal Profil() As UInt16, ByRef Kurve() As UInt32)
        ReDim Kurve(255)
        Dim letzter As Integer = 1
        While letzter < 30 And (Profil(letzter) >> 8) < 255
            letzter = letzter + 1
        End While
        Dim k As Integer = 1
        For x As Integer = 0 To 255
            While k < letzter AndAlso (Profil(k + 1) >> 8) <= x
                k = k + 1
            End While
            Dim x1 As Integer = Profil(k) >> 8
            Dim y1 As Integer = Profil(k) And &HFF
            If k = letzter Or x <= x1 Then
                Kurve(x) = y1
            Else
                Dim x2 As Integer = Profil(k + 1) >> 8
                Dim y2 As Integer = Profil(k + 1) And &HFF
                Kurve(x) = CUInt(y1 + (y2 - y1) * (x - x1) / (x2 - x1))
            End If
        Next
    End Sub

    ''' <summary>
    ''' True, wenn die Minimalkurve bei irgendeiner Drehzahl über der Maximalkurve liegt (die
    ''' Kurven schneiden sich). Berühren ist erlaubt.
    ''' </summary>
    Private Function Vergleiche_Listen_Schnittpunkt(ByVal Kurve_min() As UInt32, ByVal Kurve_max() As UInt32) As Boolean
        If Kurve_min Is Nothing Or Kurve_max Is Nothing Then Return False
        For x As Integer = 0 To 255
            If Kurve_min(x) > Kurve_max(x) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Baut nach jeder Änderung alle vier Kurven aus den Arrays neu, damit jeder Vergleich sie so
    ''' sieht, wie sie sind, und gibt Einfügen/Löschen nur frei, wo die Buttons es erlauben.
    ''' </summary>
    Private Sub Signalkurve_prüfen()
        Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktposmax_array, Profilpos_255)
        Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktposmin_array, Profilpos2_255)
        Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktnegmin_array, Profilneg2_255)
        Erzeuge_Profilkurve_255(Signalkurveneu.Profilpunktnegmax_array, Profilneg_255)
        Button1.Enabled = NumericUpDown7.Value < NumericUpDown8.Value And NumericUpDown8.Value < 30
        Button2.Enabled = NumericUpDown8.Value > 2 And NumericUpDown7.Value > 1 And NumericUpDown7.Value < NumericUpDown8.Value
    End Sub

    ''' <summary>
    ''' Der erste Punkt liegt bei Drehzahl 0, der letzte bei 255: ihre Drehzahl ist fest. Vorgänger
    ''' und Nachfolger gibt es nur, wo ein Punkt ist, und nur die Spalte der gewählten Kurve ist
    ''' offen.
    ''' </summary>
    Private Sub Endpunkte_prüfen()
        Dim Profil() As UInt16 = Gewähltes_Profil()
        Dim letzter As Integer = NumericUpDown8.Value
        If letzter < 2 Then Exit Sub
        Profil(1) = Profil(1) And &HFF
        Profil(letzter) = (Profil(letzter) And &HFF) Or &HFF00

        NumericUpDown4.Enabled = NumericUpDown7.Value > 1 And NumericUpDown7.Value < letzter
        NumericUpDown1.Enabled = NumericUpDown7.Value > 2
        NumericUpDown6.Enabled = NumericUpDown7.Value < letzter - 1

        Dim Spalten()() As NumericUpDown = {New NumericUpDown() {NumericUpDown2, NumericUpDown3, NumericUpDown5},
                                            New NumericUpDown() {NumericUpDown17, NumericUpDown16, NumericUpDown15},
                                            New NumericUpDown() {NumericUpDown14, NumericUpDown13, NumericUpDown11},
                                            New NumericUpDown() {NumericUpDown9, NumericUpDown10, NumericUpDown12}}
        For Each Spalte In Spalten
            Dim gewählt As Boolean = Spalte(1) Is Strom_Felder()(1)
            Spalte(0).Enabled = gewählt And NumericUpDown7.Value > 1
            Spalte(1).Enabled = gewählt
            Spalte(2).Enabled = gewählt And NumericUpDown7.Value < letzter
        Next
    End Sub

    ''' <summary>
    ''' Zeigt den gewählten Punkt der gewählten Kurve mit Vorgänger und Nachfolger. marker = 1: die
    ''' Handler merken sich die Werte nur als Rückfallwerte und schreiben nichts.
    ''' </summary>
    Private Sub Init_neu()
        Dim Profil() As UInt16 = Gewähltes_Profil()
        Dim Felder() As NumericUpDown = Strom_Felder()
        Dim N As Integer = NumericUpDown7.Value
        If N < 1 Then Exit Sub
        marker = 1
        NumericUpDown4.Value = ((Profil(N) >> 8) * 100) / 255
        Felder(1).Value = ((Profil(N) And &HFF) * 100) / 255
        If N > 1 Then
            NumericUpDown1.Value = ((Profil(N - 1) >> 8) * 100) / 255
            Felder(0).Value = ((Profil(N - 1) And &HFF) * 100) / 255
        End If
        If N < NumericUpDown8.Value Then
            NumericUpDown6.Value = ((Profil(N + 1) >> 8) * 100) / 255
            Felder(2).Value = ((Profil(N + 1) And &HFF) * 100) / 255
        End If
        marker = 0
    End Sub

    ''' <summary>
    ''' Das Array der Kurve, die RadioButton1-4 wählen.
    ''' </summary>
    Private Function Gewähltes_Profil() As UInt16()
        If RadioButton2.Checked Then Return Signalkurveneu.Profilpunktposmin_array
        If RadioButton3.Checked Then Return Signalkurveneu.Profilpunktnegmin_array
        If RadioButton4.Checked Then Return Signalkurveneu.Profilpunktnegmax_array
        Return Signalkurveneu.Profilpunktposmax_array
    End Function

    ''' <summary>
    ''' Die Strom-Eingaben der gewählten Kurve: Vorgänger, gewählter Punkt, Nachfolger.
    ''' </summary>
    Private Function Strom_Felder() As NumericUpDown()
        If RadioButton2.Checked Then Return {NumericUpDown17, NumericUpDown16, NumericUpDown15}
        If RadioButton3.Checked Then Return {NumericUpDown14, NumericUpDown13, NumericUpDown11}
        If RadioButton4.Checked Then Return {NumericUpDown9, NumericUpDown10, NumericUpDown12}
        Return {NumericUpDown2, NumericUpDown3, NumericUpDown5}
    End Function

    ''' <summary>
    ''' Füllt die Kurven von zg1 aus den Arrays (X2/Y2 in Rohwerten, Generatorströme negativ).
    ''' Anfang und Ende schließen das Band zwischen Maximal- und Minimalkurve; Profil_aktuell zeigt
    ''' den gewählten Punkt mit seinen Nachbarn.
    ''' </summary>
    Private Sub Kurven_zeichnen()
        Punkte_füllen(Signalkurveneu.Profilpunktposmax_array, Signalkurveneu.Profilpunktposmax, 1, Profilpos_list)
        Punkte_füllen(Signalkurveneu.Profilpunktposmin_array, Signalkurveneu.Profilpunktposmin, 1, Profilpos2_list)
        Punkte_füllen(Signalkurveneu.Profilpunktnegmax_array, Signalkurveneu.Profilpunktnegmax, -1, Profilneg_list)
        Punkte_füllen(Signalkurveneu.Profilpunktnegmin_array, Signalkurveneu.Profilpunktnegmin, -1, Profilneg2_list)

        Profilpos_Anfang_list.Clear()
        Profilpos_Ende_list.Clear()
        Profilneg_Anfang_list.Clear()
        Profilneg_Ende_list.Clear()
        If Profilpos_list.Count > 0 And Profilpos2_list.Count > 0 Then
            Profilpos_Anfang_list.Add(Profilpos_list(0))
            Profilpos_Anfang_list.Add(Profilpos2_list(0))
            Profilpos_Ende_list.Add(Profilpos_list(Profilpos_list.Count - 1))
            Profilpos_Ende_list.Add(Profilpos2_list(Profilpos2_list.Count - 1))
        End If
        If Profilneg_list.Count > 0 And Profilneg2_list.Count > 0 Then
            Profilneg_Anfang_list.Add(Profilneg_list(0))
            Profilneg_Anfang_list.Add(Profilneg2_list(0))
            Profilneg_Ende_list.Add(Profilneg_list(Profilneg_list.Count - 1))
            Profilneg_Ende_list.Add(Profilneg2_list(Profilneg2_list.Count - 1))
        End If

        Dim Profil() As UInt16 = Gewähltes_Profil()
        Dim Vorzeichen As Integer = If(RadioButton3.Checked Or RadioButton4.Checked, -1, 1)
        Profil_aktuell.Clear()
        For i As Integer = NumericUpDown7.Value - 1 To NumericUpDown7.Value + 1
            If i >= 1 And i <= NumericUpDown8.Value Then
                Profil_aktuell.Add(Profil(i) >> 8, Vorzeichen * (Profil(i) And &HFF))
            End If
        Next
        zg1.Invalidate()
    End Sub

    Private Sub Punkte_füllen(ByVal Profil() As UInt16, ByVal Anzahl As Integer, ByVal Vorzeichen As Integer, ByVal Liste As PointPairList)
        Liste.Clear()
        For i As Integer = 1 To Anzahl
            Liste.Add(Profil(i) >> 8, Vorzeichen * (Profil(i) And &HFF))
        Next
    End Sub

#End Region

#Region "Event Procedures"

    Private Sub RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged, RadioButton4.CheckedChanged
        If Not CType(sender, RadioButton).Checked Then Exit Sub
        ' Die Punktzahl der gewählten Kurve, dann ihr erster Punkt.
        If RadioButton1.Checked Then
            NumericUpDown8.Value = Signalkurveneu.Profilpunktposmax
        ElseIf RadioButton2.Checked Then
            NumericUpDown8.Value = Signalkurveneu.Profilpunktposmin
        ElseIf RadioButton3.Checked Then
            NumericUpDown8.Value = Signalkurveneu.Profilpunktnegmin
        ElseIf RadioButton4.Checked Then
            NumericUpDown8.Value = Signalkurveneu.Profilpunktnegmax
        End If
        NumericUpDown7.Maximum = NumericUpDown8.Value
        If NumericUpDown7.Value = 1 Then
            NumericUpDown7_ValueChanged(NumericUpDown7, EventArgs.Empty)
        Else
            NumericUpDown7.Value = 1
        End If
        Grafik_aktualisieren = True
    End Sub

    ''' <summary>
    ''' Zeichnet neu, wenn eine Eingabe es verlangt hat.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If Grafik_aktualisieren Then
            Grafik_aktualisieren = False
            Kurven_zeichnen()
        End If
    End Sub

    Private Sub zg1_Load(sender As Object, e As EventArgs) Handles zg1.Load
        Grafik_aktualisieren = True
    End Sub

    ''' <summary>
    ''' Ein Punkt der gewählten Kurve wird mit der linken Maustaste gefasst: er wird der gewählte
    ''' Punkt, und isDragPoint gilt bis zum Loslassen.
    ''' </summary>
    Private Function zg1_MouseDownEvent(sender As ZedGraphControl, e As MouseEventArgs) As Boolean Handles zg1.MouseDownEvent
        If e.Button <> MouseButtons.Left Then Return False
        If LORMETRO.PW_richtig And (Control.S_K_Option And 2) = 2 Then
            Dim Liste As PointPairList = If(RadioButton2.Checked, Profilpos2_list, If(RadioButton3.Checked, Profilneg2_list, If(RadioButton4.Checked, Profilneg_list, Profilpos_list)))
            Dim Kurve As CurveItem = myPane_P.CurveList.Find(Function(c) c.Points Is Liste)
            Dim nächste As CurveItem = Nothing
            Dim iPt As Integer
            If Kurve IsNot Nothing AndAlso myPane_P.FindNearestPoint(New PointF(e.X, e.Y), Kurve, nächste, iPt) Then
                NumericUpDown7.Value = iPt + 1
                isDragPoint = True
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Zieht den gefassten Punkt: der Strom über die Strom-Eingabe des Punkts, die Drehzahl über
    ''' NumericUpDown4 (nicht bei den Endpunkten); deren Handler halten die Nachbarn ein und prüfen
    ''' den Schnitt mit der Partnerkurve.
    ''' </summary>
    Private Function zg1_MouseMoveEvent(sender As ZedGraphControl, e As MouseEventArgs) As Boolean Handles zg1.MouseMoveEvent
        If Not isDragPoint Then Return False
        Dim x, x2, y, y2 As Double
        myPane_P.ReverseTransform(New PointF(e.X, e.Y), x, x2, y, y2)
        If RadioButton3.Checked Or RadioButton4.Checked Then y2 = -y2
        x2 = Math.Min(Math.Max(Math.Round(x2), 0), 255)
        y2 = Math.Min(Math.Max(Math.Round(y2), 0), 255)
        Strom_Felder()(1).Value = (y2 * 100) / 255
        If NumericUpDown4.Enabled Then NumericUpDown4.Value = (x2 * 100) / 255
        Kurven_zeichnen()
        Return True
    End Function

    Private Function zg1_MouseUpEvent(sender As ZedGraphControl, e As MouseEventArgs) As Boolean Handles zg1.MouseUpEvent
        If Not isDragPoint Then Return False
        isDragPoint = False
        Grafik_aktualisieren = True
        Return True
    End Function

    ''' <summary>
    ''' Schließen.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Voriger Punkt.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If NumericUpDown7.Value > 1 Then NumericUpDown7.Value = NumericUpDown7.Value - 1
    End Sub

    ''' <summary>
    ''' Nächster Punkt.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If NumericUpDown7.Value < NumericUpDown7.Maximum Then NumericUpDown7.Value = NumericUpDown7.Value + 1
    End Sub

    ' Die Ströme der Minimalkurven wie die der Maximalkurven (NumericUpDown3/2/5, 10/9/12): Motor
    ' min gewählter Punkt 16, Vorgänger 17, Nachfolger 15; Generator min 13, 14, 11. Generatorströme
    ' stehen positiv im Array und negativ in yy und den Rückfallwerten.

    ''' <summary>
    ''' Der Strom eines Punkts einer Minimalkurve: Punkt gewählter Punkt + Versatz von Profil erhält
    ''' den Wert von Feld, die Drehzahl steht in Drehzahl_Feld. Schneidet die Kurve danach ihre
    ''' Maximalkurve, fällt Feld auf den zuletzt angenommenen Punkt (x_alt, y_alt) zurück.
    ''' Vorzeichen ist -1 für die Generatorkurve.
    ''' </summary>
    Private Sub Strom_min_setzen(ByVal Feld As NumericUpDown, ByRef Rundung As Short, ByVal Drehzahl_Feld As NumericUpDown,
                                 ByVal Versatz As Integer, ByVal Profil() As UInt16, ByRef Kurve_min() As UInt32,
                                 ByVal Kurve_max() As UInt32, ByVal Vorzeichen As Short, ByRef x_alt As Short, ByRef y_alt As Short)
        If LORMETRO.PW_richtig And (Control.S_K_Option And 2) = 2 Then
            Rundung = Feld.Value * 255 / 100
            Feld.Value = (Rundung * 100) / 255
            If marker = 0 Then
                xx = Drehzahl_Feld.Value * 255 / 100
                yy = Vorzeichen * CShort(Feld.Value * 255 / 100)
                Profil(NumericUpDown7.Value + Versatz) = (Profil(NumericUpDown7.Value + Versatz) And &HFF00) + (Feld.Value * 255 / 100)
                Erzeuge_Profilkurve_255(Profil, Kurve_min)
                If Vergleiche_Listen_Schnittpunkt(Kurve_min, Kurve_max) Then
                    xx = x_alt
                    yy = y_alt
                    Feld.Value = (Vorzeichen * yy * 100) / 255
                Else
                    x_alt = xx
                    y_alt = yy
                End If
                ' Beim Ziehen des gewählten Punkts zeichnet das Ziehen selbst neu.
                If Versatz <> 0 Or Not isDragPoint Then Grafik_aktualisieren = True
            Else
                x_alt = Drehzahl_Feld.Value * 255 / 100
                y_alt = Vorzeichen * CShort(Feld.Value * 255 / 100)
            End If
            Signalkurve_prüfen()
            Endpunkte_prüfen()
        End If
    End Sub

    Private Sub NumericUpDown16_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown16.ValueChanged
        Strom_min_setzen(NumericUpDown16, Pegel_N_posmin_roh, NumericUpDown4, 0, Signalkurveneu.Profilpunktposmin_array, Profilpos2_255, Profilpos_255, 1, Pos_N_posmin_zuletzt, Pegel_N_posmin_zuletzt)
    End Sub

    Private Sub NumericUpDown17_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown17.ValueChanged
        Strom_min_setzen(NumericUpDown17, Pegel_N_minus_1_posmin_roh, NumericUpDown1, -1, Signalkurveneu.Profilpunktposmin_array, Profilpos2_255, Profilpos_255, 1, Pos_N_minus_1_posmin_zuletzt, Pegel_N_minus_1_posmin_zuletzt)
    End Sub

    Private Sub NumericUpDown15_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown15.ValueChanged
        Strom_min_setzen(NumericUpDown15, Pegel_N_plus_1_posmin_roh, NumericUpDown6, 1, Signalkurveneu.Profilpunktposmin_array, Profilpos2_255, Profilpos_255, 1, Pos_N_plus_1_posmin_zuletzt, Pegel_N_plus_1_posmin_zuletzt)
    End Sub

    Private Sub NumericUpDown13_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown13.ValueChanged
        Strom_min_setzen(NumericUpDown13, Pegel_N_negmin_roh, NumericUpDown4, 0, Signalkurveneu.Profilpunktnegmin_array, Profilneg2_255, Profilneg_255, -1, Pos_N_negmin_zuletzt, Pegel_N_negmin_zuletzt)
    End Sub

    Private Sub NumericUpDown14_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown14.ValueChanged
        Strom_min_setzen(NumericUpDown14, Pegel_N_minus_1_negmin_roh, NumericUpDown1, -1, Signalkurveneu.Profilpunktnegmin_array, Profilneg2_255, Profilneg_255, -1, Pos_N_minus_1_negmin_zuletzt, Pegel_N_minus_1_negmin_zuletzt)
    End Sub

    Private Sub NumericUpDown11_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown11.ValueChanged
        Strom_min_setzen(NumericUpDown11, Pegel_N_plus_1_negmin_roh, NumericUpDown6, 1, Signalkurveneu.Profilpunktnegmin_array, Profilneg2_255, Profilneg_255, -1, Pos_N_plus_1_negmin_zuletzt, Pegel_N_plus_1_negmin_zuletzt)
    End Sub

#End Region

End Class
