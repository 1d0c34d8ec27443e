Option Strict Off

Partial Public Class LORMETRO

    ''' <summary>
    ''' Tracespeicher › Speichern als: the file chosen, then the trace window reads the trace memory
    ''' into it (Trace_Quelle 2).
    ''' </summary>
    Private Sub SpeichernAlsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SpeichernAlsToolStripMenuItem.Click
        SaveFileDialog.Title = My.Resources.Resource1.LORMETROTracespeicherlesen
        SaveFileDialog.Filter = "Trace (*.slt)|*.slt"
        SaveFileDialog.InitialDirectory = Arbeitsverzeichnis
        If SaveFileDialog.ShowDialog() = DialogResult.OK Then
            Trace_öffnen(SaveFileDialog.FileName, 2)
        End If
    End Sub

    ''' <summary>
    ''' Tracespeicher › Öffnen: the trace window shows the file chosen (Trace_Quelle 1).
    ''' </summary>
    Private Sub ÖffnenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ÖffnenToolStripMenuItem.Click
        OpenFileDialog.Filter = "Trace (*.slt)|*.slt"
        OpenFileDialog.InitialDirectory = Arbeitsverzeichnis
        If OpenFileDialog.ShowDialog() = DialogResult.OK Then
            Trace_öffnen(OpenFileDialog.FileName, 1)
        End If
    End Sub

    ''' <summary>
    ''' An open trace window is closed first, so its Load runs again for the new file.
    ''' </summary>
    Private Sub Trace_öffnen(ByVal Datei As String, ByVal Quelle As Byte)
        If Trace_LORMETRO.Visible Then
            Trace_LORMETRO.Close()
        End If
        Trace_LORMETRO.SLT_Verzeichnis = Datei
        Trace_LORMETRO.Trace_Quelle = Quelle
        Trace_LORMETRO.Show()
    End Sub

    ''' <summary>
    ''' Tracespeicher › Löschen: erases the trace memory after asking.
    ''' </summary>
    Private Sub LöschenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LöschenToolStripMenuItem.Click
        If MsgBox(My.Resources.Resource1.Tracespeicherlöschen, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, My.Resources.Resource1.LORMETROTracespeicherlöschen) = MsgBoxResult.Yes Then
            TraceData_löschen()
        End If
    End Sub

    ''' <summary>
    ''' Tracespeicher › MUX: the trace MUX setup.
    ''' </summary>
    Private Sub MUXToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MUXToolStripMenuItem.Click
        Trace_SLR_MUX.Show()
    End Sub

End Class
