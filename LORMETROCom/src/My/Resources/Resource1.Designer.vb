Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The device library's own localized strings (Resource1.resx German, Resource1.en.resx English).
    ''' </summary>
    Friend Class Resource1

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("LORMETROCom.Resource1", GetType(Resource1).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Shared ReadOnly Property SeriellesKabelprüfen() As String
            Get
                Return ResourceManager.GetString("SeriellesKabelprüfen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USBKabelprüfen() As String
            Get
                Return ResourceManager.GetString("USBKabelprüfen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Stromversorgungprüfen() As String
            Get
                Return ResourceManager.GetString("Stromversorgungprüfen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Downloadzulässig() As String
            Get
                Return ResourceManager.GetString("Downloadzulässig", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Resetzulässig() As String
            Get
                Return ResourceManager.GetString("Resetzulässig", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Übertragungsfehler() As String
            Get
                Return ResourceManager.GetString("Übertragungsfehler", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Mode0() As String
            Get
                Return ResourceManager.GetString("Mode0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Mode1() As String
            Get
                Return ResourceManager.GetString("Mode1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Signalkurvefalsch() As String
            Get
                Return ResourceManager.GetString("Signalkurvefalsch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KeinkompatiblesFirmwarefilegewählt() As String
            Get
                Return ResourceManager.GetString("KeinkompatiblesFirmwarefilegewählt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StromversorgungzumReglerunterbrechen() As String
            Get
                Return ResourceManager.GetString("StromversorgungzumReglerunterbrechen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WelbeDorbitteneustarten() As String
            Get
                Return ResourceManager.GetString("WelbeDorbitteneustarten", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
