' Marks grid cells where a sampled value changes along a short straight run of points, using
' either Punktberechnen_M_HL or Punktberechnen_G_HL with the delegate each method is given. Each
' method samples the two ends of a horizontal or vertical run of 32, 8 or 4 steps, and walks the
' run point by point only where the ends differ. The 32-step methods first halve the run to 16 and
' then to 8 steps before walking. A walk writes 1 into z_HL_I at each point whose value differs
' from the one before, unless either value is 4. x_X_min, Y_max_m_y and Y_max_m_Y_min_g_y are read
' here but never set, and every call overwrites P00 to P32, PZ and PZA.
Partial Public Class RPMlim_kurve
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Change grid for every method. A cell is set to 1 where a change was found, and it is never
    ''' cleared or resized here, so it must already cover every offset a call reaches.
    ''' </summary>
    Private z_HL_I%(,)
    ''' <summary>
    ''' Column of z_HL_I that point x of the current call maps to; step i along a horizontal run
    ''' lands in column x_X_min + i.
    ''' </summary>
    Dim x_X_min%
    ''' <summary>
    ''' Row of z_HL_I for point y in the M_HL methods; a vertical M_HL run marks row Y_max_m_y - i,
    ''' so the row falls as y grows.
    ''' </summary>
    Dim Y_max_m_y%
    ''' <summary>
    ''' Row of z_HL_I for point y in the G_HL methods; unlike Y_max_m_y, a vertical G_HL run marks
    ''' row Y_max_m_Y_min_g_y + i.
    ''' </summary>
    Dim Y_max_m_Y_min_g_y%
    ''' <summary>
    ''' Sampled values at offsets 0, 4, 8, 16, 24 and 32 from the start of a run; a value is only
    ''' current if the branch that computes it ran in the same call.
    ''' </summary>
    Dim P00%, P04%, P08%, P16%, P24%, P32%
    ''' <summary>
    ''' PZ holds the value at the current step and PZA the value at the step before during a
    ''' point-by-point walk.
    ''' </summary>
    Dim PZ%, PZA%

    ''' <summary>
    ''' Bisects a 32-step horizontal run. Example: values 1 at 0, 2 at 16 and 2 at 32 skip the
    ''' second half without sampling 24; if the value at 8 is 1, only steps 9 to 16 are walked, so
    ''' 12 samples are taken instead of 33.
    ''' </summary>
    Private Sub Linie_füllen_M_HL_H_32(x%, y%, ByRef fpointer As System.Func(Of Double, Double, Double, A_Konst, Single))
        '   Ausgangswert
        P00 = Punktberechnen_M_HL(x, y, fpointer)
        P32 = Punktberechnen_M_HL(x + 32, y, fpointer)
        ' A run whose two ends give the same value counts as unchanged, so a change that returns
        ' to the start value inside it leaves no mark.
        If (P00 <> P32) Then
            P16 = Punktberechnen_M_HL(x + 16, y, fpointer)
            ' P08 is sampled only when the first half changes, and it is read only inside this
            ' branch.
            If (P00 <> P16) Then
                P08 = Punktberechnen_M_HL(x + 8, y, fpointer)
                If P00 <> P08 Then
                    ' The walk starts from the value already sampled at offset 0; step 8 is
                    ' sampled again even though P08 holds it.
                    PZ = P00
                    For i As Integer = 1 To 8
                        PZA = PZ
                        PZ = Punktberechnen_M_HL(x + i, y, fpointer)
                        ' A step is marked only when its value differs from the previous one and
                        ' neither value is 4. Example: values 1, 1, 4, 2 at steps 0 to 3 mark
                        ' nothing, while 1, 1, 2 mark step 2.
                        If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                        ' The mark goes on the later of the two differing points, in the run's
                        ' row.
                        z_HL_I(x_X_min + i, Y_max_m_y) = 1
                    Next
                End If
                ' Checked even when P00 equals P08, because the change may lie in the second
                ' quarter; the walk starts from P08, so step 9 is compared with offset 8.
                If P08 <> P16 Then
                    PZ = P08
                    For i As Integer = 9 To 16
                        PZA = PZ
                        PZ = Punktberechnen_M_HL(x + i, y, fpointer)
                        If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                        z_HL_I(x_X_min + i, Y_max_m_y) = 1
                    Next
                End If
            End If
            ' Tested even if the first half was unchanged, since P16 is always sampled once the
            ' full run's ends differ.
            If (P16 <> P32) Then
                P24 = Punktberechnen_M_HL(x + 24, y, fpointer)
                If (P16 <> P24) Then
                    PZ = P16
                    For i As Integer = 17 To 24
                        PZA = PZ
                        PZ = Punktberechnen_M_HL(x + i, y, fpointer)
                        If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                        z_HL_I(x_X_min + i, Y_max_m_y) = 1
                    Next
                End If
                If P24 <> P32 Then
                    PZ = P24
                    For i As Integer = 25 To 32
                        PZA = PZ
                        PZ = Punktberechnen_M_HL(x + i, y, fpointer)
                        If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                        z_HL_I(x_X_min + i, Y_max_m_y) = 1
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same bisection as the M_HL horizontal method, but vertical and using Punktberechnen_G_HL: y
    ''' moves by i and marks go to row Y_max_m_Y_min_g_y + i in column x_X_min.
    ''' </summary>
    Private Sub Linie_füllen_G_HL_V_32(x%, y%, ByRef fpointer2 As System.Func(Of Double, Double, Double, A_Konst, Single))
        '   Ausgangswert
        P00 = Punktberechnen_G_HL(x, y, fpointer2)
        P32 = Punktberechnen_G_HL(x, y + 32, fpointer2)
        If (P00 <> P32) Then
            P16 = Punktberechnen_G_HL(x, y + 16, fpointer2)
            If (P00 <> P16) Then
                P08 = Punktberechnen_G_HL(x, y + 8, fpointer2)
                If P00 <> P08 Then
                    PZ = P00
                    For i As Integer = 1 To 8
                        PZA = PZ
                        PZ = Punktberechnen_G_HL(x, y + i, fpointer2)
                        If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                        z_HL_I(x_X_min, Y_max_m_Y_min_g_y + i) = 1
                    Next
                End If
                If P08 <> P16 Then
                    PZ = P08
                    For i As Integer = 9 To 16
                        PZA = PZ
                        PZ = Punktberechnen_G_HL(x, y + i, fpointer2)
                        If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                        z_HL_I(x_X_min, Y_max_m_Y_min_g_y + i) = 1
                    Next
                End If
            End If
            If (P16 <> P32) Then
                P24 = Punktberechnen_G_HL(x, y + 24, fpointer2)
                If (P16 <> P24) Then
                    PZ = P16
                    For i As Integer = 17 To 24
                        PZA = PZ
                        PZ = Punktberechnen_G_HL(x, y + i, fpointer2)
                        If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                        z_HL_I(x_X_min, Y_max_m_Y_min_g_y + i) = 1
                    Next
                End If
                If P24 <> P32 Then
                    PZ = P24
                    For i As Integer = 25 To 32
                        PZA = PZ
                        PZ = Punktberechnen_G_HL(x, y + i, fpointer2)
                        If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                        z_HL_I(x_X_min, Y_max_m_Y_min_g_y + i) = 1
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Horizontal G_HL counterpart: x moves by i and marks go to column x_X_min + i in row
    ''' Y_max_m_Y_min_g_y.
    ''' </summary>
    Private Sub Linie_füllen_G_HL_H_32(x%, y%, ByRef fpointer2 As System.Func(Of Double, Double, Double, A_Konst, Single))
        '   Ausgangswert
        P00 = Punktberechnen_G_HL(x, y, fpointer2)
        P32 = Punktberechnen_G_HL(x + 32, y, fpointer2)
        If (P00 <> P32) Then
            P16 = Punktberechnen_G_HL(x + 16, y, fpointer2)
            If (P00 <> P16) Then
                P08 = Punktberechnen_G_HL(x + 8, y, fpointer2)
                If P00 <> P08 Then
                    PZ = P00
                    For i As Integer = 1 To 8
                        PZA = PZ
                        PZ = Punktberechnen_G_HL(x + i, y, fpointer2)
                        If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                        z_HL_I(x_X_min + i, Y_max_m_Y_min_g_y) = 1
                    Next
                End If
                If P08 <> P16 Then
                    PZ = P08
                    For i As Integer = 9 To 16
                        PZA = PZ
                        PZ = Punktberechnen_G_HL(x + i, y, fpointer2)
                        If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                        z_HL_I(x_X_min + i, Y_max_m_Y_min_g_y) = 1
                    Next
                End If
            End If
            If (P16 <> P32) Then
                P24 = Punktberechnen_G_HL(x + 24, y, fpointer2)
                If (P16 <> P24) Then
                    PZ = P16
                    For i As Integer = 17 To 24
                        PZA = PZ
                        PZ = Punktberechnen_G_HL(x + i, y, fpointer2)
                        If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                        z_HL_I(x_X_min + i, Y_max_m_Y_min_g_y) = 1
                    Next
                End If
                If P24 <> P32 Then
                    PZ = P24
                    For i As Integer = 25 To 32
                        PZA = PZ
                        PZ = Punktberechnen_G_HL(x + i, y, fpointer2)
                        If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                        z_HL_I(x_X_min + i, Y_max_m_Y_min_g_y) = 1
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Single-quarter vertical M_HL run of 8: the values at 0 and 8 decide whether steps 1 to 8 are
    ''' walked at all.
    ''' </summary>
    Private Sub Linie_füllen_M_HL_V_8(x%, y%, ByRef fpointer As System.Func(Of Double, Double, Double, A_Konst, Single))
        '   Ausgangswert
        P00 = Punktberechnen_M_HL(x, y, fpointer)
        P08 = Punktberechnen_M_HL(x, y + 8, fpointer)
        If P00 <> P08 Then
            PZ = P00
            For i As Integer = 1 To 8
                PZA = PZ
                PZ = Punktberechnen_M_HL(x, y + i, fpointer)
                If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                ' Rows count downward here. With Y_max_m_y = 100, a change at step 3 sets row 97.
                z_HL_I(x_X_min, Y_max_m_y - i) = 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Horizontal M_HL run of 8, marking column x_X_min + i in row Y_max_m_y.
    ''' </summary>
    Private Sub Linie_füllen_M_HL_H_8(x%, y%, ByRef fpointer As System.Func(Of Double, Double, Double, A_Konst, Single))
        '   Ausgangswert
        P00 = Punktberechnen_M_HL(x, y, fpointer)
        P08 = Punktberechnen_M_HL(x + 8, y, fpointer)
        If P00 <> P08 Then
            PZ = P00
            For i As Integer = 1 To 8
                PZA = PZ
                PZ = Punktberechnen_M_HL(x + i, y, fpointer)
                If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                z_HL_I(x_X_min + i, Y_max_m_y) = 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Vertical G_HL run of 8; unlike the M_HL vertical runs, the row index rises with the step.
    ''' </summary>
    Private Sub Linie_füllen_G_HL_V_8(x%, y%, ByRef fpointer2 As System.Func(Of Double, Double, Double, A_Konst, Single))
        '   Ausgangswert
        P00 = Punktberechnen_G_HL(x, y, fpointer2)
        P08 = Punktberechnen_G_HL(x, y + 8, fpointer2)
        If P00 <> P08 Then
            PZ = P00
            For i As Integer = 1 To 8
                PZA = PZ
                PZ = Punktberechnen_G_HL(x, y + i, fpointer2)
                If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                ' With Y_max_m_Y_min_g_y = 100, a change at step 3 sets row 103.
                z_HL_I(x_X_min, Y_max_m_Y_min_g_y + i) = 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Horizontal G_HL run of 8, writing into row Y_max_m_Y_min_g_y.
    ''' </summary>
    Private Sub Linie_füllen_G_HL_H_8(x%, y%, ByRef fpointer2 As System.Func(Of Double, Double, Double, A_Konst, Single))
        '   Ausgangswert
        P00 = Punktberechnen_G_HL(x, y, fpointer2)
        P08 = Punktberechnen_G_HL(x + 8, y, fpointer2)
        If P00 <> P08 Then
            PZ = P00
            For i As Integer = 1 To 8
                PZA = PZ
                PZ = Punktberechnen_G_HL(x + i, y, fpointer2)
                If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                z_HL_I(x_X_min + i, Y_max_m_Y_min_g_y) = 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Runs of 4 steps follow the same pattern with P04 as the far end, so steps 1 to 4 are walked
    ''' only when P00 and P04 differ.
    ''' </summary>
    Private Sub Linie_füllen_M_HL_V_4(x%, y%, ByRef fpointer As System.Func(Of Double, Double, Double, A_Konst, Single))
        '   Ausgangswert
        P00 = Punktberechnen_M_HL(x, y, fpointer)
        P04 = Punktberechnen_M_HL(x, y + 4, fpointer)
        If P00 <> P04 Then
            PZ = P00
            For i As Integer = 1 To 4
                PZA = PZ
                PZ = Punktberechnen_M_HL(x, y + i, fpointer)
                ' The 4 tested here is a returned step value, unrelated to the run length of 4.
                If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                z_HL_I(x_X_min, Y_max_m_y - i) = 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Horizontal M_HL run of 4, marking column x_X_min + i.
    ''' </summary>
    Private Sub Linie_füllen_M_HL_H_4(x%, y%, ByRef fpointer As System.Func(Of Double, Double, Double, A_Konst, Single))
        '   Ausgangswert
        P00 = Punktberechnen_M_HL(x, y, fpointer)
        P04 = Punktberechnen_M_HL(x + 4, y, fpointer)
        If P00 <> P04 Then
            PZ = P00
            For i As Integer = 1 To 4
                PZA = PZ
                PZ = Punktberechnen_M_HL(x + i, y, fpointer)
                If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                z_HL_I(x_X_min + i, Y_max_m_y) = 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Vertical G_HL run of 4, marking row Y_max_m_Y_min_g_y + i.
    ''' </summary>
    Private Sub Linie_füllen_G_HL_V_4(x%, y%, ByRef fpointer2 As System.Func(Of Double, Double, Double, A_Konst, Single))
        '   Ausgangswert
        P00 = Punktberechnen_G_HL(x, y, fpointer2)
        P04 = Punktberechnen_G_HL(x, y + 4, fpointer2)
        If P00 <> P04 Then
            PZ = P00
            For i As Integer = 1 To 4
                PZA = PZ
                PZ = Punktberechnen_G_HL(x, y + i, fpointer2)
                If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                z_HL_I(x_X_min, Y_max_m_Y_min_g_y + i) = 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Horizontal G_HL run of 4, marking column x_X_min + i in row Y_max_m_Y_min_g_y.
    ''' </summary>
    Private Sub Linie_füllen_G_HL_H_4(x%, y%, ByRef fpointer2 As System.Func(Of Double, Double, Double, A_Konst, Single))
        '   Ausgangswert
        P00 = Punktberechnen_G_HL(x, y, fpointer2)
        P04 = Punktberechnen_G_HL(x + 4, y, fpointer2)
        If P00 <> P04 Then
            PZ = P00
            For i As Integer = 1 To 4
                PZA = PZ
                PZ = Punktberechnen_G_HL(x + i, y, fpointer2)
                If (PZ = PZA) Or (PZ = 4) Or (PZA = 4) Then Continue For
                z_HL_I(x_X_min + i, Y_max_m_Y_min_g_y) = 1
            Next
        End If
    End Sub

End Class
