Option Strict On
Option Explicit On

Namespace My

    Partial Friend NotInheritable Class MySettings

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property parameter_SLR_position() As Global.System.Drawing.Point
            Get
                Return CType(Me("parameter_SLR_position"),Global.System.Drawing.Point)
            End Get
            Set
                Me("parameter_SLR_position") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property parameter_SLR_size() As Global.System.Drawing.Size
            Get
                Return CType(Me("parameter_SLR_size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("parameter_SLR_size") = value
            End Set
        End Property

    End Class

End Namespace
