' Handles the interactive side of a ZedGraph trace window and saves its display settings back into
' the trace file. A timer turns the last mouse point into graph coordinates and shows them. While
' a drag flag is set, it moves one measuring cursor, or both together. Check boxes and number
' boxes switch the time axis between seconds and minutes, redraw curves and set axis limits. These
' handlers act only while Grafik_OK is 1, and xAchsen_Update = 1 stops the axis box handler from
' reacting while the code writes the boxes itself. Werte_abspeichern reads the whole file at
' SLT_Verzeichnis and writes it back with a new -7 line built from the axis boxes and a new -5
' line built from Kommentar.
Imports ZedGraph
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D

Partial Public Class Trace_LORMETRO
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDown3 As NumericUpDown
    Friend WithEvents NumericUpDown4 As NumericUpDown
    Friend WithEvents NumericUpDown5 As NumericUpDown
    Friend WithEvents NumericUpDown6 As NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label

    ''' <summary>
    ''' Drag flags read by Timer2_Tick: 1 and 2 choose the cursor that follows the mouse, and P
    ''' makes the other cursor follow at a fixed offset.
    ''' </summary>
    Dim isDragPoint1 As Boolean
    Dim isDragPoint2 As Boolean
    Dim isDragPointP As Boolean
    Public trace As IO.Stream

    ''' <summary>
    ''' Cursor positions: x is an X2 axis value (the second ReverseTransform output), y is on the Y
    ''' axis and y2 is on the Y2 axis.
    ''' </summary>
    Private Cursor_1x As Double
    Private Cursor_1y As Double
    Private Cursor_1y2 As Double
    Private Cursor_2x As Double
    Private Cursor_2y As Double
    Private Cursor_2y2 As Double

    Public Kommentar As String
    Public SLT_Verzeichnis As String
    ''' <summary>
    ''' The change handlers below touch the graph only when this is 1; any other value makes them do
    ''' nothing.
    ''' </summary>
    Public Grafik_OK As Byte
    ''' <summary>
    ''' While this is 1, Achsen_ValueChanged ignores number box changes; CheckBox11_CheckedChanged
    ''' holds it at 1 around Init_Grafik.
    ''' </summary>
    Private xAchsen_Update As Byte
    Private min_sec_geändert As Byte
    Private Cursor_1_set As Boolean
    Private Cursor_2_set As Boolean
    Private mousePt As Point

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        Try

            Dim d0 As Double
            Dim e0 As Double
            Dim d As Double
            Dim e2c As Double

            ' ReverseTransform gives the mouse point as X, X2, Y and Y2 values; the label uses X,
            ' while the cursors use X2.
            myPane_TR.ReverseTransform(mousePt, d0, e0, d, e2c)
            ' Outside the X or Y axis range, the coordinate label is emptied.
            If d0 < myPane_TR.XAxis.Scale.Min Or d0 > myPane_TR.XAxis.Scale.Max _
                Or d < myPane_TR.YAxis.Scale.Min Or d > myPane_TR.YAxis.Scale.Max Then
                Label11.Text = ""
            Else
                ' When Cursor_right_checked is set, the second number shown is the Y2 value
                ' instead of Y.
                If Cursor_right_checked = False Then
                    Label11.Text = "( " & Format(d0, "0.000") & " / " & Format(d, "0.000") & " )"
                Else
                    Label11.Text = "( " & Format(d0, "0.000") & " / " & Format(e2c, "0.000") & " )"

                End If
            End If


            ' Both cursors move only when the pair drag is on and both cursors are placed. The
            ' grabbed cursor goes to the mouse and the other keeps its distance: with cursor 1 at
            ' x 10, cursor 2 at 15 and the mouse at 12, they end up at 12 and 17.
            If isDragPointP = True And Cursor_1_set = True And Cursor_2_set = True Then
                If isDragPoint1 Then
                    Dim Cursor_1x_alt As Double = Cursor_1x
                    Dim Cursor_1y_alt As Double = Cursor_1y
                    Dim Cursor_1y2_alt As Double = Cursor_1y2

                    Cursor_1x = e0
                    Cursor_1y = d
                    Cursor_1y2 = e2c
                    Cursor1()
                    Cursor_2x = Cursor_1x + Cursor_2x - Cursor_1x_alt
                    Cursor_2y = Cursor_1y + Cursor_2y - Cursor_1y_alt
                    Cursor_2y2 = Cursor_1y2 + Cursor_2y2 - Cursor_1y2_alt
                    Cursor2()
                    Positionlabel()
                ElseIf isDragPoint2 Then
                    ' This mirrors the branch above with cursor 2 grabbed, so cursor 1 is shifted
                    ' by cursor 2's change.
                    Dim Cursor_2x_alt As Double = Cursor_2x
                    Dim Cursor_2y_alt As Double = Cursor_2y
                    Dim Cursor_2y2_alt As Double = Cursor_2y2

                    Cursor_2x = e0
                    Cursor_2y = d
                    Cursor_2y2 = e2c
                    Cursor2()
                    Cursor_1x = Cursor_2x + Cursor_1x - Cursor_2x_alt
                    Cursor_1y = Cursor_2y + Cursor_1y - Cursor_2y_alt
                    Cursor_1y2 = Cursor_2y2 + Cursor_1y2 - Cursor_2y2_alt
                    Cursor1()
                    Positionlabel()
                End If
            ElseIf isDragPoint1 Then
                ' Otherwise only the grabbed cursor moves, even when the other one is not set.
                Cursor_1x = e0
                Cursor_1y = d
                Cursor_1y2 = e2c
                Cursor1()
                Positionlabel()
            ElseIf isDragPoint2 Then
                Cursor_2x = e0
                Cursor_2y = d
                Cursor_2y2 = e2c
                Cursor2()
                Positionlabel()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub CheckBox11_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox11.CheckedChanged


        If Grafik_OK = 1 Then

            ' Checked means minutes, so the X axis limits are divided by 60: 120..600 s becomes
            ' 2..10 min. Unchecking multiplies them back.
            If CheckBox11.Checked = True Then
                Label9.Text = My.Resources.Resource1.Zeitachse & "  [min]"
                myPane_TR.XAxis.Scale.Min = myPane_TR.XAxis.Scale.Min / 60
                myPane_TR.XAxis.Scale.Max = myPane_TR.XAxis.Scale.Max / 60
            Else
                Label9.Text = My.Resources.Resource1.Zeitachse & "  [sec]"
                myPane_TR.XAxis.Scale.Min = myPane_TR.XAxis.Scale.Min * 60
                myPane_TR.XAxis.Scale.Max = myPane_TR.XAxis.Scale.Max * 60
            End If

            ' Cursors, the position label and the curves are refreshed in the new unit before the
            ' axes are set up again.
            Cursor1()
            Cursor2()
            Positionlabel()
            'schreibe Trace  Grafik
            Kurven_füllen()
            'x Achsen Update Freischaltung
            xAchsen_Update = 1
            ' Init_Grafik runs with both flags at 1, so number boxes it changes don't trigger
            ' Achsen_ValueChanged; both flags go back to 0 afterwards.
            min_sec_geändert = 1
            Init_Grafik()
            'x Achsen Update Sperre
            xAchsen_Update = 0
            min_sec_geändert = 0

            Invalidate()

        End If

    End Sub

    ''' <summary>
    ''' A curve, Udc / 10, the RPM sign or the smoothing changed: the curves are drawn again.
    ''' </summary>
    Private Sub Kurvenwahl_Changed(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged, CheckBox2.CheckedChanged,
        CheckBox3.CheckedChanged, CheckBox4.CheckedChanged, CheckBox5.CheckedChanged, CheckBox6.CheckedChanged, CheckBox7.CheckedChanged,
        CheckBox8.CheckedChanged, CheckBox9.CheckedChanged, CheckBox12.CheckedChanged, RadioButton1.CheckedChanged,
        RadioButton2.CheckedChanged, RadioButton3.CheckedChanged, NumericUpDown7.ValueChanged

        ' Curve data is refilled before the curves are rebuilt and the graph is repainted.
        If Grafik_OK = 1 Then
            Kurven_füllen()
            Kurven_erzeugen()
            zg1.Invalidate()
        End If

    End Sub

    ''' <summary>
    ''' A value entered into von / bis (in the unit of CheckBox11) or links / rechts max / min sets
    ''' that axis limit. Button_MinMax and the scroll write the boxes with xAchsen_Update = 1.
    ''' </summary>
    Private Sub Achsen_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged,
        NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged

        If Grafik_OK = 1 And xAchsen_Update = 0 Then
            ' The X2 limits are kept in minutes. In minutes mode the box value is used as it
            ' stands; in seconds mode it is divided by 60, so 300 s gives 5.
            Dim f As Double = If(CheckBox11.Checked, 1, 60)
            If sender Is NumericUpDown1 Then myPane_TR.X2Axis.Scale.Min = NumericUpDown1.Value / f
            If sender Is NumericUpDown2 Then myPane_TR.X2Axis.Scale.Max = NumericUpDown2.Value / f
            If sender Is NumericUpDown3 Then myPane_TR.YAxis.Scale.Max = NumericUpDown3.Value
            If sender Is NumericUpDown4 Then myPane_TR.YAxis.Scale.Min = NumericUpDown4.Value
            If sender Is NumericUpDown5 Then myPane_TR.Y2Axis.Scale.Max = NumericUpDown5.Value
            If sender Is NumericUpDown6 Then myPane_TR.Y2Axis.Scale.Min = NumericUpDown6.Value
            ' After one limit changes, the min/max buttons, both cursors and the axis layout are
            ' updated, and the graph is repainted.
            Button_MinMax()
            Cursor1()
            Cursor2()
            zg1.AxisChange()
            zg1.Invalidate()
        End If

    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' The comment window opens only while LORMETRO.TraceSpeicher_Start is 0, and SLR_Kommentar
        ' is set to False first.
        If LORMETRO.TraceSpeicher_Start = 0 Then
            Kommentar_Trace.SLR_Kommentar = False
            Kommentar_Trace.Show()
        End If

    End Sub

    ''' <summary>
    ''' Rewrites the trace file in place. The whole file is held in memory, the file is recreated
    ''' empty, and everything is written back except the old -7 and -5 lines, which are replaced.
    ''' </summary>
    Public Sub Werte_abspeichern()
        Dim n As Int32
        ' The buffer holds 9,000,001 bytes; the file has to fit in it, because its n bytes are
        ' read in one call.
        Dim s0(9000000) As Byte
        Dim e As Int32
        Dim f_Zeile As Byte
        Dim s_Start1 As Int32 = 0
        Dim s_End1 As Int32 = 0
        Dim s_Start2 As Int32 = 0
        Dim s_End2 As Int32 = 0
        Dim Text_Sp As String

        ' ----------------------------------------------------------------------------------------------
        ' LORMETRO Volle  Trace File einlesen
        ' -------------------------------------------------------------------------------------------
        trace = IO.File.Open(SLT_Verzeichnis, IO.FileMode.Open)

        n = CInt(Microsoft.VisualBasic.FileSystem.FileLen(SLT_Verzeichnis))
        trace.Read(s0, 0, n)
        trace.Close()
        '---------------------------------------------------------------------------------------
        ' Trace File neu öffnen und Kopfdaten aktualisieren 
        '---------------------------------------------------------------------------------------
        trace = IO.File.Open(SLT_Verzeichnis, IO.FileMode.Create)
        ' LORMETRO trace Kopf überschreiben

        e = 0
        ' f_Zeile is 0 at the start of a line (after a line feed) and 1 inside a line, so only a
        ' '-' that opens a line can mark a -5 or -7 line.
        f_Zeile = 0

        While e <= n

            ' 0x2D is '-', 0x35 is '5', 0x37 is '7' and 0x0A is a line feed. A found line starts
            ' at its '-' and ends just past its line feed, so the span includes the line break.
            If s0(e) = &H2D Then
                If (f_Zeile = 0 And s0(e + 1) = &H35) Then 'Kommentar 005
                    s_Start2 = e
                    While (s0(e) <> &HA)
                        e = e + 1
                    End While
                    s_End2 = e + 1

                End If

                If f_Zeile = 0 And s0(e + 1) = &H37 Then ' Kopfdaten 07

                    s_Start1 = e
                    While (s0(e) <> &HA)
                        e = e + 1
                    End While
                    s_End1 = e + 1


                End If
            ElseIf s0(e) = &HA Then
                f_Zeile = 0
            Else
                f_Zeile = 1

            End If

            e = e + 1
        End While
        ' A file without a -5 line gets it right after the -7 line.
        If s_End2 = 0 Then
            s_Start2 = s_End1
            s_End2 = s_End1
        End If

        ' A -5 line before the -7 line is left out there and written new right after the -7 line.
        If s_Start2 < s_Start1 Then
            trace.Write(s0, 0, s_Start2)
            trace.Write(s0, s_End2, s_Start1 - s_End2)
            s_Start2 = s_End1
            s_End2 = s_End1
        ElseIf s_Start1 > 0 Then
            ' When the -7 line comes first, everything before it is copied. If it sits at offset 0
            ' or is missing, nothing is written here.
            trace.Write(s0, 0, s_Start1)
        End If

        ' Builds "-7, Ymin, Ymax, Y2min, Y2max," from boxes 4, 3, 6 and 5; the two trailing spaces
        ' are placeholders for CR LF.
        Text_Sp = ("-7, " & NumericUpDown4.Value.ToString("0.0") & ", " & NumericUpDown3.Value.ToString("0.0") & ", " & NumericUpDown6.Value.ToString("0") & ", " & NumericUpDown5.Value.ToString("0") & ",  ")
        Dim b As Byte() = System.Text.Encoding.Default.GetBytes(Text_Sp)
        For i As Int32 = 0 To Len(Text_Sp) - 2 Step 1
            ' A comma not followed by a space is a decimal separator from the current culture and
            ' becomes '.', so -1,5 is written as -1.5 while the ", " field separators stay.
            If b(i) = &H2C And (b(i + 1) <> &H20) Then
                b(i) = &H2E '.
            End If
        Next
        ' The two trailing spaces become CR LF, so the line ends with ',' followed by the line
        ' break.
        b(Len(Text_Sp) - 2) = &HD
        b(Len(Text_Sp) - 1) = &HA
        trace.Write(b, 0, Len(Text_Sp))
        ' Copies the bytes between the -7 line and the -5 line unchanged.
        trace.Write(s0, s_End1, s_Start2 - s_End1)

        ' The -5 line carries Kommentar, and its last two spaces are turned into CR LF just as in
        ' the -7 line.
        Text_Sp = "-5, " & Kommentar & "  "
        b = System.Text.Encoding.Default.GetBytes(Text_Sp)
        b(b.Length - 2) = &HD
        b(b.Length - 1) = &HA
        trace.Write(b, 0, b.Length)

        'schreibe Rest des Files
        trace.Write(s0, s_End2, n - s_End2)

        trace.Close()


    End Sub

End Class
