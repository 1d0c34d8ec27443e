''' <summary>
''' Dialog that shows two device calibration factors, reads them with command S9 and writes them
''' with command S10.
''' </summary>
Public Class Calibrate

    'Byte arrays for TX and RX data
    Dim TXBuffer(256) As Byte
    Dim RXBuffer(256) As Byte

    Private Sub Calibrate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fewer screens now than at the last run raises LORMETRO.Screens_changed, so a saved position
        ' on a missing screen gets checked below.
        If Screen.AllScreens.Length < My.Settings.Calibrate_screen Then
            LORMETRO.Screens_changed = True
        End If

        My.Settings.Calibrate_screen = Screen.AllScreens.Length
        My.Settings.Save()

        ' An empty saved position means none was stored yet, so the designer size and location
        ' stay.
        If Not My.Settings.Calibrate_position.IsEmpty Then
            Me.Size = My.Settings.Calibrate_size
            Me.Location = My.Settings.Calibrate_position
        End If

        ' Recentres only when the screen count dropped and the top-left corner is outside the
        ' primary working area.
        If LORMETRO.Screens_changed = True Then
            If Screen.PrimaryScreen.WorkingArea.Contains(Me.Location) = False Then
                Me.CenterToScreen()
            End If
        End If

        COM_S9()
    End Sub

    ''' <summary>
    ''' Needs LORMETRO.Version 647 or later; otherwise the controls keep their designer values. Values
    ''' are clamped to the control range because assigning outside Minimum..Maximum throws, e.g. a
    ''' device value of 3 shows as 2.
    ''' </summary>
    Sub COM_S9()
        'Send command S9
        If LORMETRO.Version >= 647 Then
            TXBuffer(1) = 4
            TXBuffer(3) = 9
            LORMETRO.T1_Tick = 0 'Reset Timer1-Tick because PC is doing LORMETRO-Communication
            LORMETRO.LORMETRO_DLL.Com_S(TXBuffer, RXBuffer)
            If RXBuffer(2) = 83 Then
                Dim val As Decimal
                val = LORMETRO.Byte_to_dec(RXBuffer, 3) : If val > NumericUpDown1.Maximum Then
                    NumericUpDown1.Value = NumericUpDown1.Maximum
                ElseIf val = 0 Then
                    NumericUpDown1.Value = 1
                ElseIf val < NumericUpDown1.Minimum Then
                    NumericUpDown1.Value = NumericUpDown1.Minimum
                Else
                    NumericUpDown1.Value = val
                End If

                val = LORMETRO.Byte_to_dec(RXBuffer, 7)
                If val > NumericUpDown2.Maximum Then
                    NumericUpDown2.Value = NumericUpDown2.Maximum
                ElseIf val = 0 Then
                    NumericUpDown2.Value = 1
                ElseIf val < NumericUpDown2.Minimum Then
                    NumericUpDown2.Value = NumericUpDown2.Minimum
                Else
                    NumericUpDown2.Value = val
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Each factor goes out as a 4-byte Single in BitConverter byte order, the first at bytes 4-7
    ''' and the second at 8-11.
    ''' </summary>
    Sub COM_S10()
        'Send command S10
        If LORMETRO.Version >= 647 Then
            TXBuffer(1) = 12
            TXBuffer(3) = 10
            LORMETRO.T1_Tick = 0 'Reset Timer1-Tick because PC is doing LORMETRO-Communication
            Dim temp() As Byte
            temp = BitConverter.GetBytes(CSng(NumericUpDown1.Value))
            TXBuffer(4) = temp(0) : TXBuffer(5) = temp(1) : TXBuffer(6) = temp(2) : TXBuffer(7) = temp(3)

            temp = BitConverter.GetBytes(CSng(NumericUpDown2.Value))
            TXBuffer(8) = temp(0) : TXBuffer(9) = temp(1) : TXBuffer(10) = temp(2) : TXBuffer(11) = temp(3)
            LORMETRO.LORMETRO_DLL.Com_S(TXBuffer, RXBuffer)

            ' Reads the factors back so the controls show what the device now holds.
            COM_S9()
        End If
    End Sub

    ''' <summary>
    ''' Button1 is the AcceptButton, so Enter also writes the values.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        LORMETRO.T1_Tick = 0
        COM_S10()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Bounds are saved only in the Normal state, so minimized or maximized bounds are never
    ''' stored.
    ''' </summary>
    Private Sub Calibrate_FormClosed(sender As Object, e As EventArgs) Handles Me.FormClosed
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.Calibrate_size = Me.Size
            My.Settings.Calibrate_position = Me.Location
            My.Settings.Save()
        End If
    End Sub

End Class
