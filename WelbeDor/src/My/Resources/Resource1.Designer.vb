Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Public Partial Class Resource1
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Gibt die zwischengespeicherte ResourceManager-Instanz zurück, die von dieser Klasse verwendet wird.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("WelbeDor.Resource1", GetType(Resource1).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Überschreibt die CurrentUICulture-Eigenschaft des aktuellen Threads für alle
        '''  Ressourcenzuordnungen, die diese stark typisierte Ressourcenklasse verwenden.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property aktiveParameter() As String
            Get
                Return ResourceManager.GetString("aktiveParameter", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Beschleunigungsrate() As String
            Get
                Return ResourceManager.GetString("Beschleunigungsrate", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Bremsrate() As String
            Get
                Return ResourceManager.GetString("Bremsrate", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property codieren_CheckBox_Text() As String
            Get
                Return ResourceManager.GetString("codieren_CheckBox_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property codieren_CheckBox7_Text() As String
            Get
                Return ResourceManager.GetString("codieren_CheckBox7_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Dateinamezulang() As String
            Get
                Return ResourceManager.GetString("Dateinamezulang", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Drehmoment() As String
            Get
                Return ResourceManager.GetString("Drehmoment", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Drehzahl() As String
            Get
                Return ResourceManager.GetString("Drehzahl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Eingabeungültig() As String
            Get
                Return ResourceManager.GetString("Eingabeungültig", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property FehlversuchletzterVersuch() As String
            Get
                Return ResourceManager.GetString("FehlversuchletzterVersuch", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Fehlversuchnoch() As String
            Get
                Return ResourceManager.GetString("Fehlversuchnoch", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Firmwarealt() As String
            Get
                Return ResourceManager.GetString("Firmwarealt", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Firmwaremussaktuallisiertwerden() As String
            Get
                Return ResourceManager.GetString("Firmwaremussaktuallisiertwerden", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property geladeneParameter() As String
            Get
                Return ResourceManager.GetString("geladeneParameter", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Generatorstrom_max() As String
            Get
                Return ResourceManager.GetString("Generatorstrom_max", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Generatorstrom_min() As String
            Get
                Return ResourceManager.GetString("Generatorstrom_min", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property IDAbfragenichtmöglich() As String
            Get
                Return ResourceManager.GetString("IDAbfragenichtmöglich", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property KeineaktuelleLORMETROFirmwareaufderLORMETROHardwaregefunden() As String
            Get
                Return ResourceManager.GetString("KeineaktuelleLORMETROFirmwareaufderLORMETROHardwaregefunden", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property KeineUSBVerbindungzum() As String
            Get
                Return ResourceManager.GetString("KeineUSBVerbindungzum", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property KeinkompatiblesFirmwarefilegewählt() As String
            Get
                Return ResourceManager.GetString("KeinkompatiblesFirmwarefilegewählt", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property minimalerStrom() As String
            Get
                Return ResourceManager.GetString("minimalerStrom", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Motorstrom_max() As String
            Get
                Return ResourceManager.GetString("Motorstrom_max", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Motorstrom_min() As String
            Get
                Return ResourceManager.GetString("Motorstrom_min", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Motorstromlimit() As String
            Get
                Return ResourceManager.GetString("Motorstromlimit", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property nichtfürLORMETRO() As String
            Get
                Return ResourceManager.GetString("nichtfürLORMETRO", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property nichtmitLORMETRO() As String
            Get
                Return ResourceManager.GetString("nichtmitLORMETRO", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property nichtmitWMon() As String
            Get
                Return ResourceManager.GetString("nichtmitWMon", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Passworterfolgreichgeändert() As String
            Get
                Return ResourceManager.GetString("Passworterfolgreichgeändert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Passwortschutzwurdeaufgehoben() As String
            Get
                Return ResourceManager.GetString("Passwortschutzwurdeaufgehoben", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property PasswortwurdenichtgeändertAltesPasswortfalsch() As String
            Get
                Return ResourceManager.GetString("PasswortwurdenichtgeändertAltesPasswortfalsch", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property PasswortwurdenichtgeändertPasswortwiederholungfalsch() As String
            Get
                Return ResourceManager.GetString("PasswortwurdenichtgeändertPasswortwiederholungfalsch", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Reglerwirddeaktiviert() As String
            Get
                Return ResourceManager.GetString("Reglerwirddeaktiviert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Ringpuffer() As String
            Get
                Return ResourceManager.GetString("Ringpuffer", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Rückspeisestromlimit() As String
            Get
                Return ResourceManager.GetString("Rückspeisestromlimit", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property secAufzeichnungslänge() As String
            Get
                Return ResourceManager.GetString("secAufzeichnungslänge", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property secfrei() As String
            Get
                Return ResourceManager.GetString("secfrei", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property secvon() As String
            Get
                Return ResourceManager.GetString("secvon", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Servosignal() As String
            Get
                Return ResourceManager.GetString("Servosignal", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Signalkurve() As String
            Get
                Return ResourceManager.GetString("Signalkurve", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Signalkurvefalsch() As String
            Get
                Return ResourceManager.GetString("Signalkurvefalsch", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property SinusLeistungsStellernichtausschalten() As String
            Get
                Return ResourceManager.GetString("SinusLeistungsStellernichtausschalten", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property SLCFilefehlerhaft() As String
            Get
                Return ResourceManager.GetString("SLCFilefehlerhaft", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property SLCFilenichtkompatibel() As String
            Get
                Return ResourceManager.GetString("SLCFilenichtkompatibel", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property SLCFilenichtkompatibel2() As String
            Get
                Return ResourceManager.GetString("SLCFilenichtkompatibel2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property SLCFilenichtkompatibel3() As String
            Get
                Return ResourceManager.GetString("SLCFilenichtkompatibel3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property SLGFileungültig() As String
            Get
                Return ResourceManager.GetString("SLGFileungültig", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property SLPFileungültig() As String
            Get
                Return ResourceManager.GetString("SLPFileungültig", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property SLSgefunden() As String
            Get
                Return ResourceManager.GetString("SLSgefunden", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property WelbeDorbitteneustarten() As String
            Get
                Return ResourceManager.GetString("WelbeDorbitteneustarten", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property LORMETROTracespeicherlesen() As String
            Get
                Return ResourceManager.GetString("LORMETROTracespeicherlesen", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property LORMETROTracespeicherlöschen() As String
            Get
                Return ResourceManager.GetString("LORMETROTracespeicherlöschen", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Startstromlimit() As String
            Get
                Return ResourceManager.GetString("Startstromlimit", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Strom2() As String
            Get
                Return ResourceManager.GetString("Strom2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property stromprofilschneidetsich2() As String
            Get
                Return ResourceManager.GetString("stromprofilschneidetsich2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property StromueberDrehzahl() As String
            Get
                Return ResourceManager.GetString("StromueberDrehzahl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property StromversorgungzumReglerunterbrechen() As String
            Get
                Return ResourceManager.GetString("StromversorgungzumReglerunterbrechen", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Torquebremseaktiv() As String
            Get
                Return ResourceManager.GetString("Torquebremseaktiv", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property TraceIntervall() As String
            Get
                Return ResourceManager.GetString("TraceIntervall", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Tracespeicherlöschen() As String
            Get
                Return ResourceManager.GetString("Tracespeicherlöschen", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Tracespeichernoch() As String
            Get
                Return ResourceManager.GetString("Tracespeichernoch", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Tracespeichervoll() As String
            Get
                Return ResourceManager.GetString("Tracespeichervoll", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Tracespeicherwirdausgelesen() As String
            Get
                Return ResourceManager.GetString("Tracespeicherwirdausgelesen", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Tracespeicherwirdgelöscht() As String
            Get
                Return ResourceManager.GetString("Tracespeicherwirdgelöscht", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property TrackArbeitspunkt() As String
            Get
                Return ResourceManager.GetString("TrackArbeitspunkt", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property TrackCursor() As String
            Get
                Return ResourceManager.GetString("TrackCursor", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property TrackLaden() As String
            Get
                Return ResourceManager.GetString("TrackLaden", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property TrackLoeschen() As String
            Get
                Return ResourceManager.GetString("TrackLoeschen", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property TrackSpeichern() As String
            Get
                Return ResourceManager.GetString("TrackSpeichern", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Übertragungsfehler() As String
            Get
                Return ResourceManager.GetString("Übertragungsfehler", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property ungültig() As String
            Get
                Return ResourceManager.GetString("ungültig", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Updatenichtmöglich() As String
            Get
                Return ResourceManager.GetString("Updatenichtmöglich", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Versucheübrig() As String
            Get
                Return ResourceManager.GetString("Versucheübrig", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property vom() As String
            Get
                Return ResourceManager.GetString("vom", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property Zeitachse() As String
            Get
                Return ResourceManager.GetString("Zeitachse", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public Shared ReadOnly Property ZugriffaufdenSLSwurdebeendet() As String
            Get
                Return ResourceManager.GetString("ZugriffaufdenSLSwurdebeendet", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
