''' <summary>
''' Edits the comment of one of two trace windows, chosen by SLR_Kommentar. Load restores the saved
''' size and position, recentres after a loss of monitors using the shared LORMETRO.Screens_changed
''' flag, and copies the target's Kommentar into the text box. OK writes the text back, closes this
''' window, rebuilds the target chart's title with the comment in quotes, repaints the chart and
''' calls Werte_abspeichern.
''' </summary>
Public Class Kommentar_Trace
    ''' <summary>
    ''' Must be set before Show: True targets Trace_SLR and False targets Trace_LORMETRO, in both Load
    ''' and OK_Click.
    ''' </summary>
    Public SLR_Kommentar As Boolean = False

    Private Sub Kommentar_Trace_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load ' Fenster in die letzte Position geschoben
        ' Fewer monitors than at the last load sets LORMETRO.Screens_changed for the placement check
        ' below.
        If Screen.AllScreens.Length < My.Settings.Kommentar_trace_screen Then
            LORMETRO.Screens_changed = True
        End If
        My.Settings.Kommentar_trace_screen = Screen.AllScreens.Length
        My.Settings.Save()
        If Screen.AllScreens.Length < My.Settings.Kommentar_trace_screen Then
            LORMETRO.Screens_changed = True
        End If
        My.Settings.LiveTrace_screen = Screen.AllScreens.Length
        My.Settings.Save()

        ' A saved position of (0,0) counts as empty, so the designer's size and location are kept;
        ' otherwise size and position are restored together.
        If Not My.Settings.Kommentar_Trace_Position.IsEmpty Then
            Me.Size = My.Settings.Kommentar_Trace_Size
            Me.Location = My.Settings.Kommentar_Trace_Position
        End If

        If LORMETRO.Screens_changed Then ' sind bildschirme dazugekommen oder weggegangen?
            ' Only the top-left corner is tested against the primary working area, so a window on
            ' a secondary monitor is also recentred once the flag is set.
            If Not Screen.PrimaryScreen.WorkingArea.Contains(Me.Location) Then
                Me.CenterToScreen()
            End If
        End If
        ' This reads SLR_Kommentar during Load, which is why the field has to be set before Show.
        If SLR_Kommentar Then
            TextBox1.Text = Trace_SLR.Kommentar
        Else
            TextBox1.Text = Trace_LORMETRO.Kommentar
        End If
    End Sub


    Sub Kommentar_Trace_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        If Me.WindowState = FormWindowState.Normal Then ' Keine Maximized oder minimised Fenster speichern
            My.Settings.Kommentar_Trace_Size = Me.Size
            My.Settings.Kommentar_Trace_Position = Me.Location
            My.Settings.Save()
        End If
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click ' neuer Kommentar
        If SLR_Kommentar Then
            Trace_SLR.Kommentar = TextBox1.Text
            ' Kommentar is already copied before Close, so the title built afterwards uses the new
            ' text; closing also triggers Kommentar_Trace_Close, which saves this window's
            ' geometry.
            Me.Close()
            ' The doubled quotes emit one quote character, so Überschrift "X", Dateien "3",
            ' FirmWare_Text "F1", file "a.txt", DateiZeit "t" and comment "ok" give "X (3) (F1) ",
            ' a line break, then a.txt - t - "ok".
            Trace_SLR.myPane_TR.Title.Text = Trace_SLR.Überschrift & " (" & Trace_SLR.Dateien & ") (" & Trace_SLR.FirmWare_Text & ") " & vbCrLf & Trace_SLR.Trace_Filename & " - " & Trace_SLR.DateiZeit & " - """ & Trace_SLR.Kommentar & """"
            ' The chart is invalidated so it repaints with the new title.
            Trace_SLR.zg1.Invalidate()
            Trace_SLR.Werte_abspeichern()
        Else
            Trace_LORMETRO.Kommentar = TextBox1.Text
            Me.Close()
            ' This uses the same title layout as the SLR branch, built from Trace_LORMETRO's
            ' fields.
            Trace_LORMETRO.myPane_TR.Title.Text = Trace_LORMETRO.Überschrift & " (" & Trace_LORMETRO.Dateien & ") (" & Trace_LORMETRO.FirmWare_Text & ") " & vbCrLf & Trace_LORMETRO.Trace_Filename & " - " & Trace_LORMETRO.DateiZeit & " - """ & Trace_LORMETRO.Kommentar & """"
            Trace_LORMETRO.zg1.Invalidate()
            Trace_LORMETRO.Werte_abspeichern()
        End If
    End Sub
End Class
