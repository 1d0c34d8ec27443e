' Computes the power flows and efficiencies of an electric drive at one operating point, given
' speed w, currents iq and id and the constants in A_Konst, and handles a few form controls. The
' power functions build on each other. AC power is ideal power plus copper loss, and mechanical
' power is ideal power minus iron loss. DC power is AC power plus controller loss, and the loss
' functions add motor and controller parts. Each efficiency function divides two of these powers
' and returns fixed values above one when the divisor is zero or the ratio is negative. The event
' handlers set form-level fields used for picture mode and current limit.
Partial Public Class RPMlim_kurve
    Inherits System.Windows.Forms.Form

    '######################################################################################################

    Structure A_Konst
        Dim R As Double      '(Ohm)
        Dim M2 As Double   '(Ncm/°C)
        Dim M1 As Double   '(Ncm/A/°C)
        Dim M0 As Double
        ''' <summary>
        ''' E2, E1 and E0 are the quadratic, linear and constant coefficients that F_Pv_ecu_R
        ''' applies to the current magnitude.
        ''' </summary>
        Dim E2 As Double     'Verlustkonst. I2/(1/s)
        Dim E1 As Double     'Verlustkonst. I/(1/s)
        Dim E0 As Double     'Verlustkonst.(1/s)
        Dim KT As Double     '(Ncm/A)
        Dim KV As Double     '(V/(1/min)
        Dim Ke As Double      '(V/(1/s))
        Dim Ld As Double     '(H)
        Dim Lq As Double     '(H)
        Dim Id_a As Double   'A
        Dim Iq_a As Double   'A
        Dim RPM_a As Double 'RPM
        Dim UZK_a As Double 'V
        Dim PolePairs As Double
        Dim LdLq As Double
        Dim klein_ke As Double
        Dim Schwelle As Double
    End Structure

#Region " Variable "
    Structure Colour
        Public BufferBytes() As Byte
    End Structure

    Structure Koord4D
        Dim x As Double
        Dim y As Double
        Dim z As Double
        Dim phi As Double
    End Structure

    Friend Structure Punkt
        Dim RPM As Double  'Rechtswert
        Dim Iac As Double   'Hochwert
    End Structure

    Friend Structure Punktlist
        Dim Count As Integer
        Dim Punkte() As Punkt
    End Structure

    Friend Structure Area
        Dim Count As UInt16
        Dim Polygon() As Integer
    End Structure

    Friend Structure Polygonlist
        Dim Count As UInt16
        Dim Polygone() As Polygon
    End Structure

    Friend Structure Polygon
        Dim Count As Integer
        Dim Polygonpunkte() As Polygonpunkt
        Dim Schnittpunkte() As Integer
    End Structure

    Friend Structure Polygonpunkt
        Dim ho As Integer           'Eigentlicher Speicher Ort
    End Structure

#End Region   ' Variable

#Region "   @@@@@@@@@@@@   Galvilor   @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@"

#Region "   Galvilor"
    '   ================================================================================
    '   =
    '   =            Calculationen und Vorgabe-Kontrollen:
    '   =            -------------------------------------
    '   =            Der Galvilor bezogene Calculationen
    '   ================================================================================

#Region "   Antriebswirkungsgrade"
    ''' <summary>
    ''' AC power over mechanical power. Mechanical power is computed first, so AC power is only
    ''' evaluated when the divisor is nonzero. A zero divisor yields 1.03 and a negative ratio
    ''' yields 1.02, and larger ratios pass through uncapped.
    ''' </summary>
    Public Function F_ETA_Motor_gen_R(ByVal w As Double, ByVal iq As Double, ByVal id As Double, ByVal Konst As A_Konst) As Single
        Dim PMech, PAC, ETA As Single
        PMech = F_Pmech_R(w, iq, id, Konst)
        If PMech <> 0 Then
            PAC = F_Pac_R(w, iq, id, Konst)
            ETA = PAC / PMech
        Else
            ETA = 1.03
        End If
        If ETA < 0 Then ETA = 1.02
        F_ETA_Motor_gen_R = ETA
    End Function

    'Pdc => E-motor
    Public Function F_ETA_ecu_mot_R(ByVal w As Double, ByVal iq As Double, ByVal id As Double, ByVal Konst As A_Konst) As Single
        ' Example: Pac 900 and Pdc 1000 give 0.9. Only the two controller efficiencies also cap at
        ' 1.03, so a ratio above that returns the same value as the zero-divisor case.
        Dim PDC, PAC, ETA As Single
        PDC = F_Pdc_R(w, iq, id, Konst)
        If PDC <> 0 Then
            PAC = F_Pac_R(w, iq, id, Konst)
            ETA = PAC / PDC
        Else
            ETA = 1.03
        End If
        If ETA < 0 Then ETA = 1.02
        If ETA > 1.03 Then ETA = 1.03
        F_ETA_ecu_mot_R = ETA
    End Function

    'Pdc => E-generator
    Public Function F_ETA_ecu_gen_R(ByVal w As Double, ByVal iq As Double, ByVal id As Double, ByVal Konst As A_Konst) As Single
        Dim PDC, PAC, ETA As Single
        ' This is the inverse direction of F_ETA_ecu_mot_R, DC over AC, so AC power is the divisor
        ' tested for zero here.
        PAC = F_Pac_R(w, iq, id, Konst)
        If PAC <> 0 Then
            PDC = F_Pdc_R(w, iq, id, Konst)
            ETA = PDC / PAC
        Else
            ETA = 1.03
        End If
        If ETA < 0 Then ETA = 1.02
        If ETA > 1.03 Then ETA = 1.03
        F_ETA_ecu_gen_R = ETA
    End Function

    'Pdc =>> Pmech ( Motorbetrieb)
    Public Function F_ETA_sys_mot_R(ByVal w As Double, ByVal iq As Double, ByVal id As Double, ByVal Konst As A_Konst) As Single
        Dim PDC, PMech, ETA As Single
        ' Mechanical over DC power, with no upper cap, so a mechanical power above the DC power is
        ' returned as a value over one.
        PDC = F_Pdc_R(w, iq, id, Konst)
        If PDC <> 0 Then
            PMech = F_Pmech_R(w, iq, id, Konst)
            ETA = PMech / PDC
        Else
            ETA = 1.03
        End If
        If ETA < 0 Then ETA = 1.02
        F_ETA_sys_mot_R = ETA
    End Function
    'Pdc <= Pmech ( Generatorbetrieb)
    Public Function F_ETA_sys_gen_R(ByVal w As Double, ByVal iq As Double, ByVal id As Double, ByVal Konst As A_Konst) As Single
        Dim PDC, PMech, ETA As Single
        ' DC over mechanical power, the counterpart of F_ETA_sys_mot_R for power flowing back from
        ' the shaft.
        PMech = F_Pmech_R(w, iq, id, Konst)
        If PMech <> 0 Then
            PDC = F_Pdc_R(w, iq, id, Konst)
            ETA = PDC / PMech
        Else
            ETA = 1.03
        End If
        If ETA < 0 Then ETA = 1.02
        F_ETA_sys_gen_R = ETA
    End Function
#End Region

#Region "   Leistangen"
    Public Function F_Pac_R(ByVal w As Double, ByVal iq As Double, ByVal id As Double, ByVal Konst As A_Konst) As Single
        ' Every power function returns Single although its inputs are Double, so results carry
        ' single precision.
        F_Pac_R = F_Pideal(w, iq, id, Konst) + F_Pcu(iq, id, Konst)
    End Function

    Public Function F_Pmech_R(ByVal w As Double, ByVal iq As Double, ByVal id As Double, ByVal Konst As A_Konst) As Single
        ' Because Pac adds copper loss and Pmech subtracts iron loss, Pac minus Pmech equals
        ' F_Pv_mot_R, apart from rounding.
        F_Pmech_R = F_Pideal(w, iq, id, Konst) - F_Pfe(w, iq, id, Konst)
    End Function

    Public Function F_Pdc_R(ByVal w As Double, ByVal iq As Double, ByVal id As Double, ByVal Konst As A_Konst) As Single
        ' Controller loss is stacked on top of AC power, so Pdc minus Pmech equals F_Pv_sys_R.
        F_Pdc_R = F_Pac_R(w, iq, id, Konst) + F_Pv_ecu_R(w, iq, id, Konst)
    End Function

    Public Function F_Pv_mot_R(ByVal w As Double, ByVal iq As Double, ByVal id As Double, ByVal Konst As A_Konst) As Single
        F_Pv_mot_R = F_Pcu(iq, id, Konst) + F_Pfe(w, iq, id, Konst)
    End Function

    Public Function F_Pv_ecu_R(ByVal w As Double, ByVal iq As Double, ByVal id As Double, ByVal Konst As A_Konst) As Single
        Dim Iac As Double
        ' Controller loss depends only on the current magnitude, never on w. Example: iq 3 and id
        ' 4 give Iac 5. With E2 0.01, E1 0.5 and E0 2 the loss is 5*(0.05+0.5)+2 = 4.75, and at
        ' zero current it is E0 alone.
        Iac = Math.Sqrt(iq * iq + id * id)          'Pcu2:(Iq2+Id2)
        ' Nested form of E2*Iac² + E1*Iac + E0.
        F_Pv_ecu_R = Iac * (Konst.E2 * Iac + Konst.E1) + Konst.E0
    End Function

    Public Function F_Pv_sys_R(ByVal w As Double, ByVal iq As Double, ByVal id As Double, ByVal Konst As A_Konst) As Single
        F_Pv_sys_R = F_Pv_mot_R(w, iq, id, Konst) + F_Pv_ecu_R(w, iq, id, Konst)
    End Function
#End Region
#End Region
#End Region

#Region "   @@@@@@@@@@@@   Natural   @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@"

#Region "   Natural"
    '   ================================================================================
    '   =
    '   =            Calculationen und Vorgabe-Kontrollen:
    '   =            -------------------------------------
    '   =            Der Natural bezogene Calculationen
    '   ================================================================================

#Region "   Antriebswirkungsgrade"
#End Region


#End Region

#End Region

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' The three radio buttons store mode 1, 2 or 3 in Fast_picture. The handler also runs when
        ' a button is unchecked, so the stored value is that of whichever handler ran last.
        Fast_picture = 1
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Fast_picture = 2
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        Fast_picture = 3
    End Sub

    Private Sub CheckBox4_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            ' Checked restores the original limit kept in I_Regler_max_org, and unchecked replaces
            ' it with the fixed value 100000.
            I_Regler_max = I_Regler_max_org
        Else
            I_Regler_max = 100000
        End If
        ' The squared limit is recomputed after every change so it stays consistent with
        ' I_Regler_max. For example, a limit of 200 gives 40000.
        I_Regler_max2 = I_Regler_max * I_Regler_max
    End Sub
End Class
