' Saves and restores two presets for the selection in the form's 64 combo boxes through
' application settings. Button8 copies each box's SelectedIndex into the U1 keys and Button9 into
' the U2 keys. Button7 and Button10 share one handler that writes those keys back into the boxes.
' Box n always pairs with key Trace_Mux_U1_n or Trace_Mux_U2_n, and the restore loop builds that
' key from n, so the save lists and the loop must keep the same numbering. The handlers only
' change the in-memory settings; writing them to disk is left to My.Settings.Save or the project's
' save-on-exit option.
Partial Public Class Trace_SLR_MUX
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes a snapshot of all 64 boxes into the first preset at the moment of the click and
    ''' overwrites the previous U1 values without asking. A box with no selection reports -1, which
    ''' is stored as is; restoring it later clears that box's selection.
    ''' </summary>
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click

        ' Each value is only checked against the box's Items when it is restored, not here. If a
        ' box's item list shrinks between saving and restoring, the stored index can fall outside
        ' the range the restore accepts.
        My.Settings.Trace_Mux_U1_1 = ComboBox1.SelectedIndex
        My.Settings.Trace_Mux_U1_2 = ComboBox2.SelectedIndex
        My.Settings.Trace_Mux_U1_3 = ComboBox3.SelectedIndex
        My.Settings.Trace_Mux_U1_4 = ComboBox4.SelectedIndex
        My.Settings.Trace_Mux_U1_5 = ComboBox5.SelectedIndex
        My.Settings.Trace_Mux_U1_6 = ComboBox6.SelectedIndex
        My.Settings.Trace_Mux_U1_7 = ComboBox7.SelectedIndex
        My.Settings.Trace_Mux_U1_8 = ComboBox8.SelectedIndex
        My.Settings.Trace_Mux_U1_9 = ComboBox9.SelectedIndex
        My.Settings.Trace_Mux_U1_10 = ComboBox10.SelectedIndex
        My.Settings.Trace_Mux_U1_11 = ComboBox11.SelectedIndex
        My.Settings.Trace_Mux_U1_12 = ComboBox12.SelectedIndex
        My.Settings.Trace_Mux_U1_13 = ComboBox13.SelectedIndex
        My.Settings.Trace_Mux_U1_14 = ComboBox14.SelectedIndex
        My.Settings.Trace_Mux_U1_15 = ComboBox15.SelectedIndex
        My.Settings.Trace_Mux_U1_16 = ComboBox16.SelectedIndex
        My.Settings.Trace_Mux_U1_17 = ComboBox17.SelectedIndex
        My.Settings.Trace_Mux_U1_18 = ComboBox18.SelectedIndex
        My.Settings.Trace_Mux_U1_19 = ComboBox19.SelectedIndex
        My.Settings.Trace_Mux_U1_20 = ComboBox20.SelectedIndex
        My.Settings.Trace_Mux_U1_21 = ComboBox21.SelectedIndex
        My.Settings.Trace_Mux_U1_22 = ComboBox22.SelectedIndex
        My.Settings.Trace_Mux_U1_23 = ComboBox23.SelectedIndex
        My.Settings.Trace_Mux_U1_24 = ComboBox24.SelectedIndex
        My.Settings.Trace_Mux_U1_25 = ComboBox25.SelectedIndex
        My.Settings.Trace_Mux_U1_26 = ComboBox26.SelectedIndex
        My.Settings.Trace_Mux_U1_27 = ComboBox27.SelectedIndex
        My.Settings.Trace_Mux_U1_28 = ComboBox28.SelectedIndex
        My.Settings.Trace_Mux_U1_29 = ComboBox29.SelectedIndex
        My.Settings.Trace_Mux_U1_30 = ComboBox30.SelectedIndex
        My.Settings.Trace_Mux_U1_31 = ComboBox31.SelectedIndex
        My.Settings.Trace_Mux_U1_32 = ComboBox32.SelectedIndex

        ' The second block of 32 follows the same box-n-to-key-n pairing as the first block. The
        ' blank line above does not change how the two blocks are saved.
        My.Settings.Trace_Mux_U1_33 = ComboBox33.SelectedIndex
        My.Settings.Trace_Mux_U1_34 = ComboBox34.SelectedIndex
        My.Settings.Trace_Mux_U1_35 = ComboBox35.SelectedIndex
        My.Settings.Trace_Mux_U1_36 = ComboBox36.SelectedIndex
        My.Settings.Trace_Mux_U1_37 = ComboBox37.SelectedIndex
        My.Settings.Trace_Mux_U1_38 = ComboBox38.SelectedIndex
        My.Settings.Trace_Mux_U1_39 = ComboBox39.SelectedIndex
        My.Settings.Trace_Mux_U1_40 = ComboBox40.SelectedIndex
        My.Settings.Trace_Mux_U1_41 = ComboBox41.SelectedIndex
        My.Settings.Trace_Mux_U1_42 = ComboBox42.SelectedIndex
        My.Settings.Trace_Mux_U1_43 = ComboBox43.SelectedIndex
        My.Settings.Trace_Mux_U1_44 = ComboBox44.SelectedIndex
        My.Settings.Trace_Mux_U1_45 = ComboBox45.SelectedIndex
        My.Settings.Trace_Mux_U1_46 = ComboBox46.SelectedIndex
        My.Settings.Trace_Mux_U1_47 = ComboBox47.SelectedIndex
        My.Settings.Trace_Mux_U1_48 = ComboBox48.SelectedIndex
        My.Settings.Trace_Mux_U1_49 = ComboBox49.SelectedIndex
        My.Settings.Trace_Mux_U1_50 = ComboBox50.SelectedIndex
        My.Settings.Trace_Mux_U1_51 = ComboBox51.SelectedIndex
        My.Settings.Trace_Mux_U1_52 = ComboBox52.SelectedIndex
        My.Settings.Trace_Mux_U1_53 = ComboBox53.SelectedIndex
        My.Settings.Trace_Mux_U1_54 = ComboBox54.SelectedIndex
        My.Settings.Trace_Mux_U1_55 = ComboBox55.SelectedIndex
        My.Settings.Trace_Mux_U1_56 = ComboBox56.SelectedIndex
        My.Settings.Trace_Mux_U1_57 = ComboBox57.SelectedIndex
        My.Settings.Trace_Mux_U1_58 = ComboBox58.SelectedIndex
        My.Settings.Trace_Mux_U1_59 = ComboBox59.SelectedIndex
        My.Settings.Trace_Mux_U1_60 = ComboBox60.SelectedIndex
        My.Settings.Trace_Mux_U1_61 = ComboBox61.SelectedIndex
        My.Settings.Trace_Mux_U1_62 = ComboBox62.SelectedIndex
        My.Settings.Trace_Mux_U1_63 = ComboBox63.SelectedIndex
        ' ComboBox64 matches the upper bound of the restore loop. Adding a 65th box needs a line
        ' here and in Button9, a matching settings key, and a larger loop bound.
        My.Settings.Trace_Mux_U1_64 = ComboBox64.SelectedIndex

    End Sub

    ''' <summary>
    ''' Restores a preset into all 64 boxes: Button7 the first one from the U1 keys, Button10 the
    ''' second one from the U2 keys that Button9 writes.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click, Button10.Click

        ' The preset is chosen by which control raised the click. Button10 gives "U2", and any
        ' other sender, including Button7, gives "U1". For example, clicking Button10 with n = 5
        ' reads the key "Trace_Mux_U2_5".
        Dim Benutzer As String = If(sender Is Button10, "U2", "U1")
        ' Each stored value must be -1 or below that box's Items.Count. Anything else makes the
        ' SelectedIndex setter throw ArgumentOutOfRangeException, which stops the handler at that
        ' box. Earlier boxes are then already restored and later ones keep the old routing. For
        ' example, a box with 8 sources accepts -1 through 7, and a stored 8 throws.
        ' Each assignment that changes a box's index raises that box's SelectedIndexChanged before
        ' the next box is set. Any reaction to those events therefore sees a routing that is part
        ' old and part restored until ComboBox64 is set.
        For n = 1 To 64
            ' Controls("ComboBox" & n) searches only the form's direct children by name. A box
            ' placed inside a panel or group box is not found, and the assignment then fails on a
            ' null reference. The settings indexer returns an Object, which is converted to the
            ' Integer index when it is assigned.
            CType(Controls("ComboBox" & n), ComboBox).SelectedIndex = My.Settings("Trace_Mux_" & Benutzer & "_" & n)
        Next

    End Sub

    ''' <summary>
    ''' Mirrors Button8 but fills the U2 keys, which are the values Button10 restores. Saving here
    ''' overwrites the earlier second preset and leaves the first preset untouched.
    ''' </summary>
    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click

        ' The same pairing rule applies here: the box number must equal the key suffix, because
        ' the restore loop derives both from one n.
        My.Settings.Trace_Mux_U2_1 = ComboBox1.SelectedIndex
        My.Settings.Trace_Mux_U2_2 = ComboBox2.SelectedIndex
        My.Settings.Trace_Mux_U2_3 = ComboBox3.SelectedIndex
        My.Settings.Trace_Mux_U2_4 = ComboBox4.SelectedIndex
        My.Settings.Trace_Mux_U2_5 = ComboBox5.SelectedIndex
        My.Settings.Trace_Mux_U2_6 = ComboBox6.SelectedIndex
        My.Settings.Trace_Mux_U2_7 = ComboBox7.SelectedIndex
        My.Settings.Trace_Mux_U2_8 = ComboBox8.SelectedIndex
        My.Settings.Trace_Mux_U2_9 = ComboBox9.SelectedIndex
        My.Settings.Trace_Mux_U2_10 = ComboBox10.SelectedIndex
        My.Settings.Trace_Mux_U2_11 = ComboBox11.SelectedIndex
        My.Settings.Trace_Mux_U2_12 = ComboBox12.SelectedIndex
        My.Settings.Trace_Mux_U2_13 = ComboBox13.SelectedIndex
        My.Settings.Trace_Mux_U2_14 = ComboBox14.SelectedIndex
        My.Settings.Trace_Mux_U2_15 = ComboBox15.SelectedIndex
        My.Settings.Trace_Mux_U2_16 = ComboBox16.SelectedIndex
        My.Settings.Trace_Mux_U2_17 = ComboBox17.SelectedIndex
        My.Settings.Trace_Mux_U2_18 = ComboBox18.SelectedIndex
        My.Settings.Trace_Mux_U2_19 = ComboBox19.SelectedIndex
        My.Settings.Trace_Mux_U2_20 = ComboBox20.SelectedIndex
        My.Settings.Trace_Mux_U2_21 = ComboBox21.SelectedIndex
        My.Settings.Trace_Mux_U2_22 = ComboBox22.SelectedIndex
        My.Settings.Trace_Mux_U2_23 = ComboBox23.SelectedIndex
        My.Settings.Trace_Mux_U2_24 = ComboBox24.SelectedIndex
        My.Settings.Trace_Mux_U2_25 = ComboBox25.SelectedIndex
        My.Settings.Trace_Mux_U2_26 = ComboBox26.SelectedIndex
        My.Settings.Trace_Mux_U2_27 = ComboBox27.SelectedIndex
        My.Settings.Trace_Mux_U2_28 = ComboBox28.SelectedIndex
        My.Settings.Trace_Mux_U2_29 = ComboBox29.SelectedIndex
        My.Settings.Trace_Mux_U2_30 = ComboBox30.SelectedIndex
        My.Settings.Trace_Mux_U2_31 = ComboBox31.SelectedIndex
        My.Settings.Trace_Mux_U2_32 = ComboBox32.SelectedIndex

        ' The upper half is saved in the same way as the lower half, with the same independent
        ' writes per box.
        My.Settings.Trace_Mux_U2_33 = ComboBox33.SelectedIndex
        My.Settings.Trace_Mux_U2_34 = ComboBox34.SelectedIndex
        My.Settings.Trace_Mux_U2_35 = ComboBox35.SelectedIndex
        My.Settings.Trace_Mux_U2_36 = ComboBox36.SelectedIndex
        My.Settings.Trace_Mux_U2_37 = ComboBox37.SelectedIndex
        My.Settings.Trace_Mux_U2_38 = ComboBox38.SelectedIndex
        My.Settings.Trace_Mux_U2_39 = ComboBox39.SelectedIndex
        My.Settings.Trace_Mux_U2_40 = ComboBox40.SelectedIndex
        My.Settings.Trace_Mux_U2_41 = ComboBox41.SelectedIndex
        My.Settings.Trace_Mux_U2_42 = ComboBox42.SelectedIndex
        My.Settings.Trace_Mux_U2_43 = ComboBox43.SelectedIndex
        My.Settings.Trace_Mux_U2_44 = ComboBox44.SelectedIndex
        My.Settings.Trace_Mux_U2_45 = ComboBox45.SelectedIndex
        My.Settings.Trace_Mux_U2_46 = ComboBox46.SelectedIndex
        My.Settings.Trace_Mux_U2_47 = ComboBox47.SelectedIndex
        My.Settings.Trace_Mux_U2_48 = ComboBox48.SelectedIndex
        My.Settings.Trace_Mux_U2_49 = ComboBox49.SelectedIndex
        My.Settings.Trace_Mux_U2_50 = ComboBox50.SelectedIndex
        My.Settings.Trace_Mux_U2_51 = ComboBox51.SelectedIndex
        My.Settings.Trace_Mux_U2_52 = ComboBox52.SelectedIndex
        My.Settings.Trace_Mux_U2_53 = ComboBox53.SelectedIndex
        My.Settings.Trace_Mux_U2_54 = ComboBox54.SelectedIndex
        My.Settings.Trace_Mux_U2_55 = ComboBox55.SelectedIndex
        My.Settings.Trace_Mux_U2_56 = ComboBox56.SelectedIndex
        My.Settings.Trace_Mux_U2_57 = ComboBox57.SelectedIndex
        My.Settings.Trace_Mux_U2_58 = ComboBox58.SelectedIndex
        My.Settings.Trace_Mux_U2_59 = ComboBox59.SelectedIndex
        My.Settings.Trace_Mux_U2_60 = ComboBox60.SelectedIndex
        My.Settings.Trace_Mux_U2_61 = ComboBox61.SelectedIndex
        My.Settings.Trace_Mux_U2_62 = ComboBox62.SelectedIndex
        My.Settings.Trace_Mux_U2_63 = ComboBox63.SelectedIndex
        ' After this line every U2 key holds the current selection. This includes -1 for empty
        ' boxes, which is a value the restore loop accepts for any box.
        My.Settings.Trace_Mux_U2_64 = ComboBox64.SelectedIndex

    End Sub

End Class
