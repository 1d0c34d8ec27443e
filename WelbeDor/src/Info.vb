''' <summary>
''' Shows an info window that records the monitor count, restores its last size and position, and
''' recentres itself when monitors were lost and its top-left corner is off the primary working
''' area. Clicking the version label opens PW or PW_neu, depending on LORMETRO state. On close, its
''' geometry is saved only while the window is in Normal state.
''' </summary>
Public Class Info


    Private Sub Info_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fewer monitors than at the last load sets LORMETRO.Screens_changed, which is set here but not
        ' cleared.
        If Screen.AllScreens.Length < My.Settings.Info_screen Then
            LORMETRO.Screens_changed = True
        End If
        ' The count is stored after the comparison, so each load compares against the previous
        ' load's count: for example, 2 saved and 1 now sets the flag, then 1 is stored.
        My.Settings.Info_screen = Screen.AllScreens.Length
        My.Settings.Save()
        ' A saved position of (0,0) counts as empty, so the designer's size and location are kept;
        ' otherwise size and position are restored together.
        If Not My.Settings.Info_Position.IsEmpty Then
            Me.Size = My.Settings.Info_size
            Me.Location = My.Settings.Info_Position
        End If

        If LORMETRO.Screens_changed Then ' sind bildschirme dazugekommen oder weggegangen?
            ' Only the top-left corner is tested, and only against the primary screen, so once the
            ' flag is set a window sitting on a remaining secondary monitor is also recentred.
            If Not Screen.PrimaryScreen.WorkingArea.Contains(Me.Location) Then
                Me.CenterToScreen()
            End If
        End If

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("www.vendor.example")
    End Sub

    Private Sub Label4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.Click ' Passwortfenster beim Klick in die Version ..
        If LORMETRO.boot_start = 0 AndAlso LORMETRO.LORMETRO_Online Then 'wenn bootloader aktiv -> nix
            ' PW opens when a password exists but has not yet been entered correctly; in every
            ' other online case PW_neu opens.
            If LORMETRO.PW_DA And Not LORMETRO.PW_richtig Then
                PW.Show()
                PW.BringToFront()
                PW.WindowState = FormWindowState.Normal 'minimiert wieder normieren
            Else
                PW_neu.Show()
                PW_neu.BringToFront()
                PW_neu.WindowState = FormWindowState.Normal 'minimiert wieder normieren
            End If
        End If
    End Sub

    Sub Info_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        ' Bounds of a maximized or minimized window are not stored, so the last Normal bounds stay
        ' in the settings.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.Info_size = Me.Size
            My.Settings.Info_Position = Me.Location
            My.Settings.Save()
        End If
    End Sub
End Class
