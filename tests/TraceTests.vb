Imports WelbeDor.My
Imports ZedGraph

''' <summary>
''' The trace screens from the main window's Tracespeicher menu, against the stand-in device.
''' </summary>
Public Class TraceTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own folder under the temp path, because xUnit builds a new instance of
    ''' the class for every test; Dispose deletes it with everything saved into it.
    ''' </summary>
    Private ReadOnly Ordner As String = IO.Path.Combine(IO.Path.GetTempPath(), "TraceTests_" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' Shows the start form, then keeps the message loop running for 300 ms. As StartTests shows,
    ''' showing the start form brings up the main window, which the properties below reach.
    ''' </summary>
    Public Sub New()
        IO.Directory.CreateDirectory(Ordner)
        MyProject.Forms.Form1.Show()
        Warten(300)
        ' The file dialogs open in the working directory.
        Haupt.Arbeitsverzeichnis = Ordner
    End Sub

    ''' <summary>
    ''' Copies the open forms into a list first. Closing a form removes it from
    ''' Application.OpenForms, and the live collection cannot change while it is being enumerated.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            f.Close()
        Next
        Application.DoEvents()
        ' The True argument deletes the folder together with the trace files the test saved or
        ' wrote into it.
        IO.Directory.Delete(Ordner, True)
    End Sub

    ''' <summary>
    ''' My.Forms gives a fresh default instance once the previous one is disposed, so each test
    ''' reaches a new window after Dispose closed the old one.
    ''' </summary>
    Private Shared ReadOnly Property Haupt As WelbeDor.LORMETRO
        Get
            Return MyProject.Forms.LORMETRO
        End Get
    End Property

    Private Shared ReadOnly Property Trace As WelbeDor.Trace_LORMETRO
        Get
            Return MyProject.Forms.Trace_LORMETRO
        End Get
    End Property

    ''' <summary>
    ''' Waits at least ms milliseconds in 10 ms steps, processing window messages on each step.
    ''' Timers and window events keep running while the device collects samples; a plain Sleep would
    ''' block them.
    ''' </summary>
    Private Shared Sub Warten(ByVal ms As Integer)
        Dim t0 As Date = Date.Now
        While (Date.Now - t0).TotalMilliseconds < ms
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>
    ''' Samples the stand-in holds now (F 00).
    ''' </summary>
    Private Shared Function Samples_im_Gerät() As Integer
        Dim RX(256) As Byte
        ' The reply's sample count is read as a 32-bit integer from the four bytes starting at
        ' index 3.
        Haupt.LORMETRO_DLL.COM_F(0, RX)
        Return BitConverter.ToInt32(RX, 3)
    End Function

    ''' <summary>
    ''' Answers the next file dialog with the file given (typed into its name box, then its
    ''' Save/Open button), or with Cancel for Nothing.
    ''' </summary>
    Private Shared Function Dateidialog(ByVal Datei As String) As Dialog
        ' The predicate picks out the dialog's window by the full type name of the form; the
        ' action then fills it in. The action matches button texts "Cancel", "Save" and "Open", so
        ' it relies on those exact captions.
        Return New Dialog(Function(f) f.GetType().FullName = "System.Windows.Forms.CommonDialog+DialogForm",
                          Sub(f)
                              Dim Knöpfe = f.Controls.OfType(Of Button)()
                              If Datei Is Nothing Then
                                  Knöpfe.First(Function(b) b.Text = "Cancel").PerformClick()
                              Else
                                  ' The file-name box is the first control whose type is exactly
                                  ' ComboBox, not a subclass, and that can be typed into (DropDown
                                  ' style).
                                  f.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = Datei
                                  Knöpfe.First(Function(b) b.Text = "Save" Or b.Text = "Open").PerformClick()
                              End If
                          End Sub)
    End Function

    ''' <summary>
    ''' The labelled curves of the trace window with their points.
    ''' </summary>
    Private Shared Function Kurven() As Dictionary(Of String, String)
        ' Unlabelled curves are left out. If two curves share a label, the later one replaces the
        ' earlier one.
        Dim k As New Dictionary(Of String, String)
        For Each c As CurveItem In Trace.zg1.GraphPane.CurveList
            If c.Label.Text <> "" Then
                Dim s As New Text.StringBuilder
                For i = 0 To c.Points.Count - 1
                    ' The "R" format keeps every digit of each value, so two snapshots compare
                    ' equal only if every point is identical. For example, points (0,100) and
                    ' (0.5,200) give "0:100 0.5:200 ".
                    s.Append(c.Points(i).X.ToString("R") & ":" & c.Points(i).Y.ToString("R") & " ")
                Next
                k(c.Label.Text) = s.ToString
            End If
        Next
        Return k
    End Function

    Private Shared Function Achsen_der_Datei() As String
        Dim p As GraphPane = Trace.myPane_TR
        ' The left axis is rounded to one decimal and the right axis to whole numbers, so the
        ' result matches what survives a save and reopen. For example, left axis -50 to 50 and
        ' right axis -2000 to 2000 give "-50.0 50.0 -2000 2000" followed by the X2 maximum.
        Return Format(p.YAxis.Scale.Min, "0.0") & " " & Format(p.YAxis.Scale.Max, "0.0") & " " & Format(p.Y2Axis.Scale.Min, "0") & " " &
               Format(p.Y2Axis.Scale.Max, "0") & " " & p.X2Axis.Scale.Max
    End Function

    ''' <summary>
    ''' The dialog handler stays active only inside the Using block. The modal dialog runs within
    ''' PerformClick, so the handler must be in place before the click and is released after it
    ''' returns.
    ''' </summary>
    Private Function Speichern_als(ByVal Name As String) As String
        Dim Datei As String = IO.Path.Combine(Ordner, Name)
        Using Dateidialog(Datei)
            Haupt.SpeichernAlsToolStripMenuItem.PerformClick()
        End Using
        Return Datei
    End Function

    Private Sub Öffnen(ByVal Datei As String)
        Using Dateidialog(Datei)
            Haupt.ÖffnenToolStripMenuItem.PerformClick()
        End Using
    End Sub

    Private Shared Function Datenzeilen(ByVal Datei As String) As String()
        ' Lines starting with "-" are header lines, so only sample rows remain. For the file from
        ' Datei_ohne_Kommentar, the "-6" and "-7" lines are dropped and three rows are left.
        Return IO.File.ReadAllLines(Datei).Where(Function(z) Not z.StartsWith("-")).ToArray()
    End Function

    <Fact>
    Public Sub Speichern_als_reads_the_trace_memory_into_the_file_chosen()
        ' The wait gives the device time to gather more than six samples before the save.
        Warten(500)
        Dim Datei As String = Speichern_als("gelesen.slt")

        ' The oldest samples, read from the stand-in as the trace window reads them.
        Dim RX(256) As Byte
        Haupt.LORMETRO_DLL.COM_F(0, RX)
        ' The second call overwrites RX, so only the reply to F 1 is compared with the first data
        ' row.
        Haupt.LORMETRO_DLL.COM_F(1, RX)
        Dim Zeilen() As String = IO.File.ReadAllLines(Datei)
        Dim Daten() As String = Datenzeilen(Datei)
        Assert.Contains(Zeilen, Function(z) z.StartsWith("-7, "))
        ' A "-5, " line with nothing after it is the comment line of a trace that has no comment
        ' yet.
        Assert.Contains(Zeilen, Function(z) z = "-5, ")
        Assert.True(Daten.Length > 6)
        ' i, T1, T2, Udc, RPM, RPMref, Iq, Id, IQref, servo, debug; the device sends RPM, RPMref,
        ' Iq, Udc, T1, T2, IQref, Id (tenths), servo, debug.
        Dim Erste() As Double = Daten(0).Split(","c).Select(Function(w) Val(w)).ToArray()
        ' Wert(n) is the n-th signed 16-bit value starting at byte 3. For example, if Wert(4) is
        ' 235, the first row's T1 column must read 23.5.
        Dim Wert = Function(n As Integer) BitConverter.ToInt16(RX, 3 + 2 * n)
        Assert.Equal({1, Wert(4) / 10, Wert(5) / 10, Wert(3) / 10, Wert(0), Wert(1), Wert(2) / 10, Wert(7) / 10, Wert(6) / 10, Wert(8), Wert(9)},
                     Erste.Select(Function(w) Math.Round(w, 1)).ToArray())
        ' The window shows what it saved: one RPM point per data line.
        Assert.Equal(Daten.Length, Trace.zg1.GraphPane.CurveList("RPM").Points.Count)
        ' Column 4 holds RPM. Its text in the file must equal the last plotted point's Y written
        ' with the default ToString.
        Assert.Equal(Daten(Daten.Length - 1).Split(","c)(4).Trim(), Trace.zg1.GraphPane.CurveList("RPM").Points(Daten.Length - 1).Y.ToString())
    End Sub

    <Fact>
    Public Sub Öffnen_shows_a_saved_trace_with_the_same_curves()
        Warten(500)
        Dim Datei As String = Speichern_als("wieder.slt")
        ' The curves, title and rounded axes are captured before reopening, so the reopened window
        ' can be compared with the one that saved the file.
        Dim Gelesen = Kurven()
        Dim Titel As String = Trace.myPane_TR.Title.Text
        ' The file keeps the left axis to 0.1 and the right one to 1, as Werte_abspeichern writes them.
        Dim Achsen As String = Achsen_der_Datei()

        Öffnen(Datei)

        Assert.True(Trace.Visible)
        Assert.Equal(Gelesen, Kurven())
        Assert.Equal(Titel, Trace.myPane_TR.Title.Text)
        Assert.Equal(Achsen, Achsen_der_Datei())
    End Sub

    <Fact>
    Public Sub Kommentar_is_saved_into_the_open_trace_file()
        Warten(300)
        Dim Datei As String = Speichern_als("kommentar.slt")
        Dim Daten() As String = Datenzeilen(Datei)

        ' Button3 opens the comment dialog. OK writes the comment into the file the window came
        ' from, and into the title in quotes.
        Trace.Button3.PerformClick()
        MyProject.Forms.Kommentar_Trace.TextBox1.Text = "Messung 7, Anlauf kälter"
        MyProject.Forms.Kommentar_Trace.OK.PerformClick()

        Assert.EndsWith("""Messung 7, Anlauf kälter""", Trace.myPane_TR.Title.Text)
        Assert.Contains("-5, Messung 7, Anlauf kälter", IO.File.ReadAllLines(Datei))
        ' Adding a comment must leave every sample row unchanged.
        Assert.Equal(Daten, Datenzeilen(Datei))
        Öffnen(Datei)
        ' The comma inside the comment survives, so reading back takes the whole text after "-5,
        ' ".
        Assert.Equal("Messung 7, Anlauf kälter", Trace.Kommentar)
    End Sub

    ''' <summary>
    ''' A trace file without a comment line: three samples 10 s apart (6 a minute), RPM 100, 200, 300.
    ''' </summary>
    Private Function Datei_ohne_Kommentar() As String
        Dim Datei As String = IO.Path.Combine(Ordner, "ohne.slt")
        ' The "-7" line carries the left axis as -50.0 to 50.0, which the test after this checks
        ' as YAxis.Scale.Max.
        IO.File.WriteAllText(Datei, "-6, 6, 1, 0, 1, 0, 0" & vbCrLf & "-7, -50.0, 50.0, -2000, 2000," & vbCrLf &
                             "1, 20, 0, 48, 100, 110, 5, 0, 6, 1500, 0" & vbCrLf & "2, 20, 0, 48, 200, 210, 7, 0, 8, 1500, 0" & vbCrLf &
                             "3, 20, 0, 48, 300, 310, 9, 0, 10, 1500, 0" & vbCrLf)
        Return Datei
    End Function

    <Fact>
    Public Sub A_file_without_a_comment_line_opens_and_gets_one()
        Dim Datei As String = Datei_ohne_Kommentar()
        Öffnen(Datei)
        ' A missing comment line reads back as an empty comment.
        Assert.Equal("", Trace.Kommentar)
        Assert.Equal(50.0, Trace.myPane_TR.YAxis.Scale.Max)
        Assert.Equal(3, Trace.zg1.GraphPane.CurveList("RPM").Points.Count)
        Dim Gelesen = Kurven()

        Trace.Button3.PerformClick()
        MyProject.Forms.Kommentar_Trace.TextBox1.Text = "nachgetragen"
        MyProject.Forms.Kommentar_Trace.OK.PerformClick()

        Dim Zeilen() As String = IO.File.ReadAllLines(Datei)
        ' The new comment is placed third, after the "-6" and "-7" lines. That makes six lines:
        ' two headers, the comment and three rows.
        Assert.Equal("-5, nachgetragen", Zeilen(2))
        Assert.Equal(6, Zeilen.Length)
        Öffnen(Datei)
        Assert.Equal("nachgetragen", Trace.Kommentar)
        Assert.Equal(Gelesen, Kurven())

        ' A comment line before the -7 line gives way to the new one after it; no line is lost.
        IO.File.WriteAllText(Datei, String.Join(vbCrLf, {Zeilen(0), "-5, alt", Zeilen(1), Zeilen(3), Zeilen(4), Zeilen(5), ""}))
        Öffnen(Datei)
        Trace.Button3.PerformClick()
        MyProject.Forms.Kommentar_Trace.TextBox1.Text = "neu"
        MyProject.Forms.Kommentar_Trace.OK.PerformClick()
        ' "-5, alt" is dropped and "-5, neu" takes its place after the "-7" line; every other line
        ' stays in order.
        Assert.Equal({Zeilen(0), Zeilen(1), "-5, neu", Zeilen(3), Zeilen(4), Zeilen(5)}, IO.File.ReadAllLines(Datei))
    End Sub

    <Fact>
    Public Sub A_curve_unchecked_leaves_the_trace_pane_and_checked_returns()
        Öffnen(Datei_ohne_Kommentar())
        Dim Gelesen = Kurven()

        ' Unchecking CheckBox2 removes only the "Iq" curve. Checking it again restores Iq with the
        ' same points.
        Trace.CheckBox2.Checked = False
        Assert.Equal(Gelesen.Keys.Where(Function(k) k <> "Iq"), Kurven().Keys)
        Trace.CheckBox2.Checked = True
        Assert.Equal(Gelesen, Kurven())

        ' RadioButton2 flips the sign of the RPM curve, so 100, 200 and 300 become -100, -200 and
        ' -300.
        Trace.RadioButton2.Checked = True
        Dim RPM As IPointList = Trace.zg1.GraphPane.CurveList("RPM").Points
        Assert.Equal({-100.0, -200.0, -300.0}, {RPM(0).Y, RPM(1).Y, RPM(2).Y})
    End Sub

    <Fact>
    Public Sub Von_bis_and_the_axis_fields_set_the_axes()
        Öffnen(Datei_ohne_Kommentar())
        Trace.NumericUpDown1.Value = 5
        Trace.NumericUpDown2.Value = 20
        Trace.NumericUpDown5.Value = 1000

        ' von / bis in seconds; the signal curves sit on X2 in minutes.
        Assert.Equal(5.0, Trace.myPane_TR.XAxis.Scale.Min, 9)
        Assert.Equal(20.0, Trace.myPane_TR.XAxis.Scale.Max, 9)
        ' A "bis" of 20 seconds is 20 / 60, about 0.333 minutes, on the X2 axis.
        Assert.Equal(20 / 60, Trace.myPane_TR.X2Axis.Scale.Max, 9)
        Assert.Equal(1000.0, Trace.myPane_TR.Y2Axis.Scale.Max)
        ' Setting "bis" and the right-axis field after "von" leaves "von" at 5.
        Assert.Equal(5D, Math.Round(Trace.NumericUpDown1.Value, 2))
    End Sub

    <Fact>
    Public Sub Benutzer_2_loads_back_what_was_saved()
        Haupt.MUXToolStripMenuItem.PerformClick()
        Dim Mux As WelbeDor.Trace_SLR_MUX = MyProject.Forms.Trace_SLR_MUX
        ' Reads the selection of ComboBox1 to ComboBox64, looked up by name among the form's
        ' direct controls.
        Dim Auswahl = Function() Enumerable.Range(1, 64).Select(Function(n) CType(Mux.Controls("ComboBox" & n), ComboBox).SelectedIndex).ToArray()
        Mux.ComboBox10.SelectedIndex = 4
        Mux.ComboBox64.SelectedIndex = 6
        Dim Gespeichert = Auswahl()
        Mux.Button9.PerformClick()

        Mux.Button6.PerformClick()
        ' Button6 must change the selection, otherwise the restore checked below would prove
        ' nothing.
        Assert.NotEqual(Gespeichert, Auswahl())
        Assert.Equal(Mux.Button7.Text, Mux.Button10.Text)
        ' Button10 shows the same caption as Button7, then restores the selection Button9 stored.
        Mux.Button10.PerformClick()
        Assert.Equal(Gespeichert, Auswahl())
        Mux.Button3.PerformClick()
    End Sub

    <Fact>
    Public Sub Löschen_erases_the_trace_memory_after_asking()
        Warten(500)
        Dim Vorher As Integer = Samples_im_Gerät()
        ' The box is answered No: exactly one message appears, and the sample count may only grow,
        ' since the device keeps sampling.
        Using boxes As New MsgBoxes(DialogResult.No)
            Haupt.LöschenToolStripMenuItem.PerformClick()
            Assert.Single(boxes.Texts)
        End Using
        Assert.True(Samples_im_Gerät() >= Vorher)

        ' Answered Yes, the message shows the erase text from the resources and the device holds
        ' fewer samples afterwards.
        Using boxes As New MsgBoxes(DialogResult.Yes)
            Haupt.LöschenToolStripMenuItem.PerformClick()
            Assert.Contains(WelbeDor.My.Resources.Resource1.Tracespeicherlöschen, boxes.Texts.Single())
        End Using
        Assert.True(Samples_im_Gerät() < Vorher)
    End Sub

    <Fact>
    Public Sub MUX_OK_sends_the_setup_and_erases_the_trace_memory()
        Warten(500)
        Dim Vorher As Integer = Samples_im_Gerät()
        Haupt.MUXToolStripMenuItem.PerformClick()
        Dim Mux As WelbeDor.Trace_SLR_MUX = MyProject.Forms.Trace_SLR_MUX
        Assert.True(Mux.Visible)
        ' The window opens with its boxes showing the setup held in Trace_Mux_SLR.
        Assert.Equal(Haupt.Trace_Mux_SLR.Spur7(3), Mux.ComboBox60.SelectedIndex)
        Try
            Mux.ComboBox72.SelectedIndex = 6
            Mux.ComboBox10.SelectedIndex = 4
            Mux.NumericUpDown19.Value = 300
            Mux.CheckBox8.Checked = True
            Mux.Button1.PerformClick()

            Assert.True(Mux.IsDisposed)
            ' A single choice in ComboBox72 sets all eight entries of Spur7.
            Assert.Equal(New Byte() {6, 6, 6, 6, 6, 6, 6, 6}, Haupt.Trace_Mux_SLR.Spur7)
            Assert.Equal(4, Haupt.Trace_Mux_SLR.Spur1(1))
            ' An interval of 300 in the window is kept as 3.
            Assert.Equal(3, Haupt.Traceintervall)
            Assert.True(Haupt.Ringbuffer)
            Assert.True(Samples_im_Gerät() < Vorher)
            ' What the stand-in keeps: C with byte 3 = 0 answers it at 4-69.
            Dim TX(256) As Byte
            Dim RX(256) As Byte
            TX(1) = 70
            Haupt.LORMETRO_DLL.Com_C(TX, RX)
            ' The device echoes Spur7 at bytes 60 to 67, Spur1(1) at byte 13, the interval at 68
            ' and the ring-buffer flag at 69.
            Assert.Equal(New Byte() {6, 6, 6, 6, 6, 6, 6, 6}, RX.Skip(4 + 56).Take(8).ToArray())
            Assert.Equal(4, RX(4 + 9))
            Assert.Equal(3, RX(68))
            Assert.Equal(1, RX(69))

            Haupt.MUXToolStripMenuItem.PerformClick()
            Mux = MyProject.Forms.Trace_SLR_MUX
            Assert.Equal(6, Mux.ComboBox64.SelectedIndex)
            Assert.Equal(4, Mux.ComboBox10.SelectedIndex)
            Assert.Equal(300D, Mux.NumericUpDown19.Value)
            Assert.True(Mux.CheckBox8.Checked)
        Finally
            ' Back to the defaults for the other tests.
            Mux.Button6.PerformClick()
            Mux.NumericUpDown19.Value = 100
            Mux.CheckBox8.Checked = False
            Mux.Button1.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub Empty_selections_leave_everything_as_it_was()
        ' A cancelled file dialog opens no trace window.
        Using Dateidialog(Nothing)
            Haupt.SpeichernAlsToolStripMenuItem.PerformClick()
        End Using
        Using Dateidialog(Nothing)
            Haupt.ÖffnenToolStripMenuItem.PerformClick()
        End Using
        ' Neither cancelled dialog may leave a trace window behind.
        Assert.False(Application.OpenForms.OfType(Of WelbeDor.Trace_LORMETRO)().Any())

        ' A channel box without a selection stops OK before anything is sent or erased.
        Warten(300)
        Dim Vorher As Integer = Samples_im_Gerät()
        Dim Intervall As Byte = Haupt.Traceintervall
        Haupt.MUXToolStripMenuItem.PerformClick()
        Dim Mux As WelbeDor.Trace_SLR_MUX = MyProject.Forms.Trace_SLR_MUX
        Mux.NumericUpDown19.Value = 500
        Mux.ComboBox5.SelectedIndex = -1
        ' A box with index -1 makes OK throw OverflowException. The window stays open, the
        ' interval is unchanged and nothing is erased.
        Assert.Throws(Of OverflowException)(Sub() Mux.Button1.PerformClick())
        Assert.True(Mux.Visible)
        Assert.Equal(Intervall, Haupt.Traceintervall)
        Assert.True(Samples_im_Gerät() >= Vorher)
    End Sub

End Class
