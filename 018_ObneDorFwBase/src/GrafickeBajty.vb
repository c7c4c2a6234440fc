Imports System.IO

''' <summary>r5c: a picture stored in a record as bytes (the touch-screen buttons' images, 014 Dotyk/DotykSkupina).</summary>
Partial Public Class Graficke

    ''' <summary>The picture as PNG bytes; Nothing for no picture.</summary>
    Public Shared Function ImageToBytes(ByVal pObrazok As Image) As Byte()
        If pObrazok Is Nothing Then Return Nothing
        Using ms As New MemoryStream()
            pObrazok.Save(ms, Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>The picture held in the bytes (a copy, so the stream can be closed); Nothing for none.</summary>
    Public Shared Function BytesToImage(ByVal pBajty As Byte()) As Image
        If pBajty Is Nothing OrElse pBajty.Length = 0 Then Return Nothing
        Using ms As New MemoryStream(pBajty), obr As Image = Image.FromStream(ms)
            Return New Bitmap(obr)
        End Using
    End Function
End Class
