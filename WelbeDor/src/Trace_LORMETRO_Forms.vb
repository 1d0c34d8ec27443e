' Sets up the trace window when it loads. It restores the saved size, position and window state,
' and recentres the window if fewer monitors are attached than last time. It then configures a
' ZedGraph pane with the left axis for current, voltage and temperature and the right axis for
' speed. Trace_Quelle, which must be set before the form loads, chooses which routine fills the
' chart. Timer2 starts only after the pane and data routine have run.
Imports ZedGraph

Partial Public Class Trace_LORMETRO
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDown1 As NumericUpDown
    Friend WithEvents NumericUpDown2 As NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer

    Public Trace_Quelle As Byte
    Public Sub Trace_LORMETRO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The stored monitor count is compared before it is overwritten. For example, stored 2 and
        ' now 1 sets the shared Screens_changed flag, while an equal or higher count leaves the
        ' flag as it was.
        If Screen.AllScreens.Length < My.Settings.Trace_LORMETRO_screen Then
            LORMETRO.Screens_changed = True
        End If
        ' The count is saved at once, so the next load compares against this session's monitors.
        My.Settings.Trace_LORMETRO_screen = System.Windows.Forms.Screen.AllScreens.Length
        My.Settings.Save()

        ' Size and window state are restored together with the position, and only when a position
        ' has been stored.
        If Not My.Settings.grafik_LORMETRO_position.IsEmpty Then
            Me.Size = My.Settings.grafik_LORMETRO_size
            Me.Location = My.Settings.grafik_LORMETRO_position
            Me.WindowState = My.Settings.grafik_LORMETRO_state
        End If
        If LORMETRO.Screens_changed Then
            ' Only the window's top-left corner is tested against the primary screen's working
            ' area, so a window whose corner is visible keeps its place.
            If Not Screen.PrimaryScreen.WorkingArea.Contains(Me.Location) Then
                Me.CenterToScreen()
            End If
        End If
        Me.Show()

        myPane_TR = zg1.GraphPane
        ' Curves are cleared so that a repeated load starts from an empty chart.
        myPane_TR.CurveList.Clear()
        myPane_TR.Chart.Fill = New Fill(Color.White, Color.White, 45)

        myPane_TR.Title.FontSpec.Size = 8.0F
        myPane_TR.Title.Text = ""

        'X-Achse
        myPane_TR.XAxis.Scale.MagAuto = False
        myPane_TR.XAxis.Title.FontSpec.Size = 8.0F
        myPane_TR.XAxis.Scale.FontSpec.Size = 8.0F
        myPane_TR.XAxis.MajorGrid.IsVisible = True
        ' Only the X minimum is fixed, at zero, and the maximum is left to the scale.
        myPane_TR.XAxis.Scale.Min = 0

        'Y-Achse
        myPane_TR.YAxis.Scale.MagAuto = False
        myPane_TR.YAxis.Title.FontSpec.Size = 8.0F
        myPane_TR.YAxis.Title.FontSpec.FontColor = Color.Black
        myPane_TR.YAxis.Title.Text = "[Aac]  [Vdc]  [°C]"
        myPane_TR.YAxis.Scale.FontSpec.Size = 8.0F
        myPane_TR.YAxis.Scale.FontSpec.FontColor = Color.Black 'Label
        myPane_TR.YAxis.MajorGrid.IsVisible = True
        myPane_TR.YAxis.MajorTic.IsOpposite = False
        myPane_TR.YAxis.MinorTic.IsOpposite = False
        myPane_TR.YAxis.MajorGrid.IsZeroLine = False
        myPane_TR.YAxis.Scale.Align = AlignP.Inside 'Text (30Aac) nicht mit Skala verschieben !

        'Y2-Achse
        myPane_TR.Y2Axis.Scale.MagAuto = False
        myPane_TR.Y2Axis.Title.FontSpec.Size = 8.0F
        myPane_TR.Y2Axis.Title.FontSpec.FontColor = Color.Black
        myPane_TR.Y2Axis.Title.Text = "[RPM]"
        myPane_TR.Y2Axis.Scale.FontSpec.Size = 8.0F
        myPane_TR.Y2Axis.Scale.FontSpec.FontColor = Color.Black
        myPane_TR.Y2Axis.Type = AxisType.Linear
        myPane_TR.Y2Axis.MajorGrid.IsVisible = True
        myPane_TR.Y2Axis.IsVisible = True
        myPane_TR.Y2Axis.MajorTic.IsOpposite = False
        myPane_TR.Y2Axis.MinorTic.IsOpposite = False
        myPane_TR.Y2Axis.Scale.Align = AlignP.Inside 'Text (30Aac) nicht mit Skala verschieben !

        zg1.IsShowHScrollBar = True
        zg1.IsShowVScrollBar = False
        ' Horizontal scrolling follows the data range, while the right axis stays fixed when
        ' scrolling.
        zg1.IsAutoScrollRange = True
        zg1.IsScrollY2 = False 'scroolen der rechten achse
        zg1.IsShowPointValues = False 'werte anzeigen

        ' Values other than 1 or 2 leave the chart empty.
        If Trace_Quelle = 1 Then
            Trace_laden()
        ElseIf Trace_Quelle = 2 Then
            ' Project 5 uses the SLR data routine; every other project uses the LORMETRO one.
            If LORMETRO.MStatus(LORMETRO.Zone).Projekt = 5 Then
                Save_TraceData_SLR_alt()
            Else
                Save_TraceData_LORMETRO()
            End If
        End If
        Timer2.Start()

    End Sub
End Class
