Imports WelbeDor.My
Imports ZedGraph

''' <summary>
''' The current profile editor (Signalkurve › Editieren → Profilneu) on Signalkurveneu's arrays.
''' </summary>
Public Class ProfilneuTests
    Implements IDisposable

    Public Sub New()
        standin_reset()
    End Sub

    ''' <summary>
    ''' The program started against a device (no password set) that reports these option bits, then
    ''' Signalkurve › Editieren.
    ''' </summary>
    Private Function Editor_öffnen(ByVal Optionen As Byte) As WelbeDor.Profilneu
        ' The tests pass 2 for an editor that may edit and 0 for one that may not.
        standin_set_options(Optionen, 0)
        MyProject.Forms.Form1.Show()
        Application.DoEvents()
        ' Without PW_richtig the editor would not be the normal editable case these tests expect.
        Assert.True(MyProject.Forms.LORMETRO.PW_richtig)
        MyProject.Forms.LORMETRO.EditierenToolStripMenuItem.PerformClick()
        Dim p = MyProject.Forms.Profilneu
        ' Pumping messages lets Profilneu finish loading and drawing before the test reads it.
        Warten()
        Return p
    End Function

    Private Shared Sub Warten()
        ' Ten rounds of messages with 20 ms sleeps, about 200 ms in all.
        For i = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    Private Shared Sub Maus(ByVal zg As ZedGraphControl, ByVal Methode As String, ByVal Drehzahl As Double, ByVal Strom As Double)
        ' Drehzahl is given on the profile's 0..255 scale and turned into the 0..100 x axis (127 →
        ' 49.8); GeneralTransform then gives the pixel under that point.
        Dim pt As Drawing.PointF = zg.GraphPane.GeneralTransform(Drehzahl * 100 / 255, Strom, CoordType.AxisXY2Scale)
        Dim args As New MouseEventArgs(MouseButtons.Left, 1, CInt(pt.X), CInt(pt.Y), 0)
        ' ZedGraph reacts to the protected OnMouse methods, so they are called through reflection
        ' as a real mouse would call them.
        GetType(System.Windows.Forms.Control).GetMethod(Methode, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(zg, {args})
    End Sub

    <Fact>
    Public Sub A_point_dragged_moves_in_the_profile()
        Dim p = Editor_öffnen(2)
        Dim kurve = MyProject.Forms.Signalkurveneu.Profilpunktposmax_array
        p.Button1.PerformClick()                 ' a point between the two ends: x 127, 100 %
        ' A profile point is x in the high byte and current in the low byte: &H7FFF is x 127,
        ' current 255 (100 %).
        Assert.Equal(&H7FFF, CInt(kurve(2)))
        Warten()
        ' Refresh lays the pane out so that the coordinate transform in Maus gives real pixels.
        p.zg1.Refresh()
        Maus(p.zg1, "OnMouseDown", 127, 255)
        Maus(p.zg1, "OnMouseMove", 64, 128)
        Maus(p.zg1, "OnMouseUp", 64, 128)
        ' One pixel is about 1.6 current steps.
        Assert.Equal(64, kurve(2) >> 8)
        Assert.InRange(kurve(2) And &HFF, 126, 130)
        Assert.Equal(2D, p.NumericUpDown7.Value)
        Warten()
        Dim punkte = p.zg1.GraphPane.CurveList.Where(Function(c) c.Points.Count = 3).Select(Function(c) c.Points(1)).ToList()
        ' The redrawn middle point of a three-point curve must sit where the array now says.
        Assert.Contains(punkte, Function(pp) pp.X = 64 And pp.Y = (kurve(2) And &HFF))
        p.NumericUpDown7.Value = 0               ' below the first point: point 1 is chosen
        Assert.Equal(1D, p.NumericUpDown7.Value)
    End Sub

    <Fact>
    Public Sub A_maximum_below_the_minimum_is_refused()
        Dim p = Editor_öffnen(2)
        Dim s = MyProject.Forms.Signalkurveneu
        p.RadioButton2.Checked = True            ' motor current min, point 1 to 50 %
        p.NumericUpDown16.Value = 50
        ' 50 % of 255 is 127.5, stored as 128.
        Assert.Equal(128, s.Profilpunktposmin_array(1) And &HFF)
        p.RadioButton1.Checked = True            ' motor current max, point 1 to 20 %: would cross
        p.NumericUpDown3.Value = 20
        ' A maximum of 20 % would lie below the minimum's 50 %, so the point keeps 255 and the
        ' field returns to 100.
        Assert.Equal(255, s.Profilpunktposmax_array(1) And &HFF)
        Assert.Equal(100D, Math.Round(p.NumericUpDown3.Value))
        p.NumericUpDown3.Value = 60              ' still above the minimum: taken
        ' 60 % of 255 is 153.
        Assert.Equal(153, s.Profilpunktposmax_array(1) And &HFF)
    End Sub

    <Fact>
    Public Sub Deleting_a_point_that_lets_the_curves_cross_is_refused_with_a_message()
        Dim p = Editor_öffnen(2)
        Dim s = MyProject.Forms.Signalkurveneu
        p.Button1.PerformClick()                 ' motor max: 20 % - 100 % - 20 %
        p.NumericUpDown2.Value = 20
        p.NumericUpDown5.Value = 20
        p.RadioButton2.Checked = True            ' motor min: 0 % - 50 % - 0 %, below the maximum
        p.Button1.PerformClick()
        p.NumericUpDown16.Value = 50
        ' &H7F80 is x 127 at current 128, the minimum's 50 % middle point.
        Assert.Equal(&H7F80, CInt(s.Profilpunktposmin_array(2)))
        p.RadioButton1.Checked = True            ' without its middle point the maximum is 20 %
        p.NumericUpDown7.Value = 2
        Using boxes As New MsgBoxes(DialogResult.OK)
            p.Button2.PerformClick()
            Assert.Single(boxes.Texts)
            Assert.Contains(WelbeDor.My.Resources.Resource1.stromprofilschneidetsich2, boxes.Texts(0))
        End Using
        Assert.Equal(3, CInt(s.Profilpunktposmax))
        ' All three points of the maximum stay: &H33 (x 0, 51 = 20 %), &H7FFF and &HFF33.
        Assert.Equal({&H33, &H7FFF, &HFF33}, s.Profilpunktposmax_array.Skip(1).Take(3).Select(Function(v) CInt(v)).ToArray())
    End Sub

    <Fact>
    Public Sub Without_the_option_nothing_is_edited()
        Dim p = Editor_öffnen(0)
        Dim s = MyProject.Forms.Signalkurveneu
        p.NumericUpDown3.Value = 50
        p.Button1.PerformClick()
        p.zg1.Refresh()
        Maus(p.zg1, "OnMouseDown", 255, 255)
        Maus(p.zg1, "OnMouseMove", 255, 100)
        Maus(p.zg1, "OnMouseUp", 255, 100)
        ' With option 0 neither the button, the field nor the drag changed anything: two points, x
        ' 0 and x 255, both at 255.
        Assert.Equal(2, CInt(s.Profilpunktposmax))
        Assert.Equal(&HFF, CInt(s.Profilpunktposmax_array(1)))
        Assert.Equal(&HFFFF, CInt(s.Profilpunktposmax_array(2)))
    End Sub

    <Fact>
    Public Sub Neu_after_an_edit_opens_the_editor_on_the_initial_profile()
        Editor_öffnen(2).Button1.PerformClick()  ' motor max: three points
        Assert.Equal(3, CInt(MyProject.Forms.Signalkurveneu.Profilpunktposmax))
        MyProject.Forms.LORMETRO.NeuToolStripMenuItem.PerformClick()
        Dim p = MyProject.Forms.Profilneu
        Warten()
        Assert.True(p.Visible)
        ' Neu closes the form that held the edited arrays; the new instance starts from the
        ' initial two-point profile.
        Assert.Empty(Application.OpenForms.OfType(Of WelbeDor.Signalkurveneu)())
        Assert.Equal(2D, p.NumericUpDown8.Value)
        Assert.Equal(100D, p.NumericUpDown3.Value)
        Assert.Equal(&HFFFF, CInt(MyProject.Forms.Signalkurveneu.Profilpunktposmax_array(2)))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        MyProject.Forms.Profilneu.Close()
        ' Setting the default instance to Nothing disposes it, so the next test gets new arrays.
        MyProject.Forms.Signalkurveneu = Nothing
        MyProject.Forms.LORMETRO.Close()
        standin_reset()
    End Sub

End Class
