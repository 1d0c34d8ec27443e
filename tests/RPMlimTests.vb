Imports System.IO
Imports System.Reflection
Imports WelbeDor.My
Imports ZedGraph

''' <summary>
''' The efficiency and power maps (RPMlim_kurve) against the stand-in device, and the rules they
''' rest on.
''' </summary>
Public Class RPMlimTests
    Implements IDisposable

    Public Sub New()
        standin_reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not MyProject.Forms.LORMETRO.IsDisposed Then MyProject.Forms.LORMETRO.Close()
        standin_reset()
    End Sub

    ' Start the program, put a motor into the parameter image it holds (4 pole pairs, ke 0.01 Vs,
    ' R 20 mOhm, Lq = Ld = 100 µH, 48 V over-voltage start) and open the maps from the menu.
    Private Shared Function Maps_öffnen() As WelbeDor.RPMlim_kurve
        MyProject.Forms.Form1.Show()
        Application.DoEvents()
        Dim RD As Byte() = MyProject.Forms.LORMETRO.RD_Data
        BitConverter.GetBytes(48.0F).CopyTo(RD, 140)
        RD(20) = 4
        BitConverter.GetBytes(0.01F).CopyTo(RD, 44)
        BitConverter.GetBytes(0.0001F).CopyTo(RD, 112)
        BitConverter.GetBytes(0.0001F).CopyTo(RD, 116)
        BitConverter.GetBytes(0.02F).CopyTo(RD, 124)
        MyProject.Forms.LORMETRO.ArbeitspunktLiveToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Return MyProject.Forms.RPMlim_kurve
    End Function

    ' The map once the worker has settled: a picture that stays the same for 1.5 s.
    Private Shared Function Ruhiges_Bild(ByVal Maps As WelbeDor.RPMlim_kurve) As Bitmap
        Dim Bild As Bitmap = Nothing
        Dim Seit As Date = Now
        Dim Ende As Date = Now.AddSeconds(60)
        Do While (Bild Is Nothing OrElse Now < Seit.AddSeconds(1.5)) And Now < Ende
            Application.DoEvents()
            Threading.Thread.Sleep(20)
            If Maps.flags IsNot Bild Then Bild = Maps.flags : Seit = Now
        Loop
        Return Bild
    End Function

    <Fact>
    Public Sub A_map_is_drawn_from_the_profile_read_from_the_device()
        Dim Maps = Maps_öffnen()
        Try
            ' The motor profile of the stand-in (G block 36): first point rpm byte 32, current 239,
            ' scaled by 3000 rpm (J maximum) and 150 A (current limit) over 255.
            Dim Punkte = Maps.zg1.GraphPane.CurveList.SelectMany(Function(c) Enumerable.Range(0, c.NPts).Select(Function(i) c.Points(i)))
            Assert.Contains(Punkte, Function(p) Math.Abs(p.X - 32 * 3000 / 255) < 0.01 And Math.Abs(p.Y - 239 * 150 / 255) < 0.01)

            Maps.CheckBox6.Checked = True
            Dim Bereich = Ruhiges_Bild(Maps)
            Maps.TabControl1.SelectedIndex = 1
            Dim Bild = Ruhiges_Bild(Maps)
            Assert.NotSame(Bereich, Bild)
            Assert.NotNull(Bild)
            Dim Farben As New HashSet(Of Integer)
            For x As Integer = 0 To Bild.Width - 1 Step 4
                For y As Integer = 0 To Bild.Height - 1 Step 4
                    Farben.Add(Bild.GetPixel(x, y).ToArgb())
                Next
            Next
            ' efficiency bands 70..100 % in 10 % steps, outside area and the current limit
            Assert.True(Farben.Count >= 4, "colours: " & Farben.Count)
            Assert.Equal("ETA Mot", Maps.zg1.GraphPane.Title.Text)
        Finally
            Maps.Close()
        End Try
    End Sub

    <Fact>
    Public Sub A_track_is_saved_and_opened()
        Dim Maps = Maps_öffnen()
        Dim Datei As String = Path.Combine(Path.GetTempPath(), "rpmlim_track_test.trk")
        Try
            ' the zg1 context menu as ZedGraph builds it: copy, save_as, page_setup, print, show_val
            Dim Menü As New ContextMenuStrip
            For Each Tag As String In {"copy", "save_as", "page_setup", "print", "show_val"}
                Menü.Items.Add(New ToolStripMenuItem(Tag) With {.Tag = Tag})
            Next
            GetType(WelbeDor.RPMlim_kurve).GetMethod("MyContextMenuBuilder", BindingFlags.NonPublic Or BindingFlags.Instance).
                Invoke(Maps, New Object() {Maps.zg1, Menü, Point.Empty, ZedGraphControl.ContextMenuObjectState.Background})
            Dim AP = Menü.Items.OfType(Of ToolStripMenuItem)().First(Function(i) i.Text = WelbeDor.My.Resources.Resource1.TrackArbeitspunkt)
            ' (the mode is kept in the settings from the last close: switch it on, not off)
            If Not AP.Checked Then AP.PerformClick()

            ' space adds the live operating point, twice
            Dim Taste = GetType(WelbeDor.RPMlim_kurve).GetMethod("ProcessKeyPreview", BindingFlags.NonPublic Or BindingFlags.Instance)
            For n As Integer = 1 To 2
                Threading.Thread.Sleep(300)
                Application.DoEvents()
                Taste.Invoke(Maps, New Object() {Message.Create(Maps.zg1.Handle, &H101, New IntPtr(&H20), IntPtr.Zero)})
            Next
            Dim Spur = Maps.zg1.GraphPane.CurveList.First(Function(c) c.NPts = 2 AndAlso c.Points(0).Z = -1)
            Dim Vorher = Enumerable.Range(0, 2).Select(Function(i) Spur.Points(i).X).ToList()
            Assert.InRange(Vorher(0), 1000, 2000)

            Maps.Track_speichern(Datei)
            Menü.Items.OfType(Of ToolStripMenuItem)().First(Function(i) i.Text = WelbeDor.My.Resources.Resource1.TrackLoeschen).PerformClick()
            Assert.Equal(0, Spur.NPts)

            Maps.Track_laden(Datei)
            Dim Geladen = Maps.zg1.GraphPane.CurveList.First(Function(c) c.NPts = 2 AndAlso c.Points(0).Z = -1)
            Assert.Equal(Vorher, Enumerable.Range(0, 2).Select(Function(i) Geladen.Points(i).X).ToList())
        Finally
            Maps.Close()
            File.Delete(Datei)
        End Try
    End Sub

    Private Shared Function Motor() As WelbeDor.RPMlim_kurve.A_Konst
        Dim K As New WelbeDor.RPMlim_kurve.A_Konst
        K.R = 0.1 : K.klein_ke = 0.01 : K.Ld = 0.0001 : K.Lq = 0.0001
        K.M2 = 0.001 : K.M1 = 0.01 : K.UZK_a = 48 : K.E2 = 0.01 : K.E1 = 0.1 : K.E0 = 1
        Return K
    End Function

    <Fact>
    Public Sub Losses_and_efficiencies_at_known_points()
        Using Maps As New WelbeDor.RPMlim_kurve
            Dim K = Motor()
            ' w = 100 1/s, iq = 10 A, id = 0: Pideal = 1.5·w·iq·ke = 15 W, Pcu = 1.5·R·iq² = 15 W,
            ' Pfe = w·(M2·w + M1) = 11 W, Pv_ecu = I·(E2·I + E1) + E0 = 3 W
            Assert.Equal(15.0!, Maps.F_Pideal(100, 10, 0, K), 3)
            Assert.Equal(15.0!, Maps.F_Pcu(10, 0, K), 3)
            Assert.Equal(11.0!, Maps.F_Pfe(100, 10, 0, K), 3)
            Assert.Equal(30.0!, Maps.F_Pac_R(100, 10, 0, K), 3)
            Assert.Equal(4.0!, Maps.F_Pmech_R(100, 10, 0, K), 3)
            Assert.Equal(4.0! / 30, Maps.F_ETA_Motor_mot_R(100, 10, 0, K), 4)
            Assert.Equal(30.0! / 33, Maps.F_ETA_ecu_mot_R(100, 10, 0, K), 4)
            ' no power in: the marker 1.03; power out of opposite sign: 1.02
            Assert.Equal(1.03!, Maps.F_ETA_Motor_mot_R(0, 0, 0, K))
            Assert.Equal(1.02!, Maps.F_ETA_Motor_mot_R(100, 1, 0, K))
            ' within the voltage (48 V / √3) id stays Id_a; above it field weakening gives a negative
            ' id that brings the voltage to the limit; out of reach -1E9
            Assert.Equal(0.0, Maps.F_ID(1000, 10, K))
            Dim id As Double = Maps.F_ID(4000, 10, K)
            Assert.InRange(id, -400, -1)
            Assert.Equal(48 / Math.Sqrt(3), Math.Sqrt((4000 * 0.0001 * 10) ^ 2 + (4000 * (0.0001 * id + 0.01)) ^ 2), 3)
            Assert.True(Maps.F_ID(100000, 100, K) <= -1000000000.0)
            Assert.Equal(50.0, Maps.F_Map(85, 70, 100, 0, 100), 6)
        End Using
    End Sub

    <Fact>
    Public Sub Point_in_Poly_tells_inside_from_outside()
        Using Maps As New WelbeDor.RPMlim_kurve
            Maps.Resize_Areas()
            Dim Liste As New WelbeDor.RPMlim_kurve.Punktlist
            ReDim Liste.Punkte(100)
            Dim Fläche As New WelbeDor.RPMlim_kurve.Area
            ReDim Fläche.Polygon(8)
            ' a triangle (0,0) (1000,0) (0,100), closed, and a square 2000..3000 × -50..-10
            For Each xy As Double() In {New Double() {0, 0}, New Double() {1000, 0}, New Double() {0, 100}, New Double() {0, 0}}
                Maps.Add_Point_to_Punktliste(New WelbeDor.RPMlim_kurve.Punkt With {.RPM = xy(0), .Iac = xy(1)}, Liste)
            Next
            Maps.Create_Area_from_List(Liste, Fläche)
            For Each xy As Double() In {New Double() {2000, -50}, New Double() {3000, -50}, New Double() {3000, -10}, New Double() {2000, -10}, New Double() {2000, -50}}
                Maps.Add_Point_to_Punktliste(New WelbeDor.RPMlim_kurve.Punkt With {.RPM = xy(0), .Iac = xy(1)}, Liste)
            Next
            Maps.Create_Area_from_List(Liste, Fläche)

            Dim P = Function(x As Double, y As Double) New WelbeDor.RPMlim_kurve.Punkt With {.RPM = x, .Iac = y}
            Assert.True(Maps.Point_in_Poly(Fläche, P(100, 50), 100))
            Assert.False(Maps.Point_in_Poly(Fläche, P(600, 50), 100))     ' beyond the hypotenuse
            Assert.True(Maps.Point_in_Poly(Fläche, P(2500, -30), 100))    ' in the second polygon
            Assert.False(Maps.Point_in_Poly(Fläche, P(2500, 30), 100))
            Assert.False(Maps.Point_in_Poly(Fläche, P(100, 50), 50))       ' triangle shrunk to half
        End Using
    End Sub

End Class
