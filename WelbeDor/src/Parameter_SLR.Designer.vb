Partial Class Parameter_SLR
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Parameter_SLR))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Limits_TP = New System.Windows.Forms.TabPage()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.NumericUpDown64 = New System.Windows.Forms.NumericUpDown()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.NumericUpDown63 = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.NumericUpDown62 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.NumericUpDown50 = New System.Windows.Forms.NumericUpDown()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.NumericUpDown49 = New System.Windows.Forms.NumericUpDown()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.NumericUpDown37 = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.NumericUpDown38 = New System.Windows.Forms.NumericUpDown()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.NumericUpDown36 = New System.Windows.Forms.NumericUpDown()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.NumericUpDown33 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown31 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown32 = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.NumericUpDown30 = New System.Windows.Forms.NumericUpDown()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.NumericUpDown20 = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.NumericUpDown21 = New System.Windows.Forms.NumericUpDown()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.NumericUpDown22 = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.NumericUpDown27 = New System.Windows.Forms.NumericUpDown()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.NumericUpDown24 = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.NumericUpDown26 = New System.Windows.Forms.NumericUpDown()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.NumericUpDown25 = New System.Windows.Forms.NumericUpDown()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.NumericUpDown23 = New System.Windows.Forms.NumericUpDown()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.User_Parameter_TP = New System.Windows.Forms.TabPage()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.NumericUpDown34 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown28 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown29 = New System.Windows.Forms.NumericUpDown()
        Me.Expert_TP = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.NumericUpDown67 = New System.Windows.Forms.NumericUpDown()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.NumericUpDown65 = New System.Windows.Forms.NumericUpDown()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.NumericUpDown66 = New System.Windows.Forms.NumericUpDown()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.NumericUpDown79 = New System.Windows.Forms.NumericUpDown()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.NumericUpDown68 = New System.Windows.Forms.NumericUpDown()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.CheckBox33 = New System.Windows.Forms.CheckBox()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.NumericUpDown61 = New System.Windows.Forms.NumericUpDown()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.NumericUpDown60 = New System.Windows.Forms.NumericUpDown()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.NumericUpDown59 = New System.Windows.Forms.NumericUpDown()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.NumericUpDown58 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown57 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown55 = New System.Windows.Forms.NumericUpDown()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.NumericUpDown56 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown54 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown53 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown52 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown51 = New System.Windows.Forms.NumericUpDown()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Regulators_TP = New System.Windows.Forms.TabPage()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.NumericUpDown74 = New System.Windows.Forms.NumericUpDown()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.NumericUpDown73 = New System.Windows.Forms.NumericUpDown()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.NumericUpDown72 = New System.Windows.Forms.NumericUpDown()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.NumericUpDown71 = New System.Windows.Forms.NumericUpDown()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.NumericUpDown47 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown46 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown45 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown44 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown43 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown42 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown41 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown40 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown39 = New System.Windows.Forms.NumericUpDown()
        Me.IO_TP = New System.Windows.Forms.TabPage()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.CheckBox102 = New System.Windows.Forms.CheckBox()
        Me.CheckBox101 = New System.Windows.Forms.CheckBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Power_UP_TP = New System.Windows.Forms.TabPage()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.SLQ = New System.Windows.Forms.TabPage()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.NumericUpDown70 = New System.Windows.Forms.NumericUpDown()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.NumericUpDown69 = New System.Windows.Forms.NumericUpDown()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.NumericUpDown78 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown77 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown76 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown75 = New System.Windows.Forms.NumericUpDown()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.NumericUpDown48 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.NumericUpDown35 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.Limits_TP.SuspendLayout()
        CType(Me.NumericUpDown64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown63, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.NumericUpDown62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown49, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.NumericUpDown37, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.NumericUpDown38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown36, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.NumericUpDown33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        Me.User_Parameter_TP.SuspendLayout()
        CType(Me.NumericUpDown34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expert_TP.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel33.SuspendLayout()
        CType(Me.NumericUpDown67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel34.SuspendLayout()
        Me.Panel37.SuspendLayout()
        CType(Me.NumericUpDown79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown51, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel38.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Regulators_TP.SuspendLayout()
        CType(Me.NumericUpDown74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown39, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IO_TP.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Power_UP_TP.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.SLQ.SuspendLayout()
        CType(Me.NumericUpDown70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown35, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Limits_TP)
        Me.TabControl1.Controls.Add(Me.User_Parameter_TP)
        Me.TabControl1.Controls.Add(Me.Expert_TP)
        Me.TabControl1.Controls.Add(Me.Regulators_TP)
        Me.TabControl1.Controls.Add(Me.IO_TP)
        Me.TabControl1.Controls.Add(Me.Power_UP_TP)
        Me.TabControl1.Controls.Add(Me.SLQ)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'Limits_TP
        '
        Me.Limits_TP.Controls.Add(Me.Label137)
        Me.Limits_TP.Controls.Add(Me.Label135)
        Me.Limits_TP.Controls.Add(Me.NumericUpDown64)
        Me.Limits_TP.Controls.Add(Me.Label133)
        Me.Limits_TP.Controls.Add(Me.NumericUpDown63)
        Me.Limits_TP.Controls.Add(Me.TableLayoutPanel1)
        Me.Limits_TP.Controls.Add(Me.Label132)
        resources.ApplyResources(Me.Limits_TP, "Limits_TP")
        Me.Limits_TP.Name = "Limits_TP"
        Me.Limits_TP.UseVisualStyleBackColor = True
        '
        'Label137
        '
        resources.ApplyResources(Me.Label137, "Label137")
        Me.Label137.Name = "Label137"
        '
        'Label135
        '
        resources.ApplyResources(Me.Label135, "Label135")
        Me.Label135.Name = "Label135"
        '
        'NumericUpDown64
        '
        resources.ApplyResources(Me.NumericUpDown64, "NumericUpDown64")
        Me.NumericUpDown64.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.NumericUpDown64.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown64.Name = "NumericUpDown64"
        Me.NumericUpDown64.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label133
        '
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.Name = "Label133"
        '
        'NumericUpDown63
        '
        resources.ApplyResources(Me.NumericUpDown63, "NumericUpDown63")
        Me.NumericUpDown63.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.NumericUpDown63.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown63.Name = "NumericUpDown63"
        Me.NumericUpDown63.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.Panel31, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel30, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel29, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel28, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel27, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel26, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel25, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel24, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel23, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel22, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel21, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel20, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel19, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel18, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel17, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel16, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel15, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel14, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel13, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel7, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel8, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel9, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel10, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel11, 1, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.Label106)
        Me.Panel31.Controls.Add(Me.CheckBox26)
        resources.ApplyResources(Me.Panel31, "Panel31")
        Me.Panel31.Name = "Panel31"
        '
        'Label106
        '
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.Name = "Label106"
        '
        'CheckBox26
        '
        resources.ApplyResources(Me.CheckBox26, "CheckBox26")
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.Label105)
        Me.Panel30.Controls.Add(Me.CheckBox27)
        resources.ApplyResources(Me.Panel30, "Panel30")
        Me.Panel30.Name = "Panel30"
        '
        'Label105
        '
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.Name = "Label105"
        '
        'CheckBox27
        '
        resources.ApplyResources(Me.CheckBox27, "CheckBox27")
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.Label104)
        Me.Panel29.Controls.Add(Me.CheckBox28)
        resources.ApplyResources(Me.Panel29, "Panel29")
        Me.Panel29.Name = "Panel29"
        '
        'Label104
        '
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.Name = "Label104"
        '
        'CheckBox28
        '
        resources.ApplyResources(Me.CheckBox28, "CheckBox28")
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.Label103)
        Me.Panel28.Controls.Add(Me.CheckBox22)
        resources.ApplyResources(Me.Panel28, "Panel28")
        Me.Panel28.Name = "Panel28"
        '
        'Label103
        '
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.Name = "Label103"
        '
        'CheckBox22
        '
        resources.ApplyResources(Me.CheckBox22, "CheckBox22")
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.Label102)
        Me.Panel27.Controls.Add(Me.CheckBox23)
        resources.ApplyResources(Me.Panel27, "Panel27")
        Me.Panel27.Name = "Panel27"
        '
        'Label102
        '
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.Name = "Label102"
        '
        'CheckBox23
        '
        resources.ApplyResources(Me.CheckBox23, "CheckBox23")
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.Label101)
        Me.Panel26.Controls.Add(Me.CheckBox24)
        resources.ApplyResources(Me.Panel26, "Panel26")
        Me.Panel26.Name = "Panel26"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.Name = "Label101"
        '
        'CheckBox24
        '
        resources.ApplyResources(Me.CheckBox24, "CheckBox24")
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.Label100)
        Me.Panel25.Controls.Add(Me.CheckBox18)
        resources.ApplyResources(Me.Panel25, "Panel25")
        Me.Panel25.Name = "Panel25"
        '
        'Label100
        '
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.Name = "Label100"
        '
        'CheckBox18
        '
        resources.ApplyResources(Me.CheckBox18, "CheckBox18")
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.Label99)
        Me.Panel24.Controls.Add(Me.CheckBox19)
        resources.ApplyResources(Me.Panel24, "Panel24")
        Me.Panel24.Name = "Panel24"
        '
        'Label99
        '
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.Name = "Label99"
        '
        'CheckBox19
        '
        resources.ApplyResources(Me.CheckBox19, "CheckBox19")
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.Label98)
        Me.Panel23.Controls.Add(Me.CheckBox20)
        resources.ApplyResources(Me.Panel23, "Panel23")
        Me.Panel23.Name = "Panel23"
        '
        'Label98
        '
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.Name = "Label98"
        '
        'CheckBox20
        '
        resources.ApplyResources(Me.CheckBox20, "CheckBox20")
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.Label97)
        Me.Panel22.Controls.Add(Me.CheckBox14)
        resources.ApplyResources(Me.Panel22, "Panel22")
        Me.Panel22.Name = "Panel22"
        '
        'Label97
        '
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.Name = "Label97"
        '
        'CheckBox14
        '
        resources.ApplyResources(Me.CheckBox14, "CheckBox14")
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.Label96)
        Me.Panel21.Controls.Add(Me.CheckBox15)
        resources.ApplyResources(Me.Panel21, "Panel21")
        Me.Panel21.Name = "Panel21"
        '
        'Label96
        '
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.Name = "Label96"
        '
        'CheckBox15
        '
        resources.ApplyResources(Me.CheckBox15, "CheckBox15")
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.Label95)
        Me.Panel20.Controls.Add(Me.CheckBox16)
        resources.ApplyResources(Me.Panel20, "Panel20")
        Me.Panel20.Name = "Panel20"
        '
        'Label95
        '
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.Name = "Label95"
        '
        'CheckBox16
        '
        resources.ApplyResources(Me.CheckBox16, "CheckBox16")
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Label94)
        Me.Panel19.Controls.Add(Me.CheckBox10)
        resources.ApplyResources(Me.Panel19, "Panel19")
        Me.Panel19.Name = "Panel19"
        '
        'Label94
        '
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.Name = "Label94"
        '
        'CheckBox10
        '
        resources.ApplyResources(Me.CheckBox10, "CheckBox10")
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.Label93)
        Me.Panel18.Controls.Add(Me.CheckBox11)
        resources.ApplyResources(Me.Panel18, "Panel18")
        Me.Panel18.Name = "Panel18"
        '
        'Label93
        '
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.Name = "Label93"
        '
        'CheckBox11
        '
        resources.ApplyResources(Me.CheckBox11, "CheckBox11")
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Label92)
        Me.Panel17.Controls.Add(Me.CheckBox12)
        resources.ApplyResources(Me.Panel17, "Panel17")
        Me.Panel17.Name = "Panel17"
        '
        'Label92
        '
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.Name = "Label92"
        '
        'CheckBox12
        '
        resources.ApplyResources(Me.CheckBox12, "CheckBox12")
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Label91)
        Me.Panel16.Controls.Add(Me.CheckBox29)
        resources.ApplyResources(Me.Panel16, "Panel16")
        Me.Panel16.Name = "Panel16"
        '
        'Label91
        '
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.Name = "Label91"
        '
        'CheckBox29
        '
        resources.ApplyResources(Me.CheckBox29, "CheckBox29")
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Label90)
        Me.Panel15.Controls.Add(Me.CheckBox25)
        resources.ApplyResources(Me.Panel15, "Panel15")
        Me.Panel15.Name = "Panel15"
        '
        'Label90
        '
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.Name = "Label90"
        '
        'CheckBox25
        '
        resources.ApplyResources(Me.CheckBox25, "CheckBox25")
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Label89)
        Me.Panel14.Controls.Add(Me.CheckBox21)
        resources.ApplyResources(Me.Panel14, "Panel14")
        Me.Panel14.Name = "Panel14"
        '
        'Label89
        '
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.Name = "Label89"
        '
        'CheckBox21
        '
        resources.ApplyResources(Me.CheckBox21, "CheckBox21")
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label88)
        Me.Panel13.Controls.Add(Me.CheckBox17)
        resources.ApplyResources(Me.Panel13, "Panel13")
        Me.Panel13.Name = "Panel13"
        '
        'Label88
        '
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.Name = "Label88"
        '
        'CheckBox17
        '
        resources.ApplyResources(Me.CheckBox17, "CheckBox17")
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label141)
        Me.Panel1.Controls.Add(Me.Label140)
        Me.Panel1.Controls.Add(Me.Label131)
        Me.Panel1.Controls.Add(Me.NumericUpDown62)
        Me.Panel1.Controls.Add(Me.CheckBox32)
        Me.Panel1.Controls.Add(Me.Label110)
        Me.Panel1.Controls.Add(Me.NumericUpDown50)
        Me.Panel1.Controls.Add(Me.Label109)
        Me.Panel1.Controls.Add(Me.Label108)
        Me.Panel1.Controls.Add(Me.Label55)
        Me.Panel1.Controls.Add(Me.NumericUpDown49)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'Label141
        '
        resources.ApplyResources(Me.Label141, "Label141")
        Me.Label141.Name = "Label141"
        '
        'Label140
        '
        resources.ApplyResources(Me.Label140, "Label140")
        Me.Label140.Name = "Label140"
        '
        'Label131
        '
        resources.ApplyResources(Me.Label131, "Label131")
        Me.Label131.Name = "Label131"
        '
        'NumericUpDown62
        '
        resources.ApplyResources(Me.NumericUpDown62, "NumericUpDown62")
        Me.NumericUpDown62.Name = "NumericUpDown62"
        Me.NumericUpDown62.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'CheckBox32
        '
        resources.ApplyResources(Me.CheckBox32, "CheckBox32")
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'Label110
        '
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.Name = "Label110"
        '
        'NumericUpDown50
        '
        resources.ApplyResources(Me.NumericUpDown50, "NumericUpDown50")
        Me.NumericUpDown50.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.NumericUpDown50.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown50.Name = "NumericUpDown50"
        Me.NumericUpDown50.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label109
        '
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.Name = "Label109"
        '
        'Label108
        '
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.Name = "Label108"
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.Name = "Label55"
        '
        'NumericUpDown49
        '
        resources.ApplyResources(Me.NumericUpDown49, "NumericUpDown49")
        Me.NumericUpDown49.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown49.Name = "NumericUpDown49"
        Me.NumericUpDown49.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label138)
        Me.Panel2.Controls.Add(Me.NumericUpDown18)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.NumericUpDown16)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.NumericUpDown17)
        Me.Panel2.Controls.Add(Me.Label15)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'Label138
        '
        resources.ApplyResources(Me.Label138, "Label138")
        Me.Label138.Name = "Label138"
        '
        'NumericUpDown18
        '
        Me.NumericUpDown18.DecimalPlaces = 3
        Me.NumericUpDown18.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown18, "NumericUpDown18")
        Me.NumericUpDown18.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown18.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Value = New Decimal(New Integer() {1, 0, 0, 0})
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
        'NumericUpDown16
        '
        resources.ApplyResources(Me.NumericUpDown16, "NumericUpDown16")
        Me.NumericUpDown16.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'NumericUpDown17
        '
        resources.ApplyResources(Me.NumericUpDown17, "NumericUpDown17")
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.NumericUpDown17.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label54)
        Me.Panel3.Controls.Add(Me.NumericUpDown37)
        Me.Panel3.Controls.Add(Me.Label32)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Name = "Label54"
        '
        'NumericUpDown37
        '
        resources.ApplyResources(Me.NumericUpDown37, "NumericUpDown37")
        Me.NumericUpDown37.Name = "NumericUpDown37"
        Me.NumericUpDown37.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label58)
        Me.Panel4.Controls.Add(Me.NumericUpDown38)
        Me.Panel4.Controls.Add(Me.Label40)
        Me.Panel4.Controls.Add(Me.Label53)
        Me.Panel4.Controls.Add(Me.Label33)
        Me.Panel4.Controls.Add(Me.NumericUpDown36)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.Name = "Label58"
        '
        'NumericUpDown38
        '
        resources.ApplyResources(Me.NumericUpDown38, "NumericUpDown38")
        Me.NumericUpDown38.Name = "NumericUpDown38"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Name = "Label40"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'NumericUpDown36
        '
        resources.ApplyResources(Me.NumericUpDown36, "NumericUpDown36")
        Me.NumericUpDown36.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown36.Name = "NumericUpDown36"
        Me.NumericUpDown36.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label52)
        Me.Panel5.Controls.Add(Me.Label36)
        Me.Panel5.Controls.Add(Me.Label51)
        Me.Panel5.Controls.Add(Me.Label29)
        Me.Panel5.Controls.Add(Me.NumericUpDown33)
        Me.Panel5.Controls.Add(Me.NumericUpDown31)
        Me.Panel5.Controls.Add(Me.NumericUpDown32)
        Me.Panel5.Controls.Add(Me.Label30)
        Me.Panel5.Controls.Add(Me.Label28)
        Me.Panel5.Controls.Add(Me.NumericUpDown30)
        Me.Panel5.Controls.Add(Me.Label50)
        Me.Panel5.Controls.Add(Me.Label27)
        Me.Panel5.Controls.Add(Me.Label49)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Name = "Label51"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'NumericUpDown33
        '
        Me.NumericUpDown33.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown33, "NumericUpDown33")
        Me.NumericUpDown33.Name = "NumericUpDown33"
        Me.NumericUpDown33.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'NumericUpDown31
        '
        resources.ApplyResources(Me.NumericUpDown31, "NumericUpDown31")
        Me.NumericUpDown31.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown31.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown31.Name = "NumericUpDown31"
        Me.NumericUpDown31.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown32
        '
        resources.ApplyResources(Me.NumericUpDown32, "NumericUpDown32")
        Me.NumericUpDown32.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown32.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown32.Name = "NumericUpDown32"
        Me.NumericUpDown32.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'NumericUpDown30
        '
        Me.NumericUpDown30.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown30, "NumericUpDown30")
        Me.NumericUpDown30.Name = "NumericUpDown30"
        Me.NumericUpDown30.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.Name = "Label50"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.Name = "Label49"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label56)
        Me.Panel6.Controls.Add(Me.Label57)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.Name = "Label56"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.Name = "Label57"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label183)
        Me.Panel7.Controls.Add(Me.Label41)
        Me.Panel7.Controls.Add(Me.Label19)
        Me.Panel7.Controls.Add(Me.NumericUpDown20)
        Me.Panel7.Controls.Add(Me.Label20)
        Me.Panel7.Controls.Add(Me.NumericUpDown21)
        Me.Panel7.Controls.Add(Me.Label45)
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Name = "Panel7"
        '
        'Label183
        '
        resources.ApplyResources(Me.Label183, "Label183")
        Me.Label183.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label183.Name = "Label183"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'NumericUpDown20
        '
        resources.ApplyResources(Me.NumericUpDown20, "NumericUpDown20")
        Me.NumericUpDown20.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.NumericUpDown20.Minimum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.NumericUpDown20.Name = "NumericUpDown20"
        Me.NumericUpDown20.Value = New Decimal(New Integer() {85, 0, 0, 0})
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'NumericUpDown21
        '
        resources.ApplyResources(Me.NumericUpDown21, "NumericUpDown21")
        Me.NumericUpDown21.Maximum = New Decimal(New Integer() {149, 0, 0, 0})
        Me.NumericUpDown21.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDown21.Name = "NumericUpDown21"
        Me.NumericUpDown21.Value = New Decimal(New Integer() {65, 0, 0, 0})
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label42)
        Me.Panel8.Controls.Add(Me.Label21)
        Me.Panel8.Controls.Add(Me.NumericUpDown22)
        Me.Panel8.Controls.Add(Me.Label26)
        Me.Panel8.Controls.Add(Me.NumericUpDown27)
        Me.Panel8.Controls.Add(Me.Label46)
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Name = "Panel8"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'NumericUpDown22
        '
        resources.ApplyResources(Me.NumericUpDown22, "NumericUpDown22")
        Me.NumericUpDown22.Maximum = New Decimal(New Integer() {85, 0, 0, 0})
        Me.NumericUpDown22.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDown22.Name = "NumericUpDown22"
        Me.NumericUpDown22.Value = New Decimal(New Integer() {65, 0, 0, 0})
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'NumericUpDown27
        '
        resources.ApplyResources(Me.NumericUpDown27, "NumericUpDown27")
        Me.NumericUpDown27.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.NumericUpDown27.Minimum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.NumericUpDown27.Name = "NumericUpDown27"
        Me.NumericUpDown27.Value = New Decimal(New Integer() {90, 0, 0, 0})
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label43)
        Me.Panel9.Controls.Add(Me.Label23)
        Me.Panel9.Controls.Add(Me.NumericUpDown24)
        Me.Panel9.Controls.Add(Me.Label25)
        Me.Panel9.Controls.Add(Me.Label47)
        Me.Panel9.Controls.Add(Me.NumericUpDown26)
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.Name = "Panel9"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'NumericUpDown24
        '
        Me.NumericUpDown24.DecimalPlaces = 1
        Me.NumericUpDown24.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.NumericUpDown24, "NumericUpDown24")
        Me.NumericUpDown24.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.NumericUpDown24.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown24.Name = "NumericUpDown24"
        Me.NumericUpDown24.Value = New Decimal(New Integer() {75, 0, 0, 65536})
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Name = "Label47"
        '
        'NumericUpDown26
        '
        Me.NumericUpDown26.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown26, "NumericUpDown26")
        Me.NumericUpDown26.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown26.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.NumericUpDown26.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown26.Name = "NumericUpDown26"
        Me.NumericUpDown26.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label44)
        Me.Panel10.Controls.Add(Me.Label24)
        Me.Panel10.Controls.Add(Me.NumericUpDown25)
        Me.Panel10.Controls.Add(Me.Label48)
        Me.Panel10.Controls.Add(Me.Label22)
        Me.Panel10.Controls.Add(Me.NumericUpDown23)
        resources.ApplyResources(Me.Panel10, "Panel10")
        Me.Panel10.Name = "Panel10"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'NumericUpDown25
        '
        Me.NumericUpDown25.DecimalPlaces = 1
        Me.NumericUpDown25.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.NumericUpDown25, "NumericUpDown25")
        Me.NumericUpDown25.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.NumericUpDown25.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown25.Name = "NumericUpDown25"
        Me.NumericUpDown25.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Name = "Label48"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'NumericUpDown23
        '
        Me.NumericUpDown23.DecimalPlaces = 1
        Me.NumericUpDown23.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.NumericUpDown23, "NumericUpDown23")
        Me.NumericUpDown23.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.NumericUpDown23.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown23.Name = "NumericUpDown23"
        Me.NumericUpDown23.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label86)
        Me.Panel11.Controls.Add(Me.CheckBox13)
        resources.ApplyResources(Me.Panel11, "Panel11")
        Me.Panel11.Name = "Panel11"
        '
        'Label86
        '
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.Name = "Label86"
        '
        'CheckBox13
        '
        resources.ApplyResources(Me.CheckBox13, "CheckBox13")
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'Label132
        '
        resources.ApplyResources(Me.Label132, "Label132")
        Me.Label132.Name = "Label132"
        '
        'User_Parameter_TP
        '
        Me.User_Parameter_TP.BackColor = System.Drawing.SystemColors.Control
        Me.User_Parameter_TP.Controls.Add(Me.Label148)
        Me.User_Parameter_TP.Controls.Add(Me.Label147)
        Me.User_Parameter_TP.Controls.Add(Me.Label146)
        Me.User_Parameter_TP.Controls.Add(Me.Label35)
        Me.User_Parameter_TP.Controls.Add(Me.Label31)
        Me.User_Parameter_TP.Controls.Add(Me.Label34)
        Me.User_Parameter_TP.Controls.Add(Me.NumericUpDown34)
        Me.User_Parameter_TP.Controls.Add(Me.NumericUpDown28)
        Me.User_Parameter_TP.Controls.Add(Me.NumericUpDown29)
        resources.ApplyResources(Me.User_Parameter_TP, "User_Parameter_TP")
        Me.User_Parameter_TP.Name = "User_Parameter_TP"
        '
        'Label148
        '
        resources.ApplyResources(Me.Label148, "Label148")
        Me.Label148.Name = "Label148"
        '
        'Label147
        '
        resources.ApplyResources(Me.Label147, "Label147")
        Me.Label147.Name = "Label147"
        '
        'Label146
        '
        resources.ApplyResources(Me.Label146, "Label146")
        Me.Label146.Name = "Label146"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'NumericUpDown34
        '
        Me.NumericUpDown34.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown34, "NumericUpDown34")
        Me.NumericUpDown34.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown34.Name = "NumericUpDown34"
        Me.NumericUpDown34.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'NumericUpDown28
        '
        Me.NumericUpDown28.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown28, "NumericUpDown28")
        Me.NumericUpDown28.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown28.Name = "NumericUpDown28"
        Me.NumericUpDown28.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'NumericUpDown29
        '
        Me.NumericUpDown29.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown29, "NumericUpDown29")
        Me.NumericUpDown29.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown29.Name = "NumericUpDown29"
        Me.NumericUpDown29.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Expert_TP
        '
        Me.Expert_TP.Controls.Add(Me.TableLayoutPanel2)
        resources.ApplyResources(Me.Expert_TP, "Expert_TP")
        Me.Expert_TP.Name = "Expert_TP"
        Me.Expert_TP.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.Panel33, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel34, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel37, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel38, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel39, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel40, 2, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'Panel33
        '
        Me.Panel33.Controls.Add(Me.Label178)
        Me.Panel33.Controls.Add(Me.Label177)
        Me.Panel33.Controls.Add(Me.CheckBox1)
        Me.Panel33.Controls.Add(Me.Button7)
        Me.Panel33.Controls.Add(Me.Label175)
        Me.Panel33.Controls.Add(Me.NumericUpDown67)
        Me.Panel33.Controls.Add(Me.Label176)
        Me.Panel33.Controls.Add(Me.NumericUpDown19)
        Me.Panel33.Controls.Add(Me.Label170)
        Me.Panel33.Controls.Add(Me.Label171)
        Me.Panel33.Controls.Add(Me.NumericUpDown65)
        Me.Panel33.Controls.Add(Me.Label172)
        Me.Panel33.Controls.Add(Me.Label173)
        Me.Panel33.Controls.Add(Me.NumericUpDown66)
        Me.Panel33.Controls.Add(Me.Label174)
        Me.Panel33.Controls.Add(Me.Label169)
        Me.Panel33.Controls.Add(Me.NumericUpDown14)
        Me.Panel33.Controls.Add(Me.Label168)
        Me.Panel33.Controls.Add(Me.NumericUpDown13)
        Me.Panel33.Controls.Add(Me.Label167)
        Me.Panel33.Controls.Add(Me.NumericUpDown12)
        Me.Panel33.Controls.Add(Me.Label165)
        Me.Panel33.Controls.Add(Me.Label136)
        Me.Panel33.Controls.Add(Me.NumericUpDown11)
        Me.Panel33.Controls.Add(Me.Label166)
        Me.Panel33.Controls.Add(Me.RadioButton11)
        Me.Panel33.Controls.Add(Me.Label162)
        Me.Panel33.Controls.Add(Me.RadioButton10)
        Me.Panel33.Controls.Add(Me.NumericUpDown9)
        Me.Panel33.Controls.Add(Me.RadioButton9)
        Me.Panel33.Controls.Add(Me.NumericUpDown10)
        Me.Panel33.Controls.Add(Me.Label163)
        Me.Panel33.Controls.Add(Me.Button6)
        Me.Panel33.Controls.Add(Me.Label164)
        Me.Panel33.Controls.Add(Me.Button5)
        Me.Panel33.Controls.Add(Me.Label160)
        Me.Panel33.Controls.Add(Me.Label161)
        Me.Panel33.Controls.Add(Me.NumericUpDown7)
        Me.Panel33.Controls.Add(Me.NumericUpDown8)
        Me.Panel33.Controls.Add(Me.CheckBox2)
        Me.Panel33.Controls.Add(Me.Label158)
        Me.Panel33.Controls.Add(Me.NumericUpDown4)
        Me.Panel33.Controls.Add(Me.Label155)
        Me.Panel33.Controls.Add(Me.NumericUpDown6)
        Me.Panel33.Controls.Add(Me.Label156)
        Me.Panel33.Controls.Add(Me.Label159)
        Me.Panel33.Controls.Add(Me.Label153)
        Me.Panel33.Controls.Add(Me.NumericUpDown3)
        Me.Panel33.Controls.Add(Me.NumericUpDown5)
        Me.Panel33.Controls.Add(Me.Label157)
        Me.Panel33.Controls.Add(Me.Label154)
        Me.Panel33.Controls.Add(Me.Label142)
        Me.Panel33.Controls.Add(Me.NumericUpDown2)
        Me.Panel33.Controls.Add(Me.Label152)
        Me.Panel33.Controls.Add(Me.Label18)
        Me.Panel33.Controls.Add(Me.NumericUpDown1)
        Me.Panel33.Controls.Add(Me.Label80)
        resources.ApplyResources(Me.Panel33, "Panel33")
        Me.Panel33.Name = "Panel33"
        '
        'Label178
        '
        resources.ApplyResources(Me.Label178, "Label178")
        Me.Label178.Name = "Label178"
        '
        'Label177
        '
        resources.ApplyResources(Me.Label177, "Label177")
        Me.Label177.Name = "Label177"
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button7
        '
        resources.ApplyResources(Me.Button7, "Button7")
        Me.Button7.Name = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label175
        '
        resources.ApplyResources(Me.Label175, "Label175")
        Me.Label175.Name = "Label175"
        '
        'NumericUpDown67
        '
        resources.ApplyResources(Me.NumericUpDown67, "NumericUpDown67")
        Me.NumericUpDown67.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown67.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown67.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown67.Name = "NumericUpDown67"
        Me.NumericUpDown67.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label176
        '
        resources.ApplyResources(Me.Label176, "Label176")
        Me.Label176.Name = "Label176"
        '
        'NumericUpDown19
        '
        resources.ApplyResources(Me.NumericUpDown19, "NumericUpDown19")
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {11, 0, 0, 0})
        Me.NumericUpDown19.Name = "NumericUpDown19"
        '
        'Label170
        '
        resources.ApplyResources(Me.Label170, "Label170")
        Me.Label170.Name = "Label170"
        '
        'Label171
        '
        resources.ApplyResources(Me.Label171, "Label171")
        Me.Label171.Name = "Label171"
        '
        'NumericUpDown65
        '
        resources.ApplyResources(Me.NumericUpDown65, "NumericUpDown65")
        Me.NumericUpDown65.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown65.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown65.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown65.Name = "NumericUpDown65"
        Me.NumericUpDown65.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label172
        '
        resources.ApplyResources(Me.Label172, "Label172")
        Me.Label172.Name = "Label172"
        '
        'Label173
        '
        resources.ApplyResources(Me.Label173, "Label173")
        Me.Label173.Name = "Label173"
        '
        'NumericUpDown66
        '
        Me.NumericUpDown66.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown66, "NumericUpDown66")
        Me.NumericUpDown66.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown66.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown66.Name = "NumericUpDown66"
        Me.NumericUpDown66.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label174
        '
        resources.ApplyResources(Me.Label174, "Label174")
        Me.Label174.Name = "Label174"
        '
        'Label169
        '
        resources.ApplyResources(Me.Label169, "Label169")
        Me.Label169.Name = "Label169"
        '
        'NumericUpDown14
        '
        Me.NumericUpDown14.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown14, "NumericUpDown14")
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDown14.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'Label168
        '
        resources.ApplyResources(Me.Label168, "Label168")
        Me.Label168.Name = "Label168"
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown13, "NumericUpDown13")
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.NumericUpDown13.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label167
        '
        resources.ApplyResources(Me.Label167, "Label167")
        Me.Label167.Name = "Label167"
        '
        'NumericUpDown12
        '
        Me.NumericUpDown12.DecimalPlaces = 6
        Me.NumericUpDown12.Increment = New Decimal(New Integer() {1, 0, 0, 327680})
        resources.ApplyResources(Me.NumericUpDown12, "NumericUpDown12")
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Value = New Decimal(New Integer() {5, 0, 0, 196608})
        '
        'Label165
        '
        resources.ApplyResources(Me.Label165, "Label165")
        Me.Label165.Name = "Label165"
        '
        'Label136
        '
        resources.ApplyResources(Me.Label136, "Label136")
        Me.Label136.Name = "Label136"
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown11, "NumericUpDown11")
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.NumericUpDown11.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label166
        '
        resources.ApplyResources(Me.Label166, "Label166")
        Me.Label166.Name = "Label166"
        '
        'RadioButton11
        '
        resources.ApplyResources(Me.RadioButton11, "RadioButton11")
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'Label162
        '
        resources.ApplyResources(Me.Label162, "Label162")
        Me.Label162.Name = "Label162"
        '
        'RadioButton10
        '
        resources.ApplyResources(Me.RadioButton10, "RadioButton10")
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown9, "NumericUpDown9")
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDown9.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'RadioButton9
        '
        resources.ApplyResources(Me.RadioButton9, "RadioButton9")
        Me.RadioButton9.Checked = True
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.DecimalPlaces = 6
        Me.NumericUpDown10.Increment = New Decimal(New Integer() {1, 0, 0, 327680})
        resources.ApplyResources(Me.NumericUpDown10, "NumericUpDown10")
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Value = New Decimal(New Integer() {5, 0, 0, 196608})
        '
        'Label163
        '
        resources.ApplyResources(Me.Label163, "Label163")
        Me.Label163.Name = "Label163"
        '
        'Button6
        '
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.Name = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label164
        '
        resources.ApplyResources(Me.Label164, "Label164")
        Me.Label164.Name = "Label164"
        '
        'Button5
        '
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label160
        '
        resources.ApplyResources(Me.Label160, "Label160")
        Me.Label160.Name = "Label160"
        '
        'Label161
        '
        resources.ApplyResources(Me.Label161, "Label161")
        Me.Label161.Name = "Label161"
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.DecimalPlaces = 1
        Me.NumericUpDown7.Increment = New Decimal(New Integer() {0, 0, 0, 0})
        resources.ApplyResources(Me.NumericUpDown7, "NumericUpDown7")
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.DecimalPlaces = 1
        Me.NumericUpDown8.Increment = New Decimal(New Integer() {0, 0, 0, 0})
        resources.ApplyResources(Me.NumericUpDown8, "NumericUpDown8")
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label158
        '
        resources.ApplyResources(Me.Label158, "Label158")
        Me.Label158.Name = "Label158"
        '
        'NumericUpDown4
        '
        resources.ApplyResources(Me.NumericUpDown4, "NumericUpDown4")
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {11, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        '
        'Label155
        '
        resources.ApplyResources(Me.Label155, "Label155")
        Me.Label155.Name = "Label155"
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.DecimalPlaces = 1
        Me.NumericUpDown6.Increment = New Decimal(New Integer() {0, 0, 0, 0})
        resources.ApplyResources(Me.NumericUpDown6, "NumericUpDown6")
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        '
        'Label156
        '
        resources.ApplyResources(Me.Label156, "Label156")
        Me.Label156.Name = "Label156"
        '
        'Label159
        '
        resources.ApplyResources(Me.Label159, "Label159")
        Me.Label159.Name = "Label159"
        '
        'Label153
        '
        resources.ApplyResources(Me.Label153, "Label153")
        Me.Label153.Name = "Label153"
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.NumericUpDown3, "NumericUpDown3")
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown3.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.DecimalPlaces = 1
        Me.NumericUpDown5.Increment = New Decimal(New Integer() {0, 0, 0, 0})
        resources.ApplyResources(Me.NumericUpDown5, "NumericUpDown5")
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        '
        'Label157
        '
        resources.ApplyResources(Me.Label157, "Label157")
        Me.Label157.Name = "Label157"
        '
        'Label154
        '
        resources.ApplyResources(Me.Label154, "Label154")
        Me.Label154.Name = "Label154"
        '
        'Label142
        '
        resources.ApplyResources(Me.Label142, "Label142")
        Me.Label142.Name = "Label142"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown2, "NumericUpDown2")
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label152
        '
        resources.ApplyResources(Me.Label152, "Label152")
        Me.Label152.Name = "Label152"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label80
        '
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.Name = "Label80"
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.Label134)
        resources.ApplyResources(Me.Panel34, "Panel34")
        Me.Panel34.Name = "Panel34"
        '
        'Label134
        '
        resources.ApplyResources(Me.Label134, "Label134")
        Me.Label134.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label134.Name = "Label134"
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.Label199)
        Me.Panel37.Controls.Add(Me.NumericUpDown79)
        Me.Panel37.Controls.Add(Me.Label200)
        Me.Panel37.Controls.Add(Me.Label180)
        Me.Panel37.Controls.Add(Me.Label179)
        Me.Panel37.Controls.Add(Me.NumericUpDown68)
        Me.Panel37.Controls.Add(Me.Label151)
        Me.Panel37.Controls.Add(Me.Label150)
        Me.Panel37.Controls.Add(Me.Label149)
        Me.Panel37.Controls.Add(Me.CheckBox33)
        Me.Panel37.Controls.Add(Me.Label139)
        Me.Panel37.Controls.Add(Me.Label123)
        Me.Panel37.Controls.Add(Me.NumericUpDown61)
        Me.Panel37.Controls.Add(Me.Label130)
        Me.Panel37.Controls.Add(Me.NumericUpDown60)
        Me.Panel37.Controls.Add(Me.Label129)
        Me.Panel37.Controls.Add(Me.NumericUpDown59)
        Me.Panel37.Controls.Add(Me.Label128)
        Me.Panel37.Controls.Add(Me.Label127)
        Me.Panel37.Controls.Add(Me.NumericUpDown58)
        Me.Panel37.Controls.Add(Me.NumericUpDown57)
        Me.Panel37.Controls.Add(Me.NumericUpDown55)
        Me.Panel37.Controls.Add(Me.Label122)
        Me.Panel37.Controls.Add(Me.Label121)
        Me.Panel37.Controls.Add(Me.Label126)
        Me.Panel37.Controls.Add(Me.Label125)
        Me.Panel37.Controls.Add(Me.Label124)
        Me.Panel37.Controls.Add(Me.Label120)
        Me.Panel37.Controls.Add(Me.Label118)
        Me.Panel37.Controls.Add(Me.NumericUpDown56)
        Me.Panel37.Controls.Add(Me.NumericUpDown54)
        Me.Panel37.Controls.Add(Me.NumericUpDown53)
        Me.Panel37.Controls.Add(Me.NumericUpDown52)
        Me.Panel37.Controls.Add(Me.NumericUpDown51)
        Me.Panel37.Controls.Add(Me.Label119)
        Me.Panel37.Controls.Add(Me.Label117)
        Me.Panel37.Controls.Add(Me.Label116)
        Me.Panel37.Controls.Add(Me.Label115)
        Me.Panel37.Controls.Add(Me.Label114)
        resources.ApplyResources(Me.Panel37, "Panel37")
        Me.Panel37.Name = "Panel37"
        '
        'Label199
        '
        resources.ApplyResources(Me.Label199, "Label199")
        Me.Label199.Name = "Label199"
        '
        'NumericUpDown79
        '
        Me.NumericUpDown79.DecimalPlaces = 6
        Me.NumericUpDown79.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.NumericUpDown79, "NumericUpDown79")
        Me.NumericUpDown79.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown79.Minimum = New Decimal(New Integer() {1, 0, 0, 393216})
        Me.NumericUpDown79.Name = "NumericUpDown79"
        Me.NumericUpDown79.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label200
        '
        resources.ApplyResources(Me.Label200, "Label200")
        Me.Label200.Name = "Label200"
        '
        'Label180
        '
        resources.ApplyResources(Me.Label180, "Label180")
        Me.Label180.Name = "Label180"
        '
        'Label179
        '
        resources.ApplyResources(Me.Label179, "Label179")
        Me.Label179.Name = "Label179"
        '
        'NumericUpDown68
        '
        Me.NumericUpDown68.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown68, "NumericUpDown68")
        Me.NumericUpDown68.Name = "NumericUpDown68"
        '
        'Label151
        '
        resources.ApplyResources(Me.Label151, "Label151")
        Me.Label151.Name = "Label151"
        '
        'Label150
        '
        resources.ApplyResources(Me.Label150, "Label150")
        Me.Label150.Name = "Label150"
        '
        'Label149
        '
        resources.ApplyResources(Me.Label149, "Label149")
        Me.Label149.Name = "Label149"
        '
        'CheckBox33
        '
        resources.ApplyResources(Me.CheckBox33, "CheckBox33")
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.UseVisualStyleBackColor = True
        '
        'Label139
        '
        resources.ApplyResources(Me.Label139, "Label139")
        Me.Label139.Name = "Label139"
        '
        'Label123
        '
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.Name = "Label123"
        '
        'NumericUpDown61
        '
        Me.NumericUpDown61.DecimalPlaces = 3
        Me.NumericUpDown61.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        resources.ApplyResources(Me.NumericUpDown61, "NumericUpDown61")
        Me.NumericUpDown61.Maximum = New Decimal(New Integer() {65, 0, 0, 0})
        Me.NumericUpDown61.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown61.Name = "NumericUpDown61"
        Me.NumericUpDown61.Value = New Decimal(New Integer() {1, 0, 0, 196608})
        '
        'Label130
        '
        resources.ApplyResources(Me.Label130, "Label130")
        Me.Label130.Name = "Label130"
        '
        'NumericUpDown60
        '
        Me.NumericUpDown60.DecimalPlaces = 6
        Me.NumericUpDown60.Increment = New Decimal(New Integer() {1, 0, 0, 393216})
        resources.ApplyResources(Me.NumericUpDown60, "NumericUpDown60")
        Me.NumericUpDown60.Maximum = New Decimal(New Integer() {65, 0, 0, 196608})
        Me.NumericUpDown60.Minimum = New Decimal(New Integer() {1, 0, 0, 393216})
        Me.NumericUpDown60.Name = "NumericUpDown60"
        Me.NumericUpDown60.Value = New Decimal(New Integer() {1, 0, 0, 393216})
        '
        'Label129
        '
        resources.ApplyResources(Me.Label129, "Label129")
        Me.Label129.Name = "Label129"
        '
        'NumericUpDown59
        '
        resources.ApplyResources(Me.NumericUpDown59, "NumericUpDown59")
        Me.NumericUpDown59.Maximum = New Decimal(New Integer() {13, 0, 0, 0})
        Me.NumericUpDown59.Name = "NumericUpDown59"
        '
        'Label128
        '
        resources.ApplyResources(Me.Label128, "Label128")
        Me.Label128.Name = "Label128"
        '
        'Label127
        '
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.Name = "Label127"
        '
        'NumericUpDown58
        '
        resources.ApplyResources(Me.NumericUpDown58, "NumericUpDown58")
        Me.NumericUpDown58.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDown58.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown58.Name = "NumericUpDown58"
        Me.NumericUpDown58.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown57
        '
        Me.NumericUpDown57.DecimalPlaces = 1
        Me.NumericUpDown57.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.NumericUpDown57, "NumericUpDown57")
        Me.NumericUpDown57.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown57.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NumericUpDown57.Name = "NumericUpDown57"
        Me.NumericUpDown57.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'NumericUpDown55
        '
        resources.ApplyResources(Me.NumericUpDown55, "NumericUpDown55")
        Me.NumericUpDown55.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDown55.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown55.Name = "NumericUpDown55"
        Me.NumericUpDown55.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label122
        '
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.Name = "Label122"
        '
        'Label121
        '
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.Name = "Label121"
        '
        'Label126
        '
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.Name = "Label126"
        '
        'Label125
        '
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.Name = "Label125"
        '
        'Label124
        '
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.Name = "Label124"
        '
        'Label120
        '
        resources.ApplyResources(Me.Label120, "Label120")
        Me.Label120.Name = "Label120"
        '
        'Label118
        '
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.Name = "Label118"
        '
        'NumericUpDown56
        '
        Me.NumericUpDown56.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown56, "NumericUpDown56")
        Me.NumericUpDown56.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDown56.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown56.Name = "NumericUpDown56"
        Me.NumericUpDown56.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'NumericUpDown54
        '
        Me.NumericUpDown54.DecimalPlaces = 6
        Me.NumericUpDown54.Increment = New Decimal(New Integer() {1, 0, 0, 327680})
        resources.ApplyResources(Me.NumericUpDown54, "NumericUpDown54")
        Me.NumericUpDown54.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumericUpDown54.Name = "NumericUpDown54"
        Me.NumericUpDown54.Value = New Decimal(New Integer() {5, 0, 0, 196608})
        '
        'NumericUpDown53
        '
        Me.NumericUpDown53.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown53, "NumericUpDown53")
        Me.NumericUpDown53.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.NumericUpDown53.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown53.Name = "NumericUpDown53"
        Me.NumericUpDown53.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'NumericUpDown52
        '
        Me.NumericUpDown52.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown52, "NumericUpDown52")
        Me.NumericUpDown52.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.NumericUpDown52.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown52.Name = "NumericUpDown52"
        Me.NumericUpDown52.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'NumericUpDown51
        '
        Me.NumericUpDown51.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown51, "NumericUpDown51")
        Me.NumericUpDown51.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown51.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown51.Name = "NumericUpDown51"
        Me.NumericUpDown51.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label119
        '
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.Name = "Label119"
        '
        'Label117
        '
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.Name = "Label117"
        '
        'Label116
        '
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.Name = "Label116"
        '
        'Label115
        '
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.Name = "Label115"
        '
        'Label114
        '
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.Name = "Label114"
        '
        'Panel38
        '
        Me.Panel38.Controls.Add(Me.Label111)
        resources.ApplyResources(Me.Panel38, "Panel38")
        Me.Panel38.Name = "Panel38"
        '
        'Label111
        '
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.Name = "Label111"
        '
        'Panel39
        '
        Me.Panel39.Controls.Add(Me.Label112)
        resources.ApplyResources(Me.Panel39, "Panel39")
        Me.Panel39.Name = "Panel39"
        '
        'Label112
        '
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.Name = "Label112"
        '
        'Panel40
        '
        Me.Panel40.Controls.Add(Me.Label113)
        resources.ApplyResources(Me.Panel40, "Panel40")
        Me.Panel40.Name = "Panel40"
        '
        'Label113
        '
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.Name = "Label113"
        '
        'Regulators_TP
        '
        Me.Regulators_TP.BackColor = System.Drawing.Color.White
        Me.Regulators_TP.BackgroundImage = My.Resources.Resources.Controll1
        resources.ApplyResources(Me.Regulators_TP, "Regulators_TP")
        Me.Regulators_TP.Controls.Add(Me.Label189)
        Me.Regulators_TP.Controls.Add(Me.NumericUpDown74)
        Me.Regulators_TP.Controls.Add(Me.Label188)
        Me.Regulators_TP.Controls.Add(Me.NumericUpDown73)
        Me.Regulators_TP.Controls.Add(Me.Label187)
        Me.Regulators_TP.Controls.Add(Me.NumericUpDown72)
        Me.Regulators_TP.Controls.Add(Me.Label186)
        Me.Regulators_TP.Controls.Add(Me.NumericUpDown71)
        Me.Regulators_TP.Controls.Add(Me.Label69)
        Me.Regulators_TP.Controls.Add(Me.Label68)
        Me.Regulators_TP.Controls.Add(Me.Label67)
        Me.Regulators_TP.Controls.Add(Me.Label66)
        Me.Regulators_TP.Controls.Add(Me.Label65)
        Me.Regulators_TP.Controls.Add(Me.Label64)
        Me.Regulators_TP.Controls.Add(Me.Label63)
        Me.Regulators_TP.Controls.Add(Me.Label62)
        Me.Regulators_TP.Controls.Add(Me.Label61)
        Me.Regulators_TP.Controls.Add(Me.Label60)
        Me.Regulators_TP.Controls.Add(Me.Label59)
        Me.Regulators_TP.Controls.Add(Me.NumericUpDown47)
        Me.Regulators_TP.Controls.Add(Me.NumericUpDown46)
        Me.Regulators_TP.Controls.Add(Me.NumericUpDown45)
        Me.Regulators_TP.Controls.Add(Me.NumericUpDown44)
        Me.Regulators_TP.Controls.Add(Me.NumericUpDown43)
        Me.Regulators_TP.Controls.Add(Me.NumericUpDown42)
        Me.Regulators_TP.Controls.Add(Me.NumericUpDown41)
        Me.Regulators_TP.Controls.Add(Me.NumericUpDown40)
        Me.Regulators_TP.Controls.Add(Me.NumericUpDown39)
        Me.Regulators_TP.Name = "Regulators_TP"
        '
        'Label189
        '
        resources.ApplyResources(Me.Label189, "Label189")
        Me.Label189.Name = "Label189"
        '
        'NumericUpDown74
        '
        Me.NumericUpDown74.DecimalPlaces = 2
        Me.NumericUpDown74.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown74, "NumericUpDown74")
        Me.NumericUpDown74.Maximum = New Decimal(New Integer() {1275, 0, 0, 131072})
        Me.NumericUpDown74.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.NumericUpDown74.Name = "NumericUpDown74"
        Me.NumericUpDown74.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label188
        '
        resources.ApplyResources(Me.Label188, "Label188")
        Me.Label188.Name = "Label188"
        '
        'NumericUpDown73
        '
        Me.NumericUpDown73.DecimalPlaces = 2
        Me.NumericUpDown73.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown73, "NumericUpDown73")
        Me.NumericUpDown73.Maximum = New Decimal(New Integer() {1275, 0, 0, 131072})
        Me.NumericUpDown73.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.NumericUpDown73.Name = "NumericUpDown73"
        Me.NumericUpDown73.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label187
        '
        resources.ApplyResources(Me.Label187, "Label187")
        Me.Label187.Name = "Label187"
        '
        'NumericUpDown72
        '
        Me.NumericUpDown72.DecimalPlaces = 2
        Me.NumericUpDown72.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown72, "NumericUpDown72")
        Me.NumericUpDown72.Maximum = New Decimal(New Integer() {1275, 0, 0, 131072})
        Me.NumericUpDown72.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.NumericUpDown72.Name = "NumericUpDown72"
        Me.NumericUpDown72.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label186
        '
        resources.ApplyResources(Me.Label186, "Label186")
        Me.Label186.Name = "Label186"
        '
        'NumericUpDown71
        '
        Me.NumericUpDown71.DecimalPlaces = 2
        Me.NumericUpDown71.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown71, "NumericUpDown71")
        Me.NumericUpDown71.Maximum = New Decimal(New Integer() {1275, 0, 0, 131072})
        Me.NumericUpDown71.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.NumericUpDown71.Name = "NumericUpDown71"
        Me.NumericUpDown71.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label69
        '
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.Name = "Label69"
        '
        'Label68
        '
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.Name = "Label68"
        '
        'Label67
        '
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.Name = "Label67"
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.Name = "Label66"
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.Name = "Label65"
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.Name = "Label64"
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.Name = "Label63"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.Name = "Label62"
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.Name = "Label61"
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.Name = "Label60"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.Name = "Label59"
        '
        'NumericUpDown47
        '
        Me.NumericUpDown47.DecimalPlaces = 3
        resources.ApplyResources(Me.NumericUpDown47, "NumericUpDown47")
        Me.NumericUpDown47.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown47.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown47.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown47.Name = "NumericUpDown47"
        Me.NumericUpDown47.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'NumericUpDown46
        '
        Me.NumericUpDown46.DecimalPlaces = 6
        resources.ApplyResources(Me.NumericUpDown46, "NumericUpDown46")
        Me.NumericUpDown46.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.NumericUpDown46.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown46.Minimum = New Decimal(New Integer() {1, 0, 0, 393216})
        Me.NumericUpDown46.Name = "NumericUpDown46"
        Me.NumericUpDown46.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown45
        '
        Me.NumericUpDown45.DecimalPlaces = 6
        resources.ApplyResources(Me.NumericUpDown45, "NumericUpDown45")
        Me.NumericUpDown45.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.NumericUpDown45.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown45.Minimum = New Decimal(New Integer() {1, 0, 0, 393216})
        Me.NumericUpDown45.Name = "NumericUpDown45"
        Me.NumericUpDown45.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown44
        '
        Me.NumericUpDown44.DecimalPlaces = 6
        Me.NumericUpDown44.Increment = New Decimal(New Integer() {1, 0, 0, 327680})
        resources.ApplyResources(Me.NumericUpDown44, "NumericUpDown44")
        Me.NumericUpDown44.Maximum = New Decimal(New Integer() {1000001, 0, 0, 393216})
        Me.NumericUpDown44.Minimum = New Decimal(New Integer() {1, 0, 0, 393216})
        Me.NumericUpDown44.Name = "NumericUpDown44"
        Me.NumericUpDown44.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown43
        '
        Me.NumericUpDown43.DecimalPlaces = 4
        Me.NumericUpDown43.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown43, "NumericUpDown43")
        Me.NumericUpDown43.Maximum = New Decimal(New Integer() {1001, 0, 0, 196608})
        Me.NumericUpDown43.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown43.Name = "NumericUpDown43"
        Me.NumericUpDown43.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown42
        '
        Me.NumericUpDown42.DecimalPlaces = 6
        Me.NumericUpDown42.Increment = New Decimal(New Integer() {1, 0, 0, 327680})
        resources.ApplyResources(Me.NumericUpDown42, "NumericUpDown42")
        Me.NumericUpDown42.Maximum = New Decimal(New Integer() {1000001, 0, 0, 393216})
        Me.NumericUpDown42.Minimum = New Decimal(New Integer() {1, 0, 0, 393216})
        Me.NumericUpDown42.Name = "NumericUpDown42"
        Me.NumericUpDown42.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown41
        '
        Me.NumericUpDown41.DecimalPlaces = 4
        Me.NumericUpDown41.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown41, "NumericUpDown41")
        Me.NumericUpDown41.Maximum = New Decimal(New Integer() {5001, 0, 0, 196608})
        Me.NumericUpDown41.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown41.Name = "NumericUpDown41"
        Me.NumericUpDown41.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown40
        '
        Me.NumericUpDown40.DecimalPlaces = 6
        Me.NumericUpDown40.Increment = New Decimal(New Integer() {1, 0, 0, 327680})
        resources.ApplyResources(Me.NumericUpDown40, "NumericUpDown40")
        Me.NumericUpDown40.Maximum = New Decimal(New Integer() {1000001, 0, 0, 393216})
        Me.NumericUpDown40.Minimum = New Decimal(New Integer() {1, 0, 0, 393216})
        Me.NumericUpDown40.Name = "NumericUpDown40"
        Me.NumericUpDown40.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown39
        '
        Me.NumericUpDown39.DecimalPlaces = 4
        Me.NumericUpDown39.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown39, "NumericUpDown39")
        Me.NumericUpDown39.Maximum = New Decimal(New Integer() {1001, 0, 0, 196608})
        Me.NumericUpDown39.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown39.Name = "NumericUpDown39"
        Me.NumericUpDown39.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'IO_TP
        '
        Me.IO_TP.Controls.Add(Me.Label206)
        Me.IO_TP.Controls.Add(Me.Label205)
        Me.IO_TP.Controls.Add(Me.ComboBox18)
        Me.IO_TP.Controls.Add(Me.CheckBox3)
        Me.IO_TP.Controls.Add(Me.PictureBox4)
        Me.IO_TP.Controls.Add(Me.Label13)
        Me.IO_TP.Controls.Add(Me.Label72)
        Me.IO_TP.Controls.Add(Me.ComboBox15)
        Me.IO_TP.Controls.Add(Me.ComboBox14)
        Me.IO_TP.Controls.Add(Me.Label210)
        Me.IO_TP.Controls.Add(Me.Label209)
        Me.IO_TP.Controls.Add(Me.CheckBox102)
        Me.IO_TP.Controls.Add(Me.CheckBox101)
        Me.IO_TP.Controls.Add(Me.PictureBox9)
        Me.IO_TP.Controls.Add(Me.ComboBox11)
        Me.IO_TP.Controls.Add(Me.PictureBox10)
        Me.IO_TP.Controls.Add(Me.RadioButton8)
        Me.IO_TP.Controls.Add(Me.RadioButton7)
        Me.IO_TP.Controls.Add(Me.Label6)
        Me.IO_TP.Controls.Add(Me.Label5)
        Me.IO_TP.Controls.Add(Me.ComboBox12)
        Me.IO_TP.Controls.Add(Me.ComboBox7)
        Me.IO_TP.Controls.Add(Me.Label2)
        Me.IO_TP.Controls.Add(Me.GroupBox1)
        resources.ApplyResources(Me.IO_TP, "IO_TP")
        Me.IO_TP.Name = "IO_TP"
        Me.IO_TP.UseVisualStyleBackColor = True
        '
        'Label206
        '
        resources.ApplyResources(Me.Label206, "Label206")
        Me.Label206.Name = "Label206"
        '
        'Label205
        '
        resources.ApplyResources(Me.Label205, "Label205")
        Me.Label205.Name = "Label205"
        '
        'ComboBox18
        '
        resources.ApplyResources(Me.ComboBox18, "ComboBox18")
        Me.ComboBox18.BackColor = System.Drawing.Color.White
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {resources.GetString("ComboBox18.Items"), resources.GetString("ComboBox18.Items1"), resources.GetString("ComboBox18.Items2"), resources.GetString("ComboBox18.Items3"), resources.GetString("ComboBox18.Items4"), resources.GetString("ComboBox18.Items5"), resources.GetString("ComboBox18.Items6"), resources.GetString("ComboBox18.Items7"), resources.GetString("ComboBox18.Items8"), resources.GetString("ComboBox18.Items9"), resources.GetString("ComboBox18.Items10"), resources.GetString("ComboBox18.Items11")})
        Me.ComboBox18.Name = "ComboBox18"
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.BackColor = System.Drawing.Color.Red
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'Label72
        '
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.Name = "Label72"
        '
        'ComboBox15
        '
        resources.ApplyResources(Me.ComboBox15, "ComboBox15")
        Me.ComboBox15.BackColor = System.Drawing.Color.White
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Items.AddRange(New Object() {resources.GetString("ComboBox15.Items"), resources.GetString("ComboBox15.Items1"), resources.GetString("ComboBox15.Items2"), resources.GetString("ComboBox15.Items3"), resources.GetString("ComboBox15.Items4"), resources.GetString("ComboBox15.Items5"), resources.GetString("ComboBox15.Items6"), resources.GetString("ComboBox15.Items7"), resources.GetString("ComboBox15.Items8"), resources.GetString("ComboBox15.Items9"), resources.GetString("ComboBox15.Items10"), resources.GetString("ComboBox15.Items11")})
        Me.ComboBox15.Name = "ComboBox15"
        '
        'ComboBox14
        '
        resources.ApplyResources(Me.ComboBox14, "ComboBox14")
        Me.ComboBox14.BackColor = System.Drawing.Color.White
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {resources.GetString("ComboBox14.Items"), resources.GetString("ComboBox14.Items1")})
        Me.ComboBox14.Name = "ComboBox14"
        '
        'Label210
        '
        resources.ApplyResources(Me.Label210, "Label210")
        Me.Label210.Name = "Label210"
        '
        'Label209
        '
        resources.ApplyResources(Me.Label209, "Label209")
        Me.Label209.Name = "Label209"
        '
        'CheckBox102
        '
        resources.ApplyResources(Me.CheckBox102, "CheckBox102")
        Me.CheckBox102.Name = "CheckBox102"
        Me.CheckBox102.UseVisualStyleBackColor = True
        '
        'CheckBox101
        '
        resources.ApplyResources(Me.CheckBox101, "CheckBox101")
        Me.CheckBox101.Name = "CheckBox101"
        Me.CheckBox101.UseVisualStyleBackColor = True
        '
        'PictureBox9
        '
        resources.ApplyResources(Me.PictureBox9, "PictureBox9")
        Me.PictureBox9.BackColor = System.Drawing.Color.Red
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.TabStop = False
        '
        'ComboBox11
        '
        resources.ApplyResources(Me.ComboBox11, "ComboBox11")
        Me.ComboBox11.BackColor = System.Drawing.Color.White
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {resources.GetString("ComboBox11.Items"), resources.GetString("ComboBox11.Items1"), resources.GetString("ComboBox11.Items2"), resources.GetString("ComboBox11.Items3"), resources.GetString("ComboBox11.Items4")})
        Me.ComboBox11.Name = "ComboBox11"
        '
        'PictureBox10
        '
        resources.ApplyResources(Me.PictureBox10, "PictureBox10")
        Me.PictureBox10.BackColor = System.Drawing.Color.Red
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.TabStop = False
        '
        'RadioButton8
        '
        resources.ApplyResources(Me.RadioButton8, "RadioButton8")
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        resources.ApplyResources(Me.RadioButton7, "RadioButton7")
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'ComboBox10
        '
        resources.ApplyResources(Me.ComboBox10, "ComboBox10")
        Me.ComboBox10.BackColor = System.Drawing.Color.White
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {resources.GetString("ComboBox10.Items"), resources.GetString("ComboBox10.Items1"), resources.GetString("ComboBox10.Items2"), resources.GetString("ComboBox10.Items3")})
        Me.ComboBox10.Name = "ComboBox10"
        '
        'ComboBox7
        '
        resources.ApplyResources(Me.ComboBox7, "ComboBox7")
        Me.ComboBox7.BackColor = System.Drawing.Color.White
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {resources.GetString("ComboBox7.Items"), resources.GetString("ComboBox7.Items1"), resources.GetString("ComboBox7.Items2"), resources.GetString("ComboBox7.Items3"), resources.GetString("ComboBox7.Items4"), resources.GetString("ComboBox7.Items5"), resources.GetString("ComboBox7.Items6"), resources.GetString("ComboBox7.Items7"), resources.GetString("ComboBox7.Items8"), resources.GetString("ComboBox7.Items9"), resources.GetString("ComboBox7.Items10"), resources.GetString("ComboBox7.Items11")})
        Me.ComboBox7.Name = "ComboBox7"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label203)
        Me.GroupBox1.Controls.Add(Me.Label202)
        Me.GroupBox1.Controls.Add(Me.Label201)
        Me.GroupBox1.Controls.Add(Me.PictureBox3)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.ComboBox10)
        Me.GroupBox1.Controls.Add(Me.RadioButton6)
        Me.GroupBox1.Controls.Add(Me.RadioButton5)
        Me.GroupBox1.Controls.Add(Me.ComboBox6)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.ComboBox8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.ComboBox9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Label203
        '
        resources.ApplyResources(Me.Label203, "Label203")
        Me.Label203.Name = "Label203"
        '
        'Label202
        '
        resources.ApplyResources(Me.Label202, "Label202")
        Me.Label202.Name = "Label202"
        '
        'Label201
        '
        resources.ApplyResources(Me.Label201, "Label201")
        Me.Label201.Name = "Label201"
        '
        'PictureBox3
        '
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.BackColor = System.Drawing.Color.Red
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.BackColor = System.Drawing.Color.Red
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackColor = System.Drawing.Color.Red
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'ComboBox12
        '
        resources.ApplyResources(Me.ComboBox12, "ComboBox12")
        Me.ComboBox12.BackColor = System.Drawing.Color.White
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Items.AddRange(New Object() {resources.GetString("ComboBox12.Items"), resources.GetString("ComboBox12.Items1"), resources.GetString("ComboBox12.Items2"), resources.GetString("ComboBox12.Items3"), resources.GetString("ComboBox12.Items4"), resources.GetString("ComboBox12.Items5"), resources.GetString("ComboBox12.Items6"), resources.GetString("ComboBox12.Items7"), resources.GetString("ComboBox12.Items8"), resources.GetString("ComboBox12.Items9"), resources.GetString("ComboBox12.Items10")})
        Me.ComboBox12.Name = "ComboBox12"
        '
        'RadioButton6
        '
        resources.ApplyResources(Me.RadioButton6, "RadioButton6")
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        resources.ApplyResources(Me.RadioButton5, "RadioButton5")
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'ComboBox6
        '
        resources.ApplyResources(Me.ComboBox6, "ComboBox6")
        Me.ComboBox6.BackColor = System.Drawing.Color.White
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Name = "ComboBox6"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'ComboBox8
        '
        resources.ApplyResources(Me.ComboBox8, "ComboBox8")
        Me.ComboBox8.BackColor = System.Drawing.Color.White
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Name = "ComboBox8"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'ComboBox9
        '
        resources.ApplyResources(Me.ComboBox9, "ComboBox9")
        Me.ComboBox9.BackColor = System.Drawing.Color.White
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Name = "ComboBox9"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Power_UP_TP
        '
        Me.Power_UP_TP.BackColor = System.Drawing.Color.White
        Me.Power_UP_TP.BackgroundImage = My.Resources.Resources.Power_UP_Poff_Moff
        resources.ApplyResources(Me.Power_UP_TP, "Power_UP_TP")
        Me.Power_UP_TP.Controls.Add(Me.Label11)
        Me.Power_UP_TP.Controls.Add(Me.ComboBox13)
        Me.Power_UP_TP.Controls.Add(Me.Label3)
        Me.Power_UP_TP.Controls.Add(Me.Label1)
        Me.Power_UP_TP.Controls.Add(Me.Label107)
        Me.Power_UP_TP.Controls.Add(Me.RadioButton2)
        Me.Power_UP_TP.Controls.Add(Me.Panel12)
        Me.Power_UP_TP.Controls.Add(Me.RadioButton1)
        Me.Power_UP_TP.Controls.Add(Me.Label79)
        Me.Power_UP_TP.Controls.Add(Me.Label85)
        Me.Power_UP_TP.Controls.Add(Me.Label84)
        Me.Power_UP_TP.Controls.Add(Me.ComboBox5)
        Me.Power_UP_TP.Controls.Add(Me.Label83)
        Me.Power_UP_TP.Controls.Add(Me.Label82)
        Me.Power_UP_TP.Controls.Add(Me.Label81)
        Me.Power_UP_TP.Controls.Add(Me.ComboBox4)
        Me.Power_UP_TP.Controls.Add(Me.Label76)
        Me.Power_UP_TP.Controls.Add(Me.Label77)
        Me.Power_UP_TP.Controls.Add(Me.Label78)
        Me.Power_UP_TP.Controls.Add(Me.ComboBox3)
        Me.Power_UP_TP.Controls.Add(Me.Label75)
        Me.Power_UP_TP.Controls.Add(Me.Label74)
        Me.Power_UP_TP.Controls.Add(Me.Label73)
        Me.Power_UP_TP.Controls.Add(Me.Label71)
        Me.Power_UP_TP.Controls.Add(Me.Label70)
        Me.Power_UP_TP.Controls.Add(Me.ComboBox1)
        Me.Power_UP_TP.Name = "Power_UP_TP"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'ComboBox13
        '
        resources.ApplyResources(Me.ComboBox13, "ComboBox13")
        Me.ComboBox13.BackColor = System.Drawing.Color.White
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {resources.GetString("ComboBox13.Items"), resources.GetString("ComboBox13.Items1"), resources.GetString("ComboBox13.Items2")})
        Me.ComboBox13.Name = "ComboBox13"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label107
        '
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.ForeColor = System.Drawing.Color.Red
        Me.Label107.Name = "Label107"
        '
        'RadioButton2
        '
        resources.ApplyResources(Me.RadioButton2, "RadioButton2")
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Transparent
        Me.Panel12.Controls.Add(Me.RadioButton3)
        Me.Panel12.Controls.Add(Me.RadioButton4)
        resources.ApplyResources(Me.Panel12, "Panel12")
        Me.Panel12.Name = "Panel12"
        '
        'RadioButton3
        '
        resources.ApplyResources(Me.RadioButton3, "RadioButton3")
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        resources.ApplyResources(Me.RadioButton4, "RadioButton4")
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        resources.ApplyResources(Me.RadioButton1, "RadioButton1")
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label79
        '
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.Name = "Label79"
        '
        'Label85
        '
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.Name = "Label85"
        '
        'Label84
        '
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.Name = "Label84"
        '
        'ComboBox5
        '
        resources.ApplyResources(Me.ComboBox5, "ComboBox5")
        Me.ComboBox5.BackColor = System.Drawing.Color.White
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {resources.GetString("ComboBox5.Items"), resources.GetString("ComboBox5.Items1"), resources.GetString("ComboBox5.Items2"), resources.GetString("ComboBox5.Items3"), resources.GetString("ComboBox5.Items4")})
        Me.ComboBox5.Name = "ComboBox5"
        '
        'Label83
        '
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.Name = "Label83"
        '
        'Label82
        '
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.Name = "Label82"
        '
        'Label81
        '
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.Name = "Label81"
        '
        'ComboBox4
        '
        resources.ApplyResources(Me.ComboBox4, "ComboBox4")
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {resources.GetString("ComboBox4.Items"), resources.GetString("ComboBox4.Items1"), resources.GetString("ComboBox4.Items2")})
        Me.ComboBox4.Name = "ComboBox4"
        '
        'Label76
        '
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.Name = "Label76"
        '
        'Label77
        '
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.Name = "Label77"
        '
        'Label78
        '
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.Name = "Label78"
        '
        'ComboBox3
        '
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {resources.GetString("ComboBox3.Items"), resources.GetString("ComboBox3.Items1"), resources.GetString("ComboBox3.Items2")})
        Me.ComboBox3.Name = "ComboBox3"
        '
        'Label75
        '
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.Name = "Label75"
        '
        'Label74
        '
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.Name = "Label74"
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.Name = "Label73"
        '
        'Label71
        '
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.Name = "Label71"
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.Name = "Label70"
        '
        'ComboBox1
        '
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.BackColor = System.Drawing.Color.White
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1"), resources.GetString("ComboBox1.Items2")})
        Me.ComboBox1.Name = "ComboBox1"
        '
        'SLQ
        '
        Me.SLQ.Controls.Add(Me.Label204)
        Me.SLQ.Controls.Add(Me.ComboBox17)
        Me.SLQ.Controls.Add(Me.Label185)
        Me.SLQ.Controls.Add(Me.Label184)
        Me.SLQ.Controls.Add(Me.NumericUpDown70)
        Me.SLQ.Controls.Add(Me.Label182)
        Me.SLQ.Controls.Add(Me.Label181)
        Me.SLQ.Controls.Add(Me.NumericUpDown69)
        Me.SLQ.Controls.Add(Me.Label198)
        Me.SLQ.Controls.Add(Me.Label197)
        Me.SLQ.Controls.Add(Me.Label196)
        Me.SLQ.Controls.Add(Me.Label195)
        Me.SLQ.Controls.Add(Me.NumericUpDown78)
        Me.SLQ.Controls.Add(Me.NumericUpDown77)
        Me.SLQ.Controls.Add(Me.NumericUpDown76)
        Me.SLQ.Controls.Add(Me.NumericUpDown75)
        Me.SLQ.Controls.Add(Me.Label194)
        Me.SLQ.Controls.Add(Me.Label193)
        Me.SLQ.Controls.Add(Me.Label192)
        Me.SLQ.Controls.Add(Me.Label191)
        Me.SLQ.Controls.Add(Me.Label190)
        Me.SLQ.Controls.Add(Me.ComboBox16)
        resources.ApplyResources(Me.SLQ, "SLQ")
        Me.SLQ.Name = "SLQ"
        Me.SLQ.UseVisualStyleBackColor = True
        '
        'Label204
        '
        resources.ApplyResources(Me.Label204, "Label204")
        Me.Label204.Name = "Label204"
        '
        'ComboBox17
        '
        resources.ApplyResources(Me.ComboBox17, "ComboBox17")
        Me.ComboBox17.BackColor = System.Drawing.Color.White
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {resources.GetString("ComboBox17.Items"), resources.GetString("ComboBox17.Items1"), resources.GetString("ComboBox17.Items2"), resources.GetString("ComboBox17.Items3")})
        Me.ComboBox17.Name = "ComboBox17"
        '
        'Label185
        '
        resources.ApplyResources(Me.Label185, "Label185")
        Me.Label185.Name = "Label185"
        '
        'Label184
        '
        resources.ApplyResources(Me.Label184, "Label184")
        Me.Label184.Name = "Label184"
        '
        'NumericUpDown70
        '
        resources.ApplyResources(Me.NumericUpDown70, "NumericUpDown70")
        Me.NumericUpDown70.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown70.Name = "NumericUpDown70"
        '
        'Label182
        '
        resources.ApplyResources(Me.Label182, "Label182")
        Me.Label182.Name = "Label182"
        '
        'Label181
        '
        resources.ApplyResources(Me.Label181, "Label181")
        Me.Label181.Name = "Label181"
        '
        'NumericUpDown69
        '
        resources.ApplyResources(Me.NumericUpDown69, "NumericUpDown69")
        Me.NumericUpDown69.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown69.Name = "NumericUpDown69"
        '
        'Label198
        '
        resources.ApplyResources(Me.Label198, "Label198")
        Me.Label198.Name = "Label198"
        '
        'Label197
        '
        resources.ApplyResources(Me.Label197, "Label197")
        Me.Label197.Name = "Label197"
        '
        'Label196
        '
        resources.ApplyResources(Me.Label196, "Label196")
        Me.Label196.Name = "Label196"
        '
        'Label195
        '
        resources.ApplyResources(Me.Label195, "Label195")
        Me.Label195.Name = "Label195"
        '
        'NumericUpDown78
        '
        Me.NumericUpDown78.DecimalPlaces = 1
        Me.NumericUpDown78.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.NumericUpDown78, "NumericUpDown78")
        Me.NumericUpDown78.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.NumericUpDown78.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDown78.Name = "NumericUpDown78"
        Me.NumericUpDown78.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'NumericUpDown77
        '
        Me.NumericUpDown77.DecimalPlaces = 1
        Me.NumericUpDown77.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.NumericUpDown77, "NumericUpDown77")
        Me.NumericUpDown77.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.NumericUpDown77.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDown77.Name = "NumericUpDown77"
        Me.NumericUpDown77.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'NumericUpDown76
        '
        Me.NumericUpDown76.DecimalPlaces = 1
        Me.NumericUpDown76.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.NumericUpDown76, "NumericUpDown76")
        Me.NumericUpDown76.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.NumericUpDown76.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDown76.Name = "NumericUpDown76"
        Me.NumericUpDown76.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'NumericUpDown75
        '
        Me.NumericUpDown75.DecimalPlaces = 1
        Me.NumericUpDown75.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.NumericUpDown75, "NumericUpDown75")
        Me.NumericUpDown75.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.NumericUpDown75.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDown75.Name = "NumericUpDown75"
        Me.NumericUpDown75.Value = New Decimal(New Integer() {11, 0, 0, 0})
        '
        'Label194
        '
        resources.ApplyResources(Me.Label194, "Label194")
        Me.Label194.Name = "Label194"
        '
        'Label193
        '
        resources.ApplyResources(Me.Label193, "Label193")
        Me.Label193.Name = "Label193"
        '
        'Label192
        '
        resources.ApplyResources(Me.Label192, "Label192")
        Me.Label192.Name = "Label192"
        '
        'Label191
        '
        resources.ApplyResources(Me.Label191, "Label191")
        Me.Label191.Name = "Label191"
        '
        'Label190
        '
        resources.ApplyResources(Me.Label190, "Label190")
        Me.Label190.Name = "Label190"
        '
        'ComboBox16
        '
        resources.ApplyResources(Me.ComboBox16, "ComboBox16")
        Me.ComboBox16.BackColor = System.Drawing.Color.White
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {resources.GetString("ComboBox16.Items"), resources.GetString("ComboBox16.Items1"), resources.GetString("ComboBox16.Items2"), resources.GetString("ComboBox16.Items3")})
        Me.ComboBox16.Name = "ComboBox16"
        '
        'Label207
        '
        resources.ApplyResources(Me.Label207, "Label207")
        Me.Label207.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label207.Name = "Label207"
        '
        'Label145
        '
        resources.ApplyResources(Me.Label145, "Label145")
        Me.Label145.Name = "Label145"
        '
        'Label144
        '
        resources.ApplyResources(Me.Label144, "Label144")
        Me.Label144.Name = "Label144"
        '
        'Label143
        '
        resources.ApplyResources(Me.Label143, "Label143")
        Me.Label143.Name = "Label143"
        '
        'Label87
        '
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.Name = "Label87"
        '
        'NumericUpDown48
        '
        Me.NumericUpDown48.DecimalPlaces = 2
        Me.NumericUpDown48.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.NumericUpDown48, "NumericUpDown48")
        Me.NumericUpDown48.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown48.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown48.Name = "NumericUpDown48"
        Me.NumericUpDown48.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'CheckBox31
        '
        resources.ApplyResources(Me.CheckBox31, "CheckBox31")
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'NumericUpDown15
        '
        resources.ApplyResources(Me.NumericUpDown15, "NumericUpDown15")
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {89, 0, 0, 0})
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Value = New Decimal(New Integer() {65, 0, 0, 0})
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        '
        'NumericUpDown35
        '
        resources.ApplyResources(Me.NumericUpDown35, "NumericUpDown35")
        Me.NumericUpDown35.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.NumericUpDown35.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown35.Name = "NumericUpDown35"
        Me.NumericUpDown35.Value = New Decimal(New Integer() {90, 0, 0, 0})
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {resources.GetString("ComboBox2.Items"), resources.GetString("ComboBox2.Items1"), resources.GetString("ComboBox2.Items2"), resources.GetString("ComboBox2.Items3"), resources.GetString("ComboBox2.Items4")})
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.Name = "ComboBox2"
        '
        'CheckBox7
        '
        resources.ApplyResources(Me.CheckBox7, "CheckBox7")
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        resources.ApplyResources(Me.CheckBox9, "CheckBox9")
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 250
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'Parameter_SLR
        '
        Me.AcceptButton = Me.Button1
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.Button3
        Me.Controls.Add(Me.Label207)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label143)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.Label145)
        Me.Controls.Add(Me.NumericUpDown48)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label144)
        Me.Controls.Add(Me.CheckBox31)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.NumericUpDown15)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.NumericUpDown35)
        Me.Controls.Add(Me.CheckBox9)
        Me.Controls.Add(Me.CheckBox7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Parameter_SLR"
        Me.TabControl1.ResumeLayout(False)
        Me.Limits_TP.ResumeLayout(False)
        Me.Limits_TP.PerformLayout()
        CType(Me.NumericUpDown64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown63, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.NumericUpDown62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown49, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.NumericUpDown37, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.NumericUpDown38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown36, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.NumericUpDown33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.User_Parameter_TP.ResumeLayout(False)
        Me.User_Parameter_TP.PerformLayout()
        CType(Me.NumericUpDown34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expert_TP.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        CType(Me.NumericUpDown67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        CType(Me.NumericUpDown79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown51, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Regulators_TP.ResumeLayout(False)
        Me.Regulators_TP.PerformLayout()
        CType(Me.NumericUpDown74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown39, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IO_TP.ResumeLayout(False)
        Me.IO_TP.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Power_UP_TP.ResumeLayout(False)
        Me.Power_UP_TP.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.SLQ.ResumeLayout(False)
        Me.SLQ.PerformLayout()
        CType(Me.NumericUpDown70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
