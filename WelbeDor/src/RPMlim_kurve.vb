Imports System.IO
Imports System.Math
Imports System.Threading
''' <summary>
''' Partial Class RPMlim_kurve
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPMlim_kurve
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents NumericUpDown_PS1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton_PS10 As System.Windows.Forms.RadioButton
    Friend WithEvents Label_PS3 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_PS3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton_PS5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_PS1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_PS2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label_PVE1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_PVE1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton_PVE5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label_PVE3 As System.Windows.Forms.Label
    Friend WithEvents RadioButton_PVE2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_PVE10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_PVE1 As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDown_PVE3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_PVS1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_PVS1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton_PVS5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label_PVS3 As System.Windows.Forms.Label
    Friend WithEvents RadioButton_PVS2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_PVS10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_PVS1 As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDown_PVS3 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' This timer raises Tick on the UI thread through the message loop, so its handler may update
    ''' controls directly. A long handler stalls the form and delays the next ticks; ticks do not
    ''' overlap.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox

#Region "Globale Variablen"


    ''' <summary>
    ''' Multimedia Timer Objekt                      
    ''' </summary>
    Private SW As System.Diagnostics.Stopwatch




    ''' <summary>
    ''' Multimedia Timer Objekt                      
    ''' </summary>
    Private SWh As System.Diagnostics.Stopwatch


    ''' <summary>
    ''' Speicherung aktuelle Systemzeit in s
    ''' </summary>
    Private SWtime As Long

    ''' <summary>
    ''' Flag Kurve_update geladen  (Initialisierungen sind durchgeführt)
    ''' </summary>
    Private RPMlim_kurve_geladen As Boolean


    ''' <summary>
    ''' This field is unsigned. Under default overflow checking, a subtraction that would go below
    ''' zero (0 - 1, for example) throws OverflowException instead of wrapping.
    ''' </summary>
    Private fit As UInteger

    ''' <summary>
    ''' für Vergleich  Spannungssollwert zu Batteriespannung und zu div. Istwerten...
    ''' </summary>
    Private TOL As Double

    ''' <summary>
    ''' Toleranz !!!
    ''' </summary>
    Private def_ab As Double

    ''' <summary>
    ''' Toleranz + Sicherheitsabstand !!!
    ''' </summary>
    Private d_abstand As Double

    ''' <summary>
    ''' Referenz !!!
    ''' </summary>
    Private REF As Double

    ''' <summary>
    ''' Referenz + Sicherheitsabstand !!!
    ''' </summary>
    Private ref_tol As Double

    ''' <summary>
    ''' Winkel Maximum
    ''' </summary>
    Private beta_max As Double

    ''' <summary>
    ''' Winkel Minimum
    ''' </summary>
    Private beta_min As Double


    ''' <summary>
    ''' The System.Math functions imported above, such as Sin and Cos, take radians. An angle given
    ''' in degrees has to be converted first; 90 degrees is PI / 2, about 1.5708.
    ''' </summary>
    Private beta As Double

    Private beta2 As Double

    Private Scalemax As Double


    Private Eye As Koord4D

    Private Radius As Koord4D

    Private Radial As Koord4D


    ''' <summary>
    ''' Projektionsvektor 1
    ''' </summary>
    Private P0 As Koord4D

    ''' <summary>
    ''' Projektionsvektor 2
    ''' </summary>
    Private P1 As Koord4D

    ''' <summary>
    ''' Projektionsvektor 6
    ''' </summary>
    Private P6 As Koord4D


    Private EA As Koord4D

    Private EB As Koord4D

    Private EC As Koord4D

    Private ED As Koord4D


    Private weEA As Double

    Private weEB As Double

    Private weEC As Double

    Private weED As Double


    ''' <summary>
    ''' Zeiger auf Arbeitspunkt der aktuellen Linie  
    ''' </summary>
    Private myCurve As ZedGraph.LineItem


    Private Pw As Double

    Private Mw As Double

    Private eta_aktuell As Double


    ''' <summary>
    ''' Pane "Arbeitspunkt"
    ''' </summary>
    Private myPane_AP As ZedGraph.GraphPane


    ''' <summary>
    ''' Pane "Arbeitspunkt2"
    ''' </summary>
    Private myPane_AP2 As ZedGraph.GraphPane


    Private colorbar As ZedGraph.BarItem

    Private colorbar_line As ZedGraph.LineItem

    Private colorbar_list_weiß As ZedGraph.PointPairList

    Private ArbeitsPunkt_Bar As ZedGraph.PointPairList






    Private RPM_ZW As Double

    Private I_ZW As Double

    ''' <summary>
    ''' Titel der Sicherheitsfunktion
    ''' </summary>
    Private Title As String

    Private A_Spd0 As Double

    Private A_Spd_CCW As Double

    Private A_MotorLim As Double

    Private A_RegenLim As Double

    ''' <summary>
    ''' The Byte fields in this block hold 0 to 255. A value taken from a wider type has to fit that
    ''' range, or the conversion throws OverflowException.
    ''' </summary>
    Private A_T1max_DR As Byte

    Private A_UBattLow_DR As Byte

    Private A_UBattMax_DR As Byte

    Private A_T2max_DR As Byte

    ''' <summary>
    ''' Reglerstrom
    ''' </summary>
    Private A_Amps As Double

    ''' <summary>
    ''' maximale Drehzahl :  A_Amps für das 32k (elektronische) Detent-Poti   unterscheidet sich von :        I_Regler_max_org
    ''' </summary>
    Private A_maxRPM As Double

    Private A_DR_RPM_SEL As Byte

    Private A_DR_IMOT_SEL As Byte

    Private A_DR_IGEN_SEL As Byte

    Private A_DR_IALS_SEL As Byte

    Private A_DR_IBRK_SEL As Byte


    Private Filter As Double

    ''' <summary>
    ''' Anzahl registriere Befehle (Punktliste) für Arbeitsbereichsdefinitionen
    ''' </summary>
    Private Punktlist_Count_Profile As Integer

    ''' <summary>
    ''' Anzahl registrierter Polygone  für Arbeitsbereichsdefinitionen
    ''' </summary>
    Private Polygonlist_Count_Profile As UShort



    ''' <summary>
    ''' Strom-Punktliste
    ''' </summary>
    Private Punktliste As Punktlist

    ''' <summary>
    ''' Temporäre Stomliste 1 
    ''' </summary>
    Private TempPunktliste1 As Punktlist

    ''' <summary>
    ''' Temporäre Stomliste 2 
    ''' </summary>
    Private TempPunktliste2 As Punktlist

    ''' <summary>
    ''' Polygonliste 
    ''' </summary>
    Private Polygonliste As Polygonlist


    Private MKL_Area As Area

    Private MKL_Area_i As Area

    Private MKL_Area_org As Area

    Private MAX_Mot_Area As Area

    Private MAX_Gen_Area As Area

    Private MAX_MotGen_Area As Area

    Private HwMax_Area As Area


    Private ParMax_Area As Area

    Private UserMax_Area As Area

    Private UserMax_Area_CCW As Area

    Private UserMax_verlaengert_Area As Area

    Private IProfilMot_Area As Area

    Private IProfilGen_Area As Area


    Private IprofilGen_verlaengert_Area As Area

    Private UserMax_und_IProfilMot_Area As Area

    Private UserMax_und_IProfilGen_Area As Area

    Private UserMax_und_IProfilMot_Area_i As Area

    Private UserMax_und_IProfilGen_Area_i As Area

    Private Stromprofilpos_Area As Area

    Private Stromprofilpos2_Area As Area

    Private stromprofilneg2_Area As Area

    Private stromprofilneg2_verlaengert_Area As Area

    Private stromprofilneg_Area As Area

    Private stromprofilneg_verlaengert_Area As Area


    ''' <summary>
    ''' Holt flag das bei jedem Kartenwechsel aktuelles LORMETRO-Projekt anzeigt  Standard (2), SI-Bau (3), HR (4)
    ''' </summary>
    Private LORMETRO_Projekt As Byte


    ''' <summary>
    ''' Untergrenze der Graustufen   ->  Bandbreite in Verbindung zu Absolute Werte ( graudiff_int = (grauabs-gausubmin)/(grauabs-grausubmin) )    
    ''' </summary>
    Private Untergrenze As Integer

    ''' <summary>
    ''' Obergrenze der Graustufen   ->   255  und Obergrenze  (Obergrenze min ->  255 max)
    ''' </summary>
    Private Obergrenze As Integer


    ''' <summary>
    ''' This Integer is not range-limited. As a colour component, a value above 255 or below 0 makes
    ''' Color.FromArgb throw ArgumentException, so it has to be clamped before use.
    ''' </summary>
    Private Obergrenze_value As Integer



    Private statusfenster_x As Double

    Private statusfenster_y As Double




    ''' <summary>
    ''' Intensität der Hervorhebung
    ''' </summary>
    Private highlight As Double



    Private dragCurve As ZedGraph.CurveItem
    Private selectedcurve As ZedGraph.LineItem
    ''' <summary>
    ''' An Integer starts at 0, which is also the first valid point index. This value alone
    ''' therefore cannot show whether a point is picked.
    ''' </summary>
    Private dragindex As Integer



    ''' <summary>
    ''' pos der Maustaste beim kontext menü
    ''' </summary>
    Private kontext_menu_eta_mouse_point As System.Drawing.PointF

    ''' <summary>
    ''' Punktstruktur für beliebigen Punkt im wkl(1) -Fenster (Rechtsklick kontextmenü)
    ''' </summary>
    Private kontext_menu_punkt As Punkt

    ''' <summary>
    ''' das ist der Punkt der zuletzt mit dem Kreis-Cursor auf einen Arbeitspunkt gesnapped hat.  Struktur-Punkt p der Punktliste
    ''' </summary>
    Private cursorlabel_punkt As Punkt


    Private tracklabel_punkt As Punkt

    ''' <summary>
    ''' Public Stream fields can be replaced from outside the form. Stream is IDisposable, and a
    ''' closed stream throws ObjectDisposedException on any read or write.
    ''' </summary>
    Public track As Stream
    Public SLK As Stream
    Public Überschrift As String
    Private DateiZeit As String
    Private Kommentar As String
    Public Dateien As String
    ''' <summary>
    ''' A worker thread must not touch this form's controls or the ZedGraph panes directly. Calls
    ''' back to the UI have to go through Control.Invoke or BeginInvoke, because WinForms controls
    ''' belong to the thread that created them.
    ''' </summary>
    Private trd2 As System.Threading.Thread
    ''' <summary>
    ''' A Graphics object keeps a device context until it is disposed. Like other GDI+ objects it
    ''' takes no concurrent callers, so the UI thread and trd2 must not use it at the same time.
    ''' </summary>
    Private flagGraphics2 As System.Drawing.Graphics
    ''' <summary>
    ''' These names match the NumericUpDown_EM1 to NumericUpDown_PVS3 controls. NumericUpDown.Value
    ''' is Decimal, so storing it in a Double can lose digits beyond about 15 significant figures.
    ''' </summary>
    Private EM2 As Double
    Private EM1 As Double
    Private EE2 As Double
    Private EE1 As Double
    Private ES2 As Double
    Private ES1 As Double
    Private PM1 As Double
    Private PE1 As Double
    Private PS1 As Double
    Private PVM1 As Double
    Private PVE1 As Double
    Private PVS1 As Double


    ''' <summary>
    ''' Double fields start at 0. A scale factor of 0 collapses every scaled coordinate to 0, and
    ''' dividing by it gives Infinity, so both have to be set before the first plot.
    ''' </summary>
    Private xscalefactor As Double
    Private yscalefactor As Double

    ''' <summary>
    ''' These are Public, so other code may overwrite them between calculations. Any read gets
    ''' whatever value was assigned last.
    ''' </summary>
    Public xscalefactor_bmp As Double
    Public yscalefactor_bmp As Double
    Private Körnung As Integer
    ''' <summary>
    ''' A Bitmap built from a stream needs that stream kept open for the bitmap's whole lifetime. If
    ''' the MemoryStream is closed or disposed first, later drawing or saving of that bitmap fails
    ''' in GDI+.
    ''' </summary>
    Public bmp As MemoryStream
    ''' <summary>
    ''' Bitmap holds an unmanaged GDI+ handle, so a replaced instance should be disposed. It must
    ''' not be drawn from two threads at once, since a GDI+ object takes one caller at a time.
    ''' </summary>
    Public flags As Bitmap

    Private bufferBytes_bmp() As Byte

    ''' <summary>
    ''' A two-dimensional array is Nothing until ReDim. ReDim Preserve can change only the last
    ''' dimension, so resizing the first one needs a new array and a copy.
    ''' </summary>
    Private z(,) As Integer
    ''' <summary>
    ''' As with z, this stays Nothing until it is dimensioned, and Preserve can resize only the last
    ''' bound.
    ''' </summary>
    Private z_HL(,) As Integer

    ''' <summary>
    ''' Array Double für Farbwerte der Arbeitsflächen der Berechnung
    ''' </summary>
    Private zd(,) As Single


    ''' <summary>
    ''' Anfrage Konstanten
    ''' </summary>
    Public A_Konst_P As A_Konst


    ''' <summary>
    ''' Antwort Konstanten   2 s (Wiederholrate)
    ''' </summary>
    Public A_Konst_R As A_Konst


    ''' <summary>
    ''' Reserve Konstanten (alte Konstanten)
    ''' </summary>
    Public A_Konst_ORG As A_Konst


    ''' <summary>
    ''' Momenten Konstanten
    ''' </summary>
    Public A_Konst_M As A_Konst



    ''' <summary>
    ''' Maximale Pixel-Anzahl Horizontal (parallel) für C-Dll
    ''' </summary>
    Private X_max As Integer

    ''' <summary>
    ''' minimale Pixel-Anzahl Horizontal für C-Dll
    ''' </summary>
    Private X_min As Integer

    ''' <summary>
    ''' maximale Pixel-Anzahl Vertikal (parallel) für C-Dll
    ''' </summary>
    Private Y_max_m As Integer

    ''' <summary>
    ''' minimale Pixel-Anzahl Vertikal für C-Dll
    ''' </summary>
    Private Y_min_m As Integer

    ''' <summary>
    ''' maximale Pixel-Anzahl Vertikal (gegenparallel)  für C-Dll
    ''' </summary>
    Private Y_max_g As Integer

    ''' <summary>
    ''' minimale Pixel-Anzahl Vertikal (gegenparallel)  für C-Dll
    ''' </summary>
    Private Y_min_g As Integer



    ''' <summary>
    ''' Durchmesser in px für C-Rechnung Winkelgraduierung (Ellipsenachse)
    ''' </summary>
    Private ID As Double

    Private xr As Double

    Private yr As Double

    Private X_max_mod As Integer

    Private Y_max_m_mod As Integer

    Private Y_max_g_mod As Integer


    ''' <summary>
    ''' Pixel-Helferlein
    ''' </summary>
    Private Punktdummy_D As Single

    ''' <summary>
    ''' Pixel-Helferlein
    ''' </summary>
    Private Punktdummy_I As Integer


    ''' <summary>
    ''' Both start at 0, so the span Mmax - Mmin is 0 until they are set. A Double division by that
    ''' span gives Infinity or NaN rather than an exception: 5 / 0 gives Infinity, 0 / 0 gives NaN.
    ''' </summary>
    Private Mmin As Double

    Private Mmax As Double


    Private Plo As Integer
    Private Pro As Integer
    Private Plu As Integer
    Private Pru As Integer
    Private Pm As Integer



    Private Color_Linien As Colour

    Private Color_Highlight As Colour

    ''' <summary>
    ''' Flip Flag für BMP - Background -Update
    ''' </summary>
    Private Fast_picture As Integer

    ''' <summary>
    ''' Long is 64-bit. Assigning it to an Integer throws OverflowException once the value exceeds
    ''' 2,147,483,647.
    ''' </summary>
    Private I_Regler_max_org As Long

    Private I_Regler_max As Long

    Private I_Regler_max2 As Long

#End Region 'Globale Variablen

End Class
