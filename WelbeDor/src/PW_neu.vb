''' <summary>
''' A dialog for changing a password, which packs the old and new passwords into a fixed byte layout
''' and passes that buffer to LORMETRO.LORMETRO_DLL.Password_ändern. The reply byte then decides the
''' outcome: either a success path that updates LORMETRO.PW_DA and PW_richtig, closes the open
''' parameter forms and reopens the menu, or an error message. Load and FormClosed restore and save
''' the window's size and position through My.Settings.
''' </summary>
Public Class PW_neu
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim text As String
        Dim data() As Byte
        ' Upper bound 256 gives 257 bytes: the old password occupies offsets 3–10 and the new one
        ' offsets 11–18, and every other byte stays zero.
        Dim senddaten_byte(256) As Byte
        Dim empfangsdaten_byte(256) As Byte


        ' The new password and its repetition must match before anything is sent; on a mismatch
        ' only those two boxes are cleared.
        If MaskedTextBox2.Text = MaskedTextBox3.Text Then

            text = MaskedTextBox1.Text
            data = System.Text.Encoding.Default.GetBytes(text)
            ' Zero-filling first pads short passwords: with a single-byte encoding, "abc" fills
            ' offsets 3–5 and leaves 6–10 at zero.
            For i = 0 To 7
                senddaten_byte(3 + i) = 0
            Next
            ' At most 8 bytes are copied, so a longer password is cut to its first 8 bytes.
            If data.Length >= 8 Then
                For i = 0 To 7
                    senddaten_byte(3 + i) = data(i)
                Next

            Else
                For i = 0 To data.Length - 1
                    senddaten_byte(3 + i) = data(i)
                Next

            End If
            text = MaskedTextBox2.Text
            data = System.Text.Encoding.Default.GetBytes(text)
            For i = 0 To 7
                senddaten_byte(11 + i) = 0
            Next

            If data.Length >= 8 Then
                For i = 0 To 7
                    senddaten_byte(11 + i) = data(i)
                Next

            Else
                For i = 0 To data.Length - 1
                    senddaten_byte(11 + i) = data(i)
                Next

            End If

            LORMETRO.LORMETRO_DLL.Password_ändern(senddaten_byte, empfangsdaten_byte)

            text = ""

            ' A value of 255 at reply offset 3 is taken as acceptance of the old password.
            If empfangsdaten_byte(3) = 255 Then
                ' An empty new password means protection is removed, so PW_DA becomes False rather
                ' than True.
                If MaskedTextBox2.Text = "" Then
                    MsgBox(My.Resources.Resource1.Passwortschutzwurdeaufgehoben, MsgBoxStyle.Critical + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground)

                    If Parameter_LORMETRO.Visible Then
                        Parameter_LORMETRO.Close()
                    End If
                    If Parameter_SLR.Visible Then
                        Parameter_SLR.Close()
                    End If

                    LORMETRO.PW_DA = False
                    LORMETRO.PW_richtig = True

                    LORMETRO.Menu_freigeben_Offen()


                Else
                    MsgBox(My.Resources.Resource1.Passworterfolgreichgeändert, MsgBoxStyle.Information + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground)

                    If Parameter_LORMETRO.Visible Then
                        Parameter_LORMETRO.Close()
                    End If
                    If Parameter_SLR.Visible Then
                        Parameter_SLR.Close()
                    End If

                    LORMETRO.PW_DA = True
                    LORMETRO.PW_richtig = True

                    LORMETRO.Menu_freigeben_Offen()

                End If
                MaskedTextBox1.Text = ""
                MaskedTextBox2.Text = ""
                MaskedTextBox3.Text = ""
                Me.Close()

            Else
                MsgBox(My.Resources.Resource1.PasswortwurdenichtgeändertAltesPasswortfalsch _
                       , MsgBoxStyle.Critical + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground)
                ' Only the old password is cleared, so the user can retype it without re-entering
                ' the new one.
                MaskedTextBox1.Text = ""

            End If

        Else
            MsgBox(My.Resources.Resource1.PasswortwurdenichtgeändertPasswortwiederholungfalsch _
                   , MsgBoxStyle.Critical + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground)
            MaskedTextBox2.Text = ""
            MaskedTextBox3.Text = ""

        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub PW_neu_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' If fewer screens exist than at the last load, the stored position may now be off-screen.
        If Screen.AllScreens.Length < My.Settings.PW_neu_screen Then

            LORMETRO.Screens_changed = True

        End If

        My.Settings.PW_neu_screen = Screen.AllScreens.Length
        My.Settings.Save()

        ' An empty stored position means nothing has been saved yet, so the designer size and
        ' location are kept.
        If Not My.Settings.PW_neu_position.IsEmpty Then
            Me.Size = My.Settings.PW_neu_size
            Me.Location = My.Settings.PW_neu_position

        End If

        If LORMETRO.Screens_changed Then
            ' The form is recentred only when its location lies outside the primary screen's
            ' working area.
            If Not Screen.PrimaryScreen.WorkingArea.Contains(Me.Location) Then
                Me.CenterToScreen()
            End If
        End If

    End Sub

    Private Sub PW_neu_FormClosed(sender As Object, e As EventArgs) Handles Me.FormClosed

        ' Bounds are saved only in the Normal state, so maximized or minimized bounds never
        ' overwrite the stored ones.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.PW_neu_size = Me.Size
            My.Settings.PW_neu_position = Me.Location
            My.Settings.Save()
        End If

    End Sub

End Class
