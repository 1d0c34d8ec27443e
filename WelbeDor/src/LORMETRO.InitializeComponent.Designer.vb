Partial Class LORMETRO
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LORMETRO))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TracespeicherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeichernAlsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.LöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MUXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusfensterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SignalkurveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LiveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParameterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArbeitspunktLiveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BedienpultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UIZeigerLiveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LiveTraceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrüfstandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MTPAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtrasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BetaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CanNodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServoeingangOffsetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PotiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalibrateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpracheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeutschToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.OptionenFreischaltenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArbeitsverzeichnisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirmwareAktualisierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResetScreenPositionenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÜberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnlineManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSLR2855ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSLR28100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSLR28150ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSLR6035ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSLR6055ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSLR60100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSLR60150ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSLR60240ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSLR60320ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SLRi2855ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SLRi6055ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SLRi60100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SLRi60150ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SLRi60240ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SLRi60320ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.SLRi170130ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SLRi220100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MSLQ1216ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSLQ2436ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSLQ4825ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.CSLSiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SLSiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OperatingPointLiveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UIVectorsLiveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlPanelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TorqueProfileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FieldweakeningToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EtaPlotsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalibrateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MTPAToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'MenuStrip1
        '
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TracespeicherToolStripMenuItem, Me.StatusfensterToolStripMenuItem, Me.SignalkurveToolStripMenuItem, Me.ParameterToolStripMenuItem, Me.OptionenToolStripMenuItem, Me.ExtrasToolStripMenuItem, Me.HilfeToolStripMenuItem})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuStrip1.MdiWindowListItem = Me.ExtrasToolStripMenuItem
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'TracespeicherToolStripMenuItem
        '
        Me.TracespeicherToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpeichernAlsToolStripMenuItem, Me.ÖffnenToolStripMenuItem, Me.ToolStripSeparator1, Me.LöschenToolStripMenuItem, Me.MUXToolStripMenuItem})
        Me.TracespeicherToolStripMenuItem.Name = "TracespeicherToolStripMenuItem"
        resources.ApplyResources(Me.TracespeicherToolStripMenuItem, "TracespeicherToolStripMenuItem")
        '
        'SpeichernAlsToolStripMenuItem
        '
        Me.SpeichernAlsToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SpeichernAlsToolStripMenuItem.Name = "SpeichernAlsToolStripMenuItem"
        resources.ApplyResources(Me.SpeichernAlsToolStripMenuItem, "SpeichernAlsToolStripMenuItem")
        '
        'ÖffnenToolStripMenuItem
        '
        Me.ÖffnenToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ÖffnenToolStripMenuItem.Name = "ÖffnenToolStripMenuItem"
        resources.ApplyResources(Me.ÖffnenToolStripMenuItem, "ÖffnenToolStripMenuItem")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'LöschenToolStripMenuItem
        '
        Me.LöschenToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.LöschenToolStripMenuItem.Name = "LöschenToolStripMenuItem"
        resources.ApplyResources(Me.LöschenToolStripMenuItem, "LöschenToolStripMenuItem")
        '
        'MUXToolStripMenuItem
        '
        Me.MUXToolStripMenuItem.Name = "MUXToolStripMenuItem"
        resources.ApplyResources(Me.MUXToolStripMenuItem, "MUXToolStripMenuItem")
        '
        'StatusfensterToolStripMenuItem
        '
        Me.StatusfensterToolStripMenuItem.Name = "StatusfensterToolStripMenuItem"
        resources.ApplyResources(Me.StatusfensterToolStripMenuItem, "StatusfensterToolStripMenuItem")
        '
        'SignalkurveToolStripMenuItem
        '
        Me.SignalkurveToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LiveToolStripMenuItem, Me.ToolStripSeparator2, Me.EditierenToolStripMenuItem, Me.NeuToolStripMenuItem})
        Me.SignalkurveToolStripMenuItem.Name = "SignalkurveToolStripMenuItem"
        resources.ApplyResources(Me.SignalkurveToolStripMenuItem, "SignalkurveToolStripMenuItem")
        '
        'LiveToolStripMenuItem
        '
        Me.LiveToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.LiveToolStripMenuItem.Name = "LiveToolStripMenuItem"
        resources.ApplyResources(Me.LiveToolStripMenuItem, "LiveToolStripMenuItem")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'EditierenToolStripMenuItem
        '
        Me.EditierenToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.EditierenToolStripMenuItem.Name = "EditierenToolStripMenuItem"
        resources.ApplyResources(Me.EditierenToolStripMenuItem, "EditierenToolStripMenuItem")
        '
        'NeuToolStripMenuItem
        '
        Me.NeuToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.NeuToolStripMenuItem.Name = "NeuToolStripMenuItem"
        resources.ApplyResources(Me.NeuToolStripMenuItem, "NeuToolStripMenuItem")
        '
        'ParameterToolStripMenuItem
        '
        Me.ParameterToolStripMenuItem.Name = "ParameterToolStripMenuItem"
        resources.ApplyResources(Me.ParameterToolStripMenuItem, "ParameterToolStripMenuItem")
        '
        'OptionenToolStripMenuItem
        '
        Me.OptionenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArbeitspunktLiveToolStripMenuItem, Me.BedienpultToolStripMenuItem, Me.UIZeigerLiveToolStripMenuItem, Me.LiveTraceToolStripMenuItem, Me.PrüfstandToolStripMenuItem, Me.MTPAToolStripMenuItem})
        Me.OptionenToolStripMenuItem.Name = "OptionenToolStripMenuItem"
        resources.ApplyResources(Me.OptionenToolStripMenuItem, "OptionenToolStripMenuItem")
        '
        'ArbeitspunktLiveToolStripMenuItem
        '
        Me.ArbeitspunktLiveToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ArbeitspunktLiveToolStripMenuItem.Name = "ArbeitspunktLiveToolStripMenuItem"
        resources.ApplyResources(Me.ArbeitspunktLiveToolStripMenuItem, "ArbeitspunktLiveToolStripMenuItem")
        '
        'BedienpultToolStripMenuItem
        '
        Me.BedienpultToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BedienpultToolStripMenuItem.Name = "BedienpultToolStripMenuItem"
        resources.ApplyResources(Me.BedienpultToolStripMenuItem, "BedienpultToolStripMenuItem")
        '
        'UIZeigerLiveToolStripMenuItem
        '
        Me.UIZeigerLiveToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UIZeigerLiveToolStripMenuItem.Name = "UIZeigerLiveToolStripMenuItem"
        resources.ApplyResources(Me.UIZeigerLiveToolStripMenuItem, "UIZeigerLiveToolStripMenuItem")
        '
        'LiveTraceToolStripMenuItem
        '
        Me.LiveTraceToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.LiveTraceToolStripMenuItem.Name = "LiveTraceToolStripMenuItem"
        resources.ApplyResources(Me.LiveTraceToolStripMenuItem, "LiveTraceToolStripMenuItem")
        '
        'PrüfstandToolStripMenuItem
        '
        Me.PrüfstandToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PrüfstandToolStripMenuItem.Name = "PrüfstandToolStripMenuItem"
        resources.ApplyResources(Me.PrüfstandToolStripMenuItem, "PrüfstandToolStripMenuItem")
        '
        'MTPAToolStripMenuItem
        '
        Me.MTPAToolStripMenuItem.Name = "MTPAToolStripMenuItem"
        resources.ApplyResources(Me.MTPAToolStripMenuItem, "MTPAToolStripMenuItem")
        '
        'ExtrasToolStripMenuItem
        '
        Me.ExtrasToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ExtrasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BetaToolStripMenuItem, Me.CanNodeToolStripMenuItem, Me.ServoeingangOffsetToolStripMenuItem, Me.PotiToolStripMenuItem, Me.CalibrateToolStripMenuItem1, Me.SpracheToolStripMenuItem, Me.ToolStripSeparator4, Me.OptionenFreischaltenToolStripMenuItem, Me.ArbeitsverzeichnisToolStripMenuItem, Me.FirmwareAktualisierenToolStripMenuItem, Me.ImageToolStripMenuItem, Me.ToolStripSeparator3, Me.ResetScreenPositionenToolStripMenuItem, Me.ÜberToolStripMenuItem})
        Me.ExtrasToolStripMenuItem.Name = "ExtrasToolStripMenuItem"
        resources.ApplyResources(Me.ExtrasToolStripMenuItem, "ExtrasToolStripMenuItem")
        '
        'BetaToolStripMenuItem
        '
        Me.BetaToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BetaToolStripMenuItem.Name = "BetaToolStripMenuItem"
        resources.ApplyResources(Me.BetaToolStripMenuItem, "BetaToolStripMenuItem")
        '
        'CanNodeToolStripMenuItem
        '
        Me.CanNodeToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CanNodeToolStripMenuItem.Name = "CanNodeToolStripMenuItem"
        resources.ApplyResources(Me.CanNodeToolStripMenuItem, "CanNodeToolStripMenuItem")
        '
        'ServoeingangOffsetToolStripMenuItem
        '
        Me.ServoeingangOffsetToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ServoeingangOffsetToolStripMenuItem.Name = "ServoeingangOffsetToolStripMenuItem"
        resources.ApplyResources(Me.ServoeingangOffsetToolStripMenuItem, "ServoeingangOffsetToolStripMenuItem")
        '
        'PotiToolStripMenuItem
        '
        Me.PotiToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PotiToolStripMenuItem.Name = "PotiToolStripMenuItem"
        resources.ApplyResources(Me.PotiToolStripMenuItem, "PotiToolStripMenuItem")
        '
        'CalibrateToolStripMenuItem1
        '
        Me.CalibrateToolStripMenuItem1.Name = "CalibrateToolStripMenuItem1"
        resources.ApplyResources(Me.CalibrateToolStripMenuItem1, "CalibrateToolStripMenuItem1")
        '
        'SpracheToolStripMenuItem
        '
        Me.SpracheToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SpracheToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeutschToolStripMenuItem, Me.EnglishToolStripMenuItem})
        Me.SpracheToolStripMenuItem.Image = My.Resources.Resources.flagge_deutschland_flagge_rechteckig_15x25
        resources.ApplyResources(Me.SpracheToolStripMenuItem, "SpracheToolStripMenuItem")
        Me.SpracheToolStripMenuItem.Name = "SpracheToolStripMenuItem"
        '
        'DeutschToolStripMenuItem
        '
        Me.DeutschToolStripMenuItem.Image = My.Resources.Resources.flagge_deutschland_flagge_rechteckig_15x25
        Me.DeutschToolStripMenuItem.Name = "DeutschToolStripMenuItem"
        resources.ApplyResources(Me.DeutschToolStripMenuItem, "DeutschToolStripMenuItem")
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Image = My.Resources.Resources.flagge_grossbritannien_flagge_rechteckig_15x23
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        resources.ApplyResources(Me.EnglishToolStripMenuItem, "EnglishToolStripMenuItem")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ToolStripSeparator4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'OptionenFreischaltenToolStripMenuItem
        '
        Me.OptionenFreischaltenToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.OptionenFreischaltenToolStripMenuItem.Name = "OptionenFreischaltenToolStripMenuItem"
        resources.ApplyResources(Me.OptionenFreischaltenToolStripMenuItem, "OptionenFreischaltenToolStripMenuItem")
        '
        'ArbeitsverzeichnisToolStripMenuItem
        '
        Me.ArbeitsverzeichnisToolStripMenuItem.Name = "ArbeitsverzeichnisToolStripMenuItem"
        resources.ApplyResources(Me.ArbeitsverzeichnisToolStripMenuItem, "ArbeitsverzeichnisToolStripMenuItem")
        '
        'FirmwareAktualisierenToolStripMenuItem
        '
        Me.FirmwareAktualisierenToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.FirmwareAktualisierenToolStripMenuItem.Name = "FirmwareAktualisierenToolStripMenuItem"
        resources.ApplyResources(Me.FirmwareAktualisierenToolStripMenuItem, "FirmwareAktualisierenToolStripMenuItem")
        '
        'ImageToolStripMenuItem
        '
        Me.ImageToolStripMenuItem.Name = "ImageToolStripMenuItem"
        resources.ApplyResources(Me.ImageToolStripMenuItem, "ImageToolStripMenuItem")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'ResetScreenPositionenToolStripMenuItem
        '
        Me.ResetScreenPositionenToolStripMenuItem.Name = "ResetScreenPositionenToolStripMenuItem"
        resources.ApplyResources(Me.ResetScreenPositionenToolStripMenuItem, "ResetScreenPositionenToolStripMenuItem")
        '
        'ÜberToolStripMenuItem
        '
        Me.ÜberToolStripMenuItem.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ÜberToolStripMenuItem.Name = "ÜberToolStripMenuItem"
        resources.ApplyResources(Me.ÜberToolStripMenuItem, "ÜberToolStripMenuItem")
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.HilfeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OnlineManualToolStripMenuItem, Me.UserManualToolStripMenuItem, Me.OptionsToolStripMenuItem})
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        resources.ApplyResources(Me.HilfeToolStripMenuItem, "HilfeToolStripMenuItem")
        '
        'OnlineManualToolStripMenuItem
        '
        Me.OnlineManualToolStripMenuItem.Name = "OnlineManualToolStripMenuItem"
        resources.ApplyResources(Me.OnlineManualToolStripMenuItem, "OnlineManualToolStripMenuItem")
        '
        'UserManualToolStripMenuItem
        '
        Me.UserManualToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MSLR2855ToolStripMenuItem, Me.MSLR28100ToolStripMenuItem, Me.MSLR28150ToolStripMenuItem, Me.MSLR6035ToolStripMenuItem, Me.MSLR6055ToolStripMenuItem, Me.MSLR60100ToolStripMenuItem, Me.MSLR60150ToolStripMenuItem, Me.MSLR60240ToolStripMenuItem, Me.MSLR60320ToolStripMenuItem, Me.ToolStripSeparator7, Me.SLRi2855ToolStripMenuItem, Me.SLRi6055ToolStripMenuItem, Me.SLRi60100ToolStripMenuItem, Me.SLRi60150ToolStripMenuItem, Me.SLRi60240ToolStripMenuItem, Me.SLRi60320ToolStripMenuItem, Me.ToolStripSeparator9, Me.SLRi170130ToolStripMenuItem, Me.SLRi220100ToolStripMenuItem, Me.ToolStripSeparator6, Me.MSLQ1216ToolStripMenuItem, Me.MSLQ2436ToolStripMenuItem, Me.MSLQ4825ToolStripMenuItem, Me.ToolStripSeparator5, Me.CSLSiToolStripMenuItem, Me.SLSiToolStripMenuItem})
        Me.UserManualToolStripMenuItem.Name = "UserManualToolStripMenuItem"
        resources.ApplyResources(Me.UserManualToolStripMenuItem, "UserManualToolStripMenuItem")
        '
        'MSLR2855ToolStripMenuItem
        '
        Me.MSLR2855ToolStripMenuItem.Name = "MSLR2855ToolStripMenuItem"
        resources.ApplyResources(Me.MSLR2855ToolStripMenuItem, "MSLR2855ToolStripMenuItem")
        '
        'MSLR28100ToolStripMenuItem
        '
        Me.MSLR28100ToolStripMenuItem.Name = "MSLR28100ToolStripMenuItem"
        resources.ApplyResources(Me.MSLR28100ToolStripMenuItem, "MSLR28100ToolStripMenuItem")
        '
        'MSLR28150ToolStripMenuItem
        '
        Me.MSLR28150ToolStripMenuItem.Name = "MSLR28150ToolStripMenuItem"
        resources.ApplyResources(Me.MSLR28150ToolStripMenuItem, "MSLR28150ToolStripMenuItem")
        '
        'MSLR6035ToolStripMenuItem
        '
        Me.MSLR6035ToolStripMenuItem.Name = "MSLR6035ToolStripMenuItem"
        resources.ApplyResources(Me.MSLR6035ToolStripMenuItem, "MSLR6035ToolStripMenuItem")
        '
        'MSLR6055ToolStripMenuItem
        '
        Me.MSLR6055ToolStripMenuItem.Name = "MSLR6055ToolStripMenuItem"
        resources.ApplyResources(Me.MSLR6055ToolStripMenuItem, "MSLR6055ToolStripMenuItem")
        '
        'MSLR60100ToolStripMenuItem
        '
        Me.MSLR60100ToolStripMenuItem.Name = "MSLR60100ToolStripMenuItem"
        resources.ApplyResources(Me.MSLR60100ToolStripMenuItem, "MSLR60100ToolStripMenuItem")
        '
        'MSLR60150ToolStripMenuItem
        '
        Me.MSLR60150ToolStripMenuItem.Name = "MSLR60150ToolStripMenuItem"
        resources.ApplyResources(Me.MSLR60150ToolStripMenuItem, "MSLR60150ToolStripMenuItem")
        '
        'MSLR60240ToolStripMenuItem
        '
        Me.MSLR60240ToolStripMenuItem.Name = "MSLR60240ToolStripMenuItem"
        resources.ApplyResources(Me.MSLR60240ToolStripMenuItem, "MSLR60240ToolStripMenuItem")
        '
        'MSLR60320ToolStripMenuItem
        '
        Me.MSLR60320ToolStripMenuItem.Name = "MSLR60320ToolStripMenuItem"
        resources.ApplyResources(Me.MSLR60320ToolStripMenuItem, "MSLR60320ToolStripMenuItem")
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        '
        'SLRi2855ToolStripMenuItem
        '
        Me.SLRi2855ToolStripMenuItem.Name = "SLRi2855ToolStripMenuItem"
        resources.ApplyResources(Me.SLRi2855ToolStripMenuItem, "SLRi2855ToolStripMenuItem")
        '
        'SLRi6055ToolStripMenuItem
        '
        Me.SLRi6055ToolStripMenuItem.Name = "SLRi6055ToolStripMenuItem"
        resources.ApplyResources(Me.SLRi6055ToolStripMenuItem, "SLRi6055ToolStripMenuItem")
        '
        'SLRi60100ToolStripMenuItem
        '
        Me.SLRi60100ToolStripMenuItem.Name = "SLRi60100ToolStripMenuItem"
        resources.ApplyResources(Me.SLRi60100ToolStripMenuItem, "SLRi60100ToolStripMenuItem")
        '
        'SLRi60150ToolStripMenuItem
        '
        Me.SLRi60150ToolStripMenuItem.Name = "SLRi60150ToolStripMenuItem"
        resources.ApplyResources(Me.SLRi60150ToolStripMenuItem, "SLRi60150ToolStripMenuItem")
        '
        'SLRi60240ToolStripMenuItem
        '
        Me.SLRi60240ToolStripMenuItem.Name = "SLRi60240ToolStripMenuItem"
        resources.ApplyResources(Me.SLRi60240ToolStripMenuItem, "SLRi60240ToolStripMenuItem")
        '
        'SLRi60320ToolStripMenuItem
        '
        Me.SLRi60320ToolStripMenuItem.Name = "SLRi60320ToolStripMenuItem"
        resources.ApplyResources(Me.SLRi60320ToolStripMenuItem, "SLRi60320ToolStripMenuItem")
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
        '
        'SLRi170130ToolStripMenuItem
        '
        Me.SLRi170130ToolStripMenuItem.Name = "SLRi170130ToolStripMenuItem"
        resources.ApplyResources(Me.SLRi170130ToolStripMenuItem, "SLRi170130ToolStripMenuItem")
        '
        'SLRi220100ToolStripMenuItem
        '
        Me.SLRi220100ToolStripMenuItem.Name = "SLRi220100ToolStripMenuItem"
        resources.ApplyResources(Me.SLRi220100ToolStripMenuItem, "SLRi220100ToolStripMenuItem")
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'MSLQ1216ToolStripMenuItem
        '
        Me.MSLQ1216ToolStripMenuItem.Name = "MSLQ1216ToolStripMenuItem"
        resources.ApplyResources(Me.MSLQ1216ToolStripMenuItem, "MSLQ1216ToolStripMenuItem")
        '
        'MSLQ2436ToolStripMenuItem
        '
        Me.MSLQ2436ToolStripMenuItem.Name = "MSLQ2436ToolStripMenuItem"
        resources.ApplyResources(Me.MSLQ2436ToolStripMenuItem, "MSLQ2436ToolStripMenuItem")
        '
        'MSLQ4825ToolStripMenuItem
        '
        Me.MSLQ4825ToolStripMenuItem.Name = "MSLQ4825ToolStripMenuItem"
        resources.ApplyResources(Me.MSLQ4825ToolStripMenuItem, "MSLQ4825ToolStripMenuItem")
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'CSLSiToolStripMenuItem
        '
        Me.CSLSiToolStripMenuItem.Name = "CSLSiToolStripMenuItem"
        resources.ApplyResources(Me.CSLSiToolStripMenuItem, "CSLSiToolStripMenuItem")
        '
        'SLSiToolStripMenuItem
        '
        Me.SLSiToolStripMenuItem.Name = "SLSiToolStripMenuItem"
        resources.ApplyResources(Me.SLSiToolStripMenuItem, "SLSiToolStripMenuItem")
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OperatingPointLiveToolStripMenuItem, Me.UIVectorsLiveToolStripMenuItem, Me.ControlPanelToolStripMenuItem, Me.TorqueProfileToolStripMenuItem, Me.FieldweakeningToolStripMenuItem, Me.EtaPlotsToolStripMenuItem, Me.ExpertToolStripMenuItem, Me.CalibrateToolStripMenuItem, Me.MTPAToolStripMenuItem1})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        resources.ApplyResources(Me.OptionsToolStripMenuItem, "OptionsToolStripMenuItem")
        '
        'OperatingPointLiveToolStripMenuItem
        '
        Me.OperatingPointLiveToolStripMenuItem.Name = "OperatingPointLiveToolStripMenuItem"
        resources.ApplyResources(Me.OperatingPointLiveToolStripMenuItem, "OperatingPointLiveToolStripMenuItem")
        '
        'UIVectorsLiveToolStripMenuItem
        '
        Me.UIVectorsLiveToolStripMenuItem.Name = "UIVectorsLiveToolStripMenuItem"
        resources.ApplyResources(Me.UIVectorsLiveToolStripMenuItem, "UIVectorsLiveToolStripMenuItem")
        '
        'ControlPanelToolStripMenuItem
        '
        Me.ControlPanelToolStripMenuItem.Name = "ControlPanelToolStripMenuItem"
        resources.ApplyResources(Me.ControlPanelToolStripMenuItem, "ControlPanelToolStripMenuItem")
        '
        'TorqueProfileToolStripMenuItem
        '
        Me.TorqueProfileToolStripMenuItem.Name = "TorqueProfileToolStripMenuItem"
        resources.ApplyResources(Me.TorqueProfileToolStripMenuItem, "TorqueProfileToolStripMenuItem")
        '
        'FieldweakeningToolStripMenuItem
        '
        Me.FieldweakeningToolStripMenuItem.Name = "FieldweakeningToolStripMenuItem"
        resources.ApplyResources(Me.FieldweakeningToolStripMenuItem, "FieldweakeningToolStripMenuItem")
        '
        'EtaPlotsToolStripMenuItem
        '
        Me.EtaPlotsToolStripMenuItem.Name = "EtaPlotsToolStripMenuItem"
        resources.ApplyResources(Me.EtaPlotsToolStripMenuItem, "EtaPlotsToolStripMenuItem")
        '
        'ExpertToolStripMenuItem
        '
        Me.ExpertToolStripMenuItem.Name = "ExpertToolStripMenuItem"
        resources.ApplyResources(Me.ExpertToolStripMenuItem, "ExpertToolStripMenuItem")
        '
        'CalibrateToolStripMenuItem
        '
        Me.CalibrateToolStripMenuItem.Name = "CalibrateToolStripMenuItem"
        resources.ApplyResources(Me.CalibrateToolStripMenuItem, "CalibrateToolStripMenuItem")
        '
        'MTPAToolStripMenuItem1
        '
        Me.MTPAToolStripMenuItem1.Name = "MTPAToolStripMenuItem1"
        resources.ApplyResources(Me.MTPAToolStripMenuItem1, "MTPAToolStripMenuItem1")
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackColor = System.Drawing.Color.Red
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Timer2
        '
        Me.Timer2.Interval = 50
        '
        'Timer3
        '
        Me.Timer3.Interval = 15
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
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
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'LORMETRO
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LORMETRO"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
