Option Strict Off

Partial Public Class LORMETRO

    ''' <summary>
    ''' Four bytes from index i, little-endian (BitConverter order), as a Single.
    ''' </summary>
    Public Function Byte_to_Single(ByVal Data As Byte(), ByVal i As Integer) As Single
        Return BitConverter.ToSingle(Data, i)
    End Function

    ''' <summary>
    ''' The same four-byte Single as Byte_to_Single, as a Decimal for the NumericUpDown fields.
    ''' </summary>
    Public Function Byte_to_dec(ByVal Data As Byte(), ByVal i As Integer) As Decimal
        Return CDec(Byte_to_Single(Data, i))
    End Function

    ''' <summary>
    ''' Sends the trace MUX configuration: byte 3 = Mode, bytes 4-67 = Spur0..Spur7 (eight slots
    ''' each), byte 68 = Traceintervall, byte 69 = 1 for the ring buffer.
    ''' </summary>
    Public Sub COM_C(ByVal Mode As Byte)
        Dim TX(256) As Byte
        Dim RX(256) As Byte
        Dim Spuren()() As Byte = {Trace_Mux_SLR.Spur0, Trace_Mux_SLR.Spur1, Trace_Mux_SLR.Spur2, Trace_Mux_SLR.Spur3,
                                  Trace_Mux_SLR.Spur4, Trace_Mux_SLR.Spur5, Trace_Mux_SLR.Spur6, Trace_Mux_SLR.Spur7}
        TX(1) = 70
        TX(3) = Mode
        For k = 0 To 7
            For n = 0 To 7
                TX(4 + k * 8 + n) = Spuren(k)(n)
            Next
        Next
        TX(68) = Traceintervall
        TX(69) = If(Ringbuffer, 1, 0)
        T1_Tick = 0
        LORMETRO_DLL.Com_C(TX, RX)
    End Sub

    Public Sub TraceData_löschen()
        T1_Tick = 0
        LORMETRO_DLL.TagF_löschen()
    End Sub

    ''' <summary>
    ''' Opens the menus that are held back until the password or the options allow them.
    ''' </summary>
    Public Sub Menu_freigeben_Offen()
        ExtrasToolStripMenuItem_Sichtbar = True
        SignalkurveToolStripMenuItem_Sichtbar = True
        OptionenToolStripMenuItem_Sichtbar = True
        TracespeicherToolStripMenuItem_Sichtbar = True
        ExtrasToolStripMenuItem.Visible = True
        SignalkurveToolStripMenuItem.Visible = True
        OptionenToolStripMenuItem.Visible = True
        TracespeicherToolStripMenuItem.Visible = True
    End Sub

End Class
