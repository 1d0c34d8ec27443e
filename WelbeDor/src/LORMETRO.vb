' Declares the shared state of the LORMETRO partial class: version constants, status flags, byte
' buffers, frame counters and stopwatches, CAN and calibration settings, forced-value bytes, trace
' multiplexer selections and menu visibility switches. Most fields are Public, so any code holding
' the instance can read or change them. Values are set only by the declaration initialisers. The
' constructor calls InitializeComponent and nothing else. With Option Strict Off, implicit
' narrowing conversions and late binding on these fields compile without casts.
Option Strict Off
Imports System
Imports System.Math
Imports System.Threading
Imports System.Diagnostics
Imports System.IO.Ports
Imports LORMETROCom

Partial Public Class LORMETRO

    ''' <summary>
    ''' The string and the Short carry the same version, written once with the dot and once without
    ''' it ("1.592" and 1592). Change both together.
    ''' </summary>
    Public Const WMon_Ver As String = "1.592"
    Public Const WMon_Version As Short = 1592

    Public AlteFirmware As Boolean = False
    Public Gaskurven_aktualisieren As Byte = 0
    Public RPMlim_kurve_aktualisieren As Byte = 0
    Public Arbeitsverzeichnis As String = ""
    Public Poti_Mode1 As Boolean = False
    Public Poti_vorhanden As Boolean = False
    Public Unknown_SLR As Boolean = False
    Public Motor_Startet As Byte = 0
    Dim LORMETRO_sleep As Integer = 10

    ''' <summary>
    ''' A VB array bound is the upper index, so each buffer has 257 bytes, indices 0 to 256.
    ''' </summary>
    Dim TXBuffer(256) As Byte
    Dim RXBuffer(256) As Byte


    Dim aFrames As Single = 0.0
    Dim mFrames As Single = 0.0
    ''' <summary>
    ''' This field and SW_A have no New, so they hold Nothing until a Stopwatch is assigned. Calling
    ''' members on them before that throws NullReferenceException.
    ''' </summary>
    Dim SW As Stopwatch
    Dim aFrames_A As Single = 0.0
    Public mFrames_A As Single = 0.0
    Dim SW_A As Stopwatch
    Dim SW_A_Milliseconds As Single
    Dim Betriebszeit As Long = 0
    ''' <summary>
    ''' Like the buffers above, this array has 257 elements (0 to 256).
    ''' </summary>
    Public RD_Data(256) As Byte
    Public Zone As Byte = 0

    ''' <summary>
    ''' Created by the field initialiser, so each LORMETRO instance gets its own LORMETRO_DLL object
    ''' before InitializeComponent runs.
    ''' </summary>
    Public LORMETRO_DLL As New LORMETROCom.LORMETRO_DLL

    Public Trace_2Temp As Byte
    Public slsclose As Byte

    Public boot_start As Byte
    Public init_start As Byte
    ''' <summary>
    ''' The upper bound of 8 gives 9 bytes. Likewise Servofile(32) holds 33 bytes, and
    ''' Parameterfile(16) and Parameterfile_org(16) hold 17 bytes each.
    ''' </summary>
    Public SLC_Firmware(8) As Byte
    Public Datum As String

    Public Servofile(32) As Byte
    Public Parameterfile(16) As Byte
    Public Version As Integer
    Public FirmWare_Version As String

    Public LORMETRO_Version As String
    Public LORMETRO_Version_org As String
    Public Parameterfile_org(16) As Byte
    Public SN_org As Integer

    ''' <summary>
    ''' Bound 0 gives one StatusRecord element, MStatus(0). It must be resized before any higher
    ''' index is used.
    ''' </summary>
    Public MStatus(0) As StatusRecord

    Public alleFormsClose_aktiv As Byte

    Public BetaToolStripMenu_Da As Boolean = False

    Dim T1_Count_LORMETRO As Byte = 0
    Dim T1_Count_Statusfenster As Byte = 0
    Dim T1_Count_Parameter As Byte = 0
    Dim T1_Count_Bedienpult As Byte = 0
    Public T1_Tick As Byte = 0

    Dim T1_Start As Byte = 0
    Dim T1_Max As Byte = 0
    Dim Monitor_Aktiv As Byte = 0

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Living Date Control
    Dim trd As System.Threading.Thread
    Public SLP_DD As Boolean
    Public SLT_DD As Boolean
    Public args() As String
    Public PW_DA As Boolean
    Public PW_richtig As Boolean
    Public SLP_EXT As Boolean = False  ' SLP Extern Einschalten

    Public TraceSpeicher_Start As Byte
    Dim argsgrafik As Byte = 0
    Dim argssignalkurve As Byte = 0

    ' Menus freigeben
    Dim ExtrasToolStripMenuItem_Sichtbar As Boolean = False
    Dim SignalkurveToolStripMenuItem_Sichtbar As Boolean = False
    Dim OptionenToolStripMenuItem_Sichtbar As Boolean = False
    Dim TracespeicherToolStripMenuItem_Sichtbar As Boolean = False


    ' CAN Settings
    Public C_Servooffset As SByte
    Public C_CAN_Node As Byte

    Public C_CAN_BR As Byte

    Public C_Beta_Ext As Integer = 0
    Public C_R25_Ext As Integer = 0
    Public C_Beta_Onboard As Integer = 0
    Public C_Min_AD As Integer = 0
    Public C_Max_AD As Integer = 0
    Public C_Min_uS As Integer = 0
    Public C_Max_uS As Integer = 0
    Public C_AD As Integer = 0


    Public RPM_forced_0 As Byte
    Public IMOT_forced_0 As Byte
    Public IGEN_forced_0 As Byte
    Public IALS_forced_0 As Byte
    Public IBRK_forced_0 As Byte

    Public RPM_forced_1 As Byte
    Public IMOT_forced_1 As Byte
    Public IGEN_forced_1 As Byte
    Public IALS_forced_1 As Byte
    Public IBRK_forced_1 As Byte

    Public Version_E As Integer
    Public Version_Z As Integer
    Public Version_H As Integer
    Public Version_T As Integer

    Public Gaskurve_live_aktiv As Boolean = False
    Public Control_aktiv As Boolean = False

    ''' <summary>
    ''' Unlike the other flags here, this one starts True.
    ''' </summary>
    Public LORMETRO_Online As Boolean = True

    '-------------------------------------------------------------------------------------------
    ' TraceMUX
    Public Trace_Mux_SLR As Trace_Mux
    Public Trace_Mux_SLR_default As Trace_Mux

    Public Trace_Mux_SLR_user1 As Trace_Mux

    Public Trace_Mux_SLR_user2 As Trace_Mux

    ''' <summary>
    ''' Starts at 1, not 0.
    ''' </summary>
    Public Traceintervall As Byte = 1
    Public Ringbuffer As Boolean
    '-------------------------------------------------------------------------------------------

    Public Screens_changed As Boolean = False
    '-------------------------------------------------------------------------------------------
    Public Tag_error As Integer = 0

    Private fpath As String

    ''' <summary>
    ''' Field initialisers above run before this body, so every default is already in place when
    ''' InitializeComponent is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
