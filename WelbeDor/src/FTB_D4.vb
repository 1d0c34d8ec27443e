' Polls two device channels on each timer tick, unpacks 32 single-precision values from each reply
' into one 64-value array, and plots it as a single black curve on a ZedGraph pane with fixed axes
' of x 0 to 64 and y -200 to 200. Load restores the window geometry from settings, builds the pane
' around D4_list and then starts the timer, so the first poll finds the curve already bound.
' Zooming is clamped back to the 0 to 64 x-range. The mouse handlers look up the curve point
' nearest the cursor and report the event as handled only for a narrow x-window.
Imports ZedGraph

Public Class FTB_D4
    Public myCurve As LineItem

    Private myPane_FTB_D4 As GraphPane
    Dim D4_list As New PointPairList
    ''' <summary>
    ''' The VB upper bound gives 65 slots (0 to 64); Timer1_prog writes and plots only indices 0 to
    ''' 63.
    ''' </summary>
    Dim D4(64) As Single
    Private dragCurve As CurveItem
    Private dragIndex As Integer
    Private startPair As PointPair

    Private myCurveSoll As LineItem

    Private xx As Decimal
    Private yy As Decimal
    Dim lastx As Double

    Dim nextx As Double
    Dim TXBuffer(256) As Byte
    ''' <summary>
    ''' COM_H fills this buffer. The code reads the marker at byte 2 and 128 data bytes from offset
    ''' 3, so the last value (i = 31) starts at offset 127.
    ''' </summary>
    Dim RXBuffer(256) As Byte

    Public Sub New()
        InitializeComponent()
        ' Supplies tooltip text for hovered points, but Load sets IsShowPointValues to False.
        AddHandler zg1.PointValueEvent, AddressOf MyPointValueEvent
    End Sub

    Private Sub FTB_D4_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' If fewer screens are present than at the last run, the flag is set before the current
        ' count is stored. This lets a position saved on a monitor that is now gone be re-centred
        ' below.
        If Screen.AllScreens.Length < My.Settings.FTB_D4_screen Then
            LORMETRO.Screens_changed = True
        End If
        My.Settings.FTB_D4_screen = Screen.AllScreens.Length
        My.Settings.Save()

        ' Saved geometry is applied only once a position has been stored, so the first run keeps
        ' the designer defaults.
        If Not My.Settings.FTB_D4_position.IsEmpty Then
            Me.Size = My.Settings.FTB_D4_size
            Me.Location = My.Settings.FTB_D4_position
            Me.WindowState = My.Settings.FTB_D4_state
        End If

        If LORMETRO.Screens_changed Then
            ' Only the primary screen's working area is checked. A window placed on a remaining
            ' secondary monitor is also re-centred.
            If Not Screen.PrimaryScreen.WorkingArea.Contains(Me.Location) Then
                Me.CenterToScreen()
            End If
        End If


        myPane_FTB_D4 = Me.zg1.GraphPane
        myPane_FTB_D4.CurveList.Clear()

        myPane_FTB_D4.XAxis.Cross = 0.0
        myPane_FTB_D4.YAxis.Scale.MagAuto = False

        myPane_FTB_D4.Y2Axis.Scale.MagAuto = False
        myPane_FTB_D4.XAxis.Scale.MagAuto = False
        GraphPane.Default.NearestTol = 15.0F
        ' The curve holds D4_list itself, so clearing and refilling that list in Timer1_prog
        ' changes what is drawn on the next refresh.
        Me.myCurveSoll = myPane_FTB_D4.AddCurve("D4", Me.D4_list, Color.Black, CType(14, SymbolType))
        myCurveSoll.Line.Width = 3

        myPane_FTB_D4.Title.FontSpec.Size = 8
        myPane_FTB_D4.XAxis.Title.FontSpec.Size = 8
        myPane_FTB_D4.XAxis.MajorGrid.IsVisible = True
        myPane_FTB_D4.XAxis.Scale.FontSpec.Size = 8


        ' Grid für Y-Achse einblenden
        myPane_FTB_D4.YAxis.MajorGrid.IsVisible = True
        myPane_FTB_D4.YAxis.Scale.FontSpec.FontColor = Color.Black
        myPane_FTB_D4.YAxis.Title.FontSpec.Size = 8
        myPane_FTB_D4.YAxis.Scale.FontSpec.Size = 8
        myPane_FTB_D4.YAxis.Title.FontSpec.FontColor = Color.Black
        myPane_FTB_D4.YAxis.MajorTic.IsOpposite = True

        myPane_FTB_D4.YAxis.MinorTic.IsOpposite = True
        myPane_FTB_D4.YAxis.MajorGrid.IsZeroLine = False
        myPane_FTB_D4.YAxis.Scale.Align = AlignP.Inside


        ' Fixed scales with MagAuto off keep the axes stable while the data is replaced on every
        ' tick.
        myPane_FTB_D4.XAxis.Scale.Min = 0
        myPane_FTB_D4.XAxis.Scale.Max = 64

        myPane_FTB_D4.YAxis.Scale.Min = -200
        myPane_FTB_D4.YAxis.Scale.Max = 200

        ' Hintergrund des Diagramms weiss machen
        myPane_FTB_D4.Chart.Fill = New Fill(Color.White, Color.White, 45.0F)

        zg1.IsShowHScrollBar = False
        zg1.IsShowVScrollBar = False
        zg1.IsAutoScrollRange = False
        zg1.IsScrollY2 = False
        zg1.IsShowPointValues = False

        zg1.IsEnableWheelZoom = True
        zg1.IsEnableHZoom = True
        zg1.IsEnableVZoom = True

        zg1.AxisChange()
        zg1.Invalidate()
        myPane_FTB_D4.Title.Text = ""

        Timer1.Start()

    End Sub

    Private Sub FTB_D4_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        SetSize()
    End Sub

    Public Sub SetSize()
        Dim loc As New Point(10, 10)
        Me.zg1.Location = loc
        ' Keeps a 10-pixel margin on every side. For example, an 800x600 client area gives a
        ' 780x580 graph at (10,10).
        Dim size_zg As New Size(Me.ClientRectangle.Width - 20, Me.ClientRectangle.Height - 20)
        Me.zg1.Size = size_zg
    End Sub

    Private Function MyPointValueEvent(ByVal control As ZedGraphControl, ByVal pane As GraphPane,
        ByVal curve As CurveItem, ByVal iPt As Integer) As String
        ' Get the PointPair that is under the mouse
        Dim pt As PointPair = curve(iPt)
        ' For example, label "D4" with Y = 12.345 and X = 7 gives "D4 is 12.3 at 7".
        Return curve.Label.Text + " is " + Format(pt.Y, "0.0") & " at " + Format(pt.X, "0")
    End Function 'MyPointValueEvent

    Private Sub MyContextMenuBuilder(ByVal control As ZedGraphControl, ByVal menu As System.Windows.Forms.ContextMenuStrip, ByVal mousePt As System.Drawing.Point, ByVal objState As ZedGraphControl.ContextMenuObjectState) Handles zg1.ContextMenuBuilder
        ' Save As PosLab...

        Dim save_as As New ToolStripMenuItem

        ' Moves the item tagged "save_as" to index 1. Exit For stops the enumeration right after
        ' the collection is modified.
        For Each save_as In menu.Items
            If CType(save_as.Tag, [String]) = "save_as" Then
                menu.Items.Remove(save_as)
                menu.Items.Insert(1, save_as)
                Exit For
            End If
        Next
    End Sub

    Private Sub Zg1_ZoomEvent(ByVal control As ZedGraphControl, ByVal oldState As ZoomState, ByVal newState As ZoomState) Handles zg1.ZoomEvent
        ' Clamps any zoom or pan to the data range. For example, zooming out to -10..80 becomes
        ' 0..64.
        If myPane_FTB_D4.XAxis.Scale.Min < 0.0 Then
            myPane_FTB_D4.XAxis.Scale.Min = 0.0
        End If
        If myPane_FTB_D4.XAxis.Scale.Max > 64.0 Then
            myPane_FTB_D4.XAxis.Scale.Max = 64.0
        End If
        myPane_FTB_D4.XAxis.Cross = 0.0

    End Sub

    ' #######################################################################
    Private Sub FTB_D4_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed

        ' Size and position are stored only in the Normal state, so maximized bounds never
        ' overwrite them. The state itself is saved unless minimized, so the form never reopens
        ' minimized.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.FTB_D4_size = Me.Size
            My.Settings.FTB_D4_position = Me.Location
        End If
        If Me.WindowState <> FormWindowState.Minimized Then My.Settings.FTB_D4_state = Me.WindowState
        My.Settings.Save()

        ' Stops polling so no tick runs against the closing form.
        Timer1.Stop()

        If LORMETRO.boot_start Then

        End If

    End Sub

    Private Function ZedGraphControl1_MouseDownEvent(ByVal zgControl As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles zg1.MouseDownEvent

        ' Wenn der Left-Mouse-Button gedrückt wird
        ' Und die Applikation nicht schon irgendeinen Punkt draggt, 
        ' dann versuche irgendein Draggbares Objekt zu finden
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Suche nach irgendeiner Kurve an jedem Maus-Down-Ereignis
            ' Wenn gefunden, speichere die Kurve und den Punkt-Index für verwendung 
            ' in den Mouse-Move-Ereignissen und gib true zurück um anzuzeigen, das
            ' die MouseDown-Operation "gehandelt" wurde.
            Dim mousePt As New PointF(e.X, e.Y)


            ' Searches only myCurveSoll and fills dragCurve and dragIndex. Returning True tells
            ' ZedGraph the mouse-down was handled, which holds only when the point's X lies
            ' strictly between 800 and 2200.
            If myPane_FTB_D4.FindNearestPoint(mousePt, myCurveSoll, dragCurve, dragIndex) = True Then
                ' Punkt gefunden

                ' Anfangsposition kopieren
                If CDec(dragCurve(dragIndex).X) > 800D And CDec(dragCurve(dragIndex).X) < 2200D Then

                    Return True
                End If
            End If
        End If

        ' Ansonsten gibt es keinen Punkt 
        Return False
    End Function

    Private Function ZedGraphControl1_MouseMoveEvent(ByVal zgControl As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles zg1.MouseMoveEvent

        ' Ein Punkt kann nur gedraged werden, wenn die Maus BEIM DRAGGEN
        ' innerhalb der Grenzen liegt!

        ' Wenn der Left-Mouse-Button gedrückt wird
        ' Und die Applikation nicht schon irgendeinen Punkt draggt, 
        ' dann versuche irgendein Draggbares Objekt zu finden
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Suche nach irgendeiner Kurve an jedem Maus-Down-Ereignis
            ' Wenn gefunden, speichere die Kurve und den Punkt-Index für verwendung 
            ' in den Mouse-Move-Ereignissen und gib true zurück um anzuzeigen, das
            ' die MouseDown-Operation "gehandelt" wurde.
            Dim mousePt As New PointF(e.X, e.Y)

            ' Repeats the nearest-point search on every move while the left button is down,
            ' overwriting dragCurve and dragIndex each time.
            If myPane_FTB_D4.FindNearestPoint(mousePt, myCurveSoll, dragCurve, dragIndex) = True Then
                ' Punkt gefunden

                ' Anfangsposition kopieren
                If CDec(dragCurve(dragIndex).X) > 800D And CDec(dragCurve(dragIndex).X) < 2200D Then
                    Return True
                End If
            End If
        End If

        ' Ansonsten gibt es keinen Punkt 
        Return False

    End Function
    Sub Timer1_prog()
        Dim channel As Integer

        ' The device is polled only while boot_start is 0. Otherwise the plot keeps its last data.
        If LORMETRO.boot_start = 0 Then

            For channel = 0 To 1


                LORMETRO.T1_Tick = 0

                ' Channels 0 and 1 are requested with the arguments 54 and 55.
                LORMETRO.LORMETRO_DLL.COM_H(channel + 54, RXBuffer)
                ' A reply is used only if byte 2 is "H". Otherwise that channel's 32 slots keep
                ' their previous values.
                If RXBuffer(2) = Asc("H") Then

                    For i As Integer = 0 To 31
                        ' Channel c fills D4(c*32) to D4(c*32+31). For example, channel 1 with i =
                        ' 0 writes D4(32) from offset 3.
                        D4(i + channel * 32) = CSng(LORMETRO.Byte_to_Single(RXBuffer, i * 4 + 3))
                    Next

                End If

            Next
            ' The list is rebuilt each tick with x equal to the array index, so the points always
            ' span x 0 to 63.
            Call D4_list.Clear()
            For i As Integer = 0 To 63
                Call D4_list.Add(i, D4(i)) ' x,y hinzufügen
            Next

            ' Refresh repaints immediately so the new values show within the same tick.
            zg1.Refresh()
        End If

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1_prog()
    End Sub
End Class
