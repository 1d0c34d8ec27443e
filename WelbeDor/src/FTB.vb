' Polls a device through the LORMETRO library on each Timer1 tick and plots three 512-point curves
' (A, B, C) in the ZedGraph control zg1. Timer1_prog first asks for a header with code 255. Only
' when that header reports 512 does it fetch 16 blocks of 32 Single values per curve, refill the
' point lists and refresh the chart. Load restores the saved window geometry and builds the pane,
' and the zoom handler keeps the X range within 0..512. Closing saves the geometry, stops polling
' and closes the eight forms that Button1..Button8 open.
Imports LORMETROCom
Imports ZedGraph
Public Class FTB

    Public myCurve As LineItem

    Dim myPane_FTB As GraphPane
    ''' <summary>
    ''' Each list is handed to AddCurve once in FTB_Load, so Timer1_prog refills these same objects
    ''' instead of adding new curves.
    ''' </summary>
    Dim A_list As New PointPairList
    Dim B_list As New PointPairList
    Dim C_list As New PointPairList
    ''' <summary>
    ''' These raw sample arrays keep their values between ticks, so a block whose reply fails the
    ''' byte-2 check keeps showing its previous data.
    ''' </summary>
    Dim A(512) As Single
    Dim B(512) As Single
    Dim C(512) As Single

    Dim dragCurve As CurveItem ' die Kurve an der ein Punkt gezogen wird
    Dim dragIndex As Integer   ' der Index des Punktes der gezogen wird

    Dim startPair As PointPair

    ''' <summary>
    ''' Reassigned by each AddCurve call, so after load it holds curve C. The mouse handlers
    ''' therefore search only C for the nearest point.
    ''' </summary>
    Dim myCurveSoll As LineItem

    Dim xx As Decimal
    Dim yy As Decimal

    Dim lastx As Double
    Dim nextx As Double

    Dim TXBuffer(256) As Byte
    Dim RXBuffer(256) As Byte

    Public Sub New()
        InitializeComponent()
        AddHandler zg1.PointValueEvent, AddressOf MyPointValueEvent
    End Sub

    Private Sub FTB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A drop in screen count since the last run raises the shared Screens_changed flag, and
        ' the current count is then stored for the next comparison.
        If Screen.AllScreens.Length < My.Settings.FTB_screen Then LORMETRO.Screens_changed = True
        My.Settings.FTB_screen = Screen.AllScreens.Length
        My.Settings.Save()


        ' Point.IsEmpty is true for (0,0), so a window saved exactly at the origin is treated as
        ' having no saved geometry.
        If Not My.Settings.FTB_position.IsEmpty Then
            Me.Size = My.Settings.FTB_size
            Me.Location = My.Settings.FTB_position
            WindowState = My.Settings.FTB_state
        End If

        If LORMETRO.Screens_changed Then
            ' The form is recentred only after the screen count fell and the restored top-left
            ' corner lies outside the primary working area.
            If Not Screen.PrimaryScreen.WorkingArea.Contains(Me.Location) Then
                Me.CenterToScreen()
            End If
        End If

        myPane_FTB = zg1.GraphPane
        myPane_FTB.CurveList.Clear()
        myPane_FTB.XAxis.Cross = 0

        ' Show the y axis grid
        myPane_FTB.YAxis.MajorGrid.IsVisible = True

        '----
        myPane_FTB.YAxis.Scale.MagAuto = True

        myPane_FTB.XAxis.Scale.MagAuto = False


        GraphPane.Default.NearestTol = 15

        ' The curves are added in the order A, B, C, and each result overwrites myCurveSoll.
        myCurveSoll = myPane_FTB.AddCurve(
                "A", A_list, Color.Brown, SymbolType.Circle)
        myCurveSoll.Line.Width = 3

        myCurveSoll = myPane_FTB.AddCurve(
                "B", B_list, Color.Blue, SymbolType.Circle)
        myCurveSoll.Line.Width = 3
        myCurveSoll = myPane_FTB.AddCurve(
                "C", C_list, Color.Red, SymbolType.Circle)
        myCurveSoll.Line.Width = 3
        '#######
        myPane_FTB.Title.FontSpec.Size = 8
        myPane_FTB.XAxis.Title.FontSpec.Size = 8
        myPane_FTB.XAxis.MajorGrid.IsVisible = True
        myPane_FTB.XAxis.Scale.FontSpec.Size = 8

        '==== Y Axis ====

        myPane_FTB.YAxis.MajorGrid.IsVisible = True
        myPane_FTB.YAxis.Scale.FontSpec.FontColor = Color.Black
        myPane_FTB.YAxis.Title.FontSpec.Size = 8
        myPane_FTB.YAxis.Scale.FontSpec.Size = 8
        myPane_FTB.YAxis.Title.FontSpec.FontColor = Color.Black
        myPane_FTB.YAxis.MajorTic.IsOpposite = True
        myPane_FTB.YAxis.MinorTic.IsOpposite = True
        myPane_FTB.YAxis.MajorGrid.IsZeroLine = False
        myPane_FTB.YAxis.Scale.Align = AlignP.Inside
        myPane_FTB.YAxis.Scale.MagAuto = False
        myPane_FTB.YAxis.Title.FontSpec.Size = 8
        myPane_FTB.YAxis.Title.FontSpec.FontColor = Color.Black
        myPane_FTB.YAxis.Scale.FontSpec.Size = 8
        myPane_FTB.YAxis.Scale.FontSpec.FontColor = Color.Black
        myPane_FTB.YAxis.MajorGrid.IsVisible = True
        ' turn off the opposite tics so the Y tics don't show up on the Y2 axis
        myPane_FTB.YAxis.MajorTic.IsOpposite = False
        myPane_FTB.YAxis.MinorTic.IsOpposite = False
        myPane_FTB.YAxis.MajorGrid.IsZeroLine = False
        myPane_FTB.YAxis.Scale.Align = AlignP.Inside
        '##########
        myPane_FTB.XAxis.Scale.Min = 0
        myPane_FTB.XAxis.Scale.Max = 512
        myPane_FTB.YAxis.Scale.Min = -200
        myPane_FTB.YAxis.Scale.Max = 200

        myPane_FTB.Chart.Fill = New Fill(Color.White, Color.White, 45.0F)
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


        myPane_FTB.Title.Text = ""

        Timer1.Start()

    End Sub

    Private Sub FTB_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        SetSize()
    End Sub

    Sub SetSize()

        Dim location = New Point(10, 10)
        zg1.Location = location
        ' Leave a small margin around the outside of the control

        Dim size = New Size(Me.ClientRectangle.Width - 100, Me.ClientRectangle.Height - 20)
        zg1.Size = size

    End Sub

    Private Function MyPointValueEvent(ByVal control As ZedGraphControl, ByVal pane As GraphPane,
        ByVal curve As CurveItem, ByVal iPt As Integer) As String
        ' Get the PointPair that is under the mouse
        Dim pt As PointPair = curve(iPt)
        ' Builds the hover text, e.g. "B is 12.3 at 45", with Y to one decimal and X as a whole
        ' number.
        Return curve.Label.Text + " is " + Format(pt.Y, "0.0") & " at " + Format(pt.X, "0")
    End Function 'MyPointValueEvent

    Private Sub MyContextMenuBuilder(ByVal control As ZedGraphControl, ByVal menu As ContextMenuStrip, ByVal mousePt As Point, ByVal objState As ZedGraphControl.ContextMenuObjectState) Handles zg1.ContextMenuBuilder
        Dim menuItem As New ToolStripMenuItem

        ' The loop exits right after moving the item, so enumeration never continues over the
        ' changed collection; "save_as" ends up second in the menu.
        For Each menuItem In menu.Items
            If CStr(menuItem.Tag) = "save_as" Then
                menu.Items.Remove(menuItem)
                menu.Items.Insert(1, menuItem)
                Exit For
            End If
        Next

    End Sub

    Private Sub Zg1_ZoomEvent(control As ZedGraphControl, oldstate As ZoomState, newState As ZoomState) Handles zg1.ZoomEvent
        ' Only X is clamped, to [0, 512]; Y zoom is left as the user sets it. Cross is reset so
        ' the X axis stays at zero.
        If myPane_FTB.XAxis.Scale.Min < 0 Then
            myPane_FTB.XAxis.Scale.Min = 0
        End If
        If myPane_FTB.XAxis.Scale.Max > 512 Then
            myPane_FTB.XAxis.Scale.Max = 512
        End If
        myPane_FTB.XAxis.Cross = 0
    End Sub

    Private Sub FTB_FormClosed(Sender As Object, e As EventArgs) Handles Me.FormClosed

        ' Size and position are stored only in the Normal state, so maximized bounds never
        ' overwrite them. State is stored unless minimized, so reopening never starts minimized.
        If WindowState = FormWindowState.Normal Then
            My.Settings.FTB_size = Me.Size
            My.Settings.FTB_position = Me.Location
        End If

        If WindowState <> FormWindowState.Minimized Then My.Settings.FTB_state = WindowState
        My.Settings.Save()

        ' Stopping the timer first means no poll runs while the helper forms are being closed.
        Timer1.Stop()


        FTB_D1.Close()
        FTB_D2.Close()
        FTB_D3.Close()
        FTB_D4.Close()
        FTB_D5.Close()
        FTB_D6.Close()
        FTB_D7.Close()
        FTB_D8.Close()
        If LORMETRO.boot_start = 0 Then
        End If

    End Sub

    Private Function ZedGraphControl1_MouseDownEvent(zgControl As ZedGraphControl, e As MouseEventArgs) As Boolean Handles zg1.MouseDownEvent
        ' Wurde die linke Maustaste gedrückt?
        If e.Button = MouseButtons.Left Then
            ' Gibt es einen Punkt in der Nähe des Mauszeigers?
            ' Bitte nur die Sollkurve holen, da sonst IMMER ein Punkt gefunden wird!
            Dim mousePt As New System.Drawing.PointF(e.X, e.Y) ' Wert konvertieren
            ' Returns True only when a point of curve C is found and its X lies strictly between
            ' 800 and 2200. True tells ZedGraph the event was handled; False lets its default
            ' mouse handling run.
            If myPane_FTB.FindNearestPoint(mousePt, myCurveSoll, dragCurve, dragIndex) Then
                If CDec(dragCurve(dragIndex).X) > 800 And CDec(dragCurve(dragIndex).X) < 2200 Then
                    Return True ' Achtung True=Kurve verschieben, False=Ohne Verschieben
                End If
            End If
        End If
        Return False ' Kein Punkt in der Nähe / ODER Pickradius auf kleinsten Wert stellen
    End Function

    Private Function ZedGraphControl1_MouseMoveEvent(zgControl As ZedGraphControl, e As MouseEventArgs) As Boolean Handles zg1.MouseMoveEvent
        ' Wurde die linke Maustaste gedrückt?
        If e.Button = MouseButtons.Left Then
            ' Wurde ein Punkt gefangen?
            Dim mousePt As New PointF(e.X, e.Y) ' Wert konvertieren
            ' Uses the same nearest-point search and X window as the mouse-down handler, and it
            ' also updates dragCurve and dragIndex.
            If myPane_FTB.FindNearestPoint(mousePt, myCurveSoll, dragCurve, dragIndex) Then '########
                If CDec(dragCurve(dragIndex).X) > 800 And CDec(dragCurve(dragIndex).X) < 2200 Then
                    Return True ' Klick wurde ausgewertet - Kurve besser nicht bewegen
                End If
            End If
        End If
        Return False ' Klick wurde NICHT ausgewertet - Kurve nicht bewegen!
    End Function

    Sub Timer1_prog()
        ' Nothing is polled unless LORMETRO.boot_start is 0.
        If LORMETRO.boot_start = 0 Then

            Dim i As Integer
            Dim n As Integer
            Dim value As Integer = 0
            ' Code 255 requests the header. Its bytes 3 (low) and 4 (high) form a 16-bit count;
            ' e.g. byte 3 = 0 and byte 4 = 2 gives 2*256 + 0 = 512.
            LORMETRO.LORMETRO_DLL.COM_H(255, RXBuffer)
            If RXBuffer(2) = 72 Then
                value = (RXBuffer(4) * 256 + RXBuffer(3)) ' I
            End If


            ' value stays 0 when the header's byte 2 is not 72, so the whole block transfer and
            ' redraw are skipped.
            If value = 512 Then

                ' Request codes 0-15 fill A, 16-31 fill B and 32-47 fill C. Block i covers indices
                ' i*32 to i*32+31, so 16 blocks give 512 values.
                For i = 0 To 15
                    LORMETRO.T1_Tick = 0 ' entspricht 5-10 Sekunden je nach Byteanzahl
                    ' ####################################################
                    LORMETRO.LORMETRO_DLL.COM_H(CByte(i), RXBuffer)
                    If RXBuffer(2) = 72 Then
                        For n = 0 To 31
                            ' Each value is read at byte offset n*4+3; e.g. i=2, n=5 writes A(69)
                            ' from offset 23, and n=31 reads from offset 127.
                            A(n + i * 32) = LORMETRO.Byte_to_Single(RXBuffer, n * 4 + 3)     ' Istwert
                        Next
                    End If
                Next
                For i = 0 To 15
                    LORMETRO.T1_Tick = 0 ' entspricht 5-10 Sekunden je nach Byteanzahl
                    '#####################################################
                    LORMETRO.LORMETRO_DLL.COM_H(i + 16, RXBuffer)
                    If RXBuffer(2) = 72 Then
                        For n = 0 To 31
                            B(n + i * 32) = LORMETRO.Byte_to_Single(RXBuffer, n * 4 + 3)     ' Istwert
                        Next
                    End If
                Next
                For i = 0 To 15
                    LORMETRO.T1_Tick = 0 ' entspricht 5-10 Sekunden je nach Byteanzahl
                    '#######################################################
                    LORMETRO.LORMETRO_DLL.COM_H(i + 32, RXBuffer)
                    If RXBuffer(2) = 72 Then
                        For n = 0 To 31
                            C(n + i * 32) = LORMETRO.Byte_to_Single(RXBuffer, n * 4 + 3)     ' Istwert
                        Next
                    End If
                Next

                '#******************************

                A_list.Clear()
                B_list.Clear()
                C_list.Clear()
                ' Rebuilds 512 points per curve with X equal to the sample index 0..511, which
                ' matches the X axis bounds set at load.
                For i = 0 To 511
                    A_list.Add(i, A(i))
                    B_list.Add(i, B(i))
                    C_list.Add(i, C(i))
                Next

                ' Force a redraw
                zg1.Refresh()

            End If

        End If
    End Sub
    '##########################################################
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Each tick runs a full synchronous poll of up to 49 library calls on the UI thread.
        Timer1_prog()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        FTB_D1.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        FTB_D2.Show()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        FTB_D3.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        FTB_D4.Show()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        FTB_D5.Show()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        FTB_D6.Show()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        FTB_D7.Show()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        FTB_D8.Show()
    End Sub

End Class
