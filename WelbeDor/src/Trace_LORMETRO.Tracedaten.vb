Imports ZedGraph

''' <summary>
''' Reading the trace memory, the trace file, the cursors and the fields the other pieces read.
''' The trace file (SLT_Verzeichnis) is text with CRLF lines: header lines start with '-'
''' ("-1, " heading, "-2, " files, "-3, " firmware, "-4, " time, "-6, cntpm, T_SLR, TETP, TExtTP,
''' _TP, TP_", "-7, Ymin, Ymax, Y2min, Y2max," axes, "-5, " comment), then one line per sample:
''' "i, T1, T2, Udc, RPM, RPMref, Iq, Id, IQref, servo, debug" with decimal points. The sample
''' number leads, so no data line starts with '-' and Werte_abspeichern never takes one for a
''' header line.
''' </summary>
Partial Public Class Trace_LORMETRO
    Inherits System.Windows.Forms.Form

    Private Cursor_1_checked As Boolean
    Private Cursor_2_checked As Boolean
    Private Cursor_both_checked As Boolean
    Private Cursor_1_mousePt As PointF
    Private Cursor_2_mousePt As PointF
    Private mauszeit As Date
    Private dragCurve As CurveItem
    Private dragIndex As Integer
    Private x2, y, y2 As Double
    Private Trace_auslesen_Zoom As Byte

    ''' <summary>
    ''' Number of plotted samples (1 to Flash_Zeilen - 1).
    ''' </summary>
    Private maxcount As Integer
    Private y1min, y1max, y2min, y2max As Double
    ''' <summary>
    ''' Axes from the file's -7 line; Init_Grafik uses them when Skalierung_aus_Datei is 1.
    ''' </summary>
    Private lmin, lmax, rmin, rmax As Double
    Private Skalierung_aus_Datei As Byte
    Private UZK_min, UZK_max, T1_min, T1_max, T2_min, T2_max, IQ_min, IQ_max, IQS_min, IQS_max As Double
    Private ID_min, ID_max, RPM_min, RPM_max, RPMS_min, RPMS_max, Signal1_min, Signal1_max, Signal2_min, Signal2_max As Double

    Public Überschrift As String = ""
    Public Dateien As String = ""
    Public FirmWare_Text As String = ""
    Public Trace_Filename As String = ""
    Public DateiZeit As String = ""

    Public Sub New()
        InitializeComponent()
        Dummy_list = New PointPairList
        T1_list = New PointPairList
        T2_list = New PointPairList
        UZK_list = New PointPairList
        RPM_list = New PointPairList
        RPMS_list = New PointPairList
        IQ_list = New PointPairList
        IQS_list = New PointPairList
        ID_list = New PointPairList
        Signal1_list = New PointPairList
        Signal2_list = New PointPairList
        Cursor_1_klick = New PointPairList
        Cursor_1x_klick = New PointPairList
        Cursor_1y_klick = New PointPairList
        Cursor_1_right = New PointPairList
        Cursor_1_down = New PointPairList
        Cursor_2_klick = New PointPairList
        Cursor_2x_klick = New PointPairList
        Cursor_2y_klick = New PointPairList
        Cursor_2_right = New PointPairList
        Cursor_2_down = New PointPairList
    End Sub

    ''' <summary>
    ''' Trace memory of an old SLR (Projekt 5): T1 internal, T2 external.
    ''' </summary>
    Public Sub Save_TraceData_SLR_alt()
        T_SLR = True
        TExtTP = True
        Trace_auslesen()
    End Sub

    ''' <summary>
    ''' Trace memory of the other controllers: the SLR types (Projekt &amp;H20) name the
    ''' temperatures as the old SLR does, the others T_P and T_E.
    ''' </summary>
    Public Sub Save_TraceData_LORMETRO()
        T_SLR = (LORMETRO.MStatus(LORMETRO.Zone).Projekt = &H20)
        TExtTP = T_SLR
        TETP = Not T_SLR
        Trace_auslesen()
    End Sub

    ''' <summary>
    ''' Reads every sample of the trace memory (F 00: count and back to the oldest sample, then
    ''' F 01: up to six samples of 20 bytes each, until none is left), saves them to SLT_Verzeichnis
    ''' and shows them. A sample is ten Int16: RPM, RPMref, Iq, Udc, T1, T2, IQref, Id (these six in
    ''' tenths), servo signal, debug.
    ''' </summary>
    Private Sub Trace_auslesen()
        Dim RX(256) As Byte
        Dim Anzahl As Integer
        Dim k As Integer
        Dim n As Integer
        Dim p As Integer

        LORMETRO.TraceSpeicher_Start = 1
        Me.Text = My.Resources.Resource1.LORMETROTracespeicherlesen
        Label10.Text = My.Resources.Resource1.Tracespeicherwirdausgelesen
        Application.DoEvents()

        LORMETRO.T1_Tick = 0
        LORMETRO.LORMETRO_DLL.COM_F(0, RX)
        Anzahl = BitConverter.ToInt32(RX, 3)
        Felder_anlegen(Anzahl + 1)
        k = 1
        While k <= Anzahl
            LORMETRO.T1_Tick = 0
            LORMETRO.LORMETRO_DLL.COM_F(1, RX)
            n = (RX(1) - 3) \ 20
            If RX(2) <> &H46 Or n <= 0 Then Exit While
            For j = 0 To n - 1
                If k > Anzahl Then Exit For
                p = 3 + 20 * j
                RPM_feld(k) = BitConverter.ToInt16(RX, p)
                RPMS_feld(k) = BitConverter.ToInt16(RX, p + 2)
                IQ_feld(k) = BitConverter.ToInt16(RX, p + 4) / 10
                UZK_feld(k) = BitConverter.ToInt16(RX, p + 6) / 10
                T1_feld(k) = BitConverter.ToInt16(RX, p + 8) / 10
                T2_feld(k) = BitConverter.ToInt16(RX, p + 10) / 10
                IQS_feld(k) = BitConverter.ToInt16(RX, p + 12) / 10
                ID_feld(k) = BitConverter.ToInt16(RX, p + 14) / 10
                Signal1_feld(k) = BitConverter.ToInt16(RX, p + 16)
                Signal2_feld(k) = BitConverter.ToInt16(RX, p + 18)
                k = k + 1
            Next
            Label10.Text = My.Resources.Resource1.Tracespeicherwirdausgelesen & " " & (k - 1) & " / " & Anzahl
            Application.DoEvents()
        End While
        ' Samples 1 to k - 1 are read.
        Flash_Zeilen = k

        ' Traceintervall as Trace_SLR_MUX stores it: 1 to 100 in hundreds of ms, 101 to 199 as
        ' 200 minus the ms. cntpm is samples per minute.
        If LORMETRO.Traceintervall <= 100 Then
            cntpm = 60000 / (LORMETRO.Traceintervall * 100)
        Else
            cntpm = 60000 / (200 - LORMETRO.Traceintervall)
        End If

        Überschrift = LORMETRO.MStatus(LORMETRO.Zone).Type & " SN " & LORMETRO.SN_org
        Dateien = System.Text.Encoding.Default.GetString(LORMETRO.Parameterfile).TrimEnd(Chr(0), " "c)
        FirmWare_Text = "Firmware " & LORMETRO.FirmWare_Version
        DateiZeit = Format(Now, "dd.MM.yyyy HH:mm:ss")
        Trace_Filename = IO.Path.GetFileName(SLT_Verzeichnis)
        Kommentar = ""
        Skalierung_aus_Datei = 0
        Label10.Text = ""

        Trace_anzeigen()
        Trace_speichern()
        Me.Text = Trace_Filename
        LORMETRO.TraceSpeicher_Start = 0
    End Sub

    ''' <summary>
    ''' Writes the trace file, with the axes as Init_Grafik has set them into NumericUpDown3 to 6.
    ''' </summary>
    Private Sub Trace_speichern()
        Dim inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        Dim Text As New System.Text.StringBuilder

        Text.Append("-1, " & Überschrift & vbCrLf)
        Text.Append("-2, " & Dateien & vbCrLf)
        Text.Append("-3, " & FirmWare_Text & vbCrLf)
        Text.Append("-4, " & DateiZeit & vbCrLf)
        Text.Append("-6, " & cntpm.ToString("R", inv) & ", " & If(T_SLR, 1, 0) & ", " & If(TETP, 1, 0) & ", " & If(TExtTP, 1, 0) & ", " & If(_TP, 1, 0) & ", " & If(TP_, 1, 0) & vbCrLf)
        Text.Append("-7, " & NumericUpDown4.Value.ToString("0.0", inv) & ", " & NumericUpDown3.Value.ToString("0.0", inv) & ", " & NumericUpDown6.Value.ToString("0", inv) & ", " & NumericUpDown5.Value.ToString("0", inv) & "," & vbCrLf)
        Text.Append("-5, " & Kommentar & vbCrLf)
        For i = 1 To Flash_Zeilen - 1
            Text.Append(i & ", " & T1_feld(i).ToString(inv) & ", " & T2_feld(i).ToString(inv) & ", " & UZK_feld(i).ToString(inv) & ", " &
                        RPM_feld(i) & ", " & RPMS_feld(i) & ", " & IQ_feld(i).ToString(inv) & ", " & ID_feld(i).ToString(inv) & ", " &
                        IQS_feld(i).ToString(inv) & ", " & Signal1_feld(i) & ", " & Signal2_feld(i) & vbCrLf)
        Next
        IO.File.WriteAllBytes(SLT_Verzeichnis, System.Text.Encoding.Default.GetBytes(Text.ToString))
    End Sub

    ''' <summary>
    ''' Opens the trace file SLT_Verzeichnis. A file without a -7 line gets its axes from the data,
    ''' one without a -5 line an empty comment.
    ''' </summary>
    Public Sub Trace_laden()
        Dim Zeilen() As String = System.Text.Encoding.Default.GetString(IO.File.ReadAllBytes(SLT_Verzeichnis)).Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Dim Daten As New List(Of String())
        Dim Werte() As String

        Kommentar = ""
        Skalierung_aus_Datei = 0
        For Each Zeile As String In Zeilen
            Werte = Zeile.Split(","c)
            Select Case Werte(0)
                Case "-1" : Überschrift = Mid(Zeile, 5)
                Case "-2" : Dateien = Mid(Zeile, 5)
                Case "-3" : FirmWare_Text = Mid(Zeile, 5)
                Case "-4" : DateiZeit = Mid(Zeile, 5)
                Case "-5" : Kommentar = Mid(Zeile, 5)
                Case "-6"
                    cntpm = Val(Werte(1))
                    T_SLR = (Val(Werte(2)) = 1)
                    TETP = (Val(Werte(3)) = 1)
                    TExtTP = (Val(Werte(4)) = 1)
                    _TP = (Val(Werte(5)) = 1)
                    TP_ = (Val(Werte(6)) = 1)
                Case "-7"
                    lmin = Val(Werte(1))
                    lmax = Val(Werte(2))
                    rmin = Val(Werte(3))
                    rmax = Val(Werte(4))
                    Skalierung_aus_Datei = 1
                Case Else
                    Daten.Add(Werte)
            End Select
        Next

        Felder_anlegen(Daten.Count + 1)
        For i = 1 To Daten.Count
            Werte = Daten(i - 1)
            T1_feld(i) = Val(Werte(1))
            T2_feld(i) = Val(Werte(2))
            UZK_feld(i) = Val(Werte(3))
            RPM_feld(i) = Val(Werte(4))
            RPMS_feld(i) = Val(Werte(5))
            IQ_feld(i) = Val(Werte(6))
            ID_feld(i) = Val(Werte(7))
            IQS_feld(i) = Val(Werte(8))
            Signal1_feld(i) = Val(Werte(9))
            Signal2_feld(i) = Val(Werte(10))
        Next
        Flash_Zeilen = Daten.Count + 1
        Trace_Filename = IO.Path.GetFileName(SLT_Verzeichnis)
        Me.Text = Trace_Filename

        Trace_anzeigen()
    End Sub

    ''' <summary>
    ''' Arrays for samples 1 to Zeilen - 1; index Zeilen is read by the smoothing.
    ''' </summary>
    Private Sub Felder_anlegen(ByVal Zeilen As Integer)
        ReDim RPM_feld(Zeilen), RPMS_feld(Zeilen), IQ_feld(Zeilen), UZK_feld(Zeilen), T1_feld(Zeilen), T2_feld(Zeilen)
        ReDim IQS_feld(Zeilen), ID_feld(Zeilen), Signal1_feld(Zeilen), Signal2_feld(Zeilen), IQ2_feld(Zeilen), ID2_feld(Zeilen)
    End Sub

    ''' <summary>
    ''' Ranges of the samples, then the curves and the axes.
    ''' </summary>
    Private Sub Trace_anzeigen()
        maxcount = Flash_Zeilen - 1
        Bereich(UZK_feld, UZK_min, UZK_max)
        Bereich(T1_feld, T1_min, T1_max)
        Bereich(T2_feld, T2_min, T2_max)
        Bereich(IQ_feld, IQ_min, IQ_max)
        Bereich(IQS_feld, IQS_min, IQS_max)
        Bereich(ID_feld, ID_min, ID_max)
        Bereich(RPM_feld, RPM_min, RPM_max)
        Bereich(RPMS_feld, RPMS_min, RPMS_max)
        Bereich(Signal1_feld, Signal1_min, Signal1_max)
        Bereich(Signal2_feld, Signal2_min, Signal2_max)
        ' A sensor counts as missing by the rule Skalierung_neu uses.
        T1_OK = If((T1_max < 0.1) And (T1_min < -9.9), 0, 1)
        T2_OK = If(((T2_max < 0.1) And (T2_min < -9.9)) Or ((T2_min = 0) And (T2_max = 0)), 0, 1)

        Kurven_füllen()
        Trace_Daten_da = 1
        Init_Grafik()
        Kurven_erzeugen()
        zg1.AxisChange()
        zg1.Invalidate()
    End Sub

    Private Sub Bereich(ByVal Feld As Array, ByRef min As Double, ByRef max As Double)
        min = 0
        max = 0
        For i = 1 To Flash_Zeilen - 1
            If Feld(i) < min Then min = Feld(i)
            If Feld(i) > max Then max = Feld(i)
        Next
    End Sub

    ''' <summary>
    ''' Draws cursor 1 at Cursor_1x (X2, minutes) and Cursor_1y, or Cursor_1y2 with the cursors on
    ''' the right axis: the point, its vertical and horizontal lines, a mark at the right edge and
    ''' one at the bottom. A cursor not set is drawn empty.
    ''' </summary>
    Public Sub Cursor1()
        Cursor_zeichnen(Cursor_1_set, Cursor_1x, Cursor_1y, Cursor_1y2, Cursor_1_klick, Cursor_1x_klick, Cursor_1y_klick, Cursor_1_right, Cursor_1_down)
    End Sub

    Public Sub Cursor2()
        Cursor_zeichnen(Cursor_2_set, Cursor_2x, Cursor_2y, Cursor_2y2, Cursor_2_klick, Cursor_2x_klick, Cursor_2y_klick, Cursor_2_right, Cursor_2_down)
    End Sub

    Private Sub Cursor_zeichnen(ByVal gesetzt As Boolean, ByVal cx As Double, ByVal cy As Double, ByVal cy2 As Double,
                                ByVal klick As PointPairList, ByVal x_klick As PointPairList, ByVal y_klick As PointPairList,
                                ByVal right As PointPairList, ByVal down As PointPairList)
        klick.Clear()
        x_klick.Clear()
        y_klick.Clear()
        right.Clear()
        down.Clear()
        If gesetzt Then
            Dim yw As Double = If(Cursor_right_checked, cy2, cy)
            Dim Achse As Scale = If(Cursor_right_checked, myPane_TR.Y2Axis.Scale, myPane_TR.YAxis.Scale)
            klick.Add(cx, yw)
            x_klick.Add(cx, Achse.Min)
            x_klick.Add(cx, Achse.Max)
            y_klick.Add(myPane_TR.X2Axis.Scale.Min, yw)
            y_klick.Add(myPane_TR.X2Axis.Scale.Max, yw)
            right.Add(myPane_TR.XAxis.Scale.Max, yw)
            down.Add(cx, Achse.Min)
        End If
        zg1.Invalidate()
    End Sub

    ''' <summary>
    ''' Shows the set cursors in Label10: time (in the unit of CheckBox11) and value on the axis the
    ''' cursors use, and with both set their difference.
    ''' </summary>
    Public Sub Positionlabel()
        Dim f As Double = If(CheckBox11.Checked, 1, 60)
        Dim c1 As Double = If(Cursor_right_checked, Cursor_1y2, Cursor_1y)
        Dim c2 As Double = If(Cursor_right_checked, Cursor_2y2, Cursor_2y)
        Dim s As String = ""

        If Cursor_1_set Then s = "1: " & Format(Cursor_1x * f, "0.000") & " / " & Format(c1, "0.00")
        If Cursor_2_set Then s = s & vbCrLf & "2: " & Format(Cursor_2x * f, "0.000") & " / " & Format(c2, "0.00")
        If Cursor_1_set And Cursor_2_set Then
            s = s & vbCrLf & "Δ: " & Format((Cursor_2x - Cursor_1x) * f, "0.000") & " / " & Format(c2 - c1, "0.00")
        End If
        Label10.Text = s
    End Sub

    ''' <summary>
    ''' The window's place for Trace_LORMETRO_Load: size and position only from the Normal state, a
    ''' minimized window keeps the last state.
    ''' </summary>
    Private Sub Trace_LORMETRO_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.grafik_LORMETRO_size = Me.Size
            My.Settings.grafik_LORMETRO_position = Me.Location
        End If
        If Me.WindowState <> FormWindowState.Minimized Then
            My.Settings.grafik_LORMETRO_state = Me.WindowState
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Timer2 reads the mouse position for the readout in Label11 and for dragging a cursor.
    ''' </summary>
    Private Function Zg1_MouseMoveEvent(ByVal sender As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles zg1.MouseMoveEvent
        mousePt = e.Location
        Return False
    End Function

End Class
