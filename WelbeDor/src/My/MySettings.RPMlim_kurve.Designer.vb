Option Strict On
Option Explicit On

Namespace My

    Partial Friend NotInheritable Class MySettings

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property ComboBox1_SelectedIndex() As Integer
            Get
                Return CType(Me("ComboBox1_SelectedIndex"),Integer)
            End Get
            Set
                Me("ComboBox1_SelectedIndex") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property Info_Position() As Global.System.Drawing.Point
            Get
                Return CType(Me("Info_Position"),Global.System.Drawing.Point)
            End Get
            Set
                Me("Info_Position") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property Info_size() As Global.System.Drawing.Size
            Get
                Return CType(Me("Info_size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("Info_size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property Kommentar_Trace_Position() As Global.System.Drawing.Point
            Get
                Return CType(Me("Kommentar_Trace_Position"),Global.System.Drawing.Point)
            End Get
            Set
                Me("Kommentar_Trace_Position") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property Kommentar_Trace_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("Kommentar_Trace_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("Kommentar_Trace_Size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property PW_neu_position() As Global.System.Drawing.Point
            Get
                Return CType(Me("PW_neu_position"),Global.System.Drawing.Point)
            End Get
            Set
                Me("PW_neu_position") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property PW_neu_size() As Global.System.Drawing.Size
            Get
                Return CType(Me("PW_neu_size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("PW_neu_size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property RPMlim_kurve_Checkbox6() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_Checkbox6"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_Checkbox6") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_Checkbox7() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_Checkbox7"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_Checkbox7") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property RPMlim_kurve_NUD_13() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_13"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_13") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property RPMlim_kurve_NUD_14() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_14"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_14") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property RPMlim_kurve_NUD_4() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_4"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property RPMlim_kurve_NUD_6() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_6"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_6") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property RPMlim_kurve_NUD_EE1() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_EE1"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_EE1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("85")>  _
        Public Property RPMlim_kurve_NUD_EE2() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_EE2"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_EE2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("95")>  _
        Public Property RPMlim_kurve_NUD_EE3() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_EE3"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_EE3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property RPMlim_kurve_NUD_EM1() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_EM1"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_EM1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("70")>  _
        Public Property RPMlim_kurve_NUD_EM2() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_EM2"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_EM2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("90")>  _
        Public Property RPMlim_kurve_NUD_EM3() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_EM3"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_EM3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property RPMlim_kurve_NUD_ES1() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_ES1"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_ES1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("70")>  _
        Public Property RPMlim_kurve_NUD_ES2() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_ES2"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_ES2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("85")>  _
        Public Property RPMlim_kurve_NUD_ES3() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_ES3"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_ES3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5000")>  _
        Public Property RPMlim_kurve_NUD_PE1() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_PE1"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_PE1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("70")>  _
        Public Property RPMlim_kurve_NUD_PE3() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_PE3"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_PE3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5000")>  _
        Public Property RPMlim_kurve_NUD_PM1() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_PM1"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_PM1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("70")>  _
        Public Property RPMlim_kurve_NUD_PM3() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_PM3"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_PM3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5000")>  _
        Public Property RPMlim_kurve_NUD_PS1() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_PS1"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_PS1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("70")>  _
        Public Property RPMlim_kurve_NUD_PS3() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_PS3"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_PS3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("500")>  _
        Public Property RPMlim_kurve_NUD_PVE1() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_PVE1"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_PVE1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("70")>  _
        Public Property RPMlim_kurve_NUD_PVE3() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_PVE3"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_PVE3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("500")>  _
        Public Property RPMlim_kurve_NUD_PVM1() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_PVM1"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_PVM1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("70")>  _
        Public Property RPMlim_kurve_NUD_PVM3() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_PVM3"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_PVM3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("500")>  _
        Public Property RPMlim_kurve_NUD_PVS1() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_PVS1"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_PVS1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("70")>  _
        Public Property RPMlim_kurve_NUD_PVS3() As Decimal
            Get
                Return CType(Me("RPMlim_kurve_NUD_PVS3"),Decimal)
            End Get
            Set
                Me("RPMlim_kurve_NUD_PVS3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_EE1() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_EE1"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_EE1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property RPMlim_kurve_RB_EE10() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_EE10"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_EE10") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_EE2() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_EE2"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_EE2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_EE5() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_EE5"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_EE5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_EM1() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_EM1"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_EM1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property RPMlim_kurve_RB_EM10() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_EM10"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_EM10") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_EM2() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_EM2"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_EM2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_EM5() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_EM5"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_EM5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_ES1() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_ES1"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_ES1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property RPMlim_kurve_RB_ES10() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_ES10"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_ES10") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_ES2() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_ES2"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_ES2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_ES5() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_ES5"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_ES5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_PE1() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PE1"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PE1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property RPMlim_kurve_RB_PE10() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PE10"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PE10") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_PE2() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PE2"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PE2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_PE5() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PE5"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PE5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_PM1() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PM1"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PM1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property RPMlim_kurve_RB_PM10() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PM10"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PM10") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_PM2() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PM2"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PM2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_PM5() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PM5"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PM5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_PS1() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PS1"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PS1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property RPMlim_kurve_RB_PS10() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PS10"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PS10") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_PS2() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PS2"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PS2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_PS5() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PS5"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PS5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_PVE1() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PVE1"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PVE1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property RPMlim_kurve_RB_PVE10() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PVE10"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PVE10") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_PVE2() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PVE2"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PVE2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_PVE5() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PVE5"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PVE5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_PVM1() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PVM1"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PVM1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property RPMlim_kurve_RB_PVM10() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PVM10"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PVM10") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_PVM2() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PVM2"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PVM2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_PVM5() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PVM5"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PVM5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_PVS1() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PVS1"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PVS1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property RPMlim_kurve_RB_PVS10() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PVS10"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PVS10") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_PVS2() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PVS2"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PVS2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_RB_PVS5() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_RB_PVS5"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_RB_PVS5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_kontext_cursor() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_kontext_cursor"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_kontext_cursor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_kontext_track() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_kontext_track"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_kontext_track") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RPMlim_kurve_kontext_track_ap() As Boolean
            Get
                Return CType(Me("RPMlim_kurve_kontext_track_ap"),Boolean)
            End Get
            Set
                Me("RPMlim_kurve_kontext_track_ap") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property RPMlim_kurve_position() As Global.System.Drawing.Point
            Get
                Return CType(Me("RPMlim_kurve_position"),Global.System.Drawing.Point)
            End Get
            Set
                Me("RPMlim_kurve_position") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property RPMlim_kurve_size() As Global.System.Drawing.Size
            Get
                Return CType(Me("RPMlim_kurve_size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("RPMlim_kurve_size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property RPMlim_kurve_state() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("RPMlim_kurve_state"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("RPMlim_kurve_state") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ShouldUpgrade_Version() As Integer
            Get
                Return CType(Me("ShouldUpgrade_Version"),Integer)
            End Get
            Set
                Me("ShouldUpgrade_Version") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Sprache() As Byte
            Get
                Return CType(Me("Sprache"),Byte)
            End Get
            Set
                Me("Sprache") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_1() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_1"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_10() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_10"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_10") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_11() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_11"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_11") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_12() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_12"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_12") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_13() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_13"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_13") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_14() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_14"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_14") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_15() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_15"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_15") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_16() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_16"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_16") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_17() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_17"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_17") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_18() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_18"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_18") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_19() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_19"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_19") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_2() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_2"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_20() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_20"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_20") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_21() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_21"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_21") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_22() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_22"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_22") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_23() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_23"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_23") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_24() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_24"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_24") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_25() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_25"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_25") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_26() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_26"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_26") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_27() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_27"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_27") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_28() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_28"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_28") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_29() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_29"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_29") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_3() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_3"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_30() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_30"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_30") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_31() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_31"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_31") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_32() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_32"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_32") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_33() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_33"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_33") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_34() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_34"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_34") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_35() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_35"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_35") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_36() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_36"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_36") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_37() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_37"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_37") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_38() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_38"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_38") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_39() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_39"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_39") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_4() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_4"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_40() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_40"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_40") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_41() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_41"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_41") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_42() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_42"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_42") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_43() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_43"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_43") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_44() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_44"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_44") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_45() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_45"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_45") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_46() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_46"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_46") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_5() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_5"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_6() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_6"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_6") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_7() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_7"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_7") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_8() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_8"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_8") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_9() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_9"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_9") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property Trace_Mux_position() As Global.System.Drawing.Point
            Get
                Return CType(Me("Trace_Mux_position"),Global.System.Drawing.Point)
            End Get
            Set
                Me("Trace_Mux_position") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property Trace_Mux_size() As Global.System.Drawing.Size
            Get
                Return CType(Me("Trace_Mux_size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("Trace_Mux_size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property codieren_position() As Global.System.Drawing.Point
            Get
                Return CType(Me("codieren_position"),Global.System.Drawing.Point)
            End Get
            Set
                Me("codieren_position") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property codieren_size() As Global.System.Drawing.Size
            Get
                Return CType(Me("codieren_size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("codieren_size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property grafik_LORMETRO_position() As Global.System.Drawing.Point
            Get
                Return CType(Me("grafik_LORMETRO_position"),Global.System.Drawing.Point)
            End Get
            Set
                Me("grafik_LORMETRO_position") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property grafik_LORMETRO_size() As Global.System.Drawing.Size
            Get
                Return CType(Me("grafik_LORMETRO_size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("grafik_LORMETRO_size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property grafik_LORMETRO_state() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("grafik_LORMETRO_state"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("grafik_LORMETRO_state") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property parameter2_position() As Global.System.Drawing.Point
            Get
                Return CType(Me("parameter2_position"),Global.System.Drawing.Point)
            End Get
            Set
                Me("parameter2_position") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property parameter2_size() As Global.System.Drawing.Size
            Get
                Return CType(Me("parameter2_size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("parameter2_size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property profilneu_position() As Global.System.Drawing.Point
            Get
                Return CType(Me("profilneu_position"),Global.System.Drawing.Point)
            End Get
            Set
                Me("profilneu_position") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property profilneu_size() As Global.System.Drawing.Size
            Get
                Return CType(Me("profilneu_size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("profilneu_size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property profilneu_state() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("profilneu_state"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("profilneu_state") = value
            End Set
        End Property

    End Class
End Namespace
