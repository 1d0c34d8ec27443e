Partial Public Class Trace_SLR_MUX
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Window from its settings, the items of every channel box and group selector, then the current
    ''' configuration of LORMETRO: channels, ring buffer and interval.
    ''' </summary>
    Private Sub Trace_SLR_MUX_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Screen.AllScreens.Length < My.Settings.Trace_Mux_screen Then
            LORMETRO.Screens_changed = True
        End If
        My.Settings.Trace_Mux_screen = Screen.AllScreens.Length
        My.Settings.Save()
        If Not My.Settings.Trace_Mux_position.IsEmpty Then
            Me.Size = My.Settings.Trace_Mux_size
            Me.Location = My.Settings.Trace_Mux_position
        End If
        If LORMETRO.Screens_changed Then
            If Not Screen.PrimaryScreen.WorkingArea.Contains(Me.Location) Then
                Me.CenterToScreen()
            End If
        End If

        ' Spur0/1, Spur2/3 and Spur4/5 share the sources of their first box, Spur6 and Spur7 have
        ' their own; each group selector offers those of its group.
        Items_kopieren(ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, ComboBox6, ComboBox7, ComboBox8,
                       ComboBox9, ComboBox10, ComboBox11, ComboBox12, ComboBox13, ComboBox14, ComboBox15, ComboBox16, ComboBox65, ComboBox66)
        Items_kopieren(ComboBox17, ComboBox18, ComboBox19, ComboBox20, ComboBox21, ComboBox22, ComboBox23, ComboBox24,
                       ComboBox25, ComboBox26, ComboBox27, ComboBox28, ComboBox29, ComboBox30, ComboBox31, ComboBox32, ComboBox67, ComboBox68)
        Items_kopieren(ComboBox33, ComboBox34, ComboBox35, ComboBox36, ComboBox37, ComboBox38, ComboBox39, ComboBox40,
                       ComboBox41, ComboBox42, ComboBox43, ComboBox44, ComboBox45, ComboBox46, ComboBox47, ComboBox48, ComboBox69, ComboBox70)
        Items_kopieren(ComboBox49, ComboBox50, ComboBox51, ComboBox52, ComboBox53, ComboBox54, ComboBox55, ComboBox56, ComboBox71)
        Items_kopieren(ComboBox57, ComboBox58, ComboBox59, ComboBox60, ComboBox61, ComboBox62, ComboBox63, ComboBox64, ComboBox72)

        Spuren_in_Combobox()
        CheckBox8.Checked = LORMETRO.Ringbuffer
        ' The interval as Button1 stores it: 1 to 100 in hundreds of ms, above 100 as 200 minus the ms.
        If LORMETRO.Traceintervall <= 100 Then
            NumericUpDown19.Value = LORMETRO.Traceintervall * 100
        Else
            NumericUpDown19.Value = 200 - LORMETRO.Traceintervall
        End If
    End Sub

    Private Sub Items_kopieren(ByVal Vorlage As ComboBox, ByVal ParamArray Boxen() As ComboBox)
        Dim Liste(Vorlage.Items.Count - 1) As Object
        Vorlage.Items.CopyTo(Liste, 0)
        For Each Box As ComboBox In Boxen
            Box.Items.AddRange(Liste)
        Next
    End Sub

End Class
