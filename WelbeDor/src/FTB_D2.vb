' Plots a 64-point curve of single values read from a device and refreshes it on each timer tick.
' The load handler restores the saved window placement and builds one ZedGraph curve bound to
' D2_list. Timer1_prog then fills the D2 array through two buffer requests, copies it into that
' list and redraws, so the curve follows the list without being added again. Zoom, mouse and
' context-menu handlers shape how the graph responds to the user, and closing the form stores the
' window placement and stops the timer.
Imports ZedGraph

Public Class FTB_D2
    Public myCurve As LineItem

    Dim myPane_FTB_D2 As GraphPane
    Dim D2_list As New PointPairList
    ''' <summary>
    ''' Has 65 slots (indices 0 to 64), but the timer writes and plots only indices 0 to 63.
    ''' </summary>
    Dim D2(64) As Single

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
        ' Supplies the tooltip text ZedGraph asks for when a point is hovered.
        AddHandler zg1.PointValueEvent, AddressOf MyPointValueEvent
    End Sub

    Private Sub FTB_D2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A saved screen count higher than the current one means a monitor was removed, so the
        ' restored location may lie off every screen. The current count is then stored for the
        ' next start.
        If Screen.AllScreens.Length < My.Settings.FTB_D2_screen Then
            LORMETRO.Screens_changed = True
        End If
        My.Settings.FTB_D2_screen = Screen.AllScreens.Length
        My.Settings.Save()

        ' A saved position of (0,0) counts as empty, so a first start keeps the designer
        ' placement.
        If My.Settings.FTB_D2_position.IsEmpty = False Then
            Me.Size = My.Settings.FTB_D2_size
            Me.Location = My.Settings.FTB_D2_position
            Me.WindowState = My.Settings.FTB_D2_state
        End If

        If LORMETRO.Screens_changed = True Then
            ' Only after the screens changed is a window whose top-left corner falls outside the
            ' primary working area centred.
            If Screen.PrimaryScreen.WorkingArea.Contains(Me.Location) = False Then
                Me.CenterToScreen()
            End If
        End If

        myPane_FTB_D2 = zg1.GraphPane
        myPane_FTB_D2.CurveList.Clear()

        myPane_FTB_D2.XAxis.Cross = 0
        myPane_FTB_D2.YAxis.Scale.MagAuto = False
        myPane_FTB_D2.Y2Axis.Scale.MagAuto = False
        myPane_FTB_D2.XAxis.Scale.MagAuto = False
        GraphPane.Default.NearestTol = 15

        myCurve = Nothing

        ' The curve keeps a reference to D2_list, so the timer can clear and refill that list and
        ' the curve shows the new points on the next redraw.
        myCurveSoll = myPane_FTB_D2.AddCurve _
                ("D2", D2_list, Color.Black, SymbolType.XCross)
        myCurveSoll.Line.Width = 3

        myPane_FTB_D2.Title.FontSpec.Size = 8
        myPane_FTB_D2.XAxis.Title.FontSpec.Size = 8
        myPane_FTB_D2.XAxis.MajorGrid.IsVisible = True
        myPane_FTB_D2.XAxis.Scale.FontSpec.Size = 8

        myPane_FTB_D2.YAxis.MajorGrid.IsVisible = True
        myPane_FTB_D2.YAxis.Scale.FontSpec.FontColor = Color.Black
        myPane_FTB_D2.YAxis.Title.FontSpec.Size = 8
        myPane_FTB_D2.YAxis.Scale.FontSpec.Size = 8
        myPane_FTB_D2.YAxis.Title.FontSpec.FontColor = Color.Black
        myPane_FTB_D2.YAxis.MajorTic.IsOpposite = True
        myPane_FTB_D2.YAxis.MinorTic.IsOpposite = True

        myPane_FTB_D2.YAxis.MajorGrid.IsZeroLine = False

        myPane_FTB_D2.YAxis.Scale.Align = AlignP.Inside

        ' The fixed X range matches the 64 sample indices, and the zoom handler keeps zooms inside
        ' it.
        myPane_FTB_D2.XAxis.Scale.Min = 0
        myPane_FTB_D2.XAxis.Scale.Max = 64

        myPane_FTB_D2.YAxis.Scale.Min = -200
        myPane_FTB_D2.YAxis.Scale.Max = 200

        myPane_FTB_D2.Chart.Fill = New Fill(Color.White, Color.White, 45.0F)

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

        myPane_FTB_D2.Title.Text = ""

        Timer1.Start()
    End Sub
    Private Sub FTB_D2_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        SetSize()
    End Sub
    Public Sub SetSize()

        zg1.Location = New Point(10, 10)
        ' Keeps a 10-pixel margin on every side: a client area of 800 by 600 gives a 780 by 580
        ' graph at (10,10).
        zg1.Size = New Size(Me.ClientRectangle.Width - 20, Me.ClientRectangle.Height - 20)

    End Sub
    Private Function MyPointValueEvent(ByVal control As ZedGraphControl, ByVal pane As GraphPane,
        ByVal curve As CurveItem, ByVal iPt As Integer) As String
        ' Get the PointPair that is under the mouse
        Dim pt As PointPair = curve(iPt)
        ' Shows Y with one decimal and X as a whole number, for example "D2 is 12.3 at 5".
        Return curve.Label.Text + " is " + Format(pt.Y, "0.0") & " at " + Format(pt.X, "0")
    End Function 'MyPointValueEvent

    Private Sub MyContextMenuBuilder(ByVal control As ZedGraphControl, _
        ByVal menu As ContextMenuStrip, ByVal mousePt As Point, _
        ByVal objState As ZedGraphControl.ContextMenuObjectState) Handles zg1.ContextMenuBuilder
        Dim Item As New ToolStripMenuItem
        ' Moves the item tagged save_as to position 1. Leaving the loop right after changing the
        ' collection stops the enumeration from going on over the modified list.
        For Each Item In menu.Items
            If CStr(Item.Tag) = "save_as" Then
                menu.Items.Remove(Item)
                menu.Items.Insert(1, Item)
                Exit For
            End If
        Next
    End Sub
    Private Sub Zg1_ZoomEvent(ByVal control As ZedGraphControl, ByVal oldState As ZedGraph.ZoomState, ByVal newState As ZedGraph.ZoomState) Handles zg1.ZoomEvent

        ' Clamps the X axis to 0..64 after any zoom so the view stays within the data indices, and
        ' keeps the axes crossing at X = 0.
        If myPane_FTB_D2.XAxis.Scale.Min < 0 Then
            myPane_FTB_D2.XAxis.Scale.Min = 0
        End If
        If myPane_FTB_D2.XAxis.Scale.Max > 64 Then
            myPane_FTB_D2.XAxis.Scale.Max = 64
        End If
        myPane_FTB_D2.XAxis.Cross = 0
    End Sub


    Private Sub FTB_D2_FormClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.FormClosed

        ' Size and location are stored only in the normal state, so the saved bounds are never the
        ' maximized ones. A minimized state is not stored, so the form does not reopen minimized.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.FTB_D2_size = Me.Size
            My.Settings.FTB_D2_position = Me.Location
        End If
        If Me.WindowState <> FormWindowState.Minimized Then My.Settings.FTB_D2_state = Me.WindowState
        My.Settings.Save()
        Timer1.Stop()

    End Sub
    Private Function ZedGraphControl1_MouseDownEvent(ByVal zgControl As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles zg1.MouseDownEvent
        If e.Button = MouseButtons.Left Then
            ' Save the mouse location
            Dim screenCoord As New PointF(e.X, e.Y)

            ' See if we clicked on a curve
            If (myPane_FTB_D2.FindNearestPoint(screenCoord, myCurveSoll, dragCurve, dragIndex)) Then
                ' FindNearestPoint sets dragCurve and dragIndex. True is returned only when the
                ' nearest point's X lies strictly between 800 and 2200, which tells ZedGraph the
                ' click is handled; otherwise its default mouse handling runs.
                If CDec(dragCurve(dragIndex).X) > 800 And CDec(dragCurve(dragIndex).X) < 2200 Then
                    Return True
                End If
            End If
        End If

        Return False
    End Function
    Private Function ZedGraphControl1_MouseMoveEvent(ByVal zgControl As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles zg1.MouseMoveEvent
        If e.Button = MouseButtons.Left Then
            ' Save the mouse location
            Dim screenCoord As New PointF(e.X, e.Y)

            ' See if we clicked on a curve
            If (myPane_FTB_D2.FindNearestPoint(screenCoord, myCurveSoll, dragCurve, dragIndex)) Then
                ' Applies the same test as on mouse down, here while the left button is held
                ' during a move.
                If CDec(dragCurve(dragIndex).X) > 800 And CDec(dragCurve(dragIndex).X) < 2200 Then
                    Return True
                End If
            End If
        End If

        Return False
    End Function
    Sub Timer1_prog()
        ' Reads and plots only while LORMETRO.boot_start is 0.
        If LORMETRO.boot_start = 0 Then
            Dim i, j As Integer
            For j = 0 To 1
                LORMETRO.T1_Tick = 0
                ' Request codes 50 and 51 fill the first and second halves of D2.
                LORMETRO.LORMETRO_DLL.COM_H(CByte(j + 50), RXBuffer)
                ' A reply is used only when byte 2 equals &H48. Otherwise that half of D2 keeps
                ' its previous values.
                If RXBuffer(2) = &H48 Then
                    For i = 0 To 31
                        ' Each value takes four bytes starting at offset 3, so for j = 1 and i =
                        ' 5, D2(37) is read from offset 23.
                        D2(i + j * 32) = LORMETRO.Byte_to_Single(RXBuffer, i * 4 + 3)
                    Next
                End If
            Next

            ' Rebuilds the list as (index, value) points for indices 0 to 63, and Refresh redraws
            ' the bound curve at once.
            D2_list.Clear()
            For i = 0 To 63
                D2_list.Add(i, D2(i))
            Next

            zg1.Refresh()
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick runs one full read-and-redraw cycle.
        Timer1_prog()
    End Sub
End Class
