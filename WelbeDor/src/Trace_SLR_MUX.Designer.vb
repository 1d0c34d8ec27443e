Partial Class Trace_SLR_MUX
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Trace_SLR_MUX))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.ComboBox25 = New System.Windows.Forms.ComboBox()
        Me.ComboBox26 = New System.Windows.Forms.ComboBox()
        Me.ComboBox27 = New System.Windows.Forms.ComboBox()
        Me.ComboBox28 = New System.Windows.Forms.ComboBox()
        Me.ComboBox29 = New System.Windows.Forms.ComboBox()
        Me.ComboBox30 = New System.Windows.Forms.ComboBox()
        Me.ComboBox31 = New System.Windows.Forms.ComboBox()
        Me.ComboBox32 = New System.Windows.Forms.ComboBox()
        Me.ComboBox33 = New System.Windows.Forms.ComboBox()
        Me.ComboBox34 = New System.Windows.Forms.ComboBox()
        Me.ComboBox35 = New System.Windows.Forms.ComboBox()
        Me.ComboBox36 = New System.Windows.Forms.ComboBox()
        Me.ComboBox37 = New System.Windows.Forms.ComboBox()
        Me.ComboBox38 = New System.Windows.Forms.ComboBox()
        Me.ComboBox39 = New System.Windows.Forms.ComboBox()
        Me.ComboBox40 = New System.Windows.Forms.ComboBox()
        Me.ComboBox41 = New System.Windows.Forms.ComboBox()
        Me.ComboBox42 = New System.Windows.Forms.ComboBox()
        Me.ComboBox43 = New System.Windows.Forms.ComboBox()
        Me.ComboBox44 = New System.Windows.Forms.ComboBox()
        Me.ComboBox45 = New System.Windows.Forms.ComboBox()
        Me.ComboBox46 = New System.Windows.Forms.ComboBox()
        Me.ComboBox47 = New System.Windows.Forms.ComboBox()
        Me.ComboBox48 = New System.Windows.Forms.ComboBox()
        Me.ComboBox49 = New System.Windows.Forms.ComboBox()
        Me.ComboBox50 = New System.Windows.Forms.ComboBox()
        Me.ComboBox51 = New System.Windows.Forms.ComboBox()
        Me.ComboBox52 = New System.Windows.Forms.ComboBox()
        Me.ComboBox53 = New System.Windows.Forms.ComboBox()
        Me.ComboBox54 = New System.Windows.Forms.ComboBox()
        Me.ComboBox55 = New System.Windows.Forms.ComboBox()
        Me.ComboBox56 = New System.Windows.Forms.ComboBox()
        Me.ComboBox57 = New System.Windows.Forms.ComboBox()
        Me.ComboBox58 = New System.Windows.Forms.ComboBox()
        Me.ComboBox59 = New System.Windows.Forms.ComboBox()
        Me.ComboBox60 = New System.Windows.Forms.ComboBox()
        Me.ComboBox61 = New System.Windows.Forms.ComboBox()
        Me.ComboBox62 = New System.Windows.Forms.ComboBox()
        Me.ComboBox63 = New System.Windows.Forms.ComboBox()
        Me.ComboBox64 = New System.Windows.Forms.ComboBox()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ComboBox65 = New System.Windows.Forms.ComboBox()
        Me.ComboBox66 = New System.Windows.Forms.ComboBox()
        Me.ComboBox67 = New System.Windows.Forms.ComboBox()
        Me.ComboBox68 = New System.Windows.Forms.ComboBox()
        Me.ComboBox69 = New System.Windows.Forms.ComboBox()
        Me.ComboBox70 = New System.Windows.Forms.ComboBox()
        Me.ComboBox71 = New System.Windows.Forms.ComboBox()
        Me.ComboBox72 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1"), resources.GetString("ComboBox1.Items2"), resources.GetString("ComboBox1.Items3"), resources.GetString("ComboBox1.Items4")})
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.Name = "ComboBox1"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.Name = "ComboBox2"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.Name = "ComboBox3"
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox4, "ComboBox4")
        Me.ComboBox4.Name = "ComboBox4"
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox5, "ComboBox5")
        Me.ComboBox5.Name = "ComboBox5"
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox6, "ComboBox6")
        Me.ComboBox6.Name = "ComboBox6"
        '
        'ComboBox7
        '
        Me.ComboBox7.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox7, "ComboBox7")
        Me.ComboBox7.Name = "ComboBox7"
        '
        'ComboBox8
        '
        Me.ComboBox8.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox8, "ComboBox8")
        Me.ComboBox8.Name = "ComboBox8"
        '
        'ComboBox9
        '
        Me.ComboBox9.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox9, "ComboBox9")
        Me.ComboBox9.Name = "ComboBox9"
        '
        'ComboBox10
        '
        Me.ComboBox10.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox10, "ComboBox10")
        Me.ComboBox10.Name = "ComboBox10"
        '
        'ComboBox11
        '
        Me.ComboBox11.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox11, "ComboBox11")
        Me.ComboBox11.Name = "ComboBox11"
        '
        'ComboBox12
        '
        Me.ComboBox12.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox12, "ComboBox12")
        Me.ComboBox12.Name = "ComboBox12"
        '
        'ComboBox13
        '
        Me.ComboBox13.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox13, "ComboBox13")
        Me.ComboBox13.Name = "ComboBox13"
        '
        'ComboBox14
        '
        Me.ComboBox14.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox14, "ComboBox14")
        Me.ComboBox14.Name = "ComboBox14"
        '
        'ComboBox15
        '
        Me.ComboBox15.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox15, "ComboBox15")
        Me.ComboBox15.Name = "ComboBox15"
        '
        'ComboBox16
        '
        Me.ComboBox16.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox16, "ComboBox16")
        Me.ComboBox16.Name = "ComboBox16"
        '
        'ComboBox17
        '
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {resources.GetString("ComboBox17.Items"), resources.GetString("ComboBox17.Items1"), resources.GetString("ComboBox17.Items2"), resources.GetString("ComboBox17.Items3"), resources.GetString("ComboBox17.Items4"), resources.GetString("ComboBox17.Items5"), resources.GetString("ComboBox17.Items6")})
        resources.ApplyResources(Me.ComboBox17, "ComboBox17")
        Me.ComboBox17.Name = "ComboBox17"
        '
        'ComboBox18
        '
        Me.ComboBox18.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox18, "ComboBox18")
        Me.ComboBox18.Name = "ComboBox18"
        '
        'ComboBox19
        '
        Me.ComboBox19.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox19, "ComboBox19")
        Me.ComboBox19.Name = "ComboBox19"
        '
        'ComboBox20
        '
        Me.ComboBox20.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox20, "ComboBox20")
        Me.ComboBox20.Name = "ComboBox20"
        '
        'ComboBox21
        '
        Me.ComboBox21.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox21, "ComboBox21")
        Me.ComboBox21.Name = "ComboBox21"
        '
        'ComboBox22
        '
        Me.ComboBox22.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox22, "ComboBox22")
        Me.ComboBox22.Name = "ComboBox22"
        '
        'ComboBox23
        '
        Me.ComboBox23.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox23, "ComboBox23")
        Me.ComboBox23.Name = "ComboBox23"
        '
        'ComboBox24
        '
        Me.ComboBox24.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox24, "ComboBox24")
        Me.ComboBox24.Name = "ComboBox24"
        '
        'ComboBox25
        '
        Me.ComboBox25.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox25, "ComboBox25")
        Me.ComboBox25.Name = "ComboBox25"
        '
        'ComboBox26
        '
        Me.ComboBox26.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox26, "ComboBox26")
        Me.ComboBox26.Name = "ComboBox26"
        '
        'ComboBox27
        '
        Me.ComboBox27.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox27, "ComboBox27")
        Me.ComboBox27.Name = "ComboBox27"
        '
        'ComboBox28
        '
        Me.ComboBox28.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox28, "ComboBox28")
        Me.ComboBox28.Name = "ComboBox28"
        '
        'ComboBox29
        '
        Me.ComboBox29.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox29, "ComboBox29")
        Me.ComboBox29.Name = "ComboBox29"
        '
        'ComboBox30
        '
        Me.ComboBox30.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox30, "ComboBox30")
        Me.ComboBox30.Name = "ComboBox30"
        '
        'ComboBox31
        '
        Me.ComboBox31.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox31, "ComboBox31")
        Me.ComboBox31.Name = "ComboBox31"
        '
        'ComboBox32
        '
        Me.ComboBox32.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox32, "ComboBox32")
        Me.ComboBox32.Name = "ComboBox32"
        '
        'ComboBox33
        '
        Me.ComboBox33.FormattingEnabled = True
        Me.ComboBox33.Items.AddRange(New Object() {resources.GetString("ComboBox33.Items"), resources.GetString("ComboBox33.Items1"), resources.GetString("ComboBox33.Items2"), resources.GetString("ComboBox33.Items3"), resources.GetString("ComboBox33.Items4"), resources.GetString("ComboBox33.Items5"), resources.GetString("ComboBox33.Items6"), resources.GetString("ComboBox33.Items7")})
        resources.ApplyResources(Me.ComboBox33, "ComboBox33")
        Me.ComboBox33.Name = "ComboBox33"
        '
        'ComboBox34
        '
        Me.ComboBox34.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox34, "ComboBox34")
        Me.ComboBox34.Name = "ComboBox34"
        '
        'ComboBox35
        '
        Me.ComboBox35.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox35, "ComboBox35")
        Me.ComboBox35.Name = "ComboBox35"
        '
        'ComboBox36
        '
        Me.ComboBox36.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox36, "ComboBox36")
        Me.ComboBox36.Name = "ComboBox36"
        '
        'ComboBox37
        '
        Me.ComboBox37.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox37, "ComboBox37")
        Me.ComboBox37.Name = "ComboBox37"
        '
        'ComboBox38
        '
        Me.ComboBox38.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox38, "ComboBox38")
        Me.ComboBox38.Name = "ComboBox38"
        '
        'ComboBox39
        '
        Me.ComboBox39.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox39, "ComboBox39")
        Me.ComboBox39.Name = "ComboBox39"
        '
        'ComboBox40
        '
        Me.ComboBox40.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox40, "ComboBox40")
        Me.ComboBox40.Name = "ComboBox40"
        '
        'ComboBox41
        '
        Me.ComboBox41.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox41, "ComboBox41")
        Me.ComboBox41.Name = "ComboBox41"
        '
        'ComboBox42
        '
        Me.ComboBox42.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox42, "ComboBox42")
        Me.ComboBox42.Name = "ComboBox42"
        '
        'ComboBox43
        '
        Me.ComboBox43.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox43, "ComboBox43")
        Me.ComboBox43.Name = "ComboBox43"
        '
        'ComboBox44
        '
        Me.ComboBox44.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox44, "ComboBox44")
        Me.ComboBox44.Name = "ComboBox44"
        '
        'ComboBox45
        '
        Me.ComboBox45.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox45, "ComboBox45")
        Me.ComboBox45.Name = "ComboBox45"
        '
        'ComboBox46
        '
        Me.ComboBox46.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox46, "ComboBox46")
        Me.ComboBox46.Name = "ComboBox46"
        '
        'ComboBox47
        '
        Me.ComboBox47.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox47, "ComboBox47")
        Me.ComboBox47.Name = "ComboBox47"
        '
        'ComboBox48
        '
        Me.ComboBox48.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox48, "ComboBox48")
        Me.ComboBox48.Name = "ComboBox48"
        '
        'ComboBox49
        '
        Me.ComboBox49.FormattingEnabled = True
        Me.ComboBox49.Items.AddRange(New Object() {resources.GetString("ComboBox49.Items"), resources.GetString("ComboBox49.Items1"), resources.GetString("ComboBox49.Items2"), resources.GetString("ComboBox49.Items3"), resources.GetString("ComboBox49.Items4"), resources.GetString("ComboBox49.Items5"), resources.GetString("ComboBox49.Items6"), resources.GetString("ComboBox49.Items7")})
        resources.ApplyResources(Me.ComboBox49, "ComboBox49")
        Me.ComboBox49.Name = "ComboBox49"
        '
        'ComboBox50
        '
        Me.ComboBox50.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox50, "ComboBox50")
        Me.ComboBox50.Name = "ComboBox50"
        '
        'ComboBox51
        '
        Me.ComboBox51.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox51, "ComboBox51")
        Me.ComboBox51.Name = "ComboBox51"
        '
        'ComboBox52
        '
        Me.ComboBox52.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox52, "ComboBox52")
        Me.ComboBox52.Name = "ComboBox52"
        '
        'ComboBox53
        '
        Me.ComboBox53.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox53, "ComboBox53")
        Me.ComboBox53.Name = "ComboBox53"
        '
        'ComboBox54
        '
        Me.ComboBox54.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox54, "ComboBox54")
        Me.ComboBox54.Name = "ComboBox54"
        '
        'ComboBox55
        '
        Me.ComboBox55.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox55, "ComboBox55")
        Me.ComboBox55.Name = "ComboBox55"
        '
        'ComboBox56
        '
        Me.ComboBox56.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox56, "ComboBox56")
        Me.ComboBox56.Name = "ComboBox56"
        '
        'ComboBox57
        '
        Me.ComboBox57.FormattingEnabled = True
        Me.ComboBox57.Items.AddRange(New Object() {resources.GetString("ComboBox57.Items"), resources.GetString("ComboBox57.Items1"), resources.GetString("ComboBox57.Items2"), resources.GetString("ComboBox57.Items3"), resources.GetString("ComboBox57.Items4"), resources.GetString("ComboBox57.Items5"), resources.GetString("ComboBox57.Items6"), resources.GetString("ComboBox57.Items7")})
        resources.ApplyResources(Me.ComboBox57, "ComboBox57")
        Me.ComboBox57.Name = "ComboBox57"
        '
        'ComboBox58
        '
        Me.ComboBox58.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox58, "ComboBox58")
        Me.ComboBox58.Name = "ComboBox58"
        '
        'ComboBox59
        '
        Me.ComboBox59.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox59, "ComboBox59")
        Me.ComboBox59.Name = "ComboBox59"
        '
        'ComboBox60
        '
        Me.ComboBox60.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox60, "ComboBox60")
        Me.ComboBox60.Name = "ComboBox60"
        '
        'ComboBox61
        '
        Me.ComboBox61.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox61, "ComboBox61")
        Me.ComboBox61.Name = "ComboBox61"
        '
        'ComboBox62
        '
        Me.ComboBox62.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox62, "ComboBox62")
        Me.ComboBox62.Name = "ComboBox62"
        '
        'ComboBox63
        '
        Me.ComboBox63.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox63, "ComboBox63")
        Me.ComboBox63.Name = "ComboBox63"
        '
        'ComboBox64
        '
        Me.ComboBox64.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox64, "ComboBox64")
        Me.ComboBox64.Name = "ComboBox64"
        '
        'Label142
        '
        resources.ApplyResources(Me.Label142, "Label142")
        Me.Label142.Name = "Label142"
        '
        'CheckBox8
        '
        resources.ApplyResources(Me.CheckBox8, "CheckBox8")
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'NumericUpDown19
        '
        resources.ApplyResources(Me.NumericUpDown19, "NumericUpDown19")
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown19.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button4
        '
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ComboBox65
        '
        Me.ComboBox65.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox65, "ComboBox65")
        Me.ComboBox65.Name = "ComboBox65"
        '
        'ComboBox66
        '
        Me.ComboBox66.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox66, "ComboBox66")
        Me.ComboBox66.Name = "ComboBox66"
        '
        'ComboBox67
        '
        Me.ComboBox67.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox67, "ComboBox67")
        Me.ComboBox67.Name = "ComboBox67"
        '
        'ComboBox68
        '
        Me.ComboBox68.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox68, "ComboBox68")
        Me.ComboBox68.Name = "ComboBox68"
        '
        'ComboBox69
        '
        Me.ComboBox69.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox69, "ComboBox69")
        Me.ComboBox69.Name = "ComboBox69"
        '
        'ComboBox70
        '
        Me.ComboBox70.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox70, "ComboBox70")
        Me.ComboBox70.Name = "ComboBox70"
        '
        'ComboBox71
        '
        Me.ComboBox71.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox71, "ComboBox71")
        Me.ComboBox71.Name = "ComboBox71"
        '
        'ComboBox72
        '
        Me.ComboBox72.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox72, "ComboBox72")
        Me.ComboBox72.Name = "ComboBox72"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Button9
        '
        resources.ApplyResources(Me.Button9, "Button9")
        Me.Button9.Name = "Button9"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        resources.ApplyResources(Me.Button10, "Button10")
        Me.Button10.Name = "Button10"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'Button8
        '
        resources.ApplyResources(Me.Button8, "Button8")
        Me.Button8.Name = "Button8"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        resources.ApplyResources(Me.Button7, "Button7")
        Me.Button7.Name = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.Name = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Trace_SLR_MUX
        '
        Me.AcceptButton = Me.Button1
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ComboBox72)
        Me.Controls.Add(Me.ComboBox71)
        Me.Controls.Add(Me.ComboBox70)
        Me.Controls.Add(Me.ComboBox69)
        Me.Controls.Add(Me.ComboBox68)
        Me.Controls.Add(Me.ComboBox67)
        Me.Controls.Add(Me.ComboBox66)
        Me.Controls.Add(Me.ComboBox65)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label142)
        Me.Controls.Add(Me.CheckBox8)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.NumericUpDown19)
        Me.Controls.Add(Me.ComboBox64)
        Me.Controls.Add(Me.ComboBox63)
        Me.Controls.Add(Me.ComboBox62)
        Me.Controls.Add(Me.ComboBox61)
        Me.Controls.Add(Me.ComboBox60)
        Me.Controls.Add(Me.ComboBox59)
        Me.Controls.Add(Me.ComboBox58)
        Me.Controls.Add(Me.ComboBox57)
        Me.Controls.Add(Me.ComboBox56)
        Me.Controls.Add(Me.ComboBox55)
        Me.Controls.Add(Me.ComboBox54)
        Me.Controls.Add(Me.ComboBox53)
        Me.Controls.Add(Me.ComboBox52)
        Me.Controls.Add(Me.ComboBox51)
        Me.Controls.Add(Me.ComboBox50)
        Me.Controls.Add(Me.ComboBox49)
        Me.Controls.Add(Me.ComboBox48)
        Me.Controls.Add(Me.ComboBox47)
        Me.Controls.Add(Me.ComboBox46)
        Me.Controls.Add(Me.ComboBox45)
        Me.Controls.Add(Me.ComboBox44)
        Me.Controls.Add(Me.ComboBox43)
        Me.Controls.Add(Me.ComboBox42)
        Me.Controls.Add(Me.ComboBox41)
        Me.Controls.Add(Me.ComboBox40)
        Me.Controls.Add(Me.ComboBox39)
        Me.Controls.Add(Me.ComboBox38)
        Me.Controls.Add(Me.ComboBox37)
        Me.Controls.Add(Me.ComboBox36)
        Me.Controls.Add(Me.ComboBox35)
        Me.Controls.Add(Me.ComboBox34)
        Me.Controls.Add(Me.ComboBox33)
        Me.Controls.Add(Me.ComboBox32)
        Me.Controls.Add(Me.ComboBox31)
        Me.Controls.Add(Me.ComboBox30)
        Me.Controls.Add(Me.ComboBox29)
        Me.Controls.Add(Me.ComboBox28)
        Me.Controls.Add(Me.ComboBox27)
        Me.Controls.Add(Me.ComboBox26)
        Me.Controls.Add(Me.ComboBox25)
        Me.Controls.Add(Me.ComboBox24)
        Me.Controls.Add(Me.ComboBox23)
        Me.Controls.Add(Me.ComboBox22)
        Me.Controls.Add(Me.ComboBox21)
        Me.Controls.Add(Me.ComboBox20)
        Me.Controls.Add(Me.ComboBox19)
        Me.Controls.Add(Me.ComboBox18)
        Me.Controls.Add(Me.ComboBox17)
        Me.Controls.Add(Me.ComboBox9)
        Me.Controls.Add(Me.ComboBox10)
        Me.Controls.Add(Me.ComboBox11)
        Me.Controls.Add(Me.ComboBox12)
        Me.Controls.Add(Me.ComboBox13)
        Me.Controls.Add(Me.ComboBox14)
        Me.Controls.Add(Me.ComboBox15)
        Me.Controls.Add(Me.ComboBox16)
        Me.Controls.Add(Me.ComboBox8)
        Me.Controls.Add(Me.ComboBox7)
        Me.Controls.Add(Me.ComboBox6)
        Me.Controls.Add(Me.ComboBox5)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Trace_SLR_MUX"
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
