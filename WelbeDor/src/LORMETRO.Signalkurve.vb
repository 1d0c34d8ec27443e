Option Strict Off

Partial Public Class LORMETRO

    ''' <summary>
    ''' Signalkurve › Neu: Signalkurveneu beginnt neu mit den Anfangswerten seiner Stromprofile, und
    ''' der Editor öffnet sich darauf (ein offener schließt sich vorher).
    ''' </summary>
    Private Sub NeuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NeuToolStripMenuItem.Click
        Signalkurveneu = Nothing
        Profilneu.Close()
        Profilneu.Show()
    End Sub

    ''' <summary>
    ''' Signalkurve › Editieren: der Editor der Stromprofile (Strom über Drehzahl).
    ''' </summary>
    Private Sub EditierenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditierenToolStripMenuItem.Click
        Profilneu.Show()
    End Sub

End Class
