Option Strict Off

''' <summary>
''' The controller's control window; the rest of the program uses only its option bits.
''' </summary>
Public Class Control
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Option bits as the device reports them (S 01 reply: byte 3, byte 4).
    ''' </summary>
    Public S_K_Option As Byte
    Public S_K_Option2 As Byte

    Dim TXBuffer(256) As Byte
    Dim RXBuffer(256) As Byte

    ''' <summary>
    ''' Sends S with sub-command n and keeps the option bits of the reply.
    ''' </summary>
    Public Sub COM_S(ByVal n As Byte)
        TXBuffer(1) = 4
        TXBuffer(3) = n
        LORMETRO.T1_Tick = 0
        LORMETRO.LORMETRO_DLL.Com_S(TXBuffer, RXBuffer)
        If RXBuffer(2) = &H53 Then
            S_K_Option = RXBuffer(3)
            S_K_Option2 = RXBuffer(4)
        End If
    End Sub

End Class
