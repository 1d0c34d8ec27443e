Partial Public Class LORMETRO

    ''' <summary>
    ''' Optionen › Prüfstand: the test bench live plots.
    ''' </summary>
    Private Sub PrüfstandToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrüfstandToolStripMenuItem.Click
        FTB.Show()
    End Sub

End Class
