' Saves this chart form's state when it closes, lays out its two ZedGraph controls, rebuilds the
' chart's context menu, and handles mouse and keyboard input on the chart. Mouse down decides
' whether a drag moves the status text box or a point of the track curve Cursor_Crosshair_ZG(2),
' and stores that choice in statusfenster_Drag, track_mouse_drag_enable, dragCurve and dragindex.
' Mouse move then acts on those fields, and it also stores the last cursor position for the
' space-key handler. Space adds or finishes track points, and Delete removes the point being
' dragged. The context-menu check flags select which of these behaviours apply.
Imports ZedGraph
Imports LORMETRO_Net


Partial Public Class RPMlim_kurve
    Inherits Form


    Private Sub RPMlim_kurve_FormClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosed

        ' Size and position are stored only in the Normal state, so maximized or minimized bounds
        ' never overwrite the saved normal bounds. The state itself is stored unless minimized.
        If WindowState = FormWindowState.Normal Then
            My.Settings.RPMlim_kurve_size = Size
            My.Settings.RPMlim_kurve_position = Location
        End If

        If WindowState <> FormWindowState.Minimized Then My.Settings.RPMlim_kurve_state = WindowState
        ' This first Save persists the window bounds and state before the thread is stopped and
        ' the control values are collected.
        My.Settings.Save()

        RPMlim_kurve_geladen = False

        ' The timer is stopped before the worker thread is aborted. Task2_start is reset so that a
        ' later close does not abort the same thread again.
        Timer1.Stop()
        If (Task2_start = True) Then
            trd2.Abort()
            Task2_start = False
        End If

        ' Stores -1 if nothing is selected in the combo box.
        My.Settings.ComboBox1_SelectedIndex = ComboBox1.SelectedIndex

        My.Settings.RPMlim_kurve_Checkbox6 = CheckBox6.Checked
        My.Settings.RPMlim_kurve_Checkbox7 = CheckBox7.Checked


        ' NumericUpDown values are stored as Decimal, so no precision is lost when they are
        ' restored.
        My.Settings.RPMlim_kurve_NUD_13 = NumericUpDown13.Value
        My.Settings.RPMlim_kurve_NUD_14 = NumericUpDown14.Value
        My.Settings.RPMlim_kurve_NUD_6 = NumericUpDown6.Value
        My.Settings.RPMlim_kurve_NUD_4 = NumericUpDown4.Value

        ' The three tracking-mode flags are stored so that the context menu reopens with the same
        ' mode checked.
        My.Settings.RPMlim_kurve_kontext_cursor = kontext_menu_standard_checked
        My.Settings.RPMlim_kurve_kontext_track = kontext_menu_track_free_cursor_checked
        My.Settings.RPMlim_kurve_kontext_track_ap = kontext_menu_track_ap_cursor_checked


        My.Settings.RPMlim_kurve_NUD_EM1 = NumericUpDown_EM1.Value
        My.Settings.RPMlim_kurve_NUD_EM2 = NumericUpDown_EM2.Value
        My.Settings.RPMlim_kurve_NUD_EM3 = NumericUpDown_EM3.Value

        ' All four radio buttons of each group are stored separately, so the restored group has
        ' the same single checked button.
        My.Settings.RPMlim_kurve_RB_EM1 = RadioButton_EM1.Checked
        My.Settings.RPMlim_kurve_RB_EM2 = RadioButton_EM2.Checked
        My.Settings.RPMlim_kurve_RB_EM5 = RadioButton_EM5.Checked
        My.Settings.RPMlim_kurve_RB_EM10 = RadioButton_EM10.Checked

        ''''EE''''
        My.Settings.RPMlim_kurve_NUD_EE1 = NumericUpDown_EE1.Value
        My.Settings.RPMlim_kurve_NUD_EE2 = NumericUpDown_EE2.Value
        My.Settings.RPMlim_kurve_NUD_EE3 = NumericUpDown_EE3.Value

        My.Settings.RPMlim_kurve_RB_EE1 = RadioButton_EE1.Checked
        My.Settings.RPMlim_kurve_RB_EE2 = RadioButton_EE2.Checked
        My.Settings.RPMlim_kurve_RB_EE5 = RadioButton_EE5.Checked
        My.Settings.RPMlim_kurve_RB_EE10 = RadioButton_EE10.Checked

        ''''ES''''
        My.Settings.RPMlim_kurve_NUD_ES1 = NumericUpDown_ES1.Value
        My.Settings.RPMlim_kurve_NUD_ES2 = NumericUpDown_ES2.Value
        My.Settings.RPMlim_kurve_NUD_ES3 = NumericUpDown_ES3.Value

        My.Settings.RPMlim_kurve_RB_ES1 = RadioButton_ES1.Checked
        My.Settings.RPMlim_kurve_RB_ES2 = RadioButton_ES2.Checked
        My.Settings.RPMlim_kurve_RB_ES5 = RadioButton_ES5.Checked
        My.Settings.RPMlim_kurve_RB_ES10 = RadioButton_ES10.Checked

        ''''PM''''''

        My.Settings.RPMlim_kurve_NUD_PM1 = NumericUpDown_PM1.Value
        My.Settings.RPMlim_kurve_NUD_PM3 = NumericUpDown_PM3.Value

        My.Settings.RPMlim_kurve_RB_PM1 = RadioButton_PM1.Checked
        My.Settings.RPMlim_kurve_RB_PM2 = RadioButton_PM2.Checked
        My.Settings.RPMlim_kurve_RB_PM5 = RadioButton_PM5.Checked
        My.Settings.RPMlim_kurve_RB_PM10 = RadioButton_PM10.Checked

        ''''PE''''

        My.Settings.RPMlim_kurve_NUD_PE1 = NumericUpDown_PE1.Value
        My.Settings.RPMlim_kurve_NUD_PE3 = NumericUpDown_PE3.Value

        My.Settings.RPMlim_kurve_RB_PE1 = RadioButton_PE1.Checked
        My.Settings.RPMlim_kurve_RB_PE2 = RadioButton_PE2.Checked
        My.Settings.RPMlim_kurve_RB_PE5 = RadioButton_PE5.Checked
        My.Settings.RPMlim_kurve_RB_PE10 = RadioButton_PE10.Checked

        ''''PS''''
        My.Settings.RPMlim_kurve_NUD_PS1 = NumericUpDown_PS1.Value
        My.Settings.RPMlim_kurve_NUD_PS3 = NumericUpDown_PS3.Value

        My.Settings.RPMlim_kurve_RB_PS1 = RadioButton_PS1.Checked
        My.Settings.RPMlim_kurve_RB_PS2 = RadioButton_PS2.Checked
        My.Settings.RPMlim_kurve_RB_PS5 = RadioButton_PS5.Checked
        My.Settings.RPMlim_kurve_RB_PS10 = RadioButton_PS10.Checked


        ''''PVM''''
        My.Settings.RPMlim_kurve_NUD_PVM1 = NumericUpDown_PVM1.Value
        My.Settings.RPMlim_kurve_NUD_PVM3 = NumericUpDown_PVM3.Value

        My.Settings.RPMlim_kurve_RB_PVM1 = RadioButton_PVM1.Checked
        My.Settings.RPMlim_kurve_RB_PVM2 = RadioButton_PVM2.Checked
        My.Settings.RPMlim_kurve_RB_PVM5 = RadioButton_PVM5.Checked
        My.Settings.RPMlim_kurve_RB_PVM10 = RadioButton_PVM10.Checked


        ''''PVE''''
        My.Settings.RPMlim_kurve_NUD_PVE1 = NumericUpDown_PVE1.Value
        My.Settings.RPMlim_kurve_NUD_PVE3 = NumericUpDown_PVE3.Value

        My.Settings.RPMlim_kurve_RB_PVE1 = RadioButton_PVE1.Checked
        My.Settings.RPMlim_kurve_RB_PVE2 = RadioButton_PVE2.Checked
        My.Settings.RPMlim_kurve_RB_PVE5 = RadioButton_PVE5.Checked
        My.Settings.RPMlim_kurve_RB_PVE10 = RadioButton_PVE10.Checked

        ''''PVS''''
        My.Settings.RPMlim_kurve_NUD_PVS1 = NumericUpDown_PVS1.Value
        My.Settings.RPMlim_kurve_NUD_PVS3 = NumericUpDown_PVS3.Value

        My.Settings.RPMlim_kurve_RB_PVS1 = RadioButton_PVS1.Checked
        My.Settings.RPMlim_kurve_RB_PVS2 = RadioButton_PVS2.Checked
        My.Settings.RPMlim_kurve_RB_PVS5 = RadioButton_PVS5.Checked
        My.Settings.RPMlim_kurve_RB_PVS10 = RadioButton_PVS10.Checked

        ' A second Save persists all the control values gathered since the first one.
        My.Settings.Save()

        ' Processes pending window messages before the close completes.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Bit 16 of S_K_Option together with a tab other than the first splits the area left of a 180
    ''' px strip: for a client width of 1180, zg1 is 875 wide at x=10 and zg2 is 125 wide at x=885.
    ''' In every other case zg2 shrinks to 50x50 behind zg1. When bit 16 is clear, zg1 uses the full
    ''' width minus a 10 px margin on each side.
    ''' </summary>
    Sub SetSize()

        If ((My.Forms.Control.S_K_Option And 16) = 16 And TabControl1.SelectedIndex > 0) Then
            zg1.Location = New Point(10, 10)
            ' The Double product is converted implicitly to Integer for the Point and Size
            ' arguments.
            zg2.Location = New Point((Me.ClientRectangle.Width - 180) * 0.875 + 10, 10)

            zg1.Size = New System.Drawing.Size((Me.ClientRectangle.Width - 180) * 0.875, Me.ClientRectangle.Height - 20)
            zg2.Size = New System.Drawing.Size((Me.ClientRectangle.Width - 180) * 0.125, Me.ClientRectangle.Height - 20)

        ElseIf ((My.Forms.Control.S_K_Option And 16) = 16 And TabControl1.SelectedIndex = 0) Then
            zg1.Location = New Point(10, 10)
            zg2.Location = New Point(10, 10)

            zg1.Size = New System.Drawing.Size(Me.ClientRectangle.Width - 180, Me.ClientRectangle.Height - 20)
            zg2.Size = New System.Drawing.Size(50, 50)
        Else
            zg1.Location = New Point(10, 10)
            zg2.Location = New Point(10, 10)

            zg1.Size = New System.Drawing.Size(Me.ClientRectangle.Width - 20, Me.ClientRectangle.Height - 20)
            zg2.Size = New System.Drawing.Size(50, 50)
        End If

    End Sub


    ''' <summary>
    ''' Replaces parts of ZedGraph's default context menu with tracking commands. The items added
    ''' depend on is_menu and on the three tracking check flags.
    ''' </summary>
    Private Sub MyContextMenuBuilder(ByVal control As ZedGraphControl, ByVal menu As ContextMenuStrip, ByVal mousePt As Point, ByVal objState As ZedGraphControl.ContextMenuObjectState) Handles zg1.ContextMenuBuilder

        Dim item1 = New ToolStripMenuItem()
        Dim item2 = New ToolStripMenuItem()
        Dim item3 = New ToolStripMenuItem()
        Dim item4 = New ToolStripMenuItem()


        Dim separator_men1 = New ToolStripSeparator()

        Dim Cursor = New ToolStripMenuItem()
        Dim Clear = New ToolStripMenuItem()
        Dim Save = New ToolStripMenuItem()
        Dim Open = New ToolStripMenuItem()

        ' Removing index 0 and then index 1 twice deletes the original items 0, 2 and 3 and keeps
        ' item 1. The menu must hold at least four items, or the last Items(1) lookup throws.
        menu.Items.Remove(menu.Items(0))
        menu.Items.Remove(menu.Items(1))
        menu.Items.Remove(menu.Items(1))

        menu.Items.Add(separator_men1)

        ' Only the Tag differs between these branches, so StandardKontext can tell which value set
        ' is active. An is_menu value outside 1 to 10 adds no Track Cursor item.
        If (is_menu = 1) Then
            item3.Name = "Test1"
            item3.Tag = "standard_values"
            item3.Text = "Track Cursor"
            item3.Checked = kontext_menu_standard_checked
            AddHandler item3.Click, AddressOf StandardKontext
            menu.Items.Add(item3)

        ElseIf (is_menu = 2 Or is_menu = 3 Or is_menu = 4) Then
            item3.Name = "Test1"
            item3.Tag = "eta_values"
            item3.Text = "Track Cursor"
            item3.Checked = kontext_menu_standard_checked
            AddHandler item3.Click, AddressOf StandardKontext
            menu.Items.Add(item3)

        ElseIf (is_menu = 5 Or is_menu = 6 Or is_menu = 7) Then
            item3.Name = "Test1"
            item3.Tag = "pin_values"
            item3.Text = "Track Cursor"
            item3.Checked = kontext_menu_standard_checked
            AddHandler item3.Click, AddressOf StandardKontext
            menu.Items.Add(item3)

        ElseIf (is_menu = 8 Or is_menu = 9 Or is_menu = 10) Then
            item3.Name = "Test1"
            item3.Tag = "pv_values"
            item3.Text = "Track Cursor"
            item3.Checked = kontext_menu_standard_checked
            AddHandler item3.Click, AddressOf StandardKontext
            menu.Items.Add(item3)
        End If

        ' These five items are added whatever the value of is_menu. The local named Cursor hides
        ' the form's Cursor property within this method.
        item4.Name = "Test4"
        item4.Tag = "Tracker"
        item4.Text = My.Resources.Resource1.TrackCursor
        item4.Checked = kontext_menu_track_free_cursor_checked
        AddHandler item4.Click, AddressOf TrackerCursor
        menu.Items.Add(item4)


        Cursor.Name = "Test4"
        Cursor.Tag = "Tracker"
        Cursor.Text = My.Resources.Resource1.TrackArbeitspunkt
        Cursor.Checked = kontext_menu_track_ap_cursor_checked
        AddHandler Cursor.Click, AddressOf TrackerAP
        menu.Items.Add(Cursor)

        Clear.Name = "Test3"
        Clear.Tag = "Tracker"
        Clear.Text = My.Resources.Resource1.TrackLoeschen
        AddHandler Clear.Click, AddressOf TrackerClear
        menu.Items.Add(Clear)

        Save.Name = "Test3"
        Save.Tag = "Tracker"
        Save.Text = My.Resources.Resource1.TrackSpeichern
        AddHandler Save.Click, AddressOf TrackerSaveAs
        menu.Items.Add(Save)

        Open.Name = "Test3"
        Open.Tag = "Tracker"
        Open.Text = My.Resources.Resource1.TrackLaden
        AddHandler Open.Click, AddressOf TrackerOpenFile
        menu.Items.Add(Open)

        ' Looks for ZedGraph's own item tagged "save_as" and replaces it at index 1 with a copy
        ' wired to BildSpeichern, so the old handler no longer runs. Exit For is required because
        ' the collection changes during the loop.
        For Each item1 In menu.Items
            If (CStr(item1.Tag) = "save_as") Then
                item2.Name = item1.Name
                item2.Tag = item1.Tag
                item2.Text = item1.Text
                menu.Items.Remove(item1)
                AddHandler item2.Click, AddressOf BildSpeichern
                menu.Items.Insert(1, item2)
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Keeps the X axis from starting below zero. If a zoom or pan gives Min -500 and Max 7500
    ''' while Scalemax is 8000, the result is Min 0 and Max 8000. Any zoom with a non-negative Min
    ''' records its Max as the new Scalemax.
    ''' </summary>
    Private Sub Zg1_ZoomEvent(ByVal control As ZedGraph.ZedGraphControl, ByVal oldState As ZedGraph.ZoomState, ByVal newState As ZedGraph.ZoomState) Handles zg1.ZoomEvent

        If myPane_AP.XAxis.Scale.Min < 0 Then
            myPane_AP.XAxis.Scale.Min = 0
            If myPane_AP.XAxis.Scale.Max < Scalemax Then
                myPane_AP.XAxis.Scale.Max = Scalemax
            End If
        Else
            Scalemax = myPane_AP.XAxis.Scale.Max
        End If

    End Sub

    ''' <summary>
    ''' Returning True tells ZedGraph that the click was handled, so its own zoom or pan does not
    ''' start. The status text box is tested first and wins over track points lying beneath it.
    ''' </summary>
    Private Function ZedGraphControl1_MouseDownEvent(ByVal zgControl As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles zg1.MouseDownEvent

        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            Dim mousePt As New PointF(e.X, e.Y)

            ' See if we have mouse down on any point in the active CurveLists
            Dim newObject As New Object

            ' Find the nearest point
            Dim index As Integer

            Dim found As Boolean
            Using g As Graphics = zg1.CreateGraphics()
                found = myPane_AP.FindNearestObject(mousePt, g, newObject, index)
            End Using
            If found Then
                Dim zgObj As GraphObj = TryCast(newObject, GraphObj)
                ' check if text object and tag set
                If ((Not (zgObj Is Nothing)) AndAlso (TypeOf zgObj Is TextObj) AndAlso (DirectCast(zgObj.Tag, String) = "Statusfenster")) Then
                    statusfenster_Drag = True
                    Return True
                End If
            End If

            ' Only in free-track mode with at least one track point can a point drag start.
            ' FindNearestPoint also sets dragCurve and dragindex for the move handler.
            If (Cursor_Crosshair_ZG(2).Count > 0 And (kontext_menu_track_free_cursor_checked = True)) Then

                If (myPane_AP.FindNearestPoint(mousePt, selectedcurve, dragCurve, dragindex)) Then
                    ' check if any track vorhanden

                    If (Cursor_Crosshair_ZG(2)(dragindex).Z <> -1) Then
                        track_mouse_drag_enable = True
                        Return True
                    End If

                End If

            End If

        End If

        Return False

    End Function

    ''' <summary>
    ''' The cursor's chart coordinates are updated on every move while either tracking mode is on,
    ''' even with no button pressed. kontext_menu_eta_mouse_point is read later when space adds a
    ''' track point.
    ''' </summary>
    Private Function ZedGraphControl1_MousemoveEvent(ByVal zgControl As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles zg1.MouseMoveEvent

        If (kontext_menu_track_free_cursor_checked = True Or kontext_menu_standard_checked = True) Then

            Dim eta_mouse_pt As New PointF(e.X, e.Y)

            Dim x_temp As Double
            Dim y_temp As Double
            myPane_AP.ReverseTransform(eta_mouse_pt, x_temp, y_temp)

            kontext_menu_punkt.RPM = x_temp
            kontext_menu_punkt.Iac = y_temp
            kontext_menu_eta_mouse_point = eta_mouse_pt
        End If

        If e.Button = Windows.Forms.MouseButtons.Left Then

            Dim mousePt As New PointF(e.X, e.Y)

            ' Statusfenster verschieben
            If (statusfenster_Drag = True) Then

                Dim pos_x As Double = 0
                Dim pos_y As Double = 0

                myPane_AP.ReverseTransform(mousePt, pos_x, pos_y)

                ' The Y call passes Max before Min, the reverse of the X call. Both results are
                ' then clamped to 0..1, which keeps the status box inside the pane.
                statusfenster_x = F_Map(pos_x, myPane_AP.XAxis.Scale.Min, myPane_AP.XAxis.Scale.Max, 0, 100) / 100
                statusfenster_y = F_Map(pos_y, myPane_AP.YAxis.Scale.Max, myPane_AP.YAxis.Scale.Min, 0, 100) / 100

                If (statusfenster_x > 1) Then
                    statusfenster_x = 1
                ElseIf (statusfenster_x < 0) Then
                    statusfenster_x = 0
                End If

                If (statusfenster_y > 1) Then
                    statusfenster_y = 1
                ElseIf (statusfenster_y < 0) Then
                    statusfenster_y = 0
                End If

                Return True

            End If


        End If


        ' This block does not check the mouse button. A point drag stays active after the button
        ' is released and ends only through space or Delete.
        If (track_mouse_drag_enable = True AndAlso Cursor_Crosshair_ZG(2).Count > 0) Then
            If (kontextlabel_point_ok = True) Then
                Dim mousePt As New PointF(e.X, e.Y)
                Dim x As Double
                Dim y As Double

                myPane_AP.ReverseTransform(mousePt, x, y)

                Dim mouse_punkt As RPMlim_kurve.Punkt
                mouse_punkt.RPM = x
                mouse_punkt.Iac = y

                Dim mymouse = zg1.PointToClient(Cursor.Position)
                Dim new_punkt As New PointPair(x, y)

                ' The point moves only while the cursor is inside zg1 and inside MKL_Area.
                ' Otherwise it stays where it was and False lets ZedGraph handle the move.
                If zg1.ClientRectangle.Contains(mymouse) AndAlso Point_in_Poly(MKL_Area, mouse_punkt, 100) Then
                    ' The PointPair is replaced in place, so the curve's X order is restored only
                    ' when the drag ends.
                    DirectCast(dragCurve.Points, PointPairList)(dragindex) = new_punkt

                    Return True
                End If
            End If
        End If

        Return False

    End Function

    ''' <summary>
    ''' Only the status-box drag ends here. Returning False leaves ZedGraph's default mouse-up
    ''' handling in place.
    ''' </summary>
    Private Function ZedGraphControl1_MouseUpEvent(ByVal zgControl As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles zg1.MouseUpEvent

        ' Statusfenster verschieben
        statusfenster_Drag = False

        Return False
    End Function

    ''' <summary>
    ''' sender must be a NumericUpDown and e a HandledMouseEventArgs, or DirectCast throws. Each
    ''' call moves the value by exactly one Increment, whatever the size of Delta. Setting Handled
    ''' stops the default wheel handling.
    ''' </summary>
    Private Sub ScrollHandlerFunction(sender As Object, e As MouseEventArgs)
        Dim nud = DirectCast(sender, NumericUpDown)

        DirectCast(e, HandledMouseEventArgs).Handled = True
        Dim newValue As Decimal = nud.Value + If(e.Delta > 0, nud.Increment, -nud.Increment)
        ' The value is clamped to the control's range. With Value 10, Increment 0.5 and Maximum
        ' 10.2, scrolling up gives 10.2.
        nud.Value = Math.Max(nud.Minimum, Math.Min(newValue, nud.Maximum))
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Select Case (keyData)
            Case Keys.Delete
                ' Delete acts only during a point drag and only when more than two points remain,
                ' so the track always keeps at least two points. In every other case the key goes
                ' to the base class.
                If dragindex <= Cursor_Crosshair_ZG(2).Count - 1 And track_mouse_drag_enable = True And Cursor_Crosshair_ZG(2).Count > 2 Then
                    Cursor_Crosshair_ZG(2).RemoveAt(dragindex)
                    track_mouse_drag_enable = False
                    dragindex = 0

                    Return True
                End If
        End Select

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Protected Overrides Function ProcessKeyPreview(ByRef msg As Message) As Boolean

        Const WM_KEYUP = &H101


        ' Acts on the release of key code &H20, the space bar. Focus moves to zg1 first. Returning
        ' True consumes the key, so no focused button or checkbox also reacts to it.
        If msg.Msg = WM_KEYUP Then
            If msg.WParam.ToInt32 = &H20 Then
                zg1.Focus()

                ' The standard mode has priority and only toggles pinning of the label point. The
                ' free-track and operating-point branches run only when that mode is off.
                If (kontext_menu_standard_checked = True) Then
                    kontextlabel_point_pinned = Not (kontextlabel_point_pinned)
                    Return True

                ElseIf (kontextlabel_point_ok = True And kontext_menu_track_free_cursor_checked = True) Then

                    ' When no drag is active, a point is added at the last mouse position to curve
                    ' 2 as (x, y) and to curve 3 as (x, 0). Both curves are re-sorted by X so they
                    ' stay aligned in X order.
                    If (track_mouse_drag_enable = False) Then

                        Dim x_temp As Double
                        Dim y_temp As Double

                        myPane_AP.ReverseTransform(kontext_menu_eta_mouse_point, x_temp, y_temp)
                        ' Neuen Punkt an Cursor adden
                        Cursor_Crosshair_ZG(2).Add(x_temp, y_temp)
                        Cursor_Crosshair_ZG(2).Sort(SortType.XValues)


                        Cursor_Crosshair_ZG(3).Add(x_temp, 0)
                        Cursor_Crosshair_ZG(3).Sort(SortType.XValues)
                    Else

                        ' Space ends a drag. Curve 2 is re-sorted because the moved point may now
                        ' be out of X order.
                        track_mouse_drag_enable = False
                        Cursor_Crosshair_ZG(2).Sort()
                    End If
                    Return True
                ElseIf (kontext_menu_track_ap_cursor_checked = True) Then

                    ' Operating-point entries get Z = -1, which makes mouse down refuse to drag
                    ' them. Curve 3 receives Id_a where curve 2 receives Iq_a.
                    Cursor_Crosshair_ZG(2).Add(A_Konst_R.RPM_a, A_Konst_R.Iq_a, -1)
                    Cursor_Crosshair_ZG(2).Sort(SortType.XValues)
                    Cursor_Crosshair_ZG(3).Add(A_Konst_R.RPM_a, A_Konst_R.Id_a, -1)
                    Cursor_Crosshair_ZG(3).Sort(SortType.XValues)

                    Return True
                End If
            End If
        End If

        Return MyBase.ProcessKeyPreview(msg)

    End Function

End Class
