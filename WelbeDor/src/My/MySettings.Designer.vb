Option Strict On
Option Explicit On


Namespace My
    
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_47() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_47"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_47") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_48() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_48"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_48") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_49() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_49"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_49") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_50() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_50"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_50") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_51() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_51"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_51") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_52() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_52"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_52") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_53() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_53"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_53") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_54() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_54"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_54") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_55() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_55"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_55") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_56() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_56"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_56") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_57() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_57"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_57") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_58() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_58"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_58") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_59() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_59"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_59") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_60() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_60"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_60") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_61() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_61"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_61") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_62() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_62"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_62") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_63() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_63"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_63") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U1_64() As Byte
            Get
                Return CType(Me("Trace_Mux_U1_64"),Byte)
            End Get
            Set
                Me("Trace_Mux_U1_64") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_1() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_1"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_2() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_2"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_3() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_3"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_4() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_4"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_5() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_5"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_6() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_6"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_7() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_7"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_8() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_8"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_9() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_9"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_10() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_10"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_10") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_11() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_11"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_11") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_12() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_12"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_12") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_13() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_13"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_13") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_14() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_14"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_14") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_15() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_15"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_15") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_16() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_16"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_16") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_17() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_17"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_17") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_18() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_18"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_18") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_19() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_19"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_19") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_20() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_20"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_20") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_21() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_21"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_21") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_22() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_22"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_22") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_23() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_23"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_23") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_24() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_24"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_24") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_25() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_25"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_25") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_26() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_26"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_26") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_27() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_27"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_27") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_28() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_28"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_28") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_29() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_29"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_29") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_30() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_30"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_30") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_31() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_31"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_31") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_32() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_32"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_32") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_33() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_33"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_33") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_34() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_34"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_34") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_35() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_35"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_35") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_36() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_36"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_36") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_37() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_37"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_37") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_38() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_38"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_38") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_39() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_39"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_39") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_40() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_40"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_40") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_41() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_41"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_41") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_42() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_42"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_42") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_43() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_43"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_43") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_44() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_44"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_44") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_45() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_45"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_45") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_46() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_46"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_46") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_47() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_47"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_47") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_48() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_48"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_48") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_49() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_49"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_49") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_50() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_50"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_50") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_51() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_51"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_51") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_52() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_52"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_52") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_53() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_53"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_53") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_54() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_54"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_54") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_55() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_55"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_55") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Trace_Mux_U2_56() As Byte
            Get
                Return CType(Me("Trace_Mux_U2_56"),Byte)
            End Get
            Set
                Me("Trace_Mux_U2_56") = value
            End Set
        End Property
    End Class
End Namespace
