''' <summary>
''' A chart form that polls a device and plots 64 values on a ZedGraph curve with the X axis fixed
''' to 0..64 and the Y axis to -200..+200. Load restores the saved window placement, builds the pane
''' and only then starts Timer1. Each tick, Timer1_prog sends two COM_H requests, copies 32 values
''' from each reply into D8 and rebuilds D8_list, which the plotted curve is bound to. The mouse
''' handlers tell ZedGraph to skip its own handling only for points inside an X window. FormClosed
''' saves the window placement and stops the timer.
''' </summary>
Public Class FTB_D8
    Public myCurve As ZedGraph.LineItem
    Dim myPane_FTB_D8 As ZedGraph.GraphPane
    Dim D8_list As New ZedGraph.PointPairList()
    ''' <summary>
    ''' Holds indexes 0..64, but only 0..63 are filled and plotted. A reply that fails the check in
    ''' Timer1_prog leaves its 32 slots holding their previous values.
    ''' </summary>
    Dim D8(64) As Single
    Private dragCurve As ZedGraph.CurveItem
    Private dragIndex As Integer
    Private startPair As ZedGraph.PointPair
    Private myCurveSoll As ZedGraph.LineItem
    Private xx As Decimal
    Private yy As Decimal
    Private lastx As Double
    Private nextx As Double
    Private TXBuffer(256) As Byte
    ''' <summary>
    ''' Reused by every request, so the bytes from the previous reply stay until COM_H overwrites
    ''' them.
    ''' </summary>
    Private RXBuffer(256) As Byte

    Public Sub New()
        InitializeComponent()
        ' Supplies the tooltip text, which ZedGraph shows only when IsShowPointValues is True, and
        ' Load sets it to False.
        AddHandler zg1.PointValueEvent, AddressOf MyPointValueEvent
    End Sub

    Private Sub FTB_D8_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Fewer screens than at the last run sets Screens_changed, so a window saved on a monitor
        ' that is now gone can be recentered below.
        If Screen.AllScreens.Length < My.Settings.FTB_D8_screen Then
            LORMETRO.Screens_changed = True
        End If
        My.Settings.FTB_D8_screen = Screen.AllScreens.Length
        My.Settings.Save()

        ' An empty position means nothing was ever saved, so the designer's placement is kept.
        If Not My.Settings.FTB_D8_position.IsEmpty Then
            Me.Size = My.Settings.FTB_D8_size
            Me.Location = My.Settings.FTB_D8_position
            Me.WindowState = My.Settings.FTB_D8_state
        End If

        If LORMETRO.Screens_changed = True Then
            ' Only the window's top-left corner is tested, and only against the primary screen.
            If Screen.PrimaryScreen.WorkingArea.Contains(Me.Location) = False Then
                Me.CenterToScreen()
            End If
        End If

        Me.myPane_FTB_D8 = Me.zg1.GraphPane
        With Me.myPane_FTB_D8

            .CurveList.Clear()
            .XAxis.Cross = 0

            .YAxis.Scale.MagAuto = False
            .Y2Axis.Scale.MagAuto = False
            .XAxis.Scale.MagAuto = False
        End With

        ZedGraph.GraphPane.Default.NearestTol = 15
        ' The curve keeps a reference to D8_list, so clearing and refilling that list in
        ' Timer1_prog changes the plot without adding the curve again.
        myCurveSoll = myPane_FTB_D8.AddCurve("D8", D8_list, Color.Black, ZedGraph.SymbolType.Circle)
        myCurveSoll.Line.Width = 3

        myPane_FTB_D8.Title.FontSpec.Size = 8
        myPane_FTB_D8.XAxis.Title.FontSpec.Size = 8
        myPane_FTB_D8.XAxis.MajorGrid.IsVisible = True
        myPane_FTB_D8.XAxis.Scale.FontSpec.Size = 8
        myPane_FTB_D8.YAxis.MajorGrid.IsVisible = True
        myPane_FTB_D8.YAxis.Scale.FontSpec.FontColor = Color.Black
        myPane_FTB_D8.YAxis.Title.FontSpec.Size = 8
        myPane_FTB_D8.YAxis.Scale.FontSpec.Size = 8
        myPane_FTB_D8.YAxis.Title.FontSpec.FontColor = Color.Black
        myPane_FTB_D8.YAxis.MajorTic.IsOpposite = True
        myPane_FTB_D8.YAxis.MinorTic.IsOpposite = True
        myPane_FTB_D8.YAxis.MajorGrid.IsZeroLine = False
        myPane_FTB_D8.YAxis.Scale.Align = ZedGraph.AlignP.Inside

        myPane_FTB_D8.XAxis.Scale.Min = 0
        myPane_FTB_D8.XAxis.Scale.Max = 64

        myPane_FTB_D8.YAxis.Scale.Min = -200
        myPane_FTB_D8.YAxis.Scale.Max = +200

        myPane_FTB_D8.Chart.Fill = New ZedGraph.Fill(Color.White, Color.White, 45.0F)
        zg1.IsShowHScrollBar = False
        zg1.IsShowVScrollBar = False
        zg1.IsAutoScrollRange = False
        zg1.IsScrollY2 = False
        zg1.IsShowPointValues = False
        zg1.IsEnableWheelZoom = True
        zg1.IsEnableHZoom = True
        zg1.IsEnableVZoom = True
        ' Applies the fixed scales and layout before the first paint.
        zg1.AxisChange()
        zg1.Invalidate()

        myPane_FTB_D8.Title.Text = ""
        ' Started last because Timer1_prog needs D8_list and the curve to exist.
        Timer1.Start()

    End Sub

    Private Sub FTB_D8_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        SetSize()
    End Sub

    Public Sub SetSize()

        Dim zgLocation As New Point(10, 10)
        zg1.Location = zgLocation
        ' Leaves a 10-pixel margin on every side, for example a 400x300 client area gives a
        ' 380x280 chart.
        Dim zgSize As New Size(Me.ClientRectangle.Width - 20, Me.ClientRectangle.Height - 20)
        zg1.Size = zgSize
    End Sub

    Private Function MyPointValueEvent(ByVal control As ZedGraph.ZedGraphControl, ByVal pane As ZedGraph.GraphPane,
        ByVal curve As ZedGraph.CurveItem, ByVal iPt As Integer) As String
        ' Get the PointPair that is under the mouse
        Dim pt As ZedGraph.PointPair = curve(iPt)
        ' Produces text such as "D8 is 12.3 at 5", with Y rounded to one decimal place and X to a
        ' whole number.
        Return curve.Label.Text + " is " + Format(pt.Y, "0.0") & " at " + Format(pt.X, "0")
    End Function 'MyPointValueEvent

    ''' <summary>
    ''' Moves the menu item tagged "save_as" to position 1. The Exit Sub right after changing the
    ''' collection is needed, because continuing the For Each over a modified collection would
    ''' throw.
    ''' </summary>
    Private Sub MyContextMenuBuilder(ByVal control As ZedGraph.ZedGraphControl, ByVal menu As ContextMenuStrip, ByVal mousePt As Point, ByVal objState As ZedGraph.ZedGraphControl.ContextMenuObjectState) Handles zg1.ContextMenuBuilder
        Dim item As ToolStripMenuItem = New ToolStripMenuItem()
        For Each item In menu.Items
            If CStr(item.Tag) = "save_as" Then
                menu.Items.Remove(item)
                menu.Items.Insert(1, item)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' After each zoom, X is clamped back into 0..64, and Cross is reset so the X axis stays drawn
    ''' at Y = 0.
    ''' </summary>
    Private Sub Zg1_ZoomEvent(ByVal control As ZedGraph.ZedGraphControl, ByVal oldState As ZedGraph.ZoomState, ByVal newState As ZedGraph.ZoomState) Handles zg1.ZoomEvent
        If myPane_FTB_D8.XAxis.Scale.Min < 0 Then
            myPane_FTB_D8.XAxis.Scale.Min = 0
        End If
        If myPane_FTB_D8.XAxis.Scale.Max > 64 Then
            myPane_FTB_D8.XAxis.Scale.Max = 64
        End If
        myPane_FTB_D8.XAxis.Cross = 0
    End Sub

    Private Sub FTB_D8_FormClosed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.FormClosed
        ' Size and location are stored only in the Normal state, so maximized bounds never replace
        ' them. Minimized is never stored, so the next open does not start minimized.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.FTB_D8_size = Me.Size
            My.Settings.FTB_D8_position = Me.Location
        End If
        If Me.WindowState <> FormWindowState.Minimized Then My.Settings.FTB_D8_state = Me.WindowState
        My.Settings.Save()
        ' Stops polling once the form is closed.
        Timer1.Stop()
        Dim step_int As Integer = LORMETRO.boot_start

    End Sub

    ''' <summary>
    ''' The nearest-point search only looks at myCurveSoll and writes its result into dragCurve and
    ''' dragIndex. Returning True tells ZedGraph the event was handled.
    ''' </summary>
    Private Function ZedGraphControl1_MouseDownEvent(ByVal zgControl As ZedGraph.ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles zg1.MouseDownEvent

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Save the mouse location
            Dim mousePt As New PointF(e.X, e.Y)

            ' Find the Curve that contains this point
            Dim found As Boolean = myPane_FTB_D8.FindNearestPoint(mousePt, myCurveSoll, dragCurve, dragIndex)

            ' I only want to allow dragging of the "Set" curve
            If found = True AndAlso (CDec(dragCurve(dragIndex).X) > 800 And CDec(dragCurve(dragIndex).X) < 2200) Then

                ' Reached only for a point found with X strictly between 800 and 2200.
                Return True
            End If

        End If

        Return False
    End Function

    ''' <summary>
    ''' Runs the same search and X window as the mouse-down handler, but on every move while the
    ''' left button is held.
    ''' </summary>
    Private Function ZedGraphControl1_MouseMoveEvent(ByVal zgControl As ZedGraph.ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles zg1.MouseMoveEvent

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Save the mouse location
            Dim mousePt As New PointF(e.X, e.Y)

            ' Find the Curve that contains this point
            Dim found As Boolean = myPane_FTB_D8.FindNearestPoint(mousePt, myCurveSoll, dragCurve, dragIndex)

            ' I only want to allow dragging of the "Set" curve
            If found = True AndAlso (CDec(dragCurve(dragIndex).X) > 800 And CDec(dragCurve(dragIndex).X) < 2200) Then

                Return True
            End If

        End If

        Return False
    End Function
    ''' <summary>
    ''' Runs once a second from Timer1 and does nothing while LORMETRO.boot_start is not 0, so the device
    ''' is never queried during booting.
    ''' </summary>
    Public Sub Timer1_prog()
        Dim step_int As Integer = LORMETRO.boot_start
        If step_int = 0 Then
            ' With i = 0 the request is 62 and fills D8(0..31). With i = 1 the request is 63 and
            ' fills D8(32..63).
            For i As Integer = 0 To 1
                LORMETRO.T1_Tick = 0
                LORMETRO.LORMETRO_DLL.COM_H(i + 62, RXBuffer)
                ' A reply whose third byte is not 72 is skipped, so its half of D8 keeps the
                ' earlier values.
                If RXBuffer(2) = 72 Then
                    For j As Integer = 0 To 31
                        ' Each value is read from 4 bytes starting at offset 3, so j = 0 reads
                        ' from byte 3 and j = 31 from byte 127.
                        D8(j + (i * 32)) = LORMETRO.Byte_to_Single(RXBuffer, (j * 4) + 3)
                    Next
                End If
            Next i
            ' The list is rebuilt from all 64 entries on every tick, and each point's X is its
            ' index k.
            D8_list.Clear()
            For k As Integer = 0 To 63
                D8_list.Add(k, D8(k))
            Next
            ' Only redraws. No AxisChange is called, so the fixed scales and the user's zoom
            ' remain.
            zg1.Refresh()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1_prog()
    End Sub
End Class
