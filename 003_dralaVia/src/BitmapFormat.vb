Namespace Sample
    ' Writes a fingerprint reader's raw 8-bit grey image as a Windows bitmap.
    Public Class BitmapFormat
        Public Shared Sub GetBitmap(ByVal buffer() As Byte, ByVal width As Integer, ByVal height As Integer, ByRef ms As IO.MemoryStream)
            Dim stride As Integer = (width + 3) And Not 3
            Dim offset As Integer = 14 + 40 + 256 * 4
            Dim w As New IO.BinaryWriter(ms)
            w.Write(CType(&H4D42, UShort)) : w.Write(offset + stride * height) : w.Write(0) : w.Write(offset)
            w.Write(40) : w.Write(width) : w.Write(height) : w.Write(CType(1, UShort)) : w.Write(CType(8, UShort))
            w.Write(0) : w.Write(stride * height) : w.Write(0) : w.Write(0) : w.Write(256) : w.Write(256)
            For i As Integer = 0 To 255
                w.Write(CByte(i)) : w.Write(CByte(i)) : w.Write(CByte(i)) : w.Write(CByte(0))
            Next
            For y As Integer = height - 1 To 0 Step -1
                For x As Integer = 0 To stride - 1
                    Dim k As Integer = y * width + x
                    w.Write(If(x < width AndAlso buffer IsNot Nothing AndAlso k < buffer.Length, buffer(k), CByte(0)))
                Next
            Next
            w.Flush()
            ms.Position = 0
        End Sub
    End Class
End Namespace
