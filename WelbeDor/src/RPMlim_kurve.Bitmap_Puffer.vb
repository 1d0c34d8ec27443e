' Builds a 32-bit uncompressed BMP: a 54-byte header goes to the bmp stream, and each color gets a
' byte array in the BMP pixel order blue, green, red, alpha. Bitmap_stream_kopf sizes the image
' from the chart rectangle divided by Körnung and resets Pixel_Count.
Partial Class RPMlim_kurve
    Inherits System.Windows.Forms.Form

    Private Sub Bitmap_stream_kopf()
        ' The bytes 66 and 77 are the ASCII "BM" signature that opens every BMP file.
        bufferBytes_Kopf(0) = 66
        bufferBytes_Kopf(1) = 77
        ' For example, a 400 by 300 rectangle with Körnung 2 gives 201*301*4+54 = 242058 bytes.
        Dim file_size As Integer = CInt(myPane_AP.Chart.Rect.Width / Körnung + 1) * CInt(myPane_AP.Chart.Rect.Height / Körnung + 1) * 4 + 54
        Int_to_Buffer(file_size, 2)
        Int_to_Buffer(0, 6)
        Int_to_Buffer(54, 10)
        ' The value 40 is the size of the info header, so the pixel data starts at offset 14+40 =
        ' 54.
        Int_to_Buffer(40, 14)
        Int_to_Buffer(CInt(myPane_AP.Chart.Rect.Width / Körnung), 18)
        Int_to_Buffer(CInt(myPane_AP.Chart.Rect.Height / Körnung), 22)
        bufferBytes_Kopf(26) = 1
        bufferBytes_Kopf(27) = 0
        bufferBytes_Kopf(28) = 32
        bufferBytes_Kopf(29) = 0
        Int_to_Buffer(0, 30)
        Int_to_Buffer(0, 34)
        Int_to_Buffer(0, 38)
        Int_to_Buffer(0, 42)
        Int_to_Buffer(0, 46)
        Int_to_Buffer(0, 50)
        If bmp.CanWrite Then bmp.Write(bufferBytes_Kopf, 0, 54)
        Pixel_Count = 0
    End Sub

    Sub Int_to_Buffer(value As Integer, offset As Integer)
        ' Writes least significant byte first, so the value 54 becomes the bytes 54, 0, 0, 0.
        bufferBytes_Kopf(offset) = CByte(value And &HFF)
        bufferBytes_Kopf(offset + 1) = CByte((value And &HFF00) >> 8)
        bufferBytes_Kopf(offset + 2) = CByte((value And &HFF0000) >> 16)
        bufferBytes_Kopf(offset + 3) = CByte((value And &HFF000000) >> 24)
    End Sub

    Sub Color_to_Buffer()
        For i As Integer = 0 To 103
            ReDim Color_buffer(i).BufferBytes(4)
        Next
        For i As Integer = 0 To 103
            Color_buffer(i).BufferBytes(0) = Farben2(i).B
            Color_buffer(i).BufferBytes(1) = Farben2(i).G
            Color_buffer(i).BufferBytes(2) = Farben2(i).R
            Color_buffer(i).BufferBytes(3) = Farben2(i).A
        Next
    End Sub

    Sub Linien_to_Buffer(Alpha As Byte)
        ReDim Color_Linien.BufferBytes(4)
        ' Gray shade: Alpha 128 gives 192-64 = 128 for every channel.
        Color_Linien.BufferBytes(0) = CByte(192 - Alpha / 2)
        Color_Linien.BufferBytes(1) = CByte(192 - Alpha / 2)
        Color_Linien.BufferBytes(2) = CByte(192 - Alpha / 2)
        Color_Linien.BufferBytes(3) = CByte(192 - Alpha / 2)
    End Sub

    Sub Highlight_to_Buffer()
        ReDim Color_Highlight.BufferBytes(4)
        Color_Highlight.BufferBytes(0) = 0
        Color_Highlight.BufferBytes(1) = 0
        Color_Highlight.BufferBytes(2) = 0
        Color_Highlight.BufferBytes(3) = 0
    End Sub

End Class
