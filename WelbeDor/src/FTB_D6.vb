' Shows 64 values, fetched from the LORMETRO DLL, as a single curve on a ZedGraph chart and
' refreshes them on every Timer1 tick. The Load handler restores the saved window placement, sets
' fixed axis ranges and starts the timer. Each tick, Timer1_prog reads two 32-value blocks into
' the D6 array, copies that array into D6_list and redraws the chart. The zoom and mouse handlers
' keep the X view within 0 to 64 and decide when ZedGraph's default mouse handling is suppressed.
Imports ZedGraph

Public Class FTB_D6
    Public myCurve As LineItem
    Dim myPane_FTB_D6 As GraphPane
    Dim D6_list As New PointPairList
    ''' <summary>
    ''' Holds the 64 plotted values, indices 0 to 63. Values persist between ticks, so a block that
    ''' fails to read keeps its previous values.
    ''' </summary>
    Dim D6(64) As Single
    Dim dragCurve As CurveItem
    Dim dragIndex As Integer
    Dim startPair As PointPair

    Dim myCurveSoll As LineItem

    Dim xx, yy As Decimal
    Dim lastx, nextx As Double
    Dim TXBuffer(256) As Byte
    Dim RXBuffer(256) As Byte

    Public Sub New()
        InitializeComponent()
        AddHandler zg1.PointValueEvent, AddressOf MyPointValueEvent
    End Sub

    Private Sub FTB_D6_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' If fewer screens exist now than at the last save, the flag is set so that a stored
        ' position off the primary working area is re-centred below.
        If Screen.AllScreens.Length < My.Settings.FTB_D6_screen Then
            LORMETRO.Screens_changed = True
        End If
        My.Settings.FTB_D6_screen = Screen.AllScreens.Length
        My.Settings.Save()
        ' The saved position is empty until the form has first been closed in Normal state, so the
        ' designer placement applies until then.
        If Not My.Settings.FTB_D6_position.IsEmpty Then
            Me.Size = My.Settings.FTB_D6_size
            Me.Location = My.Settings.FTB_D6_position
            Me.WindowState = My.Settings.FTB_D6_state
        End If
        If LORMETRO.Screens_changed Then
            If Not Screen.PrimaryScreen.WorkingArea.Contains(Me.Location) Then
                Me.CenterToScreen()
            End If
        End If


        myPane_FTB_D6 = Me.zg1.GraphPane

        myPane_FTB_D6.CurveList.Clear()

        myPane_FTB_D6.XAxis.Cross = 0.0

        myPane_FTB_D6.YAxis.Scale.MagAuto = False
        myPane_FTB_D6.Y2Axis.Scale.MagAuto = False
        myPane_FTB_D6.XAxis.Scale.MagAuto = False
        ' NearestTol is in pixels and governs how close the mouse must be for FindNearestPoint to
        ' report a point.
        GraphPane.Default.NearestTol = 15

        ' The curve is bound to D6_list itself, so clearing and refilling that list in Timer1_prog
        ' changes the plotted data without re-adding the curve.
        myCurveSoll = myPane_FTB_D6.AddCurve("D6", D6_list, Color.Black, CType(14, SymbolType))
        myCurveSoll.Line.Width = 3

        myPane_FTB_D6.Title.FontSpec.Size = 8
        myPane_FTB_D6.XAxis.Title.FontSpec.Size = 8
        myPane_FTB_D6.XAxis.MajorGrid.IsVisible = True
        myPane_FTB_D6.XAxis.Scale.FontSpec.Size = 8

        myPane_FTB_D6.YAxis.MajorGrid.IsVisible = True
        myPane_FTB_D6.YAxis.Scale.FontSpec.FontColor = Color.Black
        myPane_FTB_D6.YAxis.Title.FontSpec.Size = 8
        myPane_FTB_D6.YAxis.Scale.FontSpec.Size = 8
        myPane_FTB_D6.YAxis.Title.FontSpec.FontColor = Color.Black

        myPane_FTB_D6.YAxis.MajorTic.IsOpposite = True
        myPane_FTB_D6.YAxis.MinorTic.IsOpposite = True
        myPane_FTB_D6.YAxis.MajorGrid.IsZeroLine = False
        myPane_FTB_D6.YAxis.Scale.Align = AlignP.Inside

        myPane_FTB_D6.XAxis.Scale.Min = 0
        myPane_FTB_D6.XAxis.Scale.Max = 64

        myPane_FTB_D6.YAxis.Scale.Min = -200
        myPane_FTB_D6.YAxis.Scale.Max = 200

        myPane_FTB_D6.Chart.Fill = New Fill(Color.White, Color.White, 45.0F)

        Me.zg1.IsShowHScrollBar = False
        Me.zg1.IsShowVScrollBar = False
        Me.zg1.IsAutoScrollRange = False
        Me.zg1.IsScrollY2 = False
        Me.zg1.IsShowPointValues = False
        Me.zg1.IsEnableWheelZoom = True
        Me.zg1.IsEnableHZoom = True
        Me.zg1.IsEnableVZoom = True


        Me.zg1.AxisChange()

        Me.zg1.Invalidate()
        myPane_FTB_D6.Title.Text = ""


        Timer1.Start()

    End Sub
    Private Sub FTB_D6_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        SetSize()
    End Sub
    Sub SetSize()
        Dim location As New Point(10, 10)
        zg1.Location = location
        ' Leaves a 10-pixel margin on every side of the chart.
        Dim size As New Size(Me.ClientRectangle.Width - 20, Me.ClientRectangle.Height - 20)
        zg1.Size = size
    End Sub

    Private Function MyPointValueEvent(ByVal control As ZedGraphControl, ByVal pane As GraphPane,
        ByVal curve As CurveItem, ByVal iPt As Integer) As String
        ' Get the PointPair that is under the mouse
        Dim pt As PointPair = curve(iPt)
        ' For a point at X 5 with Y 12.34 this returns "D6 is 12.3 at 5".
        Return curve.Label.Text + " is " + Format(pt.Y, "0.0") & " at " + Format(pt.X, "0")
    End Function 'MyPointValueEvent

    Private Sub MyContextMenuBuilder(ByVal control As ZedGraphControl, ByVal menu As ContextMenuStrip, _
ByVal mousePt As Point, ByVal objState As ZedGraphControl.ContextMenuObjectState) Handles zg1.ContextMenuBuilder
        Dim MenuItem As New ToolStripMenuItem
        ' Moves the item tagged "save_as" to position 1 of the context menu. Exit For stops the
        ' enumeration as soon as the collection has been changed.
        For Each MenuItem In menu.Items
            If CStr(MenuItem.Tag) = "save_as" Then
                menu.Items.Remove(MenuItem)
                menu.Items.Insert(1, MenuItem)
                Exit For
            End If
        Next
    End Sub
    Private Sub Zg1_ZoomEvent(ByVal control As ZedGraphControl, ByVal oldState As ZoomState, ByVal newState As ZoomState) Handles zg1.ZoomEvent
        ' After any zoom the X view is clamped to the 0 to 64 data range, and the X axis again
        ' crosses Y at zero.
        If myPane_FTB_D6.XAxis.Scale.Min < 0 Then myPane_FTB_D6.XAxis.Scale.Min = 0
        If myPane_FTB_D6.XAxis.Scale.Max > 64 Then myPane_FTB_D6.XAxis.Scale.Max = 64
        myPane_FTB_D6.XAxis.Cross = 0.0
    End Sub

    Private Sub FTB_D6_FormClosed(sender As Object, e As EventArgs) Handles Me.FormClosed
        ' Size and position are stored only in Normal state, so maximized bounds are never saved
        ' as the restore size.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.FTB_D6_size = Me.Size
            My.Settings.FTB_D6_position = Me.Location
        End If

        ' A minimized state is never stored, so the form does not reopen minimized.
        If Me.WindowState <> FormWindowState.Minimized Then My.Settings.FTB_D6_state = Me.WindowState
        My.Settings.Save()
        Timer1.Stop()


        Dim x As Integer

        x = LORMETRO.boot_start


    End Sub
    Private Function ZedGraphControl1_MouseDownEvent(ByVal zgControl As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles zg1.MouseDownEvent
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Dim mousePt As PointF = New PointF(e.X, e.Y)

            ' FindNearestPoint searches only myCurveSoll and fills dragCurve and dragIndex. True
            ' is returned only when that point's X lies strictly between 800 and 2200; True tells
            ' ZedGraph the event was handled, and False lets it apply its default zoom and pan.
            If myPane_FTB_D6.FindNearestPoint(mousePt, myCurveSoll, dragCurve, dragIndex) Then
                If (CDec(dragCurve(dragIndex).X) > 800) And (CDec(dragCurve(dragIndex).X) < 2200) Then
                    Return True
                End If
            End If
        End If
        Return False
    End Function
    Private Function ZedGraphControl1_MouseMoveEvent(ByVal zgControl As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles zg1.MouseMoveEvent
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Dim mousePt As PointF = New PointF(e.X, e.Y)

            ' Same test as in the mouse-down handler, applied while the left button is held during
            ' a move.
            If myPane_FTB_D6.FindNearestPoint(mousePt, myCurveSoll, dragCurve, dragIndex) Then
                If (CDec(dragCurve(dragIndex).X) > 800) And (CDec(dragCurve(dragIndex).X) < 2200) Then
                    Return True
                End If
            End If
        End If
        Return False
    End Function

    Public Sub Timer1_prog()
        Dim D As Integer
        ' The DLL is polled only while boot_start is zero; otherwise the chart keeps its current
        ' data.
        If LORMETRO.boot_start = 0 Then

            For D = 0 To 1
                LORMETRO.T1_Tick = 0
                ' Block D is requested with code 58 + D. A reply is used only if byte 2 is "H",
                ' and its 32 four-byte values start at byte 3. For D = 1 and i = 31, the read
                ' starts at byte 127 and the value is stored in D6(63).
                LORMETRO.LORMETRO_DLL.COM_H(CByte(D + 58), RXBuffer)
                If RXBuffer(2) = Asc("H") Then
                    For i = 0 To 31
                        D6(i + D * 32) = LORMETRO.Byte_to_Single(RXBuffer, 3 + i * 4)
                    Next
                End If
            Next
            ' The list is rebuilt from all 64 array entries, with X set to the index.
            D6_list.Clear()
            For i = 0 To 63
                D6_list.Add(i, D6(i))
            Next
            zg1.Refresh()

        End If

    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1_prog()

    End Sub

End Class
