''' <summary>
''' Password entry: opened from Info when the controller has a password and it was not entered yet.
''' Three attempts; the window closes after the last wrong one.
''' </summary>
Public Class PW

    Dim Versuche As Integer = 3

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim text As String
        Dim data() As Byte
        ' Bytes 3 to 10 carry the password as PW_neu sends it: at most 8 bytes in the system ANSI
        ' code page, zero-padded.
        Dim senddaten_byte(256) As Byte
        Dim empfangsdaten_byte(256) As Byte

        text = MaskedTextBox1.Text
        data = System.Text.Encoding.Default.GetBytes(text)
        For i = 0 To Math.Min(data.Length, 8) - 1
            senddaten_byte(3 + i) = data(i)
        Next

        LORMETRO.T1_Tick = 0
        LORMETRO.LORMETRO_DLL.Password_prüfen(senddaten_byte, empfangsdaten_byte)
        MaskedTextBox1.Text = ""

        ' A reply byte 3 of 255 counts as the right password.
        If empfangsdaten_byte(3) = 255 Then
            LORMETRO.PW_richtig = True
            LORMETRO.Menu_freigeben_Offen()
            Me.Close()
        Else
            Versuche = Versuche - 1
            If Versuche > 1 Then
                MsgBox(My.Resources.Resource1.Fehlversuchnoch & Versuche & My.Resources.Resource1.Versucheübrig _
                       , MsgBoxStyle.Critical + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground)
            ElseIf Versuche = 1 Then
                MsgBox(My.Resources.Resource1.FehlversuchletzterVersuch _
                       , MsgBoxStyle.Critical + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground)
            Else
                Me.Close()
            End If
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
