Partial Public Class LORMETRO

    ' Optionen › ArbeitspunktLive, Options › OperatingPointLive, EtaPlots: Kennfelder mit dem Live-Arbeitspunkt
    Private Sub ArbeitspunktLiveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ArbeitspunktLiveToolStripMenuItem.Click, OperatingPointLiveToolStripMenuItem.Click, EtaPlotsToolStripMenuItem.Click
        RPMlim_kurve.Show()
        RPMlim_kurve.BringToFront()
    End Sub

End Class
