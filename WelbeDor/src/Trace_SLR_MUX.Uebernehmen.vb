' Edits an 8-by-8 grid of channel selectors, a trace interval and a ring-buffer flag, and writes
' them into the shared LORMETRO state only when Button1 is pressed. Each of ComboBox65 to
' ComboBox72 copies its index into one row of eight channel boxes, and Button6 loads the 64 boxes
' from the Trace_Mux_Default values; both change only controls. Button1 copies the rows in order
' into Spur0 to Spur7, encodes the interval, calls COM_C(1), patches bytes 78 and 185 of RD_Data
' and Parameter_SLR.RD_Data_org when that form is visible, clears the trace data and closes.
' Button3 closes with nothing written.
Partial Public Class Trace_SLR_MUX
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Copies the whole dialog into LORMETRO, calls COM_C(1), mirrors ring-buffer mode and interval
    ''' into an open Parameter_SLR, then clears the trace data and closes. Nothing is validated
    ''' first.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button1.Click
        ' T1_Tick is zeroed first, before any Spur or interval field is touched, and everything
        ' that follows runs in this one handler.
        LORMETRO.T1_Tick = 0
        ' Row s, slot i is read from ComboBox(8*s + i + 1); for example ComboBox20 gives 8*2 + 3 +
        ' 1 = 20, so it lands in Spur2(3). A box with no selection has SelectedIndex -1, and that
        ' -1 is stored unchanged.
        LORMETRO.Trace_Mux_SLR.Spur0(0) = ComboBox1.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur0(1) = ComboBox2.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur0(2) = ComboBox3.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur0(3) = ComboBox4.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur0(4) = ComboBox5.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur0(5) = ComboBox6.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur0(6) = ComboBox7.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur0(7) = ComboBox8.SelectedIndex

        ' Second row, ComboBox9 to ComboBox16, the boxes that ComboBox66 drives.
        LORMETRO.Trace_Mux_SLR.Spur1(0) = ComboBox9.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur1(1) = ComboBox10.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur1(2) = ComboBox11.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur1(3) = ComboBox12.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur1(4) = ComboBox13.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur1(5) = ComboBox14.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur1(6) = ComboBox15.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur1(7) = ComboBox16.SelectedIndex

        ' Third row, ComboBox17 to ComboBox24, the boxes that ComboBox67 drives.
        LORMETRO.Trace_Mux_SLR.Spur2(0) = ComboBox17.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur2(1) = ComboBox18.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur2(2) = ComboBox19.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur2(3) = ComboBox20.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur2(4) = ComboBox21.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur2(5) = ComboBox22.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur2(6) = ComboBox23.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur2(7) = ComboBox24.SelectedIndex

        ' Fourth row, ComboBox25 to ComboBox32, the boxes that ComboBox68 drives.
        LORMETRO.Trace_Mux_SLR.Spur3(0) = ComboBox25.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur3(1) = ComboBox26.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur3(2) = ComboBox27.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur3(3) = ComboBox28.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur3(4) = ComboBox29.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur3(5) = ComboBox30.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur3(6) = ComboBox31.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur3(7) = ComboBox32.SelectedIndex

        ' Fifth row, ComboBox33 to ComboBox40, the boxes that ComboBox69 drives.
        LORMETRO.Trace_Mux_SLR.Spur4(0) = ComboBox33.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur4(1) = ComboBox34.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur4(2) = ComboBox35.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur4(3) = ComboBox36.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur4(4) = ComboBox37.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur4(5) = ComboBox38.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur4(6) = ComboBox39.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur4(7) = ComboBox40.SelectedIndex

        ' Sixth row, ComboBox41 to ComboBox48, the boxes that ComboBox70 drives.
        LORMETRO.Trace_Mux_SLR.Spur5(0) = ComboBox41.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur5(1) = ComboBox42.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur5(2) = ComboBox43.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur5(3) = ComboBox44.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur5(4) = ComboBox45.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur5(5) = ComboBox46.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur5(6) = ComboBox47.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur5(7) = ComboBox48.SelectedIndex

        ' Seventh row, ComboBox49 to ComboBox56, the boxes that ComboBox71 drives.
        LORMETRO.Trace_Mux_SLR.Spur6(0) = ComboBox49.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur6(1) = ComboBox50.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur6(2) = ComboBox51.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur6(3) = ComboBox52.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur6(4) = ComboBox53.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur6(5) = ComboBox54.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur6(6) = ComboBox55.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur6(7) = ComboBox56.SelectedIndex

        ' Last row, ComboBox57 to ComboBox64, the boxes that ComboBox72 drives.
        LORMETRO.Trace_Mux_SLR.Spur7(0) = ComboBox57.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur7(1) = ComboBox58.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur7(2) = ComboBox59.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur7(3) = ComboBox60.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur7(4) = ComboBox61.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur7(5) = ComboBox62.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur7(6) = ComboBox63.SelectedIndex
        LORMETRO.Trace_Mux_SLR.Spur7(7) = ComboBox64.SelectedIndex

        ' The interval is packed into one byte in two ways. Values of 100 or more are stored as
        ' hundreds, and values below 100 are stored as 200 minus the value. CByte on a Decimal
        ' rounds half to even and throws OverflowException when the result falls outside 0 to 255.
        ' That happens, for example, from 25550 upward, or below -55 on the lower branch.
        If NumericUpDown19.Value >= 100 Then
            ' Example: 250 / 100 = 2.5, which rounds to 2. 350 / 100 = 3.5, which rounds to 4.
            LORMETRO.Traceintervall = CByte(NumericUpDown19.Value / 100)
            ' Writes the stored byte back as the displayed value, so the control always shows what
            ' was actually saved. For example, 250 becomes 200 and 350 becomes 400. Setting Value
            ' outside the control's Minimum or Maximum would throw ArgumentOutOfRangeException.
            NumericUpDown19.Value = LORMETRO.Traceintervall * 100
        Else
            ' Example: 40 is stored as 160, and 0 is stored as 200. A fractional entry such as
            ' 40.5 gives 159.5, which rounds to 160.
            LORMETRO.Traceintervall = CByte(200 - NumericUpDown19.Value)
            ' Reversing the same formula (200 - 160 = 40) snaps a fractional entry back to the
            ' whole value that was encoded.
            NumericUpDown19.Value = 200 - LORMETRO.Traceintervall
        End If

        ' This is read after the interval and before COM_C(1), and it is used again below to set
        ' bit 0 of RD_Data(78).
        LORMETRO.Ringbuffer = CheckBox8.Checked

        ' Every LORMETRO field above is assigned before this call, so COM_C(1) sees the new Spur
        ' arrays, interval and ring-buffer flag rather than the previous ones.
        LORMETRO.COM_C(1)

        ' A class-name reference to a form goes through the Visual Basic default instance, which
        ' is created on first access. A freshly created instance is not visible, so this block
        ' then does nothing.
        If Parameter_SLR.Visible = True Then
            ' Only bit 0 of byte 78 carries the ring-buffer state, and the other seven bits are
            ' kept. For example, &H07 with ring buffer off becomes &H06 (mask &HFE), and &H06 with
            ' ring buffer on becomes &H07.
            If LORMETRO.Ringbuffer = False Then
                LORMETRO.RD_Data(78) = LORMETRO.RD_Data(78) And (Not CByte(1))
            Else
                LORMETRO.RD_Data(78) = LORMETRO.RD_Data(78) Or CByte(1)
            End If
            ' Byte 185 gets the encoded interval, not the displayed number. For example, an entry
            ' of 40 puts 160 here.
            LORMETRO.RD_Data(185) = LORMETRO.Traceintervall
            ' Copying both bytes into RD_Data_org leaves RD_Data and RD_Data_org equal at indexes
            ' 78 and 185 once this block has run.
            Parameter_SLR.RD_Data_org(78) = LORMETRO.RD_Data(78)
            Parameter_SLR.RD_Data_org(185) = LORMETRO.RD_Data(185)
        End If

        ' Runs on every accept, whether or not Parameter_SLR was patched. It comes after COM_C(1)
        ' and the RD_Data updates, and before the form closes.
        LORMETRO.TraceData_löschen()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes without writing anything to LORMETRO or Parameter_SLR, so any edits made in the dialog
    ''' are dropped.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the group index into row 0, one box at a time. An index of -1 clears every box. An
    ''' index at or above a box's item count throws ArgumentOutOfRangeException, and the boxes
    ''' before it keep their new value. Nothing reaches LORMETRO until Button1 runs.
    ''' </summary>
    Private Sub ComboBox65_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles ComboBox65.SelectedIndexChanged
        ComboBox1.SelectedIndex = ComboBox65.SelectedIndex
        ComboBox2.SelectedIndex = ComboBox65.SelectedIndex
        ComboBox3.SelectedIndex = ComboBox65.SelectedIndex
        ComboBox4.SelectedIndex = ComboBox65.SelectedIndex
        ComboBox5.SelectedIndex = ComboBox65.SelectedIndex
        ComboBox6.SelectedIndex = ComboBox65.SelectedIndex
        ComboBox7.SelectedIndex = ComboBox65.SelectedIndex
        ComboBox8.SelectedIndex = ComboBox65.SelectedIndex
    End Sub


    ''' <summary>
    ''' Same fan-out for row 1 (Spur1), ComboBox9 to ComboBox16.
    ''' </summary>
    Private Sub ComboBox66_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles ComboBox66.SelectedIndexChanged
        ComboBox9.SelectedIndex = ComboBox66.SelectedIndex
        ComboBox10.SelectedIndex = ComboBox66.SelectedIndex
        ComboBox11.SelectedIndex = ComboBox66.SelectedIndex
        ComboBox12.SelectedIndex = ComboBox66.SelectedIndex
        ComboBox13.SelectedIndex = ComboBox66.SelectedIndex
        ComboBox14.SelectedIndex = ComboBox66.SelectedIndex
        ComboBox15.SelectedIndex = ComboBox66.SelectedIndex
        ComboBox16.SelectedIndex = ComboBox66.SelectedIndex
    End Sub

    ''' <summary>
    ''' Same fan-out for row 2 (Spur2), ComboBox17 to ComboBox24.
    ''' </summary>
    Private Sub ComboBox67_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles ComboBox67.SelectedIndexChanged
        ComboBox17.SelectedIndex = ComboBox67.SelectedIndex
        ComboBox18.SelectedIndex = ComboBox67.SelectedIndex
        ComboBox19.SelectedIndex = ComboBox67.SelectedIndex
        ComboBox20.SelectedIndex = ComboBox67.SelectedIndex
        ComboBox21.SelectedIndex = ComboBox67.SelectedIndex
        ComboBox22.SelectedIndex = ComboBox67.SelectedIndex
        ComboBox23.SelectedIndex = ComboBox67.SelectedIndex
        ComboBox24.SelectedIndex = ComboBox67.SelectedIndex
    End Sub

    ''' <summary>
    ''' Same fan-out for row 3 (Spur3), ComboBox25 to ComboBox32.
    ''' </summary>
    Private Sub ComboBox68_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles ComboBox68.SelectedIndexChanged
        ComboBox25.SelectedIndex = ComboBox68.SelectedIndex
        ComboBox26.SelectedIndex = ComboBox68.SelectedIndex
        ComboBox27.SelectedIndex = ComboBox68.SelectedIndex
        ComboBox28.SelectedIndex = ComboBox68.SelectedIndex
        ComboBox29.SelectedIndex = ComboBox68.SelectedIndex
        ComboBox30.SelectedIndex = ComboBox68.SelectedIndex
        ComboBox31.SelectedIndex = ComboBox68.SelectedIndex
        ComboBox32.SelectedIndex = ComboBox68.SelectedIndex
    End Sub

    ''' <summary>
    ''' Same fan-out for row 4 (Spur4), ComboBox33 to ComboBox40.
    ''' </summary>
    Private Sub ComboBox69_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles ComboBox69.SelectedIndexChanged
        ComboBox33.SelectedIndex = ComboBox69.SelectedIndex
        ComboBox34.SelectedIndex = ComboBox69.SelectedIndex
        ComboBox35.SelectedIndex = ComboBox69.SelectedIndex
        ComboBox36.SelectedIndex = ComboBox69.SelectedIndex
        ComboBox37.SelectedIndex = ComboBox69.SelectedIndex
        ComboBox38.SelectedIndex = ComboBox69.SelectedIndex
        ComboBox39.SelectedIndex = ComboBox69.SelectedIndex
        ComboBox40.SelectedIndex = ComboBox69.SelectedIndex
    End Sub

    ''' <summary>
    ''' Same fan-out for row 5 (Spur5), ComboBox41 to ComboBox48.
    ''' </summary>
    Private Sub ComboBox70_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles ComboBox70.SelectedIndexChanged
        ComboBox41.SelectedIndex = ComboBox70.SelectedIndex
        ComboBox42.SelectedIndex = ComboBox70.SelectedIndex
        ComboBox43.SelectedIndex = ComboBox70.SelectedIndex
        ComboBox44.SelectedIndex = ComboBox70.SelectedIndex
        ComboBox45.SelectedIndex = ComboBox70.SelectedIndex
        ComboBox46.SelectedIndex = ComboBox70.SelectedIndex
        ComboBox47.SelectedIndex = ComboBox70.SelectedIndex
        ComboBox48.SelectedIndex = ComboBox70.SelectedIndex
    End Sub

    ''' <summary>
    ''' Same fan-out for row 6 (Spur6), ComboBox49 to ComboBox56.
    ''' </summary>
    Private Sub ComboBox71_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles ComboBox71.SelectedIndexChanged
        ComboBox49.SelectedIndex = ComboBox71.SelectedIndex
        ComboBox50.SelectedIndex = ComboBox71.SelectedIndex
        ComboBox51.SelectedIndex = ComboBox71.SelectedIndex
        ComboBox52.SelectedIndex = ComboBox71.SelectedIndex
        ComboBox53.SelectedIndex = ComboBox71.SelectedIndex
        ComboBox54.SelectedIndex = ComboBox71.SelectedIndex
        ComboBox55.SelectedIndex = ComboBox71.SelectedIndex
        ComboBox56.SelectedIndex = ComboBox71.SelectedIndex
    End Sub

    ''' <summary>
    ''' Same fan-out for row 7 (Spur7), ComboBox57 to ComboBox64.
    ''' </summary>
    Private Sub ComboBox72_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles ComboBox72.SelectedIndexChanged
        ComboBox57.SelectedIndex = ComboBox72.SelectedIndex
        ComboBox58.SelectedIndex = ComboBox72.SelectedIndex
        ComboBox59.SelectedIndex = ComboBox72.SelectedIndex
        ComboBox60.SelectedIndex = ComboBox72.SelectedIndex
        ComboBox61.SelectedIndex = ComboBox72.SelectedIndex
        ComboBox62.SelectedIndex = ComboBox72.SelectedIndex
        ComboBox63.SelectedIndex = ComboBox72.SelectedIndex
        ComboBox64.SelectedIndex = ComboBox72.SelectedIndex
    End Sub


    ''' <summary>
    ''' Only the 64 channel boxes are reset, not the group selectors, the interval or the
    ''' ring-buffer box. Nothing reaches LORMETRO until Button1 is pressed. A default at or above a
    ''' box's item count throws ArgumentOutOfRangeException, and the boxes before it have already
    ''' changed by then.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button6.Click
        ' ComboBoxN takes Trace_Mux_Default_N, so row s, slot i uses default 8*s + i + 1. For
        ' example, ComboBox20, which is Spur2(3), takes Trace_Mux_Default_20. The group selectors
        ' keep their old text, so a row can differ from what its selector shows.
        ComboBox1.SelectedIndex = Trace_Mux_Default_1
        ComboBox2.SelectedIndex = Trace_Mux_Default_2
        ComboBox3.SelectedIndex = Trace_Mux_Default_3
        ComboBox4.SelectedIndex = Trace_Mux_Default_4
        ComboBox5.SelectedIndex = Trace_Mux_Default_5
        ComboBox6.SelectedIndex = Trace_Mux_Default_6
        ComboBox7.SelectedIndex = Trace_Mux_Default_7
        ComboBox8.SelectedIndex = Trace_Mux_Default_8
        ComboBox9.SelectedIndex = Trace_Mux_Default_9
        ComboBox10.SelectedIndex = Trace_Mux_Default_10
        ComboBox11.SelectedIndex = Trace_Mux_Default_11
        ComboBox12.SelectedIndex = Trace_Mux_Default_12
        ComboBox13.SelectedIndex = Trace_Mux_Default_13
        ComboBox14.SelectedIndex = Trace_Mux_Default_14
        ComboBox15.SelectedIndex = Trace_Mux_Default_15
        ComboBox16.SelectedIndex = Trace_Mux_Default_16
        ComboBox17.SelectedIndex = Trace_Mux_Default_17
        ComboBox18.SelectedIndex = Trace_Mux_Default_18
        ComboBox19.SelectedIndex = Trace_Mux_Default_19
        ComboBox20.SelectedIndex = Trace_Mux_Default_20
        ComboBox21.SelectedIndex = Trace_Mux_Default_21
        ComboBox22.SelectedIndex = Trace_Mux_Default_22
        ComboBox23.SelectedIndex = Trace_Mux_Default_23
        ComboBox24.SelectedIndex = Trace_Mux_Default_24
        ComboBox25.SelectedIndex = Trace_Mux_Default_25
        ComboBox26.SelectedIndex = Trace_Mux_Default_26
        ComboBox27.SelectedIndex = Trace_Mux_Default_27
        ComboBox28.SelectedIndex = Trace_Mux_Default_28
        ComboBox29.SelectedIndex = Trace_Mux_Default_29
        ComboBox30.SelectedIndex = Trace_Mux_Default_30
        ComboBox31.SelectedIndex = Trace_Mux_Default_31
        ComboBox32.SelectedIndex = Trace_Mux_Default_32
        ComboBox33.SelectedIndex = Trace_Mux_Default_33
        ComboBox34.SelectedIndex = Trace_Mux_Default_34
        ComboBox35.SelectedIndex = Trace_Mux_Default_35
        ComboBox36.SelectedIndex = Trace_Mux_Default_36
        ComboBox37.SelectedIndex = Trace_Mux_Default_37
        ComboBox38.SelectedIndex = Trace_Mux_Default_38
        ComboBox39.SelectedIndex = Trace_Mux_Default_39
        ComboBox40.SelectedIndex = Trace_Mux_Default_40
        ComboBox41.SelectedIndex = Trace_Mux_Default_41
        ComboBox42.SelectedIndex = Trace_Mux_Default_42
        ComboBox43.SelectedIndex = Trace_Mux_Default_43
        ComboBox44.SelectedIndex = Trace_Mux_Default_44
        ComboBox45.SelectedIndex = Trace_Mux_Default_45
        ComboBox46.SelectedIndex = Trace_Mux_Default_46
        ComboBox47.SelectedIndex = Trace_Mux_Default_47
        ComboBox48.SelectedIndex = Trace_Mux_Default_48
        ComboBox49.SelectedIndex = Trace_Mux_Default_49
        ComboBox50.SelectedIndex = Trace_Mux_Default_50
        ComboBox51.SelectedIndex = Trace_Mux_Default_51
        ComboBox52.SelectedIndex = Trace_Mux_Default_52
        ComboBox53.SelectedIndex = Trace_Mux_Default_53
        ComboBox54.SelectedIndex = Trace_Mux_Default_54
        ComboBox55.SelectedIndex = Trace_Mux_Default_55
        ComboBox56.SelectedIndex = Trace_Mux_Default_56
        ComboBox57.SelectedIndex = Trace_Mux_Default_57
        ComboBox58.SelectedIndex = Trace_Mux_Default_58
        ComboBox59.SelectedIndex = Trace_Mux_Default_59
        ComboBox60.SelectedIndex = Trace_Mux_Default_60
        ComboBox61.SelectedIndex = Trace_Mux_Default_61
        ComboBox62.SelectedIndex = Trace_Mux_Default_62
        ComboBox63.SelectedIndex = Trace_Mux_Default_63
        ' This box is last, so it is assigned only if all 63 earlier defaults were in range.
        ComboBox64.SelectedIndex = Trace_Mux_Default_64

    End Sub

End Class
