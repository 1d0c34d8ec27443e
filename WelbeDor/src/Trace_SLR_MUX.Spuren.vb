' Holds the code behind a form that shows eight groups, Spur0 to Spur7, of eight values each from
' LORMETRO.Trace_Mux_SLR in 64 combo boxes. Spuren_aus_Datei fills those arrays from the flat
' SLFdata buffer. Spuren_in_Combobox then copies the arrays into the boxes, so file contents only
' reach the screen when the two run in that order. A numeric spinner and CheckBox8 together drive
' Label18, which shows a duration worked out from the spinner value and the current zone's
' Flash_Address_max. On close, the window's size and position are kept in My.Settings.
Partial Public Class Trace_SLR_MUX
    Inherits System.Windows.Forms.Form

    Private Sub Trace_SLR_MUX_FormClosed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.FormClosed
        ' Alle != Positionen und Groessen Speichern

        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.Trace_Mux_size = Me.Size
            My.Settings.Trace_Mux_position = Me.Location
            ' Save writes the settings out; without it the two values assigned above would last
            ' only until the process ends.
            My.Settings.Save()
        End If
    End Sub
    Public Sub Spuren_in_Combobox()
        ' Box number is 8 × group + index + 1, e.g. Spur2(5) goes to ComboBox22. Each value must
        ' be -1 or a valid item index of its box, otherwise WinForms throws
        ' ArgumentOutOfRangeException. An actual change of selection also raises that box's
        ' SelectedIndexChanged event.
        ComboBox1.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur0(0)
        ComboBox2.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur0(1)
        ComboBox3.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur0(2)
        ComboBox4.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur0(3)
        ComboBox5.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur0(4)
        ComboBox6.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur0(5)
        ComboBox7.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur0(6)
        ComboBox8.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur0(7)

        ComboBox9.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur1(0)
        ComboBox10.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur1(1)
        ComboBox11.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur1(2)
        ComboBox12.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur1(3)
        ComboBox13.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur1(4)
        ComboBox14.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur1(5)
        ComboBox15.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur1(6)
        ComboBox16.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur1(7)

        ComboBox17.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur2(0)
        ComboBox18.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur2(1)
        ComboBox19.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur2(2)
        ComboBox20.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur2(3)
        ComboBox21.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur2(4)
        ComboBox22.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur2(5)
        ComboBox23.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur2(6)
        ComboBox24.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur2(7)

        ComboBox25.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur3(0)
        ComboBox26.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur3(1)
        ComboBox27.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur3(2)
        ComboBox28.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur3(3)
        ComboBox29.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur3(4)
        ComboBox30.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur3(5)
        ComboBox31.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur3(6)
        ComboBox32.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur3(7)

        ComboBox33.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur4(0)
        ComboBox34.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur4(1)
        ComboBox35.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur4(2)
        ComboBox36.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur4(3)
        ComboBox37.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur4(4)
        ComboBox38.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur4(5)
        ComboBox39.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur4(6)
        ComboBox40.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur4(7)

        ComboBox41.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur5(0)
        ComboBox42.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur5(1)
        ComboBox43.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur5(2)
        ComboBox44.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur5(3)
        ComboBox45.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur5(4)
        ComboBox46.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur5(5)
        ComboBox47.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur5(6)
        ComboBox48.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur5(7)

        ComboBox49.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur6(0)
        ComboBox50.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur6(1)
        ComboBox51.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur6(2)
        ComboBox52.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur6(3)
        ComboBox53.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur6(4)
        ComboBox54.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur6(5)
        ComboBox55.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur6(6)
        ComboBox56.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur6(7)

        ComboBox57.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur7(0)
        ComboBox58.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur7(1)
        ComboBox59.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur7(2)
        ComboBox60.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur7(3)
        ComboBox61.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur7(4)
        ComboBox62.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur7(5)
        ComboBox63.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur7(6)
        ComboBox64.SelectedIndex = LORMETRO.Trace_Mux_SLR.Spur7(7)

    End Sub
    Public Sub Spuren_aus_Datei()
        ' SLFdata(8 × group + index) goes to Spur group(index), e.g. SLFdata(43) becomes Spur5(3),
        ' so SLFdata must hold at least 64 entries. Only the arrays change here;
        ' Spuren_in_Combobox must run afterwards for the boxes to show the new values.
        LORMETRO.Trace_Mux_SLR.Spur0(0) = SLFdata(0)
        LORMETRO.Trace_Mux_SLR.Spur0(1) = SLFdata(1)
        LORMETRO.Trace_Mux_SLR.Spur0(2) = SLFdata(2)
        LORMETRO.Trace_Mux_SLR.Spur0(3) = SLFdata(3)
        LORMETRO.Trace_Mux_SLR.Spur0(4) = SLFdata(4)
        LORMETRO.Trace_Mux_SLR.Spur0(5) = SLFdata(5)
        LORMETRO.Trace_Mux_SLR.Spur0(6) = SLFdata(6)
        LORMETRO.Trace_Mux_SLR.Spur0(7) = SLFdata(7)

        LORMETRO.Trace_Mux_SLR.Spur1(0) = SLFdata(8)
        LORMETRO.Trace_Mux_SLR.Spur1(1) = SLFdata(9)
        LORMETRO.Trace_Mux_SLR.Spur1(2) = SLFdata(10)
        LORMETRO.Trace_Mux_SLR.Spur1(3) = SLFdata(11)
        LORMETRO.Trace_Mux_SLR.Spur1(4) = SLFdata(12)
        LORMETRO.Trace_Mux_SLR.Spur1(5) = SLFdata(13)
        LORMETRO.Trace_Mux_SLR.Spur1(6) = SLFdata(14)
        LORMETRO.Trace_Mux_SLR.Spur1(7) = SLFdata(15)

        LORMETRO.Trace_Mux_SLR.Spur2(0) = SLFdata(16)
        LORMETRO.Trace_Mux_SLR.Spur2(1) = SLFdata(17)
        LORMETRO.Trace_Mux_SLR.Spur2(2) = SLFdata(18)
        LORMETRO.Trace_Mux_SLR.Spur2(3) = SLFdata(19)
        LORMETRO.Trace_Mux_SLR.Spur2(4) = SLFdata(20)
        LORMETRO.Trace_Mux_SLR.Spur2(5) = SLFdata(21)
        LORMETRO.Trace_Mux_SLR.Spur2(6) = SLFdata(22)
        LORMETRO.Trace_Mux_SLR.Spur2(7) = SLFdata(23)

        LORMETRO.Trace_Mux_SLR.Spur3(0) = SLFdata(24)
        LORMETRO.Trace_Mux_SLR.Spur3(1) = SLFdata(25)
        LORMETRO.Trace_Mux_SLR.Spur3(2) = SLFdata(26)
        LORMETRO.Trace_Mux_SLR.Spur3(3) = SLFdata(27)
        LORMETRO.Trace_Mux_SLR.Spur3(4) = SLFdata(28)
        LORMETRO.Trace_Mux_SLR.Spur3(5) = SLFdata(29)
        LORMETRO.Trace_Mux_SLR.Spur3(6) = SLFdata(30)
        LORMETRO.Trace_Mux_SLR.Spur3(7) = SLFdata(31)

        LORMETRO.Trace_Mux_SLR.Spur4(0) = SLFdata(32)
        LORMETRO.Trace_Mux_SLR.Spur4(1) = SLFdata(33)
        LORMETRO.Trace_Mux_SLR.Spur4(2) = SLFdata(34)
        LORMETRO.Trace_Mux_SLR.Spur4(3) = SLFdata(35)
        LORMETRO.Trace_Mux_SLR.Spur4(4) = SLFdata(36)
        LORMETRO.Trace_Mux_SLR.Spur4(5) = SLFdata(37)
        LORMETRO.Trace_Mux_SLR.Spur4(6) = SLFdata(38)
        LORMETRO.Trace_Mux_SLR.Spur4(7) = SLFdata(39)

        LORMETRO.Trace_Mux_SLR.Spur5(0) = SLFdata(40)
        LORMETRO.Trace_Mux_SLR.Spur5(1) = SLFdata(41)
        LORMETRO.Trace_Mux_SLR.Spur5(2) = SLFdata(42)
        LORMETRO.Trace_Mux_SLR.Spur5(3) = SLFdata(43)
        LORMETRO.Trace_Mux_SLR.Spur5(4) = SLFdata(44)
        LORMETRO.Trace_Mux_SLR.Spur5(5) = SLFdata(45)
        LORMETRO.Trace_Mux_SLR.Spur5(6) = SLFdata(46)
        LORMETRO.Trace_Mux_SLR.Spur5(7) = SLFdata(47)

        LORMETRO.Trace_Mux_SLR.Spur6(0) = SLFdata(48)
        LORMETRO.Trace_Mux_SLR.Spur6(1) = SLFdata(49)
        LORMETRO.Trace_Mux_SLR.Spur6(2) = SLFdata(50)
        LORMETRO.Trace_Mux_SLR.Spur6(3) = SLFdata(51)
        LORMETRO.Trace_Mux_SLR.Spur6(4) = SLFdata(52)
        LORMETRO.Trace_Mux_SLR.Spur6(5) = SLFdata(53)
        LORMETRO.Trace_Mux_SLR.Spur6(6) = SLFdata(54)
        LORMETRO.Trace_Mux_SLR.Spur6(7) = SLFdata(55)

        LORMETRO.Trace_Mux_SLR.Spur7(0) = SLFdata(56)
        LORMETRO.Trace_Mux_SLR.Spur7(1) = SLFdata(57)
        LORMETRO.Trace_Mux_SLR.Spur7(2) = SLFdata(58)
        LORMETRO.Trace_Mux_SLR.Spur7(3) = SLFdata(59)
        LORMETRO.Trace_Mux_SLR.Spur7(4) = SLFdata(60)
        LORMETRO.Trace_Mux_SLR.Spur7(5) = SLFdata(61)
        LORMETRO.Trace_Mux_SLR.Spur7(6) = SLFdata(62)
        LORMETRO.Trace_Mux_SLR.Spur7(7) = SLFdata(63)

    End Sub

    Private Sub NumericUpDown19_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown19.ValueChanged
        ' Snaps the value so the spinner runs 1..10, 20..100, 200, 300 and so on. Stepping up from
        ' 10 by 1 gives 11, which jumps to 20, and stepping up from 100 by 10 gives 110, which
        ' jumps to 200. Assigning Value raises ValueChanged again, so this handler runs once more
        ' for the new value before the outer call finishes.
        Select Case NumericUpDown19.Value
            Case 110 : NumericUpDown19.Value = 200
            Case 11 : NumericUpDown19.Value = 20
        End Select
        ' The step follows the decade: 1 up to 10, 10 up to 100, and 100 beyond that. Stepping
        ' down needs no snapping: 200 − 100 = 100, then steps of 10 down to 10, then steps of 1.
        Select Case NumericUpDown19.Value
            Case Is <= 10 : NumericUpDown19.Increment = 1
            Case Is <= 100 : NumericUpDown19.Increment = 10
            Case Else : NumericUpDown19.Increment = 100
        End Select
        ' CheckBox8_CheckedChanged repeats both formulas below, so any change to the label text
        ' has to be made in both handlers.
        If Not CheckBox8.Checked Then
            ' Milliesekunden in Zeit umrechnen
            Dim msec As String = Format(DateTime.FromOADate(Convert.ToInt32((NumericUpDown19.Value * LORMETRO.MStatus(LORMETRO.Zone).Flash_Address_max / 1000)) * (1 / (24 * 3600))), "HH:mm:ss")
            Label18.Text = "[msec] " & msec
        Else
            ' Zeit um 1/8 verringert zur Darstellungszeit der Spur anzeigen, da ..125.. LCF-Max fehlt
            Dim value As Integer = Convert.ToInt32((NumericUpDown19.Value * LORMETRO.MStatus(LORMETRO.Zone).Flash_Address_max / 1000))
            ' value \ 8 is integer division, so the eighth removed is rounded down. For example,
            ' 800 s becomes 800 − 100 = 700 s, shown as 00:11:40, and below 8 s nothing is
            ' removed.
            Dim msec As String = Format(DateTime.FromOADate((value - value \ 8) * (1 / (24 * 3600))), "HH:mm:ss")
            Label18.Text = "[msec] " & msec
        End If

    End Sub

    Private Sub CheckBox8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox8.CheckedChanged
        ' Recomputes the label when the check box toggles, because the spinner handler runs only
        ' when the spinner value changes. Both branches must stay identical to those in
        ' NumericUpDown19_ValueChanged.
        If Not CheckBox8.Checked Then
            ' Milliesekunden in Zeit umrechnen
            Dim msec As String = Format(DateTime.FromOADate(Convert.ToInt32((NumericUpDown19.Value * LORMETRO.MStatus(LORMETRO.Zone).Flash_Address_max / 1000)) * (1 / (24 * 3600))), "HH:mm:ss")
            Label18.Text = "[msec] " & msec
        Else
            ' Zeit um 1/8 verringert zur Darstellungszeit der Spur anzeigen
            Dim value As Integer = Convert.ToInt32((NumericUpDown19.Value * LORMETRO.MStatus(LORMETRO.Zone).Flash_Address_max / 1000))
            ' Removes value \ 8 seconds, rounded down, e.g. 160 s becomes 140 s and is shown as
            ' 00:02:20.
            Dim msec As String = Format(DateTime.FromOADate((value - value \ 8) * (1 / (24 * 3600))), "HH:mm:ss")
            Label18.Text = "[msec] " & msec
        End If
    End Sub
End Class
