' Builds and maintains the trace chart of the Trace_LORMETRO form on a ZedGraph pane. Axis ranges
' are derived from the per-channel minima and maxima, the X axis shows minutes or seconds
' depending on CheckBox11, and the axes are mirrored into six NumericUpDown boxes. Init_Grafik
' calls Skalierung_neu to compute symmetric Y ranges, sets axes and checkbox captions, then calls
' Button_MinMax to clamp the axes and copy them into the boxes. X2Axis always holds time in
' minutes while XAxis shows minutes or seconds, and the zoom, scroll and Button_MinMax paths keep
' the two in step. The context menu's cursor and dot toggles set shared flags that the mouse-down
' handler reads to drag, place and redraw the measuring cursors.
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports ZedGraph
Imports System.Math

Partial Public Class Trace_LORMETRO
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' With min_sec_geändert = 0 this sets the full time span and the Y ranges; otherwise it only
    ''' rescales the NumericUpDown limits after a minutes/seconds switch and leaves the axes alone.
    ''' Any exception is swallowed, so Grafik_OK keeps its previous value when a step fails.
    ''' </summary>
    Public Sub Init_Grafik()
        'initialize Axis New 
        Try
            ' Runs first because the Y range code further down reads y1min, y1max, y2min and
            ' y2max, which are filled here.
            Skalierung_neu()

            If min_sec_geändert = 0 Then
                myPane_TR.XAxis.Scale.Min = 0
                myPane_TR.X2Axis.Scale.Min = 0
                ' X2Axis is in minutes, with 2 % headroom. Example: maxcount 6000, cntpm 600 gives
                ' 6000 / 600 * 1.02 = 10.2.
                myPane_TR.X2Axis.Scale.Max = maxcount / cntpm * 1.02

                If CheckBox11.Checked = True Then
                    Label9.Text = My.Resources.Resource1.Zeitachse + "  [min]"
                    myPane_TR.XAxis.Scale.Max = maxcount / cntpm * 1.02
                Else
                    Label9.Text = My.Resources.Resource1.Zeitachse + "  [sec]"
                    ' The same span in seconds. Example: 6000 / (600 / 60) * 1.02 = 612.
                    myPane_TR.XAxis.Scale.Max = maxcount / (cntpm / 60) * 1.02
                End If
                ' The two extra units keep the Button_MinMax clamp against these maxima from
                ' trimming the freshly set axis end.
                NumericUpDown1.Maximum = myPane_TR.XAxis.Scale.Max + 2
                NumericUpDown2.Maximum = myPane_TR.XAxis.Scale.Max + 2
            Else
                If CheckBox11.Checked = True Then
                    ' Converts the existing seconds limits to minutes. Example: 614 / 60 + 1 ≈
                    ' 11.23.
                    NumericUpDown1.Maximum = NumericUpDown1.Maximum / 60 + 1
                    NumericUpDown2.Maximum = NumericUpDown2.Maximum / 60 + 1
                Else
                    ' Converts minutes limits back to seconds. Example: 11.23 * 60 + 2 ≈ 676, so
                    ' the limit grows slightly on each round trip.
                    NumericUpDown1.Maximum = NumericUpDown1.Maximum * 60 + 2
                    NumericUpDown2.Maximum = NumericUpDown2.Maximum * 60 + 2
                End If
            End If
            If min_sec_geändert = 0 Then
                If Skalierung_aus_Datei = 0 Then

                    ' Pads the symmetric ranges from Skalierung_neu. Example: ±30 on the left axis
                    ' becomes -40..40, and ±5000 on the right axis becomes -5100..5100.
                    myPane_TR.YAxis.Scale.Min = y1min - 10
                    myPane_TR.YAxis.Scale.Max = y1max + 10
                    myPane_TR.Y2Axis.Scale.Min = y2min - 100
                    myPane_TR.Y2Axis.Scale.Max = y2max + 100

                Else
                    ' When Skalierung_aus_Datei is nonzero, the stored limits lmin, lmax, rmin and
                    ' rmax are used without padding.
                    myPane_TR.YAxis.Scale.Min = lmin
                    myPane_TR.YAxis.Scale.Max = lmax
                    myPane_TR.Y2Axis.Scale.Min = rmin
                    myPane_TR.Y2Axis.Scale.Max = rmax
                End If
            End If
            ' Picks the captions of the two temperature checkboxes from the T_SLR, TETP, TExtTP,
            ' _TP and TP_ flags in that priority. An empty caption leaves that box without text.
            If T_SLR = True Then
                CheckBox4.Text = "T1 (int)"
                If TExtTP = True Then
                    CheckBox5.Text = "T2 (ext)"
                Else
                    CheckBox5.Text = ""
                End If
            Else
                If TETP = True Then
                    CheckBox4.Text = "T_P"
                    CheckBox5.Text = "T_E"
                Else
                    If TExtTP = True Then
                        CheckBox4.Text = "T_P"
                        CheckBox5.Text = "T_Ext"
                    Else
                        If _TP = True Then
                            CheckBox4.Text = "T_P"
                            CheckBox5.Text = ""
                        Else
                            If TP_ = True Then
                                CheckBox4.Text = ""
                                CheckBox5.Text = "T_P"
                            End If
                        End If
                    End If
                End If
            End If
            If (CheckBox11.Checked = True) Then
                myPane_TR.XAxis.Title.Text = "[min]"
            Else
                myPane_TR.XAxis.Title.Text = "[sec]"
            End If
            ' The two-line title joins heading, file info and firmware on the first line. The
            ' second line holds the trace file name, its time and the comment in quotes.
            myPane_TR.Title.Text = Überschrift + " (" + Dateien + ") (" + FirmWare_Text + ") " + vbCrLf + Trace_Filename + " - " + DateiZeit + " - """ + Kommentar + """"

            ' Clamping and writing the boxes must come before AxisChange so the control recomputes
            ' ticks for the final ranges.
            Button_MinMax()
            zg1.AxisChange()
            zg1.Invalidate()

            Grafik_OK = 1
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Computes symmetric Y ranges from the channel extremes. Because both ranges start at 0, zero
    ''' is always inside them.
    ''' </summary>
    Public Sub Skalierung_neu()
        y1min = 0
        y1max = 0
        y2min = 0
        y2max = 0

        ' With CheckBox12 checked, the Udc extremes enter the left range divided by 10, which
        ' matches the ×10 applied in the tooltip for "Udc".
        If CheckBox12.Checked = True Then 'in V
            If y1min > (UZK_min / 10) Then y1min = (UZK_min / 10)
            If y1max < (UZK_max / 10) Then y1max = (UZK_max / 10)
        Else
            If y1min > (UZK_min) Then y1min = (UZK_min)
            If y1max < (UZK_max) Then y1max = (UZK_max)
        End If

        If min_sec_geändert = 0 Then

            ' A T1 channel with max below 0.1 and min below -9.9 is treated as empty: its box is
            ' greyed and unchecked. This only happens when the minutes/seconds state is unchanged.
            If ((T1_max < 0.1) And (T1_min < -9.9)) Then
                CheckBox4.ForeColor = Color.DarkGray
                CheckBox4.CheckState = CheckState.Unchecked

            Else
                CheckBox4.ForeColor = Color.Black
                CheckBox4.CheckState = CheckState.Checked
            End If
        End If

        If y1min > (T1_min) Then y1min = (T1_min)
        If y1max < (T1_max) Then y1max = (T1_max)

        If min_sec_geändert = 0 Then
            ' T2 also counts as empty when both extremes are exactly 0. In that case its checkbox
            ' is hidden, not just greyed.
            If (((T2_max < 0.1) And (T2_min < -9.9)) Or ((T2_min = 0) And (T2_max = 0))) Then
                CheckBox5.Visible = False
                CheckBox5.ForeColor = Color.DarkGray
                CheckBox5.CheckState = CheckState.Unchecked
            Else
                CheckBox5.Visible = True
                CheckBox5.ForeColor = Color.Black
                CheckBox5.CheckState = CheckState.Checked
            End If
        End If

        If y1min > (T2_min) Then y1min = (T2_min)
        If y1max < (T2_max) Then y1max = (T2_max)
        If y1min > (IQ_min) Then y1min = (IQ_min)
        If y1max < (IQ_max) Then y1max = (IQ_max)
        If y1min > (IQS_min) Then y1min = (IQS_min)
        If y1max < (IQS_max) Then y1max = (IQS_max)
        If y1min > (ID_min) Then y1min = (ID_min)
        If y1max < (ID_max) Then y1max = (ID_max)

        ' The right axis collects RPM, RPMS and the two signal channels. The left axis collects
        ' voltage, temperatures and currents.
        If y2min > (RPM_min) Then y2min = (RPM_min)
        If y2max < (RPM_max) Then y2max = (RPM_max)
        If y2min > (RPMS_min) Then y2min = RPMS_min
        If y2max < (RPMS_max) Then y2max = (RPMS_max)

        If y2min > (Signal1_min) Then y2min = (Signal1_min)
        If y2max < (Signal1_max) Then y2max = (Signal1_max)
        If y2min > (Signal2_min) Then y2min = (Signal2_min)
        If y2max < (Signal2_max) Then y2max = (Signal2_max)

        ' Mirrors the larger magnitude to both sides. Example: y1min -5, y1max 30 gives -(-5) = 5
        ' < 30, so y1min becomes -30.
        If (-1 * y1min) < y1max Then y1min = (-1 * y1max) Else y1max = (-1 * y1min)
        If (-1 * y2min) < y2max Then y2min = (-1 * y2max) Else y2max = (-1 * y2min)



    End Sub

    ''' <summary>
    ''' Clamps the axes to allowed ranges, derives XAxis from X2Axis, and writes the results into
    ''' the NumericUpDown boxes. It is called after init and after each zoom.
    ''' </summary>
    Public Sub Button_MinMax()
        'Limits axis

        If myPane_TR.X2Axis.Scale.Min < 0 Then myPane_TR.X2Axis.Scale.Min = 0
        If myPane_TR.X2Axis.Scale.Max < 0 Then myPane_TR.X2Axis.Scale.Max = 0

        If CheckBox11.Checked = True Then
            ' In minutes mode the boxes hold minutes, so X2Axis is compared with their maxima
            ' directly.
            If myPane_TR.X2Axis.Scale.Min > NumericUpDown1.Maximum Then myPane_TR.X2Axis.Scale.Min = NumericUpDown1.Maximum
            If myPane_TR.X2Axis.Scale.Max > NumericUpDown2.Maximum Then myPane_TR.X2Axis.Scale.Max = NumericUpDown2.Maximum
        Else
            ' In seconds mode the boxes hold seconds; dividing by 60 compares them in X2Axis
            ' minutes. Example: a maximum of 614 allows at most 10.23 min.
            If myPane_TR.X2Axis.Scale.Min > NumericUpDown1.Maximum / 60 Then myPane_TR.X2Axis.Scale.Min = NumericUpDown1.Maximum / 60
            If myPane_TR.X2Axis.Scale.Max > NumericUpDown2.Maximum / 60 Then myPane_TR.X2Axis.Scale.Max = NumericUpDown2.Maximum / 60
        End If

        If CheckBox11.Checked = True Then
            myPane_TR.XAxis.Scale.Min = myPane_TR.X2Axis.Scale.Min
            myPane_TR.XAxis.Scale.Max = myPane_TR.X2Axis.Scale.Max
        Else
            ' XAxis is the visible scale, so in seconds mode it is X2Axis times 60.
            myPane_TR.XAxis.Scale.Min = myPane_TR.X2Axis.Scale.Min * 60
            myPane_TR.XAxis.Scale.Max = myPane_TR.X2Axis.Scale.Max * 60
        End If

        ' Left axis ends are held within ±1000, and the right axis within ±100000 further down.
        If myPane_TR.YAxis.Scale.Min > 1000 Then myPane_TR.YAxis.Scale.Min = 1000
        If myPane_TR.YAxis.Scale.Max > 1000 Then myPane_TR.YAxis.Scale.Max = 1000
        If myPane_TR.YAxis.Scale.Min < -1000 Then myPane_TR.YAxis.Scale.Min = -1000
        If myPane_TR.YAxis.Scale.Max < -1000 Then myPane_TR.YAxis.Scale.Max = -1000

        If myPane_TR.Y2Axis.Scale.Min > 100000 Then myPane_TR.Y2Axis.Scale.Min = 100000
        If myPane_TR.Y2Axis.Scale.Max > 100000 Then myPane_TR.Y2Axis.Scale.Max = 100000
        If myPane_TR.Y2Axis.Scale.Min < -100000 Then myPane_TR.Y2Axis.Scale.Min = -100000
        If myPane_TR.Y2Axis.Scale.Max < -100000 Then myPane_TR.Y2Axis.Scale.Max = -100000

        ' The boxes are written from the axes, so Achsen_ValueChanged leaves them alone.
        xAchsen_Update = 1
        If CheckBox11.Checked = True Then
            NumericUpDown2.Value = myPane_TR.X2Axis.Scale.Max
            NumericUpDown1.Value = myPane_TR.X2Axis.Scale.Min
        Else
            ' NumericUpDown.Value throws outside Minimum..Maximum, so the seconds value is capped
            ' at the maximum. Rounding in the ×60 conversion could otherwise exceed it.
            If CDec(myPane_TR.X2Axis.Scale.Max * 60) >= NumericUpDown2.Maximum Then
                NumericUpDown2.Value = NumericUpDown2.Maximum
            Else
                NumericUpDown2.Value = CDec(myPane_TR.X2Axis.Scale.Max) * 60
            End If
            If CDec(myPane_TR.X2Axis.Scale.Min * 60) <= NumericUpDown1.Minimum Then
                NumericUpDown1.Value = NumericUpDown1.Minimum
            Else
                NumericUpDown1.Value = CDec(myPane_TR.X2Axis.Scale.Min) * 60
            End If
        End If

        ' Left and right Y limits go into boxes 3–6 with max before min, in the same way as the X
        ' boxes.
        NumericUpDown3.Value = myPane_TR.YAxis.Scale.Max
        NumericUpDown4.Value = myPane_TR.YAxis.Scale.Min

        NumericUpDown5.Value = myPane_TR.Y2Axis.Scale.Max
        NumericUpDown6.Value = myPane_TR.Y2Axis.Scale.Min
        xAchsen_Update = 0

    End Sub


    Private Sub Trace_LORMETRO_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        'align and size the control to fill the form

        Dim loc As New Point(10, 10)
        zg1.Location = loc
        ' Leaves a 150-pixel strip at the right of the form for the controls beside the chart,
        ' plus a 10-pixel margin elsewhere.
        Dim size As New Size(Me.ClientRectangle.Width - 150, Me.ClientRectangle.Height - 20)
        zg1.Size = size

    End Sub
    ''' <summary>
    ''' Builds the hover text for the point under the mouse. The unit is chosen from the curve's
    ''' label text, so renamed curves show no unit.
    ''' </summary>
    Private Function MyPointValueEvent(control As ZedGraphControl, pane As GraphPane, curve As CurveItem, iPt As Integer) As String Handles zg1.PointValueEvent
        ' Get the PointPair that is under the mouse

        Dim Einheit As String

        ' curve(iPt) is the point ZedGraph found under the mouse; pt2 is a copy whose Y may be
        ' rescaled for display.
        Dim ptclick As PointPair = curve(iPt)
        Dim pt2 As New PointPair()
        pt2.X = ptclick.X
        pt2.Y = ptclick.Y


        If curve.Label.Text = "RPM" Or curve.Label.Text = "RPMref" Then
            Einheit = "RPM"
        Else
            If curve.Label.Text = "Iq" Or curve.Label.Text = "Id" Then
                Einheit = "Aac"
            Else
                If curve.Label.Text = "Udc" Then
                    Einheit = "Vdc"
                Else
                    If curve.Label.Text = "T1" Or curve.Label.Text = "T2" Or curve.Label.Text = "T_E" Or curve.Label.Text = "T_P" Or curve.Label.Text = "T_Ext" Or curve.Label.Text = "T1 (int)" Or curve.Label.Text = "T2 (ext)" Then
                        Einheit = "°C"
                    Else
                        If curve.Label.Text = "Servosignal" Or curve.Label.Text = "servo signal" Then
                            Einheit = "µsec"
                        Else
                            If curve.Label.Text = "Debug" Or curve.Label.Text = "debug" Then
                                Einheit = "digits"
                            Else
                                Einheit = ""
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Create mouse over string
        Dim anzeige As String

        ' A curve with an empty label gives an empty string, so no tooltip text is shown for it.
        If curve.Label.Text = "" Then
            anzeige = ""
        Else
            ' Point X values are read as minutes: printed directly in minutes mode, or multiplied
            ' by 60 in seconds mode. Example: X = 1.5 shows "1.500 min" or "90.000 sec".
            If CheckBox11.Checked = True Then
                If CheckBox12.Checked = True And curve.Label.Text = "Udc" Then
                    ' Undoes the /10 applied to Udc in volt mode. Example: a plotted 48 reads "Udc
                    ' is 480.00Vdc".
                    pt2.Y = ptclick.Y * 10
                    anzeige = curve.Label.Text + " is " + Format(pt2.Y, "0.00") + Einheit + " at " +
                         Format(ptclick.X, "0.000") + " min"
                Else
                    anzeige = curve.Label.Text + " is " + Format(ptclick.Y, "0.00") + Einheit + " at " +
                         Format(ptclick.X, "0.000") + " min"
                End If


            Else
                ' Seconds mode prints Y with three decimals, while minutes mode uses two.
                If CheckBox12.Checked = True And curve.Label.Text = "Udc" Then
                    pt2.Y = ptclick.Y * 10
                    anzeige = curve.Label.Text + " is " + Format(pt2.Y, "0.000") + Einheit + " at " +
                         Format(ptclick.X * 60, "0.000") + " sec"
                Else
                    anzeige = curve.Label.Text + " is " + Format(ptclick.Y, "0.000") + Einheit + " at " +
                         Format(ptclick.X * 60, "0.000") + " sec"
                End If

            End If
        End If

        Return anzeige
    End Function

    ''' <summary>
    ''' Replaces parts of ZedGraph's default context menu with cursor and dot toggles each time the
    ''' menu opens. The check marks reflect the current flags.
    ''' </summary>
    Private Sub MyContextMenuBuilder(control As ZedGraphControl, menu As ContextMenuStrip, mousePt As Point, objState As ZedGraphControl.ContextMenuObjectState) Handles zg1.ContextMenuBuilder

        ' Indices shift after each Remove. Items at positions 0, 1, 1 and 4 of the shrinking list
        ' are the original items 0, 2, 3 and 7.
        menu.Items.Remove(menu.Items(0))
        menu.Items.Remove(menu.Items(1))
        menu.Items.Remove(menu.Items(1))
        menu.Items.Remove(menu.Items(4))

        Dim separator_3 As New ToolStripSeparator
        Dim Cursor_1_menu As New ToolStripMenuItem
        Dim Cursor_2_menu As New ToolStripMenuItem
        Dim Cursor_both_menu As New ToolStripMenuItem
        Dim Cursor_clear_menu As New ToolStripMenuItem
        Dim Cursor_right_menu As New ToolStripMenuItem
        Dim Punkte_menu As New ToolStripMenuItem

        ' A separator is appended, then six new items. Each is tagged "standard" and wired to a
        ' handler in this class.
        menu.Items.Add(separator_3)

        Cursor_1_menu.Name = "1.Cursor"
        Cursor_1_menu.Tag = "standard"
        Cursor_1_menu.Text = "1.Cursor"
        Cursor_1_menu.Checked = Cursor_1_checked

        AddHandler Cursor_1_menu.Click, AddressOf Cursor_1
        menu.Items.Add(Cursor_1_menu)

        Cursor_2_menu.Name = "2.Cursor"
        Cursor_2_menu.Tag = "standard"
        Cursor_2_menu.Text = "2.Cursor"
        Cursor_2_menu.Checked = Cursor_2_checked

        AddHandler Cursor_2_menu.Click, AddressOf Cursor_2
        menu.Items.Add(Cursor_2_menu)

        Cursor_both_menu.Name = "paired Cursors"
        Cursor_both_menu.Tag = "standard"
        Cursor_both_menu.Text = "paired Cursors"
        Cursor_both_menu.Checked = Cursor_both_checked
        AddHandler Cursor_both_menu.Click, AddressOf Cursor_both
        menu.Items.Add(Cursor_both_menu)

        Cursor_clear_menu.Name = "clear Cursors"
        Cursor_clear_menu.Tag = "standard"
        Cursor_clear_menu.Text = "clear Cursors"
        AddHandler Cursor_clear_menu.Click, AddressOf Cursor_clear
        menu.Items.Add(Cursor_clear_menu)

        Cursor_right_menu.Name = "right Cursors"
        Cursor_right_menu.Tag = "standard"
        Cursor_right_menu.Text = "right Cursors"
        Cursor_right_menu.Checked = Cursor_right_checked
        AddHandler Cursor_right_menu.Click, AddressOf Cursor_right
        menu.Items.Add(Cursor_right_menu)

        Punkte_menu.Name = "show dots"
        Punkte_menu.Tag = "standard"
        Punkte_menu.Text = "show dots"
        Punkte_menu.Checked = Punkte_aktiv
        AddHandler Punkte_menu.Click, AddressOf Points_show
        menu.Items.Add(Punkte_menu)

        ' Moves the item tagged "save_as" to the second position in the menu. Only the first match
        ' is moved.
        Dim Meintest As New ToolStripMenuItem
        For Each Meintest In menu.Items
            If CStr(Meintest.Tag) = "save_as" Then
                menu.Items.Remove(Meintest)
                menu.Items.Insert(1, Meintest)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Toggles cursor-1 mode. Turning it on clears the other two modes, so at most one placement
    ''' mode is active; turning it off ends any drag in progress.
    ''' </summary>
    Public Sub Cursor_1(ByVal sender As Object, ByVal e As System.EventArgs)

        Cursor_1_checked = Not Cursor_1_checked
        If Cursor_1_checked = True Then
            Cursor_2_checked = False
            Cursor_both_checked = False
        Else
            isDragPoint1 = False
        End If
    End Sub

    ''' <summary>
    ''' Mirrors Cursor_1 for the second cursor.
    ''' </summary>
    Public Sub Cursor_2(ByVal sender As Object, ByVal e As System.EventArgs)
        Cursor_2_checked = Not Cursor_2_checked
        If Cursor_2_checked = True Then
            Cursor_1_checked = False
            Cursor_both_checked = False
        Else
            isDragPoint2 = False
        End If
    End Sub
    ''' <summary>
    ''' Paired mode moves both cursors together. Switching it off resets all three drag flags so no
    ''' half-finished drag survives.
    ''' </summary>
    Public Sub Cursor_both(ByVal sender As Object, ByVal e As System.EventArgs)

        Cursor_both_checked = Not Cursor_both_checked
        If Cursor_both_checked = True Then
            Cursor_2_checked = False
            Cursor_1_checked = False
        Else
            isDragPoint1 = False
            isDragPoint2 = False
            isDragPointP = False
        End If


    End Sub

    ''' <summary>
    ''' Removes both cursors and every placement or drag state, empties the per-cursor lists, and
    ''' rebuilds curves and labels.
    ''' </summary>
    Public Sub Cursor_clear(ByVal sender As Object, ByVal e As System.EventArgs)
        Cursor_2_checked = False
        Cursor_1_checked = False
        Cursor_both_checked = False
        Cursor_1_set = False
        Cursor_2_set = False
        Cursor_1_klick.Clear()
        Cursor_1x_klick.Clear()
        Cursor_1y_klick.Clear()
        Cursor_1_right.Clear()
        Cursor_1_down.Clear()
        Cursor_2_klick.Clear()
        Cursor_2x_klick.Clear()
        Cursor_2y_klick.Clear()
        Cursor_2_right.Clear()
        Cursor_2_down.Clear()
        ' Clears every graphic object on the pane, not only cursor marks; Kurven_erzeugen then
        ' redraws the curves.
        myPane_TR.GraphObjList.Clear()
        Kurven_erzeugen()
        Positionlabel()
        Invalidate()
    End Sub
    ''' <summary>
    ''' Toggles point symbols, then redraws the curves with or without dots.
    ''' </summary>
    Public Sub Points_show(ByVal sender As Object, ByVal e As System.EventArgs)

        Punkte_aktiv = Not Punkte_aktiv

        Kurven_erzeugen()
        zg1.Invalidate()

    End Sub
    ''' <summary>
    ''' Toggles the right-side cursor option. Only cursors already placed are redrawn, then curves
    ''' and labels are rebuilt.
    ''' </summary>
    Public Sub Cursor_right(ByVal sender As Object, ByVal e As System.EventArgs)

        Cursor_right_checked = Not Cursor_right_checked
        If Cursor_1_set = True Then Cursor1()
        If Cursor_2_set = True Then Cursor2()
        Kurven_erzeugen()
        Positionlabel()

    End Sub

    ''' <summary>
    ''' Runs after each zoom step. Button_MinMax syncs XAxis from X2Axis and writes the boxes, then
    ''' both cursors are redrawn.
    ''' </summary>
    Private Sub Zg1_ZoomEvent(control As ZedGraphControl, oldState As ZoomState, newState As ZoomState) Handles zg1.ZoomEvent

        ' Here we get notification everytime the user zooms
        Button_MinMax()
        ' The flag is set while the cursors are redrawn, then cleared only if the previous state
        ' was a zoom. An exception reading the state leaves it at 1.
        Trace_auslesen_Zoom = 1
        Cursor1()
        Cursor2()
        Try
            If oldState.TypeString = "Zoom" Then
                Trace_auslesen_Zoom = 0
            End If
        Catch ex As Exception
            Trace_auslesen_Zoom = 1
        End Try
    End Sub

    ''' <summary>
    ''' After a scroll, XAxis is the changed scale, so X2Axis is derived from it here, the reverse
    ''' of Button_MinMax.
    ''' </summary>
    Private Sub Zg1_ScrollEvent(control As ZedGraphControl, scrollbar As ScrollBar, oldState As ZoomState, newState As ZoomState) Handles zg1.ScrollDoneEvent
        ' Scroll von X1 durch messen auf X2 umrechnen
        Trace_auslesen_Zoom = 1
        Cursor1()
        Cursor2()

        ' In seconds mode the X2Axis values are divided by 60. Example: an XAxis of 120..600 s
        ' gives an X2Axis of 2..10 min.
        If CheckBox11.Checked = True Then
            myPane_TR.X2Axis.Scale.Max = myPane_TR.XAxis.Scale.Max
            myPane_TR.X2Axis.Scale.Min = myPane_TR.XAxis.Scale.Min
        Else
            myPane_TR.X2Axis.Scale.Max = myPane_TR.XAxis.Scale.Max / 60
            myPane_TR.X2Axis.Scale.Min = myPane_TR.XAxis.Scale.Min / 60
        End If
        ' xAchsen werte an NumericUpDown Zeit weitergeben

        xAchsen_Update = 1
        ' XAxis is already in the boxes' unit, minutes or seconds, so its values are written
        ' without conversion.
        NumericUpDown2.Value = myPane_TR.XAxis.Scale.Max
        NumericUpDown1.Value = myPane_TR.XAxis.Scale.Min
        xAchsen_Update = 0

    End Sub
    ''' <summary>
    ''' Handles placing, dragging and moving cursors on each mouse press. Returning False lets
    ''' ZedGraph continue its own mouse handling.
    ''' </summary>
    Private Function ZedGraphControl1_MouseDownEvent(ByVal zgControl As ZedGraph.ZedGraphControl, ByVal e As System.Windows.Forms.MouseEventArgs) As Boolean Handles zg1.MouseDownEvent
        Dim shift1 As Boolean

        shift1 = False

        Dim mouse_klick As New PointF(e.X, e.Y)

        ' Converts the pixel position into scale values x, x2, y and y2. x2 (minutes) is stored as
        ' the cursor's time, and y and y2 hold the left and right axis readings.
        myPane_TR.ReverseTransform(mouse_klick, x, x2, y, y2)

        'Cursor 1
        If Cursor_1_checked = True Then
            Cursor_1_mousePt = mouse_klick

            ' The first press near cursor 1's marker curve starts a drag and records the time. A
            ' later left press more than 500 ms after that drops the cursor there.
            If isDragPoint1 = False And myPane_TR.FindNearestPoint(mouse_klick, myCurveSollC1, dragCurve, dragIndex) Then
                If shift1 = False Then
                    isDragPoint1 = True
                    mauszeit = Date.Now
                End If
            ElseIf (Cursor_1_set = False Or isDragPoint1 = True) And e.Button = System.Windows.Forms.MouseButtons.Left _
                And Date.Now.Subtract(mauszeit).TotalMilliseconds > 500 Then
                ' Placing also ends cursor-1 mode. shift1 keeps a press that placed a cursor from
                ' starting a drag in a later block of the same call.
                shift1 = True
                Cursor_1_checked = False
                Cursor_1_set = True
                isDragPoint1 = False
                Cursor_1x = x2
                Cursor_1y = y
                Cursor_1y2 = y2
                Cursor1()
            End If
            Positionlabel()
        End If
        'Cursor 2
        If Cursor_2_checked = True Then
            Cursor_2_mousePt = mouse_klick

            ' Mirrors the cursor-1 logic for cursor 2 and its marker curve myCurveSollC2.
            If isDragPoint2 = False And myPane_TR.FindNearestPoint(mouse_klick, myCurveSollC2, dragCurve, dragIndex) Then
                If shift1 = False Then
                    isDragPoint2 = True
                    mauszeit = Date.Now
                End If
            ElseIf (Cursor_2_set = False Or isDragPoint2 = True) And e.Button = System.Windows.Forms.MouseButtons.Left And Date.Now.Subtract(mauszeit).TotalMilliseconds > 500 Then
                shift1 = True
                Cursor_2_checked = False
                Cursor_2_set = True
                isDragPoint2 = False
                Cursor_2x = x2
                Cursor_2y = y
                Cursor_2y2 = y2
                Cursor2()
            End If
            Positionlabel()
        End If

        ' Cursor_both

        If Cursor_both_checked = True Then
            ' With both cursors placed, a press near cursor 2's marker grabs the pair with cursor
            ' 2 leading. Cursor 2 is checked before cursor 1.
            If isDragPointP = False And Cursor_1_set = True And Cursor_2_set = True And myPane_TR.FindNearestPoint(mouse_klick, myCurveSollC2, dragCurve, dragIndex) Then
                If shift1 = False Then
                    isDragPointP = True
                    isDragPoint2 = True
                    mauszeit = Date.Now
                End If
            ElseIf isDragPointP = False And Cursor_1_set = True And Cursor_2_set = True And myPane_TR.FindNearestPoint(mouse_klick, myCurveSollC1, dragCurve, dragIndex) Then
                If shift1 = False Then
                    isDragPointP = True
                    isDragPoint1 = True
                    mauszeit = Date.Now
                End If
            ElseIf isDragPointP = True And Cursor_1_set = True And Cursor_2_set = True And e.Button = System.Windows.Forms.MouseButtons.Left And Date.Now.Subtract(mauszeit).TotalMilliseconds > 500 Then
                Cursor_both_checked = False
                ' The leading cursor jumps to the press, and the other moves by the same offset.
                ' Example: Cursor_2x 3.0, Cursor_1x 1.0, press at 5.0 gives Cursor_1x = 5 + 1 - 3
                ' = 3.0.
                If isDragPoint2 = True Then
                    Dim xxx, yyy, yyy2 As Double
                    xxx = Cursor_2x
                    yyy = Cursor_2y
                    yyy2 = Cursor_2y2
                    Cursor_2x = x2
                    Cursor_2y = y
                    Cursor_2y2 = y2
                    Cursor2()
                    ' The old position of the leading cursor was saved in xxx, yyy and yyy2 before
                    ' it was overwritten, so the offset is taken from the move.
                    Cursor_1x = Cursor_2x + Cursor_1x - xxx
                    Cursor_1y = Cursor_2y + Cursor_1y - yyy
                    Cursor_1y2 = Cursor_2y2 + Cursor_1y2 - yyy2
                    Cursor1()
                Else
                    Dim xxx, yyy, yyy2 As Double
                    xxx = Cursor_1x
                    yyy = Cursor_1y
                    yyy2 = Cursor_1y2
                    Cursor_1x = x2
                    Cursor_1y = y
                    Cursor_1y2 = y2
                    Cursor1()
                    Cursor_2x = Cursor_1x + Cursor_2x - xxx
                    Cursor_2y = Cursor_1y + Cursor_2y - yyy
                    Cursor_2y2 = Cursor_1y2 + Cursor_2y2 - yyy2
                    Cursor2()
                End If
                isDragPointP = False
                isDragPoint2 = False
                isDragPoint1 = False
                Positionlabel()
            End If

        End If

        ' False signals the event is not fully handled, so ZedGraph's default pan and zoom
        ' handling still runs.
        Return False
    End Function

End Class
