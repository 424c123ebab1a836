''' <summary>
''' Draws the character in black on a white 12×12 bitmap, centred on point (6,6) with single-bit
''' grid-fitted text so each pixel is plainly black or white. It then scans each row left to right,
''' setting bit 15 − x for every pixel darker than half brightness; a row where only pixels 0 and 1
''' are dark gives C000.
''' </summary>
Module WriteWordAndStr

    ''' <summary>
    ''' 取一个字符的字库点阵：12×12 点，每行 2 字节（高位在左，后 4 位为 0），共 24 字节（同 Define.Hzk 一行），
    ''' 以十六进制字符串返回（48 个字符），供 Define.ByteNum 按两位一字节下载。
    ''' </summary>
    Public Function GetZiku(ByVal c As String) As String
        Dim s As New System.Text.StringBuilder
        Using bmp As New Bitmap(12, 12), g As Graphics = Graphics.FromImage(bmp), f As New Font(FontFamily.GenericSansSerif, 12, GraphicsUnit.Pixel),
              sf As New StringFormat(StringFormat.GenericTypographic)
            sf.Alignment = StringAlignment.Center
            sf.LineAlignment = StringAlignment.Center
            g.Clear(Color.White)
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.SingleBitPerPixelGridFit
            g.DrawString(c, f, Brushes.Black, 6, 6, sf)
            For y = 0 To 11
                Dim row As Integer = 0
                For x = 0 To 11
                    If bmp.GetPixel(x, y).GetBrightness() < 0.5 Then row = row Or (&H8000 >> x)
                Next
                s.Append(row.ToString("X4"))
            Next
        End Using
        Return s.ToString()
    End Function

End Module
