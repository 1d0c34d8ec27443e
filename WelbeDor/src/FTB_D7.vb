' Shows a 64-point curve called D7 that is read from a device through LORMETRO and redrawn on
' every Timer1 tick. Timer1_prog sends two requests (60 and 61) into RXBuffer, unpacks 32 Single
' values from each reply into the D7 array, and copies the array into D7_list, which backs the
' plotted curve. The load handler sets up the graph and starts the timer only after the pane and
' curve exist, and the close handler stops it. The window's size, position and state persist in
' My.Settings between sessions, and zoom is clamped to the X range 0 to 64.
Imports ZedGraph
Imports LORMETROCom
Partial Public Class FTB_D7

    Public myCurve As LineItem
    Dim myPane_FTB_D7 As GraphPane

    Dim D7_list As New PointPairList
    ''' <summary>
    ''' Holds the values last read from the device; indices 0 to 31 come from request 60 and 32 to
    ''' 63 from request 61.
    ''' </summary>
    Dim D7(64) As Single

    Dim dragCurve As CurveItem
    Dim dragIndex As Integer
    Dim startPair As PointPair
    Dim myCurveSoll As LineItem
    Dim xx As Decimal
    Dim yy As Decimal

    Private lastx As Double
    Private nextx As Double

    Dim TXBuffer(256) As Byte
    Dim RXBuffer(256) As Byte

    Public Sub New()
        InitializeComponent()
        AddHandler zg1.PointValueEvent, AddressOf MyPointValueEvent
    End Sub

    Private Sub FTB_D7_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' If fewer screens exist now than at the last load, the saved position may lie off-screen,
        ' so the shared Screens_changed flag triggers the re-centring check below.
        If Screen.AllScreens.Length < My.Settings.FTB_D7_screen Then LORMETRO.Screens_changed = True
        My.Settings.FTB_D7_screen = Screen.AllScreens.Length
        My.Settings.Save()

        ' Restore window size and positions
        If Not My.Settings.FTB_D7_position.IsEmpty Then
            Me.Size = My.Settings.FTB_D7_size
            Me.Location = My.Settings.FTB_D7_position
            Me.WindowState = My.Settings.FTB_D7_state

        End If

        If LORMETRO.Screens_changed Then
            If Not Screen.PrimaryScreen.WorkingArea.Contains(Location) Then
                Me.CenterToScreen()
            End If
        End If


        myPane_FTB_D7 = zg1.GraphPane
        myPane_FTB_D7.CurveList.Clear()
        ' Puts the X axis at Y = 0, the middle of the fixed -200 to 200 range.
        myPane_FTB_D7.XAxis.Cross = 0.0


        ' Turns off the automatic power-of-ten scaling of axis labels, so the ticks show raw
        ' values.
        myPane_FTB_D7.YAxis.Scale.MagAuto = False
        myPane_FTB_D7.Y2Axis.Scale.MagAuto = False

        myPane_FTB_D7.XAxis.Scale.MagAuto = False

        ' Sets the shared default pixel tolerance for nearest-point searches such as the ones in
        ' the mouse handlers.
        GraphPane.Default.NearestTol = 15

        myCurveSoll = myPane_FTB_D7.AddCurve("D7", D7_list, Color.Black, SymbolType.Circle)
        myCurveSoll.Line.Width = 3

        myPane_FTB_D7.Title.FontSpec.Size = 8
        myPane_FTB_D7.XAxis.Title.FontSpec.Size = 8
        myPane_FTB_D7.XAxis.MajorGrid.IsVisible = True
        myPane_FTB_D7.XAxis.Scale.FontSpec.Size = 8
        myPane_FTB_D7.YAxis.MajorGrid.IsVisible = True
        myPane_FTB_D7.YAxis.Scale.FontSpec.FontColor = Color.Black
        myPane_FTB_D7.YAxis.Title.FontSpec.Size = 8
        myPane_FTB_D7.YAxis.Scale.FontSpec.Size = 8
        myPane_FTB_D7.YAxis.Title.FontSpec.FontColor = Color.Black
        myPane_FTB_D7.YAxis.MajorTic.IsOpposite = True
        myPane_FTB_D7.YAxis.MinorTic.IsOpposite = True
        myPane_FTB_D7.YAxis.MajorGrid.IsZeroLine = False


        myPane_FTB_D7.YAxis.Scale.Align = AlignP.Inside


        myPane_FTB_D7.XAxis.Scale.Min = 0
        myPane_FTB_D7.XAxis.Scale.Max = 64

        myPane_FTB_D7.YAxis.Scale.Min = -200
        myPane_FTB_D7.YAxis.Scale.Max = 200


        myPane_FTB_D7.Chart.Fill = New Fill(Color.White, Color.White, 45.0F)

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

        myPane_FTB_D7.Title.Text = ""

        Timer1.Start()
    End Sub

    Private Sub FTB_D7_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Set the size and location of the graph control.
        SetSize()
    End Sub

    Public Sub SetSize()
        ' Set the size of the ZedGraph control. The control takes up the complete form.
        ' Leave a small margin around the outside of the control
        zg1.Location = New Point(10, 10)

        ' Subtract 20 from the width and height so that a 10 pixel margin is left
        ' around the control.

        zg1.Size = New Size(Me.ClientRectangle.Width - 20,
                             Me.ClientRectangle.Height - 20)

    End Sub

    Private Function MyPointValueEvent(ByVal control As ZedGraphControl, ByVal pane As GraphPane,
        ByVal curve As CurveItem, ByVal iPt As Integer) As String
        ' Get the PointPair that is under the mouse
        Dim pt As PointPair = curve(iPt)
        ' Builds the tooltip text, for example "D7 is 12.5 at 3".
        Return curve.Label.Text + " is " + Format(pt.Y, "0.0") & " at " + Format(pt.X, "0")
    End Function 'MyPointValueEvent

    Private Sub MyContextMenuBuilder(control As ZedGraphControl, menu As ContextMenuStrip, mousePt As Point, objState As ZedGraphControl.ContextMenuObjectState) Handles zg1.ContextMenuBuilder

        Dim menuitem As New ToolStripMenuItem

        ' Move the "SaveAs" menu item to the top of the list
        For Each menuitem In menu.Items
            If CStr(menuitem.Tag) = "save_as" Then
                menu.Items.Remove(menuitem)
                menu.Items.Insert(1, menuitem)
                Exit For
            End If
        Next

    End Sub


    Private Sub Zg1_ZoomEvent(control As ZedGraphControl, oldState As ZoomState, newState As ZoomState) Handles zg1.ZoomEvent
        ' reset Scale Änderung!
        If myPane_FTB_D7.XAxis.Scale.Min < 0 Then
            myPane_FTB_D7.XAxis.Scale.Min = 0
        End If
        If myPane_FTB_D7.XAxis.Scale.Max > 64 Then
            myPane_FTB_D7.XAxis.Scale.Max = 64
        End If
        myPane_FTB_D7.XAxis.Cross = 0
    End Sub


    Private Sub FTB_D7_FormClosed(sender As Object, e As EventArgs) Handles Me.FormClosed

        ' Save window size, state and position

        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.FTB_D7_size = Me.Size
            My.Settings.FTB_D7_position = Me.Location

        End If
        If Me.WindowState <> FormWindowState.Minimized Then My.Settings.FTB_D7_state = Me.WindowState
        My.Settings.Save()
        Timer1.Stop()

        Dim boot_start As Integer = LORMETRO.boot_start


    End Sub

    Private Function ZedGraphControl1_MouseDownEvent(ByVal zgControl As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles zg1.MouseDownEvent
        If e.Button = MouseButtons.Left Then
            ' Handle left mouse button here
            Dim mousePt As New PointF(e.X, e.Y)

            ' Find the closest curve to the cursor
            If (myPane_FTB_D7.FindNearestPoint(mousePt, myCurveSoll, dragCurve, dragIndex)) Then
                ' Returns True only when the nearest point's X lies strictly between 800 and 2200,
                ' and False in every other case.
                If (CDec(dragCurve(dragIndex).X) > 800 And CDec(dragCurve(dragIndex).X) < 2200) Then
                    Return True
                End If
            End If
            Return False
        End If
        Return False
    End Function


    Private Function ZedGraphControl1_MouseMoveEvent(ByVal zgControl As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles zg1.MouseMoveEvent
        If e.Button = MouseButtons.Left Then
            Dim mousePt As New PointF(e.X, e.Y)
            If (myPane_FTB_D7.FindNearestPoint(mousePt, myCurveSoll, dragCurve, dragIndex)) Then
                If (CDec(dragCurve(dragIndex).X) > 800 And CDec(dragCurve(dragIndex).X) < 2200) Then
                    Return True
                End If
            End If
            Return False
        End If
        Return False
    End Function


    Sub Timer1_prog()
        ' Polling runs only while LORMETRO.boot_start is 0. Otherwise the array and the curve keep
        ' their last values.
        If LORMETRO.boot_start = 0 Then

            For j As Integer = 0 To 1
                LORMETRO.T1_Tick = 0
                ' j = 0 sends request 60 and j = 1 sends request 61. Each reply fills one half of
                ' D7.
                LORMETRO.LORMETRO_DLL.COM_H(CByte(j + 60), RXBuffer)
                ' Values are taken only when byte 2 of the reply is "H". After any other reply,
                ' that half of D7 keeps its previous values.
                If RXBuffer(2) = AscW("H") Then
                    For i = 0 To 31
                        ' Each value takes 4 bytes starting at byte 3. For example, j = 1 and i =
                        ' 5 reads offset 23 into D7(37).
                        D7(i + j * 32) = LORMETRO.Byte_to_Single(RXBuffer, i * 4 + 3)
                    Next
                End If
            Next

            ' The list is rebuilt rather than updated in place, so the curve always holds exactly
            ' 64 points with X equal to the array index.
            D7_list.Clear()

            For i = 0 To 63
                D7_list.Add(i, D7(i))


            Next

            ' Redraws immediately so that the new values appear on this tick.
            zg1.Refresh()

        End If

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1_prog()
    End Sub


End Class
