''' <summary>
''' The SLR trace window that Kommentar_Trace addresses when SLR_Kommentar is True. Nothing sets
''' SLR_Kommentar or opens this window: it is the trace window with the comment members that
''' Kommentar_Trace reads.
''' </summary>
Public Class Trace_SLR
    Inherits Trace_LORMETRO

End Class
