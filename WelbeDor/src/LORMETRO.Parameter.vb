Option Strict Off

Partial Public Class LORMETRO

    ''' <summary>
    ''' The inverse of Byte_to_dec: writes the value as a four-byte Single from index i,
    ''' little-endian (BitConverter order).
    ''' </summary>
    Public Sub dec_to_Byte(ByVal Wert As Decimal, ByVal Data As Byte(), ByVal i As Integer)
        Dim b As Byte() = BitConverter.GetBytes(CSng(Wert))
        For n = 0 To 3
            Data(i + n) = b(n)
        Next
    End Sub

    ''' <summary>
    ''' Parameter: with a password set and not given, only the user limits (Parameter2); else the
    ''' parameter screen, whose Load reads the parameter image (RD_Data) from the device.
    ''' </summary>
    Private Sub ParameterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ParameterToolStripMenuItem.Click
        If PW_DA And Not PW_richtig Then
            Parameter2.Show()
            Parameter2.BringToFront()
        Else
            Parameter_SLR.Show()
            Parameter_SLR.BringToFront()
        End If
    End Sub

End Class
