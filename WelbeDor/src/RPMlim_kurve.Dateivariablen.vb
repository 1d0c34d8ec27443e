' Holds the shared fields of a Windows Forms class split across partial files, and supplies its
' constructor and its Dispose override. The fields are plain instance state: numeric arrays,
' counters and flags, ZedGraph point lists for curves, color tables and a byte buffer. All of them
' are set when the form is created. The constructor builds the designer controls, and Dispose
' releases the designer component container before the base form cleans up.
Imports System.Runtime.InteropServices
Imports System.Math

Partial Public Class RPMlim_kurve
    Inherits Form

    'Wird vom Windows Form-Designer benötigt.

#Region "Dateivariablen"


    ''' <summary>
    ''' Visual Basic sizes arrays by upper bound, so this holds twelve values, indices 0 to 11. The
    ''' arrays w, iq and P below hold two each.
    ''' </summary>
    Public Parameter(11) As Single

    Public w(1) As Single
    Public iq(1) As Single
    Public P(1) As Single

    Private Frame_new As Single = 0

    Private aFrames As Single = 0
    Private mFrames As Single = 0

    Private Frame_newh As Boolean = False

    Private aFramesh As Single = 0
    Private mFramesh As Single = 0

    Private Start_Calc_Picture As Boolean = False

    Private Skalierung As Integer = 100
    Private Prozent As Integer = 10


    ''' <summary>
    ''' Degree-to-radian factor: multiplying 90 by it gives about 1.5708.
    ''' </summary>
    Private G2R As Double = Math.PI / 180

    Private x_max_MKL As Double = 0
    Private x_max_MKL_h As Double = 0
    Private y_min_MKL As Double = 0
    Private y_min_MKL_h As Double = 0

    Private Timer1_Start As Boolean = False

    ''' <summary>
    ''' Holds 101 lists, indices 0 to 100. The single-element arrays below hold one list each, at
    ''' index 0.
    ''' </summary>
    Private colorbar_list(100) As ZedGraph.PointPairList
    Private MKL_Poly_ZG(0) As ZedGraph.PointPairList
    Private MKL_Poly_ZG_org(0) As ZedGraph.PointPairList
    Private MKL_Poly_ZG_i(0) As ZedGraph.PointPairList

    Private MAX_Mot_ZG(0) As ZedGraph.PointPairList
    Private MAX_Gen_ZG(0) As ZedGraph.PointPairList
    Private MAX_MotGen_ZG(0) As ZedGraph.PointPairList
    Private HwMax_Poly_ZG(0) As ZedGraph.PointPairList
    Private ParMax_Poly_ZG(0) As ZedGraph.PointPairList
    Private UserMax_Poly_ZG(0) As ZedGraph.PointPairList
    Private UserMax_Poly_ZG_CCW(0) As ZedGraph.PointPairList
    Private IProfilMot_Poly_ZG(0) As ZedGraph.PointPairList
    Private IProfilGen_Poly_ZG(0) As ZedGraph.PointPairList
    Private IProfilMot_Poly_ZG_i(0) As ZedGraph.PointPairList
    Private IProfilGen_Poly_ZG_i(0) As ZedGraph.PointPairList
    Private UserMax_und_IProfilMot_Poly_ZG(0) As ZedGraph.PointPairList
    Private UserMax_und_IProfilGen_Poly_ZG(0) As ZedGraph.PointPairList
    Private UserMax_und_IProfilMot_Poly_ZG_i(0) As ZedGraph.PointPairList
    Private UserMax_und_IProfilGen_Poly_ZG_i(0) As ZedGraph.PointPairList
    ''' <summary>
    ''' Holds nine lists, indices 0 to 8.
    ''' </summary>
    Private Cursor_Crosshair_ZG(8) As ZedGraph.PointPairList

    Private RPMlim_RPM_IAC_A1_list As New ZedGraph.PointPairList

    ''' <summary>
    ''' Both color tables hold 104 entries, indices 0 to 103.
    ''' </summary>
    Private Farben2(103) As Color
    Private Color_buffer(103) As Colour

    Private Task2_start As Boolean = False
    Private Task2_aktiv As Boolean = False
    Private Task2_lastrun As Integer = 0
    Private Task2_count As Integer = 0
    Private Task2_sleep As Integer = 10


    Private Schrittweite As Double = 10
    Private Schrittweite_prozent As Integer = 10

    Private AlphaWert_Umrandung As Integer = 0
    Private AlphaWert_Flächen As Integer = 128

    Private statusfenster_Drag As Boolean = False

    Private WKL_SP2_Index As Integer = 0
    Private ZG_Polygon_Counter As Integer = 0

    Private kontext_menu_standard_checked As Boolean = False
    Private kontext_menu_track_checked As Boolean = False
    Private kontext_menu_track_free_cursor_checked As Boolean = False
    Private kontext_menu_track_ap_cursor_checked As Boolean = False

    Private track_mouse_drag_enable As Boolean = False

    Private kontextlabel_Dragable As Boolean = False
    Private kontextlabel_point_ok As Boolean = False
    Private kontextlabel_point_pinned As Boolean = False

    Private is_menu As Byte = 1


    Private P_CB_max As String = "(100W)"

#End Region

#Region "Grafischer Teil Datei"

#Region "Bitmap - Kopfdaten"
    ''' <summary>
    ''' Holds fifty-five bytes, indices 0 to 54.
    ''' </summary>
    Private bufferBytes_Kopf(54) As Byte

    Private Pixel_Count As Integer = 0


#End Region

#End Region

    ''' <summary>
    ''' Computed once per instance, about 1.4142. Field initializers like this run before the
    ''' constructor body, so the value is ready before InitializeComponent starts.
    ''' </summary>
    Private Sqrt_2 As Double = Math.Sqrt(2)
    Private T1_Count_A As Byte = 0

    ''' <summary>
    ''' Builds the designer's controls, so any member that touches those controls needs this call to
    ''' have run first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Disposes the designer's component container only on explicit disposal, not when disposing is
    ''' False. The Finally block makes the base form dispose even if that call throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
