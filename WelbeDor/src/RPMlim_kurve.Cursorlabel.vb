' Builds a hover label on the ZedGraph pane myPane_AP for the cursor point, where RPM is the x
' value and Iac (shown as IQ) is the y value. Each routine first derives ID from the electrical
' angular speed through F_ID. Then, by the shared is_menu mode, Eta_aktuell_label shows an
' efficiency (2 motor, 3 ECU, 4 system) and P_aktuell_label shows a power (5 mechanical, 6 AC, 7
' DC). Both build a two-line TextObj tagged "aktuell_label" and add it only when Point_in_Poly
' accepts the point for MKL_Area or CheckBox9 is checked. Placement depends on xscalefactor,
' yscalefactor and the current x-axis minimum.
Imports ZedGraph

Partial Public Class RPMlim_kurve
    Inherits System.Windows.Forms.Form

    'Kurve  Eta-Key-Datenpunkt oder Pmech-Key-Datenpunkt

    'für Kontextmenue

    '########################################################################################
    'pruefen ob innerhalb der Kurve aktuellen KeyNotePunkt anzeigen Eta_aktuell
    Private Sub Eta_aktuell_label(ByVal mousePt As Punkt)

        ' Starts with an empty label left of the cursor, so mouseText is never Nothing when
        ' is_menu matches none of 2, 3 or 4. Because Eta defaults to 50, such an empty label still
        ' passes the 0..100 check further down and is added when the point is accepted.
        Dim mouseText As TextObj
        'Eta in Prozent
        Dim Eta As Double = 50


        'links von Cursor anzeigen!!
        mouseText = New TextObj("", mousePt.RPM - 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Right, AlignV.Center)

        ' The first argument is the electrical angular speed in rad/s: RPM·PolePairs·π/30, which
        ' equals 2π·RPM/60·PolePairs. For example, 3000 RPM with 4 pole pairs gives
        ' 3000·4·3.1416/30 ≈ 1256.6. The same expression is passed to every F_ETA_* call below.
        Dim ID As Double = F_ID(mousePt.RPM * A_Konst_R.PolePairs * Math.PI / 30, mousePt.Iac, A_Konst_R)

        ' Efficiency is only computed while ID stays above -I_Regler_max. Otherwise the empty
        ' label at the else branch is used and Eta keeps its default of 50.
        If ID > -I_Regler_max Then
            ' Each is_menu branch picks the motor or generator formula by the sign of Iac. Iac = 0
            ' falls into the generator call. The result is multiplied by 100 to get percent.
            If is_menu = 2 Then

                '##########################################################################################################

                If mousePt.Iac > 0 Then
                    ' Positive Iac selects the motoring efficiency. The returned fraction, e.g.
                    ' 0.252345, becomes 25.2345 here.
                    Eta = F_ETA_Motor_mot_R(mousePt.RPM * A_Konst_R.PolePairs * Math.PI / 30, mousePt.Iac, ID, A_Konst_R) * 100 'Prozent!!

                Else
                    Eta = F_ETA_Motor_gen_R(mousePt.RPM * A_Konst_R.PolePairs * Math.PI / 30, mousePt.Iac, ID, A_Konst_R) * 100 'Prozent!!

                End If

                'Format 

                Eta = Eta * 100  '25,2345 => 2524,345
                ' CLng rounds to the nearest whole number, and \ then truncates by integer
                ' division. Tracing 25.2345: ·100 gives 2523.45, CLng gives 2523, \10 gives 252,
                ' /10 gives 25.2. A value too large for Long makes CLng throw.
                Eta = CLng(Eta) \ 10 '2524,345 => 252
                Eta = Eta / 10 ' 252 => 25,2

                ' The label flips sides at 60 % of xscalefactor past the axis minimum. For
                ' example, with Scale.Min 0 and xscalefactor 10000, a cursor at 7000 RPM exceeds
                ' 6000. The text is then right-aligned 150 RPM (1.5 % of 10000) to the left of the
                ' cursor, and lifted by 0.5 % of yscalefactor.
                If mousePt.RPM > xscalefactor * 0.6 + myPane_AP.XAxis.Scale.Min Then
                    'links von Cursor anzeigen!!
                    mouseText = New TextObj("ETA_mot=" + Format(Eta, "##0.0") + "%" + vbLf + "RPM= " + Format(mousePt.RPM, "##0.0") + "  IQ= " + Format(mousePt.Iac, "##0.0") + "Aac  ID= " + Format(ID, "0.0") + "Aac", mousePt.RPM - 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Right, AlignV.Center)
                Else
                    'rechts von Cursor anzeigen!!
                    mouseText = New TextObj("ETA_mot=" + Format(Eta, "##0.0") + "%" + vbLf + "RPM= " + Format(mousePt.RPM, "##0.0") + "  IQ= " + Format(mousePt.Iac, "##0.0") + "Aac  ID= " + Format(ID, "0.0") + "Aac", mousePt.RPM + 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Left, AlignV.Center)
                End If
                '###########################################################################################################
            ElseIf is_menu = 3 Then
                'Eta ECU
                '##########################################################################################################

                If mousePt.Iac > 0 Then
                    ' ECU mode uses the same angular speed, Iac and ID as the motor mode, only
                    ' with the ECU efficiency formulas.
                    Eta = F_ETA_ecu_mot_R(mousePt.RPM * A_Konst_R.PolePairs * Math.PI / 30, mousePt.Iac, ID, A_Konst_R) * 100 'Prozent!!

                Else
                    Eta = F_ETA_ecu_gen_R(mousePt.RPM * A_Konst_R.PolePairs * Math.PI / 30, mousePt.Iac, ID, A_Konst_R) * 100 'Prozent!!

                End If

                'Format 

                Eta = Eta * 100  '25,2345 => 2524,345
                ' Same one-decimal reduction as in the motor branch, e.g. 97.8861 goes to 9788.61,
                ' then 9789, then 978, then 97.8.
                Eta = CLng(Eta) \ 10 '2524,345 => 252
                Eta = Eta / 10 ' 252 => 25,2

                ' Same left/right flip at 60 % of xscalefactor past Scale.Min, so the text stays
                ' inside the plotted range near the right edge.
                If mousePt.RPM > xscalefactor * 0.6 + myPane_AP.XAxis.Scale.Min Then
                    'links von Cursor anzeigen!!
                    mouseText = New TextObj("ETA_ECU=" + Format(Eta, "##0.0") + "%" + vbLf + "RPM= " + Format(mousePt.RPM, "##0.0") + "  IQ= " + Format(mousePt.Iac, "##0.0") + "Aac  ID= " + Format(ID, "0.0") + "Aac", mousePt.RPM - 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Right, AlignV.Center)
                Else
                    'rechts von Cursor anzeigen!!
                    mouseText = New TextObj("ETA_ECU=" + Format(Eta, "##0.0") + "%" + vbLf + "RPM= " + Format(mousePt.RPM, "##0.0") + "  IQ= " + Format(mousePt.Iac, "##0.0") + "Aac  ID= " + Format(ID, "0.0") + "Aac", mousePt.RPM + 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Left, AlignV.Center)
                End If
            ElseIf is_menu = 4 Then
                'Eta SYS 
                '##########################################################################################################

                If mousePt.Iac > 0 Then
                    ' System mode combines into the F_ETA_sys_* result. Positive Iac selects the
                    ' motoring form.
                    Eta = F_ETA_sys_mot_R(mousePt.RPM * A_Konst_R.PolePairs * Math.PI / 30, mousePt.Iac, ID, A_Konst_R) * 100 'Prozent!!

                Else
                    ' Zero or negative Iac selects the generating form of the system efficiency.
                    Eta = F_ETA_sys_gen_R(mousePt.RPM * A_Konst_R.PolePairs * Math.PI / 30, mousePt.Iac, ID, A_Konst_R) * 100 'Prozent!!

                End If

                'Format 

                Eta = Eta * 100  '25,2345 => 2524,345
                ' Same rounding chain: ×100, CLng to nearest, integer division by 10, /10 to keep
                ' one decimal.
                Eta = CLng(Eta) \ 10 '2524,345 => 252
                Eta = Eta / 10 ' 252 => 25,2

                ' The label side is chosen the same way as in the motor and ECU branches.
                If mousePt.RPM > xscalefactor * 0.6 + myPane_AP.XAxis.Scale.Min Then
                    'links von Cursor anzeigen!!
                    mouseText = New TextObj("ETA_sys=" + Format(Eta, "##0.0") + "%" + vbLf + "RPM= " + Format(mousePt.RPM, "##0.0") + "  IQ= " + Format(mousePt.Iac, "##0.0") + "Aac  ID= " + Format(ID, "0.0") + "Aac", mousePt.RPM - 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Right, AlignV.Center)
                Else
                    'rechts von Cursor anzeigen!!
                    mouseText = New TextObj("ETA_sys=" + Format(Eta, "##0.0") + "%" + vbLf + "RPM= " + Format(mousePt.RPM, "##0.0") + "  IQ= " + Format(mousePt.Iac, "##0.0") + "Aac  ID= " + Format(ID, "0.0") + "Aac", mousePt.RPM + 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Left, AlignV.Center)
                End If
                '###########################################################################################################
            End If
        Else
            ' With ID at or below -I_Regler_max no value is shown. The empty label is placed right
            ' of the cursor.
            mouseText = New TextObj("", mousePt.RPM + 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Left, AlignV.Center)
        End If


        ' The tag is the only marker that identifies this object inside GraphObjList.
        mouseText.Tag = "aktuell_label"
        ' The font is fixed at 9 points for every mode, including the empty label.
        mouseText.FontSpec.Size = 9

        ' Clipping keeps labels near the pane border from drawing outside the chart rectangle.
        mouseText.IsClippedToChartRect = True

        ' The bounds are exclusive, so exactly 0, exactly 100 and any value outside them produce
        ' no label at all. kontextlabel_point_ok is set only on the accepted path and is not
        ' cleared anywhere in this file.
        If Eta < 100 And Eta > 0 Then
            'nur die Punkte anzeigen innerhalb der MKL_Area , P_Kurve innerhalb MKL_Area
            If Point_in_Poly(MKL_Area, mousePt, 100) Or CheckBox9.Checked Then
                '(2kHz)hier aktuell die Keylabel anzeigen!!
                kontextlabel_point_ok = True
                ' Adds to GraphObjList without removing earlier objects with the same tag.
                myPane_AP.GraphObjList.Add(mouseText)
            End If
        End If
    End Sub
    '########################################################################################
    '########################################################################################
    'pruefen ob innerhalb der Kurve aktuellen KeyNotePunkt anzeigen P_aktuell
    Private Sub P_aktuell_label(ByVal mousePt As Punkt)

        'P in WAtt
        Dim P As Double = 50
        ' P defaults to 50, but unlike the efficiency label no range test is applied to P. The
        ' label is added whenever the area test or CheckBox9 allows it.
        Dim mouseText As TextObj

        'links von Cursor anzeigen!!
        mouseText = New TextObj("", mousePt.RPM - 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Right, AlignV.Center)

        ' ID comes from the same electrical speed RPM·PolePairs·π/30 and Iac as in
        ' Eta_aktuell_label.
        Dim ID As Double = F_ID(mousePt.RPM * A_Konst_R.PolePairs * Math.PI / 30, mousePt.Iac, A_Konst_R)

        ' As for efficiency, values are only computed while ID stays above -I_Regler_max.
        ' Otherwise an empty label right of the cursor is used.
        If ID > -I_Regler_max Then
            ' Mode 5 shows mechanical power in watts from F_Pmech_R. Modes 6 and 7 below use
            ' F_Pac_R and F_Pdc_R with the same arguments.
            If is_menu = 5 Then
                'pruefen ob Punkt innerhalb der Kurve liegt
                'IQ und ID in Ampere
                P = F_Pmech_R(mousePt.RPM * A_Konst_R.PolePairs * Math.PI / 30, mousePt.Iac, ID, A_Konst_R)
                ' Rounding chain for power: 1234.567 goes to 123456.7, CLng gives 123457, \10
                ' gives 12345, /10 gives 1234.5.
                P = P * 100

                P = CLng(P) \ 10

                P = P / 10
                '##########################################################################################################
                If Obergrenze_value < 1000 Then
                    ' Below an Obergrenze_value of 1000 the power keeps one decimal ("##0.0"). At
                    ' 1000 and above the else branch formats it with "##0", dropping the decimal.
                    If mousePt.RPM > xscalefactor * 0.6 + myPane_AP.XAxis.Scale.Min Then
                        'links von Cursor anzeigen!!
                        mouseText = New TextObj("P_mech=" + Format(P, "##0.0") + "W" + vbLf + "RPM= " + Format(mousePt.RPM, "##0.0") + "  IQ= " + Format(mousePt.Iac, "##0.0") + "Aac  ID= " + Format(ID, "0.0") + "Aac", mousePt.RPM - 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Right, AlignV.Center)
                    Else
                        'rechts von Cursor anzeigen!!
                        mouseText = New TextObj("P_mech=" + Format(P, "##0.0") + "W" + vbLf + "RPM= " + Format(mousePt.RPM, "##0.0") + "  IQ= " + Format(mousePt.Iac, "##0.0") + "Aac  ID= " + Format(ID, "0.0") + "Aac", mousePt.RPM + 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Left, AlignV.Center)
                    End If
                Else
                    ' Whole-watt display for the larger scale, with the same 60 % left/right flip
                    ' as the one-decimal case.
                    If mousePt.RPM > xscalefactor * 0.6 + myPane_AP.XAxis.Scale.Min Then
                        'links von Cursor anzeigen!!
                        mouseText = New TextObj("P_mech=" + Format(P, "##0") + "W" + vbLf + "RPM= " + Format(mousePt.RPM, "##0.0") + "  IQ= " + Format(mousePt.Iac, "##0.0") + "Aac  ID= " + Format(ID, "0.0") + "Aac", mousePt.RPM - 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Right, AlignV.Center)
                    Else
                        'rechts von Cursor anzeigen!!
                        mouseText = New TextObj("P_mech=" + Format(P, "##0") + "W" + vbLf + "RPM= " + Format(mousePt.RPM, "##0.0") + "  IQ= " + Format(mousePt.Iac, "##0.0") + "Aac  ID= " + Format(ID, "0.0") + "Aac", mousePt.RPM + 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Left, AlignV.Center)
                    End If
                End If
                '###########################################################################################################
            ElseIf is_menu = 6 Then
                'pruefen ob Punkt innerhalb der Kurve liegt
                'IQ und ID in Ampere
                P = F_Pac_R(mousePt.RPM * A_Konst_R.PolePairs * Math.PI / 30, mousePt.Iac, ID, A_Konst_R)
                ' AC power uses the same one-decimal rounding: ×100, CLng, \10, /10.
                P = P * 100

                P = CLng(P) \ 10

                P = P / 10
                '##########################################################################################################
                If Obergrenze_value < 1000 Then
                    ' The Obergrenze_value threshold again decides between one decimal and whole
                    ' watts for P_ac.
                    If mousePt.RPM > xscalefactor * 0.6 + myPane_AP.XAxis.Scale.Min Then
                        'links von Cursor anzeigen!!
                        mouseText = New TextObj("P_ac=" + Format(P, "##0.0") + "W" + vbLf + "RPM= " + Format(mousePt.RPM, "##0.0") + "  IQ= " + Format(mousePt.Iac, "##0.0") + "Aac  ID= " + Format(ID, "0.0") + "Aac", mousePt.RPM - 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Right, AlignV.Center)
                    Else
                        'rechts von Cursor anzeigen!!
                        mouseText = New TextObj("P_ac=" + Format(P, "##0.0") + "W" + vbLf + "RPM= " + Format(mousePt.RPM, "##0.0") + "  IQ= " + Format(mousePt.Iac, "##0.0") + "Aac  ID= " + Format(ID, "0.0") + "Aac", mousePt.RPM + 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Left, AlignV.Center)
                    End If
                Else
                    ' Whole-watt P_ac text, placed left of the cursor past 60 % of xscalefactor
                    ' and right of it otherwise.
                    If mousePt.RPM > xscalefactor * 0.6 + myPane_AP.XAxis.Scale.Min Then
                        'links von Cursor anzeigen!!
                        mouseText = New TextObj("P_ac=" + Format(P, "##0") + "W" + vbLf + "RPM= " + Format(mousePt.RPM, "##0.0") + "  IQ= " + Format(mousePt.Iac, "##0.0") + "Aac  ID= " + Format(ID, "0.0") + "Aac", mousePt.RPM - 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Right, AlignV.Center)
                    Else
                        'rechts von Cursor anzeigen!!
                        mouseText = New TextObj("P_ac=" + Format(P, "##0") + "W" + vbLf + "RPM= " + Format(mousePt.RPM, "##0.0") + "  IQ= " + Format(mousePt.Iac, "##0.0") + "Aac  ID= " + Format(ID, "0.0") + "Aac", mousePt.RPM + 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Left, AlignV.Center)
                    End If
                End If
                '###########################################################################################################
            ElseIf is_menu = 7 Then
                'pruefen ob Punkt innerhalb der Kurve liegt
                'IQ und ID in Ampere
                P = F_Pdc_R(mousePt.RPM * A_Konst_R.PolePairs * Math.PI / 30, mousePt.Iac, ID, A_Konst_R)
                ' DC power from F_Pdc_R goes through the identical rounding chain.
                P = P * 100

                ' Integer division truncates toward zero, so a negative power such as -12.345 goes
                ' to -1234.5, then -1234, then -123, then -12.3.
                P = CLng(P) \ 10

                P = P / 10
                '##########################################################################################################
                If Obergrenze_value < 1000 Then
                    ' P_dc follows the same Obergrenze_value and left/right rules as the other two
                    ' power modes.
                    If mousePt.RPM > xscalefactor * 0.6 + myPane_AP.XAxis.Scale.Min Then
                        'links von Cursor anzeigen!!
                        mouseText = New TextObj("P_dc=" + Format(P, "##0.0") + "W" + vbLf + "RPM= " + Format(mousePt.RPM, "##0.0") + "  IQ= " + Format(mousePt.Iac, "##0.0") + "Aac  ID= " + Format(ID, "0.0") + "Aac", mousePt.RPM - 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Right, AlignV.Center)
                    Else
                        'rechts von Cursor anzeigen!!
                        mouseText = New TextObj("P_dc=" + Format(P, "##0.0") + "W" + vbLf + "RPM= " + Format(mousePt.RPM, "##0.0") + "  IQ= " + Format(mousePt.Iac, "##0.0") + "Aac  ID= " + Format(ID, "0.0") + "Aac", mousePt.RPM + 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Left, AlignV.Center)
                    End If
                Else
                    ' Whole-watt P_dc branch for an Obergrenze_value of 1000 or more.
                    If mousePt.RPM > xscalefactor * 0.6 + myPane_AP.XAxis.Scale.Min Then
                        'links von Cursor anzeigen!!
                        mouseText = New TextObj("P_dc=" + Format(P, "##0") + "W" + vbLf + "RPM= " + Format(mousePt.RPM, "##0.0") + "  IQ= " + Format(mousePt.Iac, "##0.0") + "Aac  ID= " + Format(ID, "0.0") + "Aac", mousePt.RPM - 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Right, AlignV.Center)
                    Else
                        'rechts von Cursor anzeigen!!
                        mouseText = New TextObj("P_dc=" + Format(P, "##0") + "W" + vbLf + "RPM= " + Format(mousePt.RPM, "##0.0") + "  IQ= " + Format(mousePt.Iac, "##0.0") + "Aac  ID= " + Format(ID, "0.0") + "Aac", mousePt.RPM + 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Left, AlignV.Center)
                    End If
                End If
                '###########################################################################################################
            End If
        Else
            ' Empty label for ID at or below -I_Regler_max, placed right of the cursor.
            mouseText = New TextObj("", mousePt.RPM + 1.5 * xscalefactor / 100, mousePt.Iac + 0.5 * yscalefactor / 100, CoordType.AxisXYScale, AlignH.Left, AlignV.Center) With {.Tag = "aktuell_label"}

        End If
        ' The tag is assigned on every path, so all power labels share the marker used by the
        ' efficiency labels.
        mouseText.Tag = "aktuell_label"
        mouseText.FontSpec.Size = 9
        ' Clipping keeps power labels inside the chart rectangle, as in Eta_aktuell_label.
        mouseText.IsClippedToChartRect = True
        'nur die Punkte anzeigen innerhalb der MKL_Area , P_Kurve innerhalb MKL_Area
        If Point_in_Poly(MKL_Area, mousePt, 100) Or CheckBox9.Checked Then

            '(2kHz)hier aktuell die Keylabel anzeigen!!
            myPane_AP.GraphObjList.Add(mouseText)

        End If


    End Sub
    '########################################################################################

End Class
