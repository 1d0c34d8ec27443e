Option Strict Off

Partial Public Class LORMETRO

    ''' <summary>
    ''' Signalkurve › Neu: die neue Signalkurve, deren Stromprofile Profilneu editiert.
    ''' </summary>
    Private Sub NeuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NeuToolStripMenuItem.Click
        Signalkurveneu.Show()
    End Sub

    ''' <summary>
    ''' Signalkurve › Editieren: der Editor der Stromprofile (Strom über Drehzahl).
    ''' </summary>
    Private Sub EditierenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditierenToolStripMenuItem.Click
        Profilneu.Show()
    End Sub

End Class
