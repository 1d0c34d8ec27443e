Namespace My
    
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property mux_screen() As Integer
            Get
                Return CType(Me("mux_screen"),Integer)
            End Get
            Set
                Me("mux_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property DRV_screen() As Integer
            Get
                Return CType(Me("DRV_screen"),Integer)
            End Get
            Set
                Me("DRV_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property init_lormetro_screen() As Integer
            Get
                Return CType(Me("init_lormetro_screen"),Integer)
            End Get
            Set
                Me("init_lormetro_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property parameter_LORMETRO_screen() As Integer
            Get
                Return CType(Me("parameter_LORMETRO_screen"),Integer)
            End Get
            Set
                Me("parameter_LORMETRO_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property CAN_Node_screen() As Integer
            Get
                Return CType(Me("CAN_Node_screen"),Integer)
            End Get
            Set
                Me("CAN_Node_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property grafik_LORMETRO_screen() As Integer
            Get
                Return CType(Me("grafik_LORMETRO_screen"),Integer)
            End Get
            Set
                Me("grafik_LORMETRO_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Kommentar_trace_screen() As Integer
            Get
                Return CType(Me("Kommentar_trace_screen"),Integer)
            End Get
            Set
                Me("Kommentar_trace_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property gaskurven_screen() As Integer
            Get
                Return CType(Me("gaskurven_screen"),Integer)
            End Get
            Set
                Me("gaskurven_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Signalcurve_Timer_screen() As Integer
            Get
                Return CType(Me("Signalcurve_Timer_screen"),Integer)
            End Get
            Set
                Me("Signalcurve_Timer_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property boot_lormetro_screen() As Integer
            Get
                Return CType(Me("boot_lormetro_screen"),Integer)
            End Get
            Set
                Me("boot_lormetro_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Calibrate_screen() As Integer
            Get
                Return CType(Me("Calibrate_screen"),Integer)
            End Get
            Set
                Me("Calibrate_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Servooffset_screen() As Integer
            Get
                Return CType(Me("Servooffset_screen"),Integer)
            End Get
            Set
                Me("Servooffset_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Info_screen() As Integer
            Get
                Return CType(Me("Info_screen"),Integer)
            End Get
            Set
                Me("Info_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property parameter2_screen() As Integer
            Get
                Return CType(Me("parameter2_screen"),Integer)
            End Get
            Set
                Me("parameter2_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property LiveTrace_screen() As Integer
            Get
                Return CType(Me("LiveTrace_screen"),Integer)
            End Get
            Set
                Me("LiveTrace_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Trace_LORMETRO_screen() As Integer
            Get
                Return CType(Me("Trace_LORMETRO_screen"),Integer)
            End Get
            Set
                Me("Trace_LORMETRO_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Torque_vorgabe_screen() As Integer
            Get
                Return CType(Me("Torque_vorgabe_screen"),Integer)
            End Get
            Set
                Me("Torque_vorgabe_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property LORMETRO_screen() As Integer
            Get
                Return CType(Me("LORMETRO_screen"),Integer)
            End Get
            Set
                Me("LORMETRO_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property codieren_screen() As Integer
            Get
                Return CType(Me("codieren_screen"),Integer)
            End Get
            Set
                Me("codieren_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Signalkurveneu_screen() As Integer
            Get
                Return CType(Me("Signalkurveneu_screen"),Integer)
            End Get
            Set
                Me("Signalkurveneu_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property RPMlim_kurve_screen() As Integer
            Get
                Return CType(Me("RPMlim_kurve_screen"),Integer)
            End Get
            Set
                Me("RPMlim_kurve_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property PW_screen() As Integer
            Get
                Return CType(Me("PW_screen"),Integer)
            End Get
            Set
                Me("PW_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property profilneu2_screen() As Integer
            Get
                Return CType(Me("profilneu2_screen"),Integer)
            End Get
            Set
                Me("profilneu2_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property profilneu_screen() As Integer
            Get
                Return CType(Me("profilneu_screen"),Integer)
            End Get
            Set
                Me("profilneu_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property PW_neu_screen() As Integer
            Get
                Return CType(Me("PW_neu_screen"),Integer)
            End Get
            Set
                Me("PW_neu_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property mtpa_screen() As Integer
            Get
                Return CType(Me("mtpa_screen"),Integer)
            End Get
            Set
                Me("mtpa_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property mtpa_position() As Global.System.Drawing.Point
            Get
                Dim o As Object = Me("mtpa_position")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Point.Empty,Global.System.Drawing.Point)
                Else
                    Return CType(o,Global.System.Drawing.Point)
                End If
            End Get
            Set
                Me("mtpa_position") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property mtpa_size() As Global.System.Drawing.Size
            Get
                Dim o As Object = Me("mtpa_size")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Size.Empty,Global.System.Drawing.Size)
                Else
                    Return CType(o,Global.System.Drawing.Size)
                End If
            End Get
            Set
                Me("mtpa_size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property mtpa_state() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("mtpa_state"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("mtpa_state") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property grafik_SLR_screen() As Integer
            Get
                Return CType(Me("grafik_SLR_screen"),Integer)
            End Get
            Set
                Me("grafik_SLR_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property grafik_SLR_size() As Global.System.Drawing.Size
            Get
                Dim o As Object = Me("grafik_SLR_size")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Size.Empty,Global.System.Drawing.Size)
                Else
                    Return CType(o,Global.System.Drawing.Size)
                End If
            End Get
            Set
                Me("grafik_SLR_size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property grafik_SLR_position() As Global.System.Drawing.Point
            Get
                Dim o As Object = Me("grafik_SLR_position")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Point.Empty,Global.System.Drawing.Point)
                Else
                    Return CType(o,Global.System.Drawing.Point)
                End If
            End Get
            Set
                Me("grafik_SLR_position") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property grafik_SLR_state() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("grafik_SLR_state"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("grafik_SLR_state") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property FTB_screen() As Integer
            Get
                Return CType(Me("FTB_screen"),Integer)
            End Get
            Set
                Me("FTB_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FTB_position() As Global.System.Drawing.Point
            Get
                Dim o As Object = Me("FTB_position")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Point.Empty,Global.System.Drawing.Point)
                Else
                    Return CType(o,Global.System.Drawing.Point)
                End If
            End Get
            Set
                Me("FTB_position") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FTB_size() As Global.System.Drawing.Size
            Get
                Dim o As Object = Me("FTB_size")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Size.Empty,Global.System.Drawing.Size)
                Else
                    Return CType(o,Global.System.Drawing.Size)
                End If
            End Get
            Set
                Me("FTB_size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property FTB_state() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("FTB_state"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("FTB_state") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2000")>  _
        Public Property mtpa_Timer() As Decimal
            Get
                Return CType(Me("mtpa_Timer"),Decimal)
            End Get
            Set
                Me("mtpa_Timer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property FTB_D1_screen() As Integer
            Get
                Return CType(Me("FTB_D1_screen"),Integer)
            End Get
            Set
                Me("FTB_D1_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property FTB_D2_screen() As Integer
            Get
                Return CType(Me("FTB_D2_screen"),Integer)
            End Get
            Set
                Me("FTB_D2_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property FTB_D3_screen() As Integer
            Get
                Return CType(Me("FTB_D3_screen"),Integer)
            End Get
            Set
                Me("FTB_D3_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property FTB_D4_screen() As Integer
            Get
                Return CType(Me("FTB_D4_screen"),Integer)
            End Get
            Set
                Me("FTB_D4_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property FTB_D5_screen() As Integer
            Get
                Return CType(Me("FTB_D5_screen"),Integer)
            End Get
            Set
                Me("FTB_D5_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property FTB_D6_screen() As Integer
            Get
                Return CType(Me("FTB_D6_screen"),Integer)
            End Get
            Set
                Me("FTB_D6_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property FTB_D7_screen() As Integer
            Get
                Return CType(Me("FTB_D7_screen"),Integer)
            End Get
            Set
                Me("FTB_D7_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property FTB_D8_screen() As Integer
            Get
                Return CType(Me("FTB_D8_screen"),Integer)
            End Get
            Set
                Me("FTB_D8_screen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FTB_D1_position() As Global.System.Drawing.Point
            Get
                Dim o As Object = Me("FTB_D1_position")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Point.Empty,Global.System.Drawing.Point)
                Else
                    Return CType(o,Global.System.Drawing.Point)
                End If
            End Get
            Set
                Me("FTB_D1_position") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FTB_D2_position() As Global.System.Drawing.Point
            Get
                Dim o As Object = Me("FTB_D2_position")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Point.Empty,Global.System.Drawing.Point)
                Else
                    Return CType(o,Global.System.Drawing.Point)
                End If
            End Get
            Set
                Me("FTB_D2_position") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FTB_D3_position() As Global.System.Drawing.Point
            Get
                Dim o As Object = Me("FTB_D3_position")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Point.Empty,Global.System.Drawing.Point)
                Else
                    Return CType(o,Global.System.Drawing.Point)
                End If
            End Get
            Set
                Me("FTB_D3_position") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FTB_D4_position() As Global.System.Drawing.Point
            Get
                Dim o As Object = Me("FTB_D4_position")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Point.Empty,Global.System.Drawing.Point)
                Else
                    Return CType(o,Global.System.Drawing.Point)
                End If
            End Get
            Set
                Me("FTB_D4_position") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FTB_D5_position() As Global.System.Drawing.Point
            Get
                Dim o As Object = Me("FTB_D5_position")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Point.Empty,Global.System.Drawing.Point)
                Else
                    Return CType(o,Global.System.Drawing.Point)
                End If
            End Get
            Set
                Me("FTB_D5_position") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FTB_D6_position() As Global.System.Drawing.Point
            Get
                Dim o As Object = Me("FTB_D6_position")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Point.Empty,Global.System.Drawing.Point)
                Else
                    Return CType(o,Global.System.Drawing.Point)
                End If
            End Get
            Set
                Me("FTB_D6_position") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FTB_D7_position() As Global.System.Drawing.Point
            Get
                Dim o As Object = Me("FTB_D7_position")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Point.Empty,Global.System.Drawing.Point)
                Else
                    Return CType(o,Global.System.Drawing.Point)
                End If
            End Get
            Set
                Me("FTB_D7_position") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FTB_D8_position() As Global.System.Drawing.Point
            Get
                Dim o As Object = Me("FTB_D8_position")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Point.Empty,Global.System.Drawing.Point)
                Else
                    Return CType(o,Global.System.Drawing.Point)
                End If
            End Get
            Set
                Me("FTB_D8_position") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FTB_D1_size() As Global.System.Drawing.Size
            Get
                Dim o As Object = Me("FTB_D1_size")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Size.Empty,Global.System.Drawing.Size)
                Else
                    Return CType(o,Global.System.Drawing.Size)
                End If
            End Get
            Set
                Me("FTB_D1_size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FTB_D2_size() As Global.System.Drawing.Size
            Get
                Dim o As Object = Me("FTB_D2_size")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Size.Empty,Global.System.Drawing.Size)
                Else
                    Return CType(o,Global.System.Drawing.Size)
                End If
            End Get
            Set
                Me("FTB_D2_size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FTB_D3_size() As Global.System.Drawing.Size
            Get
                Dim o As Object = Me("FTB_D3_size")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Size.Empty,Global.System.Drawing.Size)
                Else
                    Return CType(o,Global.System.Drawing.Size)
                End If
            End Get
            Set
                Me("FTB_D3_size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FTB_D4_size() As Global.System.Drawing.Size
            Get
                Dim o As Object = Me("FTB_D4_size")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Size.Empty,Global.System.Drawing.Size)
                Else
                    Return CType(o,Global.System.Drawing.Size)
                End If
            End Get
            Set
                Me("FTB_D4_size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FTB_D5_size() As Global.System.Drawing.Size
            Get
                Dim o As Object = Me("FTB_D5_size")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Size.Empty,Global.System.Drawing.Size)
                Else
                    Return CType(o,Global.System.Drawing.Size)
                End If
            End Get
            Set
                Me("FTB_D5_size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FTB_D6_size() As Global.System.Drawing.Size
            Get
                Dim o As Object = Me("FTB_D6_size")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Size.Empty,Global.System.Drawing.Size)
                Else
                    Return CType(o,Global.System.Drawing.Size)
                End If
            End Get
            Set
                Me("FTB_D6_size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FTB_D7_size() As Global.System.Drawing.Size
            Get
                Dim o As Object = Me("FTB_D7_size")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Size.Empty,Global.System.Drawing.Size)
                Else
                    Return CType(o,Global.System.Drawing.Size)
                End If
            End Get
            Set
                Me("FTB_D7_size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FTB_D8_size() As Global.System.Drawing.Size
            Get
                Dim o As Object = Me("FTB_D8_size")
                If (o Is Nothing) Then
                    Return CType(Global.System.Drawing.Size.Empty,Global.System.Drawing.Size)
                Else
                    Return CType(o,Global.System.Drawing.Size)
                End If
            End Get
            Set
                Me("FTB_D8_size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property FTB_D1_state() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("FTB_D1_state"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("FTB_D1_state") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property FTB_D2_state() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("FTB_D2_state"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("FTB_D2_state") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property FTB_D3_state() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("FTB_D3_state"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("FTB_D3_state") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property FTB_D4_state() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("FTB_D4_state"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("FTB_D4_state") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property FTB_D5_state() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("FTB_D5_state"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("FTB_D5_state") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property FTB_D6_state() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("FTB_D6_state"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("FTB_D6_state") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property FTB_D7_state() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("FTB_D7_state"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("FTB_D7_state") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property FTB_D8_state() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("FTB_D8_state"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("FTB_D8_state") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.WelbeDor.My.MySettings
            Get
                Return Global.WelbeDor.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
