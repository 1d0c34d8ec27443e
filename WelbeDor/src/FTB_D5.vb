' Polls a device on a timer and plots 64 decoded values as one black curve on a ZedGraph chart
' with X fixed to 0..64 and Y to -200..200. Load restores the window geometry, builds the pane
' around D5_list and only then starts Timer1. Each tick fills the shared D5 array from two device
' replies, rebuilds D5_list from it and redraws. Zoom clamps X back into range. Closing saves the
' geometry and stops the timer.
Imports ZedGraph

Partial Public Class FTB_D5


    Public myCurve As LineItem
    Private myPane_FTB_D5 As GraphPane
    Private D5_list As New PointPairList()
    ''' <summary>
    ''' Holds 65 elements (0..64), but only indices 0..63 are filled and plotted.
    ''' </summary>
    Private D5(64) As Single

    Private dragCurve As CurveItem
    Private dragIndex As Integer
    Private startPair As PointPair

    Private myCurveSoll As LineItem

    Private xx As Decimal
    Private yy As Decimal
    Private lastx As Double
    Private nextx As Double

    Dim TXBuffer(256) As Byte
    Dim RXBuffer(256) As Byte

    Public Sub New()
        InitializeComponent()
        AddHandler zg1.PointValueEvent, AddressOf MyPointValueEvent
    End Sub

    Private Sub FTB_D5_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Example: saved count 2 and now 1 screen sets Screens_changed, so the restored location
        ' is checked against the primary screen below.
        If Screen.AllScreens.Length < My.Settings.FTB_D5_screen Then
            LORMETRO.Screens_changed = True
        End If
        My.Settings.FTB_D5_screen = Screen.AllScreens.Length
        My.Settings.Save()
        ' Point.IsEmpty is true only at (0,0), so a window saved exactly at the origin keeps its
        ' designer size and position.
        If Not My.Settings.FTB_D5_position.IsEmpty Then
            Me.Size = My.Settings.FTB_D5_size
            Me.Location = My.Settings.FTB_D5_position
            Me.WindowState = My.Settings.FTB_D5_state
        End If
        If LORMETRO.Screens_changed = True Then
            ' Only the top-left corner is tested, so a window hanging partly off the working area
            ' is left where it is.
            If System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Contains(Me.Location) = False Then
                Me.CenterToScreen()
            End If
        End If


        myPane_FTB_D5 = zg1.GraphPane
        myPane_FTB_D5.CurveList.Clear()


        ' Draws the X axis where Y equals 0, in the middle of the -200..200 range.
        myPane_FTB_D5.XAxis.Cross = 0.0

        myPane_FTB_D5.YAxis.Scale.MagAuto = False  '#### muss pro Kanal angepast werden
        myPane_FTB_D5.Y2Axis.Scale.MagAuto = False  '#### muss pro Kanal angepast werden
        myPane_FTB_D5.XAxis.Scale.MagAuto = False  '#### muss pro Kanal angepast werden


        ' Sets the pixel distance within which FindNearestPoint in the mouse handlers reports a
        ' point.
        GraphPane.Default.NearestTol = 15.0


        ' D5_list is the same list object that Timer1_prog clears and refills, so this curve shows
        ' each new reading.
        myCurveSoll = myPane_FTB_D5.AddCurve("D5", D5_list, Color.Black, CType(14, SymbolType))
        myCurveSoll.Line.Width = 3

        myPane_FTB_D5.Title.FontSpec.Size = 8
        myPane_FTB_D5.XAxis.Title.FontSpec.Size = 8
        myPane_FTB_D5.XAxis.MajorGrid.IsVisible = True
        myPane_FTB_D5.XAxis.Scale.FontSpec.Size = 8

        myPane_FTB_D5.YAxis.MajorGrid.IsVisible = True
        myPane_FTB_D5.YAxis.Scale.FontSpec.FontColor = Color.Black
        myPane_FTB_D5.YAxis.Title.FontSpec.Size = 8
        myPane_FTB_D5.YAxis.Scale.FontSpec.Size = 8
        myPane_FTB_D5.YAxis.Title.FontSpec.FontColor = Color.Black

        myPane_FTB_D5.YAxis.MajorTic.IsOpposite = True
        myPane_FTB_D5.YAxis.MinorTic.IsOpposite = True
        myPane_FTB_D5.YAxis.MajorGrid.IsZeroLine = False

        myPane_FTB_D5.YAxis.Scale.Align = AlignP.Inside

        myPane_FTB_D5.XAxis.Scale.Min = 0
        myPane_FTB_D5.XAxis.Scale.Max = 64
        myPane_FTB_D5.YAxis.Scale.Min = -200.0 '#### muss pro Kanal angepasst werden
        myPane_FTB_D5.YAxis.Scale.Max = 200.0 '#### muss pro Kanal angepasst werden

        myPane_FTB_D5.Chart.Fill = New Fill(Color.White, Color.White, 45.0F)

        zg1.IsShowHScrollBar = False
        zg1.IsShowVScrollBar = False
        zg1.IsAutoScrollRange = False
        zg1.IsScrollY2 = False
        zg1.IsShowPointValues = False
        zg1.IsEnableWheelZoom = True
        zg1.IsEnableHZoom = True
        zg1.IsEnableVZoom = True


        ' Recomputes the axis layout after the fixed scale limits above; Invalidate then queues a
        ' repaint.
        zg1.AxisChange()
        zg1.Invalidate()


        myPane_FTB_D5.Title.Text = ""


        ' Started last because every tick uses D5_list and zg1, which are only ready at this
        ' point.
        Timer1.Start()
    End Sub

    Private Sub FTB_D5_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        SetSize()
    End Sub

    Sub SetSize()
        zg1.Location = New Point(10, 10)
        ' Leave a small margin around the outside of the control
        zg1.Size = New Size(Me.ClientRectangle.Width - 20, Me.ClientRectangle.Height - 20)
    End Sub

    Private Function MyPointValueEvent(ByVal control As ZedGraphControl, ByVal pane As GraphPane,
        ByVal curve As CurveItem, ByVal iPt As Integer) As String
        ' Get the PointPair that is under the mouse
        Dim pt As PointPair = curve(iPt)
        ' Example: a point with Y 12.34 and X 5 gives "D5 is 12.3 at 5".
        Return curve.Label.Text + " is " + Format(pt.Y, "0.0") & " at " + Format(pt.X, "0")
    End Function 'MyPointValueEvent

    Private Sub MyContextMenuBuilder(control As ZedGraphControl, menu As ContextMenuStrip, mousePt As Point, objState As ZedGraphControl.ContextMenuObjectState) Handles zg1.ContextMenuBuilder
        Dim it As ToolStripMenuItem = New ToolStripMenuItem
        ' Moves the item tagged "save_as" to position 1. The loop exits right after changing the
        ' collection, so enumeration does not continue over the altered item list.
        For Each it In menu.Items
            If CStr(it.Tag) = "save_as" Then
                menu.Items.Remove(it)
                menu.Items.Insert(1, it)
                Exit For
            End If
        Next
    End Sub

    Private Sub Zg1_ZoomEvent(control As ZedGraph.ZedGraphControl, oldState As ZedGraph.ZoomState, newState As ZedGraph.ZoomState) Handles zg1.ZoomEvent
        ' A zoom may reach beyond 0..64, so both ends are pulled back and the X axis is again
        ' placed at Y = 0.
        If myPane_FTB_D5.XAxis.Scale.Min < 0 Then
            myPane_FTB_D5.XAxis.Scale.Min = 0
        End If
        If myPane_FTB_D5.XAxis.Scale.Max > 64 Then
            myPane_FTB_D5.XAxis.Scale.Max = 64
        End If

        myPane_FTB_D5.XAxis.Cross = 0.0

    End Sub

    Private Sub FTB_D5_FormClosed(sender As Object, e As EventArgs) Handles Me.FormClosed
        ' Bounds are stored only in the normal state, so maximized or minimized bounds never
        ' overwrite the restore size. A minimized state is not stored, so the form does not reopen
        ' minimized.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.FTB_D5_size = Me.Size
            My.Settings.FTB_D5_position = Me.Location
        End If
        If Me.WindowState <> FormWindowState.Minimized Then My.Settings.FTB_D5_state = Me.WindowState
        My.Settings.Save()


        Timer1.Stop()
        If LORMETRO.boot_start <> 0 Then
            Exit Sub
        End If

    End Sub

    Private Function ZedGraphControl1_MouseDownEvent(zgControl As ZedGraphControl, e As MouseEventArgs) As Boolean Handles zg1.MouseDownEvent

        ' Make sure the left button was the button that was pressed
        If e.Button = MouseButtons.Left Then
            Dim mousePt As New PointF(e.X, e.Y)
            ' Only myCurveSoll is searched. A True return tells ZedGraph the click is handled and
            ' skips its default mouse handling. That happens only when the nearest point has X
            ' strictly between 800 and 2200; otherwise False keeps the default zoom and pan.
            If myPane_FTB_D5.FindNearestPoint(mousePt, myCurveSoll, dragCurve, dragIndex) Then
                If (CDec(dragCurve(dragIndex).X) > 800) And (CDec(dragCurve(dragIndex).X) < 2200) Then
                    Return True
                End If
            End If
        End If
        Return False
    End Function

    Private Function ZedGraphControl1_MouseMoveEvent(zgControl As ZedGraphControl, e As MouseEventArgs) As Boolean Handles zg1.MouseMoveEvent

        ' Make sure the left button was the button that was pressed
        If e.Button = MouseButtons.Left Then
            Dim mousePt As New PointF(e.X, e.Y)
            ' Uses the same test as mouse-down, so default drag handling is suppressed under the
            ' same condition.
            If myPane_FTB_D5.FindNearestPoint(mousePt, myCurveSoll, dragCurve, dragIndex) Then
                If (CDec(dragCurve(dragIndex).X) > 800) And (CDec(dragCurve(dragIndex).X) < 2200) Then
                    Return True
                End If
            End If
        End If

        Return False

    End Function

    Sub Timer1_prog()
        Dim i, k As Integer

        ' No polling happens while boot_start is nonzero, and the plot keeps its last values.
        If LORMETRO.boot_start <> 0 Then
            Exit Sub
        End If

        For i = 0 To 1
            LORMETRO.T1_Tick = 0
            ' Requests code 56 for i = 0 and 57 for i = 1. A reply counts only if byte 2 is 72. It
            ' then holds 32 values of 4 bytes each from byte 3. Example: i = 1, k = 5 reads offset
            ' 23 into D5(37). A rejected reply leaves that half of D5 unchanged.
            LORMETRO.LORMETRO_DLL.COM_H(i + 56, RXBuffer)
            If RXBuffer(2) = 72 Then
                For k = 0 To 31
                    D5(k + i * 32) = LORMETRO.Byte_to_Single(RXBuffer, k * 4 + 3)
                Next
            End If
        Next



        ' Rebuilt on every tick with the array index as X, so the curve has 64 points at X =
        ' 0..63.
        D5_list.Clear()
        For i = 0 To 63 '#### muss pro Kanal angepast werden
            D5_list.Add(i, D5(i))
        Next

        ' Refresh repaints immediately, unlike the queued Invalidate used at load.
        zg1.Refresh()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1_prog()
    End Sub

End Class
