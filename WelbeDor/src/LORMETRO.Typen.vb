Option Strict Off

Partial Public Class LORMETRO

    ''' <summary>
    ''' What the main window knows of the connected controller.
    ''' </summary>
    Public Structure StatusRecord
        Public Projekt As Byte
        Public Type As String
        Public I As Integer
        Public Flash_Address_max As Integer
    End Structure

    ''' <summary>
    ''' The trace MUX configuration: eight tracks of eight channel selections each.
    ''' </summary>
    Public Class Trace_Mux
        Public Spur0(7) As Byte
        Public Spur1(7) As Byte
        Public Spur2(7) As Byte
        Public Spur3(7) As Byte
        Public Spur4(7) As Byte
        Public Spur5(7) As Byte
        Public Spur6(7) As Byte
        Public Spur7(7) As Byte
    End Class

End Class
