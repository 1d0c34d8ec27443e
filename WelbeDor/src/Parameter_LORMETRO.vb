''' <summary>
''' The parameter window of the LORMETRO controllers (not the SLR types, which use Parameter_SLR).
''' Only PW_neu refers to it: it closes the window when the password changes.
''' </summary>
Public Class Parameter_LORMETRO
    Inherits System.Windows.Forms.Form

End Class
