Imports ZedGraph
Public Class FTB_D1

    Public myCurve As LineItem
    Dim myPane_FTB_D1 As GraphPane
    Dim D1_list As New PointPairList
    Dim D1(64) As Single

    Private dragCurve As CurveItem
    Private dragIndex As Integer
    Private startPair As PointPair
    Private myCurveSoll As LineItem
    Dim xx As Decimal
    Dim yy As Decimal
    Dim lastx As Double
    Dim nextx As Double

    'io buffers
    Dim TXBuffer(256) As Byte
    Dim RXBuffer(256) As Byte

    Public Sub New()
        InitializeComponent()
        AddHandler zg1.PointValueEvent, AddressOf MyPointValueEvent
    End Sub

    ''' <summary>
    ''' Runs once when the form opens. It first restores the saved window geometry, then builds the
    ''' D1 graph, and starts the polling timer last, so the first tick always finds the pane and
    ''' curve in place.
    ''' </summary>
    Private Sub FTB_D1_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        'if more screens als before reopen in primary screen
        If (Screen.AllScreens.Length < My.Settings.FTB_D1_screen) Then LORMETRO.Screens_changed = True

        'save current screens
        My.Settings.FTB_D1_screen = Screen.AllScreens.Length
        My.Settings.Save()

        'check for saved coordinates
        If Not (My.Settings.FTB_D1_position.IsEmpty) Then
            Me.Size = My.Settings.FTB_D1_size
            Me.Location = My.Settings.FTB_D1_position
            Me.WindowState = My.Settings.FTB_D1_state
        End If

        'check for inivisble window
        If LORMETRO.Screens_changed = True Then
            ' Centers the form only when its restored top-left corner falls outside the primary
            ' screen's working area.
            If ((Screen.PrimaryScreen.WorkingArea.Contains(Me.Location)) = False) Then Me.CenterToScreen()
        End If

        myPane_FTB_D1 = zg1.GraphPane
        ' Clearing first means the single curve added below is the only one on the pane.
        myPane_FTB_D1.CurveList.Clear()

        'set KMS parameter
        myPane_FTB_D1.XAxis.Cross = 0
        myPane_FTB_D1.YAxis.Scale.MagAuto = False
        myPane_FTB_D1.Y2Axis.Scale.MagAuto = False
        myPane_FTB_D1.XAxis.Scale.MagAuto = False
        ' Sets the library-wide pixel tolerance for nearest-point searches, such as
        ' FindNearestPoint in the mouse handlers.
        GraphPane.Default.NearestTol = 15

        ' The curve is bound to D1_list, so each refill of that list in Timer1_prog appears after
        ' the next refresh without re-adding the curve.
        myCurveSoll = myPane_FTB_D1.AddCurve("D1", D1_list, System.Drawing.Color.Black, CType(14, ZedGraph.SymbolType))
        myCurveSoll.Line.Width = 3
        myPane_FTB_D1.Title.FontSpec.Size = 8
        myPane_FTB_D1.XAxis.Title.FontSpec.Size = 8
        myPane_FTB_D1.XAxis.MajorGrid.IsVisible = True
        myPane_FTB_D1.XAxis.Scale.FontSpec.Size = 8
        myPane_FTB_D1.YAxis.MajorGrid.IsVisible = True
        myPane_FTB_D1.YAxis.Scale.FontSpec.FontColor = Color.Black
        myPane_FTB_D1.YAxis.Title.FontSpec.Size = 8
        myPane_FTB_D1.YAxis.Scale.FontSpec.Size = 8
        myPane_FTB_D1.YAxis.Title.FontSpec.FontColor = Color.Black
        myPane_FTB_D1.YAxis.MajorTic.IsOpposite = True
        myPane_FTB_D1.YAxis.MinorTic.IsOpposite = True
        myPane_FTB_D1.YAxis.MajorGrid.IsZeroLine = False
        myPane_FTB_D1.YAxis.Scale.Align = AlignP.Inside
        ' Fixed ranges: X spans the 64 sample indices and Y spans -200 to 200; the zoom handler
        ' keeps X inside 0 to 64.
        myPane_FTB_D1.XAxis.Scale.Min = 0
        myPane_FTB_D1.XAxis.Scale.Max = 64
        myPane_FTB_D1.YAxis.Scale.Min = -200
        myPane_FTB_D1.YAxis.Scale.Max = 200
        myPane_FTB_D1.Chart.Fill = New Fill(Color.White, Color.White, 45.0F)
        zg1.IsShowHScrollBar = False
        zg1.IsShowVScrollBar = False
        zg1.IsAutoScrollRange = False
        zg1.IsScrollY2 = False
        zg1.IsShowPointValues = False
        zg1.IsEnableWheelZoom = True
        zg1.IsEnableHZoom = True
        zg1.IsEnableVZoom = True

        ' Recomputes the axis layout after the manual scale settings so the first paint uses them.
        zg1.AxisChange()
        zg1.Invalidate()

        myPane_FTB_D1.Title.Text = ""

        'Timer starten
        Timer1.Start()

    End Sub
    Private Sub FTB_D1_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

        Call SetSize()

    End Sub
    Public Sub SetSize()

        ' Keeps a 10-pixel margin on every side. For example, a 800x600 client area gives a
        ' 780x580 graph at (10,10).
        Dim loc As Point = New Point(10, 10)
        zg1.Location = loc

        Dim size As Size = New Size(Me.ClientRectangle.Width - 20,
            Me.ClientRectangle.Height - 20)
        zg1.Size = size

    End Sub
    Private Function MyPointValueEvent(ByVal control As ZedGraphControl, ByVal pane As GraphPane,
        ByVal curve As CurveItem, ByVal iPt As Integer) As String
        ' Get the PointPair that is under the mouse
        Dim pt As PointPair = curve(iPt)
        ' For example, a point on curve "D1" at X 5 with Y 12.34 yields "D1 is 12.3 at 5". The
        ' text appears only if point values are enabled on the control.
        Return curve.Label.Text + " is " + Format(pt.Y, "0.0") & " at " + Format(pt.X, "0")
    End Function 'MyPointValueEvent

    Private Sub MyContextMenuBuilder(ByVal control As ZedGraphControl,
        ByVal menu As ContextMenuStrip, ByVal mousePt As Point,
        ByVal objState As ZedGraphControl.ContextMenuObjectState) Handles zg1.ContextMenuBuilder
        ' Menü anpassen

        Dim item As New ToolStripMenuItem ' Menüelement für Menü zoom allow
        ' Moves the item tagged "save_as" to the second menu position. The loop exits right after
        ' the move, because changing the collection inside For Each would break the enumeration.
        For Each item In menu.Items

            If CStr(item.Tag) = "save_as" Then
                ' Original-Popup löschen 
                menu.Items.Remove(item)
                menu.Items.Insert(1, item)
                Exit For
            End If

        Next item

    End Sub

    Private Sub Zg1_ZoomEvent(ByVal control As ZedGraph.ZedGraphControl, ByVal oldState As ZedGraph.ZoomState, ByVal newState As ZedGraph.ZoomState) Handles zg1.ZoomEvent
        ' Clamps zoomed X limits back into 0 to 64 and keeps the X axis crossing at zero.
        If myPane_FTB_D1.XAxis.Scale.Min < 0 Then myPane_FTB_D1.XAxis.Scale.Min = 0
        If myPane_FTB_D1.XAxis.Scale.Max > 64 Then myPane_FTB_D1.XAxis.Scale.Max = 64
        myPane_FTB_D1.XAxis.Cross = 0
    End Sub

    Private Sub FTB_D1_FormClosed(sender As Object, e As EventArgs) Handles MyBase.FormClosed
        'save screen size and position
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.FTB_D1_size = Me.Size
            My.Settings.FTB_D1_position = Me.Location
        End If
        ' A minimized state is never stored, so the form never reopens minimized.
        If Me.WindowState <> FormWindowState.Minimized Then My.Settings.FTB_D1_state = Me.WindowState
        My.Settings.Save()

        ' Stops polling so no further device reads or graph refreshes happen after the form
        ' closes.
        Timer1.Stop()
        'wait for prog end
        If LORMETRO.boot_start = True Then
        End If
    End Sub

    Private Function ZedGraphControl1_MouseDownEvent(ByVal zgControl As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles zg1.MouseDownEvent
        ' Gibt True zurück, wenn der Punkt auf einer Kurve liegt.
        ' Das Ergebnis zeigt an, ob die Standard-Verarbeitung des
        ' Ereignis-Handlers durchgeführt werden soll

        ' Alle Punkte außer der linken Maustaste an die Standard
        ' Ereignis-Behandlung übergeben
        If e.Button <> Windows.Forms.MouseButtons.Left Then Return False

        ' Wenn innerhalb von Nutzergrenzen
        Dim mPt As New PointF(e.X, e.Y)
        ' Returning True means the control skips its default handling. This happens only when the
        ' nearest point of myCurveSoll has an X strictly between 800 and 2200.
        If myPane_FTB_D1.FindNearestPoint(mPt, myCurveSoll, dragCurve, dragIndex) Then
            If CDec(dragCurve(dragIndex).X) > 800 And CDec(dragCurve(dragIndex).X) < 2200 Then Return True
        End If

        Return False

    End Function


    Private Function ZedGraphControl1_MouseMoveEvent(ByVal zgControl As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles zg1.MouseMoveEvent
        'Curve mit Mausziehen ändern


        ' Ist die Maustaste gedrückt und wird eine Kurve bewegt?
        If e.Button <> Windows.Forms.MouseButtons.Left Then Return False

        Dim mPt As New PointF(e.X, e.Y)
        If myPane_FTB_D1.FindNearestPoint(mPt, myCurveSoll, dragCurve, dragIndex) Then
            If CDec(dragCurve(dragIndex).X) > 800 And CDec(dragCurve(dragIndex).X) < 2200 Then Return True
        End If

        Return False

    End Function

    Sub Timer1_prog()

        ' Polling is skipped entirely while the bootloader flag is set, so D1_list and the graph
        ' keep their last contents.
        If LORMETRO.boot_start = False Then ' kein Bootloader aktiv
            ' Two requests, with command h1 + &H30 for h1 = 0 and 1, each fill one block of 32
            ' values.
            For h1 = 0 To 1
                LORMETRO.T1_Tick = False
                'read D1 from UDC
                LORMETRO.LORMETRO_DLL.COM_H((h1 + &H30), RXBuffer)

                ' A block is copied only when byte 2 of the reply is &H48; otherwise D1 keeps that
                ' block's previous values.
                If RXBuffer(2) = &H48 Then
                    For i = 0 To 31
                        ' Each value takes 4 bytes starting at offset 3. For example, h1 = 1 and i
                        ' = 5 reads D1(37) from bytes 23 to 26.
                        D1(i + h1 * 32) = LORMETRO.Byte_to_Single(RXBuffer, (i * 4) + 3)
                    Next
                End If

            Next

            ' The list is rebuilt from D1 on every tick, giving 64 points with X set to indices 0
            ' to 63.
            D1_list.Clear()

            For h2 = 0 To 64 - 1
                D1_list.Add(h2, D1(h2))
            Next

            ' Refresh repaints at once, showing the rebuilt list through the bound curve.
            zg1.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Each timer tick runs one full read-and-redraw cycle on the UI thread.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Timer1_prog()

    End Sub

End Class
