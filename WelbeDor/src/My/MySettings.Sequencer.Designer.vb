Option Strict On
Option Explicit On


Namespace My
    
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_57() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_57"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_57") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_58() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_58"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_58") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_59() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_59"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_59") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_60() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_60"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_60") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_61() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_61"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_61") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_62() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_62"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_62") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_63() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_63"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_63") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_64() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_64"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_64") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property init_lormetro_position() As Global.System.Drawing.Point
            Get
                Return CType(Me("init_lormetro_position"),Global.System.Drawing.Point)
            End Get
            Set
                Me("init_lormetro_position") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property init_lormetro_size() As Global.System.Drawing.Size
            Get
                Return CType(Me("init_lormetro_size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("init_lormetro_size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property init_Parameterfile() As String
            Get
                Return CType(Me("init_Parameterfile"),String)
            End Get
            Set
                Me("init_Parameterfile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property init_Signalcurve() As String
            Get
                Return CType(Me("init_Signalcurve"),String)
            End Get
            Set
                Me("init_Signalcurve") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property init_Firmware() As String
            Get
                Return CType(Me("init_Firmware"),String)
            End Get
            Set
                Me("init_Firmware") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property init_Projekt() As Byte
            Get
                Return CType(Me("init_Projekt"),Byte)
            End Get
            Set
                Me("init_Projekt") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property Signalcurve_Timer_position() As Global.System.Drawing.Point
            Get
                Return CType(Me("Signalcurve_Timer_position"),Global.System.Drawing.Point)
            End Get
            Set
                Me("Signalcurve_Timer_position") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property Signalcurve_Timer_size() As Global.System.Drawing.Size
            Get
                Return CType(Me("Signalcurve_Timer_size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("Signalcurve_Timer_size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property Calibrate_position() As Global.System.Drawing.Point
            Get
                Return CType(Me("Calibrate_position"),Global.System.Drawing.Point)
            End Get
            Set
                Me("Calibrate_position") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property Calibrate_size() As Global.System.Drawing.Size
            Get
                Return CType(Me("Calibrate_size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("Calibrate_size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property init_File() As String
            Get
                Return CType(Me("init_File"),String)
            End Get
            Set
                Me("init_File") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property init_TraceConfig() As String
            Get
                Return CType(Me("init_TraceConfig"),String)
            End Get
            Set
                Me("init_TraceConfig") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Sequencer_cb1() As Boolean
            Get
                Return CType(Me("Sequencer_cb1"),Boolean)
            End Get
            Set
                Me("Sequencer_cb1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Sequencer_cb2() As Boolean
            Get
                Return CType(Me("Sequencer_cb2"),Boolean)
            End Get
            Set
                Me("Sequencer_cb2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Sequencer_cb3() As Boolean
            Get
                Return CType(Me("Sequencer_cb3"),Boolean)
            End Get
            Set
                Me("Sequencer_cb3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Sequencer_cb4() As Boolean
            Get
                Return CType(Me("Sequencer_cb4"),Boolean)
            End Get
            Set
                Me("Sequencer_cb4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Sequencer_cb5() As Boolean
            Get
                Return CType(Me("Sequencer_cb5"),Boolean)
            End Get
            Set
                Me("Sequencer_cb5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Sequencer_cb6() As Boolean
            Get
                Return CType(Me("Sequencer_cb6"),Boolean)
            End Get
            Set
                Me("Sequencer_cb6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Sequencer_cb7() As Boolean
            Get
                Return CType(Me("Sequencer_cb7"),Boolean)
            End Get
            Set
                Me("Sequencer_cb7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Sequencer_cb8() As Boolean
            Get
                Return CType(Me("Sequencer_cb8"),Boolean)
            End Get
            Set
                Me("Sequencer_cb8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Sequencer_cb9() As Boolean
            Get
                Return CType(Me("Sequencer_cb9"),Boolean)
            End Get
            Set
                Me("Sequencer_cb9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Sequencer_cb10() As Boolean
            Get
                Return CType(Me("Sequencer_cb10"),Boolean)
            End Get
            Set
                Me("Sequencer_cb10") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1500")>  _
        Public Property Sequencer_nud1() As Decimal
            Get
                Return CType(Me("Sequencer_nud1"),Decimal)
            End Get
            Set
                Me("Sequencer_nud1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1500")>  _
        Public Property Sequencer_nud2() As Decimal
            Get
                Return CType(Me("Sequencer_nud2"),Decimal)
            End Get
            Set
                Me("Sequencer_nud2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1500")>  _
        Public Property Sequencer_nud3() As Decimal
            Get
                Return CType(Me("Sequencer_nud3"),Decimal)
            End Get
            Set
                Me("Sequencer_nud3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1500")>  _
        Public Property Sequencer_nud4() As Decimal
            Get
                Return CType(Me("Sequencer_nud4"),Decimal)
            End Get
            Set
                Me("Sequencer_nud4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1500")>  _
        Public Property Sequencer_nud5() As Decimal
            Get
                Return CType(Me("Sequencer_nud5"),Decimal)
            End Get
            Set
                Me("Sequencer_nud5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1500")>  _
        Public Property Sequencer_nud6() As Decimal
            Get
                Return CType(Me("Sequencer_nud6"),Decimal)
            End Get
            Set
                Me("Sequencer_nud6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1500")>  _
        Public Property Sequencer_nud7() As Decimal
            Get
                Return CType(Me("Sequencer_nud7"),Decimal)
            End Get
            Set
                Me("Sequencer_nud7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1500")>  _
        Public Property Sequencer_nud8() As Decimal
            Get
                Return CType(Me("Sequencer_nud8"),Decimal)
            End Get
            Set
                Me("Sequencer_nud8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Sequencer_nud9() As Decimal
            Get
                Return CType(Me("Sequencer_nud9"),Decimal)
            End Get
            Set
                Me("Sequencer_nud9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Sequencer_nud10() As Decimal
            Get
                Return CType(Me("Sequencer_nud10"),Decimal)
            End Get
            Set
                Me("Sequencer_nud10") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Sequencer_nud11() As Decimal
            Get
                Return CType(Me("Sequencer_nud11"),Decimal)
            End Get
            Set
                Me("Sequencer_nud11") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Sequencer_nud12() As Decimal
            Get
                Return CType(Me("Sequencer_nud12"),Decimal)
            End Get
            Set
                Me("Sequencer_nud12") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Sequencer_nud13() As Decimal
            Get
                Return CType(Me("Sequencer_nud13"),Decimal)
            End Get
            Set
                Me("Sequencer_nud13") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Sequencer_nud14() As Decimal
            Get
                Return CType(Me("Sequencer_nud14"),Decimal)
            End Get
            Set
                Me("Sequencer_nud14") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Sequencer_nud15() As Decimal
            Get
                Return CType(Me("Sequencer_nud15"),Decimal)
            End Get
            Set
                Me("Sequencer_nud15") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Sequencer_nud16() As Decimal
            Get
                Return CType(Me("Sequencer_nud16"),Decimal)
            End Get
            Set
                Me("Sequencer_nud16") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Sequencer_cb11() As Boolean
            Get
                Return CType(Me("Sequencer_cb11"),Boolean)
            End Get
            Set
                Me("Sequencer_cb11") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Sequencer_cb12() As Boolean
            Get
                Return CType(Me("Sequencer_cb12"),Boolean)
            End Get
            Set
                Me("Sequencer_cb12") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Sequencer_cb13() As Boolean
            Get
                Return CType(Me("Sequencer_cb13"),Boolean)
            End Get
            Set
                Me("Sequencer_cb13") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Sequencer_cb14() As Boolean
            Get
                Return CType(Me("Sequencer_cb14"),Boolean)
            End Get
            Set
                Me("Sequencer_cb14") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Sequencer_cb15() As Boolean
            Get
                Return CType(Me("Sequencer_cb15"),Boolean)
            End Get
            Set
                Me("Sequencer_cb15") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Sequencer_cb16() As Boolean
            Get
                Return CType(Me("Sequencer_cb16"),Boolean)
            End Get
            Set
                Me("Sequencer_cb16") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Sequencer_cb17() As Boolean
            Get
                Return CType(Me("Sequencer_cb17"),Boolean)
            End Get
            Set
                Me("Sequencer_cb17") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Sequencer_cb18() As Boolean
            Get
                Return CType(Me("Sequencer_cb18"),Boolean)
            End Get
            Set
                Me("Sequencer_cb18") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1500")>  _
        Public Property Sequencer_nud17() As Decimal
            Get
                Return CType(Me("Sequencer_nud17"),Decimal)
            End Get
            Set
                Me("Sequencer_nud17") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1500")>  _
        Public Property Sequencer_nud18() As Decimal
            Get
                Return CType(Me("Sequencer_nud18"),Decimal)
            End Get
            Set
                Me("Sequencer_nud18") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1500")>  _
        Public Property Sequencer_nud19() As Decimal
            Get
                Return CType(Me("Sequencer_nud19"),Decimal)
            End Get
            Set
                Me("Sequencer_nud19") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1500")>  _
        Public Property Sequencer_nud20() As Decimal
            Get
                Return CType(Me("Sequencer_nud20"),Decimal)
            End Get
            Set
                Me("Sequencer_nud20") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1500")>  _
        Public Property Sequencer_nud21() As Decimal
            Get
                Return CType(Me("Sequencer_nud21"),Decimal)
            End Get
            Set
                Me("Sequencer_nud21") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1500")>  _
        Public Property Sequencer_nud22() As Decimal
            Get
                Return CType(Me("Sequencer_nud22"),Decimal)
            End Get
            Set
                Me("Sequencer_nud22") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1500")>  _
        Public Property Sequencer_nud23() As Decimal
            Get
                Return CType(Me("Sequencer_nud23"),Decimal)
            End Get
            Set
                Me("Sequencer_nud23") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1500")>  _
        Public Property Sequencer_nud24() As Decimal
            Get
                Return CType(Me("Sequencer_nud24"),Decimal)
            End Get
            Set
                Me("Sequencer_nud24") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Sequencer_nud25() As Decimal
            Get
                Return CType(Me("Sequencer_nud25"),Decimal)
            End Get
            Set
                Me("Sequencer_nud25") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Sequencer_nud26() As Decimal
            Get
                Return CType(Me("Sequencer_nud26"),Decimal)
            End Get
            Set
                Me("Sequencer_nud26") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Sequencer_nud27() As Decimal
            Get
                Return CType(Me("Sequencer_nud27"),Decimal)
            End Get
            Set
                Me("Sequencer_nud27") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Sequencer_nud28() As Decimal
            Get
                Return CType(Me("Sequencer_nud28"),Decimal)
            End Get
            Set
                Me("Sequencer_nud28") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Sequencer_nud29() As Decimal
            Get
                Return CType(Me("Sequencer_nud29"),Decimal)
            End Get
            Set
                Me("Sequencer_nud29") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Sequencer_nud30() As Decimal
            Get
                Return CType(Me("Sequencer_nud30"),Decimal)
            End Get
            Set
                Me("Sequencer_nud30") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Sequencer_nud31() As Decimal
            Get
                Return CType(Me("Sequencer_nud31"),Decimal)
            End Get
            Set
                Me("Sequencer_nud31") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Sequencer_nud32() As Decimal
            Get
                Return CType(Me("Sequencer_nud32"),Decimal)
            End Get
            Set
                Me("Sequencer_nud32") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Trace_Mux_screen() As Integer
            Get
                Return CType(Me("Trace_Mux_screen"),Integer)
            End Get
            Set
                Me("Trace_Mux_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property parameter_SLR_screen() As Integer
            Get
                Return CType(Me("parameter_SLR_screen"),Integer)
            End Get
            Set
                Me("parameter_SLR_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Poti_screen() As Integer
            Get
                Return CType(Me("Poti_screen"),Integer)
            End Get
            Set
                Me("Poti_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Statusfenster_screen() As Integer
            Get
                Return CType(Me("Statusfenster_screen"),Integer)
            End Get
            Set
                Me("Statusfenster_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property controll_screen() As Integer
            Get
                Return CType(Me("controll_screen"),Integer)
            End Get
            Set
                Me("controll_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property NTC_Beta_screen() As Integer
            Get
                Return CType(Me("NTC_Beta_screen"),Integer)
            End Get
            Set
                Me("NTC_Beta_screen") = value
            End Set
        End Property
    End Class
End Namespace
