''' <summary>
''' Converts text and bitmaps to and from Base64 strings: text goes through UTF-8 bytes, images
''' through JPEG bytes.
''' </summary>
Module base64


    Public Function StringInBase64(ByVal Zeichenkette As String) As String
        Return System.Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(Zeichenkette))
    End Function

    Public Function Base64InString(ByVal base64String As String) As String

        ' FromBase64String throws a FormatException for invalid Base64; bytes that are not valid
        ' UTF-8 become replacement characters.
        Dim byteOutput() As Byte = System.Convert.FromBase64String(base64String)
        Return System.Text.Encoding.UTF8.GetString(byteOutput)

    End Function

    Public Function BitmapInBase64(ByVal pic As Bitmap) As String

        ' In ein MemoryStream-Objekt schreiben
        Dim str As New System.IO.MemoryStream
        ' The image is always stored as JPEG, so a round trip gives similar but not identical
        ' pixels and no transparency.
        pic.Save(str, System.Drawing.Imaging.ImageFormat.Jpeg)
        Dim s As String = System.Convert.ToBase64String(str.ToArray)
        str.Close()
        str.Dispose()
        Return s

    End Function

    Public Function Base64InBitmap(ByVal base64 As String) As Bitmap

        Dim ms As New System.IO.MemoryStream(System.Convert.FromBase64String(base64))
        Dim tmp As New Bitmap(ms)
        ' A Bitmap read from a stream needs that stream while it lives, so a copy is made before
        ' the stream is closed.
        Dim bmp As New Bitmap(tmp)
        tmp.Dispose()
        ms.Close()
        ms.Dispose()
        Return bmp

    End Function

End Module
