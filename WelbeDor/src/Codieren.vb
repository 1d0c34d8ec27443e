' Lets the user enter eight 16-bit values, pack them into a byte buffer and pass it to the device
' DLL through Optionen_freischalten, then reflects the resulting option bits as sixteen check
' boxes. The values are read as hex or decimal depending on the Projekt code of the current zone,
' and the same Projekt test sets the form height on load. After sending, the handler triggers
' hardware reads and refreshes Check_options, the menu and an open Parameter_SLR window. Window
' size, position and screen count persist in My.Settings between sessions.
Option Explicit On

Public Class codieren

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' New Byte(256) gives 257 elements (indices 0 to 256), and only indices 3 to 18 are filled
        ' here.
        Dim reg As Byte() = New Byte(256) {}
        Dim i As Integer

        For i = 3 To 21
            reg(i) = 0
        Next

        ' Projekt &H5 or &H20 reads each box as hex. For example, "1A2B" becomes &H1A2B, giving
        ' reg(3)=&H1A and reg(4)=&H2B. Empty or non-numeric text makes CInt throw, and nothing is
        ' sent.
        If LORMETRO.MStatus(LORMETRO.Zone).Projekt = &H5 Or LORMETRO.MStatus(LORMETRO.Zone).Projekt = &H20 Then
            ' The high byte of each value goes in the odd index and the low byte in the next one.
            ' The &HFF00 and &HFF masks drop bits above 16 and keep each result within Byte range.
            reg(3) = (CInt("&h" & TextBox1.Text) And &HFF00) >> 8
            reg(4) = CInt("&h" & TextBox1.Text) And &HFF
            reg(5) = (CInt("&h" & TextBox2.Text) And &HFF00) >> 8
            reg(6) = CInt("&h" & TextBox2.Text) And &HFF
            reg(7) = (CInt("&h" & TextBox3.Text) And &HFF00) >> 8
            reg(8) = CInt("&h" & TextBox3.Text) And &HFF
            reg(9) = (CInt("&h" & TextBox4.Text) And &HFF00) >> 8
            reg(10) = CInt("&h" & TextBox4.Text) And &HFF
            reg(11) = (CInt("&h" & TextBox5.Text) And &HFF00) >> 8
            reg(12) = CInt("&h" & TextBox5.Text) And &HFF
            reg(13) = (CInt("&h" & TextBox6.Text) And &HFF00) >> 8
            reg(14) = CInt("&h" & TextBox6.Text) And &HFF
            reg(15) = (CInt("&h" & TextBox7.Text) And &HFF00) >> 8
            reg(16) = CInt("&h" & TextBox7.Text) And &HFF
            reg(17) = (CInt("&h" & TextBox8.Text) And &HFF00) >> 8
            reg(18) = CInt("&h" & TextBox8.Text) And &HFF
        Else
            ' This branch parses the boxes as decimal. For example, "300" is &H012C, giving 1 and
            ' 44.
            reg(3) = (CInt(TextBox1.Text) And &HFF00) >> 8
            reg(4) = CInt(TextBox1.Text) And &HFF
            reg(5) = (CInt(TextBox2.Text) And &HFF00) >> 8
            reg(6) = CInt(TextBox2.Text) And &HFF
            reg(7) = (CInt(TextBox3.Text) And &HFF00) >> 8
            reg(8) = CInt(TextBox3.Text) And &HFF
            reg(9) = (CInt(TextBox4.Text) And &HFF00) >> 8
            reg(10) = CInt(TextBox4.Text) And &HFF
            reg(11) = (CInt(TextBox5.Text) And &HFF00) >> 8
            reg(12) = CInt(TextBox5.Text) And &HFF
            reg(13) = (CInt(TextBox6.Text) And &HFF00) >> 8
            reg(14) = CInt(TextBox6.Text) And &HFF
            reg(15) = (CInt(TextBox7.Text) And &HFF00) >> 8
            reg(16) = CInt(TextBox7.Text) And &HFF
            reg(17) = (CInt(TextBox8.Text) And &HFF00) >> 8
            reg(18) = CInt(TextBox8.Text) And &HFF
        End If

        ' The DLL call receives the whole buffer, including the zeroed bytes 0 to 2 and 19 onward.
        LORMETRO.LORMETRO_DLL.Optionen_freischalten(reg)
        ' T1_Tick is reset before each hardware read, and the one-second sleeps run on the UI
        ' thread, so the form stops responding for several seconds during this handler.
        LORMETRO.T1_Tick = 0
        LORMETRO.LORMETRO_DLL.COM_R_HW()
        Threading.Thread.Sleep(1000)
        ' An open Parameter_SLR is closed and shown again after the read, so it reloads with the
        ' new hardware values.
        If Parameter_SLR.Visible Then
            Parameter_SLR.Close()
            Threading.Thread.Sleep(1000)
            Parameter_SLR.Show()
        End If

        ' The read-and-refresh sequence runs a second time after COM_S(1), with the check boxes
        ' and menu updated from the new option bytes in between.
        Control.COM_S(1)
        Check_options()
        LORMETRO.Menu_freigeben_Offen()
        LORMETRO.T1_Tick = 0
        LORMETRO.LORMETRO_DLL.COM_R_HW()
        Threading.Thread.Sleep(1000)
        If Parameter_SLR.Visible Then
            Parameter_SLR.Close()
            Threading.Thread.Sleep(1000)
            Parameter_SLR.Show()
        End If


    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub


    Private Sub Codieren_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A saved screen count higher than the current count means a monitor was removed.
        ' Screens_changed then allows re-centering below.
        If Screen.AllScreens.Length < My.Settings.codieren_screen Then
            LORMETRO.Screens_changed = True
        End If
        My.Settings.codieren_screen = Screen.AllScreens.Length
        My.Settings.Save()

        ' Point.IsEmpty is true only for (0,0), so a window saved at exactly that spot is treated
        ' as having no stored bounds.
        If Not My.Settings.codieren_position.IsEmpty Then
            Me.Size = My.Settings.codieren_size
            Me.Location = My.Settings.codieren_position
        End If
        If LORMETRO.Screens_changed Then
            ' The window is re-centered only when screens changed and its top-left corner lies
            ' outside the primary working area.
            If Not Screen.PrimaryScreen.WorkingArea.Contains(Me.Location) Then
                Me.CenterToScreen()
            End If
        End If

        ' The height is forced per project type after restoring, so a saved height is always
        ' overridden and only the width persists.
        If LORMETRO.MStatus(LORMETRO.Zone).Projekt = &H5 Or LORMETRO.MStatus(LORMETRO.Zone).Projekt = &H20 Then
            Me.Size = New Size(Me.Size.Width, 400)
        Else
            Me.Size = New Size(Me.Size.Width, 282)
            System.Threading.Thread.Sleep(10)
        End If
        Check_options()
    End Sub

    Private Sub codieren_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        Dim ws As FormWindowState = Me.WindowState
        ' Bounds are saved only in the Normal state, so minimized or maximized geometry never
        ' overwrites the stored values.
        If ws = FormWindowState.Normal Then
            My.Settings.codieren_size = Me.Size
            My.Settings.codieren_position = Me.Location
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Bit n of S_K_Option sets CheckBox(n+1), and bit n of S_K_Option2 sets CheckBox(n+9). For
    ''' example, S_K_Option = &amp;H41 checks CheckBox1 and CheckBox7 and clears the other six. Any
    ''' nonzero And result counts as True.
    ''' </summary>
    Public Sub Check_options()
        If Control.S_K_Option And &H1 Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
        If Control.S_K_Option And &H2 Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False
        End If
        If Control.S_K_Option And &H4 Then
            CheckBox3.Checked = True
        Else
            CheckBox3.Checked = False
        End If
        If Control.S_K_Option And &H8 Then
            CheckBox4.Checked = True
        Else
            CheckBox4.Checked = False
        End If
        If Control.S_K_Option And &H10 Then
            CheckBox5.Checked = True
        Else
            CheckBox5.Checked = False
        End If
        If Control.S_K_Option And &H20 Then
            CheckBox6.Checked = True
        Else
            CheckBox6.Checked = False
        End If
        ' CheckBox7 also switches its caption between two resource strings, depending on bit &H40.
        If Control.S_K_Option And &H40 Then
            CheckBox7.Checked = True
            CheckBox7.Text = My.Resources.Resource1.codieren_CheckBox7_Text
        Else
            CheckBox7.Checked = False
            CheckBox7.Text = My.Resources.Resource1.codieren_CheckBox_Text
        End If
        If Control.S_K_Option And &H80 Then
            CheckBox8.Checked = True
        Else
            CheckBox8.Checked = False
        End If

        If Control.S_K_Option2 And &H1 Then
            CheckBox9.Checked = True
        Else
            CheckBox9.Checked = False
        End If
        If Control.S_K_Option2 And &H2 Then
            CheckBox10.Checked = True
        Else
            CheckBox10.Checked = False
        End If
        If Control.S_K_Option2 And &H4 Then
            CheckBox11.Checked = True
        Else
            CheckBox11.Checked = False
        End If
        If Control.S_K_Option2 And &H8 Then
            CheckBox12.Checked = True
        Else
            CheckBox12.Checked = False
        End If
        If Control.S_K_Option2 And &H10 Then
            CheckBox13.Checked = True
        Else
            CheckBox13.Checked = False
        End If
        If Control.S_K_Option2 And &H20 Then
            CheckBox14.Checked = True
        Else
            CheckBox14.Checked = False
        End If
        If Control.S_K_Option2 And &H40 Then
            CheckBox15.Checked = True
        Else
            CheckBox15.Checked = False
        End If
        If Control.S_K_Option2 And &H80 Then
            CheckBox16.Checked = True
        Else
            CheckBox16.Checked = False
        End If
    End Sub


    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start on a mailto URI hands it to the system's default mail handler.
        System.Diagnostics.Process.Start("mailto:info@vendor.example")
    End Sub
End Class
