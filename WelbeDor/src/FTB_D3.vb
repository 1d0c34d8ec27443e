''' <summary>
''' Polls the device on a timer and plots 64 Single values as one black curve in a ZedGraph control.
''' Load restores the saved window bounds and state, fixes the pane to X 0..64 and Y -200..200, and
''' starts Timer1. Each tick, Timer1_prog requests two 32-value blocks through COM_H with arguments
''' 52 and 53, copies them into D3, rebuilds D3_list and repaints. myCurveSoll is built on D3_list,
''' so refilling that list changes the plot without re-adding the curve. Closing saves the window
''' geometry and stops the timer.
''' </summary>
Public Class FTB_D3
    Public myCurve As ZedGraph.LineItem
    Dim myPane_FTB_D3 As ZedGraph.GraphPane
    Dim D3_list As New ZedGraph.PointPairList
    ''' <summary>
    ''' Bounds 0..64 give 65 elements, but only indexes 0..63 are filled and plotted.
    ''' </summary>
    Dim D3(64) As Single 'Voltage

    Dim dragCurve As ZedGraph.CurveItem
    Dim dragIndex As Integer
    Dim startPair As ZedGraph.PointPair
    Dim myCurveSoll As ZedGraph.LineItem
    Dim xx As Decimal
    Dim yy As Decimal
    Dim lastx As Double
    Dim nextx As Double

    'Byte arrays for TX and RX data
    Dim TXBuffer(256) As Byte
    Dim RXBuffer(256) As Byte

    Public Sub New()
        InitializeComponent()
        ' ZedGraph raises PointValueEvent only while IsShowPointValues is True, and Load sets it
        ' to False.
        AddHandler zg1.PointValueEvent, AddressOf MyPointValueEvent
    End Sub

    Private Sub FTB_D3_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Fewer screens than at the last run sets LORMETRO.Screens_changed, so a restored location
        ' is rechecked below.
        If Screen.AllScreens.Length < My.Settings.FTB_D3_screen Then
            LORMETRO.Screens_changed = True
        End If

        My.Settings.FTB_D3_screen = Screen.AllScreens.Length
        My.Settings.Save()

        ' An empty saved position means nothing was stored yet, so the designer size, location and
        ' state are kept.
        If Not My.Settings.FTB_D3_position.IsEmpty Then
            Me.Size = My.Settings.FTB_D3_size
            Me.Location = My.Settings.FTB_D3_position
            Me.WindowState = My.Settings.FTB_D3_state
        End If

        If LORMETRO.Screens_changed = True Then
            ' Only the top-left corner is tested, and only against the primary screen's working
            ' area.
            If Screen.PrimaryScreen.WorkingArea.Contains(Me.Location) = False Then
                Me.CenterToScreen()
            End If
        End If


        myPane_FTB_D3 = zg1.GraphPane

        ' Clearing before AddCurve leaves myCurveSoll as the only curve that FindNearestPoint and
        ' the refresh work with.
        myPane_FTB_D3.CurveList.Clear()  ' Clear the graph

        ' Cross 0 draws the X axis at Y = 0, the middle of the fixed -200..200 range.
        myPane_FTB_D3.XAxis.Cross = 0.0
        myPane_FTB_D3.YAxis.Scale.MagAuto = False
        myPane_FTB_D3.Y2Axis.Scale.MagAuto = False
        myPane_FTB_D3.XAxis.Scale.MagAuto = False

        ' Tell ZedGraph to use a default NearestTol of 15 points
        ZedGraph.GraphPane.Default.NearestTol = 15

        ' The curve holds D3_list itself, so Timer1_prog's Clear and Add show up on the next
        ' repaint.
        myCurveSoll = myPane_FTB_D3.AddCurve("D3", D3_list, Color.Black, ZedGraph.SymbolType.Circle)
        myCurveSoll.Line.Width = 3

        myPane_FTB_D3.Title.FontSpec.Size = 8
        myPane_FTB_D3.XAxis.Title.FontSpec.Size = 8
        myPane_FTB_D3.XAxis.MajorGrid.IsVisible = True
        myPane_FTB_D3.XAxis.Scale.FontSpec.Size = 8

        myPane_FTB_D3.YAxis.MajorGrid.IsVisible = True


        myPane_FTB_D3.YAxis.Scale.FontSpec.FontColor = Color.Black
        myPane_FTB_D3.YAxis.Title.FontSpec.Size = 8
        myPane_FTB_D3.YAxis.Scale.FontSpec.Size = 8
        myPane_FTB_D3.YAxis.Title.FontSpec.FontColor = Color.Black

        myPane_FTB_D3.YAxis.MajorTic.IsOpposite = True
        myPane_FTB_D3.YAxis.MinorTic.IsOpposite = True

        myPane_FTB_D3.YAxis.MajorGrid.IsZeroLine = False

        myPane_FTB_D3.YAxis.Scale.Align = ZedGraph.AlignP.Inside

        myPane_FTB_D3.XAxis.Scale.Min = 0
        myPane_FTB_D3.XAxis.Scale.Max = 64
        myPane_FTB_D3.YAxis.Scale.Min = -200
        myPane_FTB_D3.YAxis.Scale.Max = 200

        myPane_FTB_D3.Chart.Fill = New ZedGraph.Fill(Color.White, Color.White, 45.0F)

        zg1.IsShowHScrollBar = False
        zg1.IsShowVScrollBar = False
        zg1.IsAutoScrollRange = False
        zg1.IsScrollY2 = False
        zg1.IsShowPointValues = False
        zg1.IsEnableWheelZoom = True
        zg1.IsEnableHZoom = True
        zg1.IsEnableVZoom = True

        ' AxisChange recalculates the layout from the scale settings above, and Invalidate queues
        ' a repaint.
        zg1.AxisChange()
        zg1.Invalidate()

        myPane_FTB_D3.Title.Text = ""
        Timer1.Start()

    End Sub

    Private Sub FTB_D3_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        SetSize()
    End Sub

    Sub SetSize()
        zg1.Location = New Point(10, 10)
        ' This keeps a 10-pixel margin on every side. For example, a 500-wide client area gives a
        ' 480-wide graph at X 10.
        zg1.Size = New Size(Me.ClientRectangle.Width - 20, Me.ClientRectangle.Height - 20)
    End Sub

    Private Function MyPointValueEvent(ByVal control As ZedGraph.ZedGraphControl, ByVal pane As ZedGraph.GraphPane,
        ByVal curve As ZedGraph.CurveItem, ByVal iPt As Integer) As String
        ' Get the PointPair that is under the mouse
        Dim pt As ZedGraph.PointPair = curve(iPt)
        ' For example, Y 12.34 at X 7 gives "D3 is 12.3 at 7".
        Return curve.Label.Text + " is " + Format(pt.Y, "0.0") & " at " + Format(pt.X, "0")
    End Function 'MyPointValueEvent

    Private Sub MyContextMenuBuilder(ByVal control As ZedGraph.ZedGraphControl, ByVal menu As ContextMenuStrip, ByVal mousePt As Point, ByVal objState As ZedGraph.ZedGraphControl.ContextMenuObjectState) Handles zg1.ContextMenuBuilder

        Dim item_menu As New ToolStripMenuItem

        ' Loop through the menu items then...
        For Each item_menu In menu.Items

            ' ... check the tag of each item
            If CStr(item_menu.Tag) = "save_as" Then

                ' Remove the "save_as" item from menu while the menu still not displayed
                menu.Items.Remove(item_menu)

                ' Insert a new item at the position "1" (second item of the context menu)
                menu.Items.Insert(1, item_menu)

                ' The menu collection was just changed, so the loop must stop here rather than
                ' keep enumerating it.
                Exit For

            End If

        Next
    End Sub

    Private Sub Zg1_ZoomEvent(control As ZedGraph.ZedGraphControl, oldState As ZedGraph.ZoomState, newState As ZedGraph.ZoomState) Handles zg1.ZoomEvent

        ' After a zoom, X is clamped back to the data range. For example, -5..70 becomes 0..64. Y
        ' is left unclamped.
        If myPane_FTB_D3.XAxis.Scale.Min < 0 Then
            myPane_FTB_D3.XAxis.Scale.Min = 0
        End If

        If myPane_FTB_D3.XAxis.Scale.Max > 64 Then
            myPane_FTB_D3.XAxis.Scale.Max = 64
        End If

        myPane_FTB_D3.XAxis.Cross = 0.0

    End Sub

    Private Sub FTB_D3_FormClosed(sender As Object, e As EventArgs) Handles Me.FormClosed

        ' The state is saved unless minimized, so a maximized window reopens maximized with its
        ' last normal bounds.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.FTB_D3_size = Me.Size
            My.Settings.FTB_D3_position = Me.Location
        End If
        If Me.WindowState <> FormWindowState.Minimized Then My.Settings.FTB_D3_state = Me.WindowState
        My.Settings.Save()

        Timer1.Stop()

        If LORMETRO.boot_start = 0 Then
        End If

    End Sub

    Private Function ZedGraphControl1_MouseDownEvent(ByVal zgControl As ZedGraph.ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles zg1.MouseDownEvent

        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim location As New PointF(CSng(e.X), CSng(e.Y))
            ' The search uses the 15-pixel NearestTol set in Load. Returning True tells ZedGraph
            ' the event is handled, and False lets its default mouse handling run.
            If Me.myPane_FTB_D3.FindNearestPoint(location, Me.myCurveSoll, Me.dragCurve, Me.dragIndex) Then
                ' Keep track of which point is being dragged

                If CDec(dragCurve(dragIndex).X) > 800 And CDec(dragCurve(dragIndex).X) < 2200 Then
                    Return True
                End If
            End If
        End If
        Return False

    End Function

    Private Function ZedGraphControl1_MouseMoveEvent(ByVal zgControl As ZedGraph.ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles zg1.MouseMoveEvent

        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim location As New PointF(CSng(e.X), CSng(e.Y))
            ' This repeats the mouse-down test while the left button is held.
            If Me.myPane_FTB_D3.FindNearestPoint(location, Me.myCurveSoll, Me.dragCurve, Me.dragIndex) Then
                ' Keep track of which point is being dragged

                If CDec(dragCurve(dragIndex).X) > 800 And CDec(dragCurve(dragIndex).X) < 2200 Then
                    Return True
                End If
            End If
        End If
        Return False

    End Function

    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Sub Timer1_prog()

        ' Polling runs only while LORMETRO.boot_start is 0.
        If LORMETRO.boot_start = 0 Then
            Dim i As Integer

            For j As Integer = 0 To 1
                ' T1_Tick is reset before each of the two requests.
                LORMETRO.T1_Tick = 0
                LORMETRO.LORMETRO_DLL.COM_H(j + 52, RXBuffer)
                ' If the reply lacks the header byte, that block of D3 keeps its values from the
                ' previous tick.
                If RXBuffer(2) = 72 Then 'Header
                    For i = 0 To 31
                        ' Block j fills indexes j*32 to j*32+31, and each value is read from four
                        ' bytes starting at i*4+3. For example, j=1 and i=2 fills D3(34) from
                        ' offset 11.
                        D3(i + (j * 32)) = LORMETRO.Byte_to_Single(RXBuffer, i * 4 + 3)
                    Next
                End If

            Next

            ' The list is rebuilt on every tick, so the array index becomes the X value, 0 to 63.
            D3_list.Clear()

            For i = 0 To 63
                D3_list.Add(i, D3(i))
            Next
            ' No AxisChange is called here, so the fixed or zoomed axis range stays as it is.
            zg1.Refresh()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1_prog()
    End Sub
End Class
