' Stand-in for DevExpress.Office.Utils: unit conversion between document units (1/300 inch,
' the unit of the rich edit stand-in's page sizes and bounds) and pixels at a given DPI.
Namespace DevExpress.Office.Utils
    Public NotInheritable Class Units
        Public Shared Function DocumentsToPixelsF(value As Single, dpi As Single) As Single
            Return value * dpi / 300.0F
        End Function
        Public Shared Function DocumentsToPixels(value As Integer, dpi As Single) As Integer
            Return CInt(value * dpi / 300.0F)
        End Function
        Public Shared Function DocumentsToPixels(rect As Rectangle, dpiX As Single, dpiY As Single) As Rectangle
            Return New Rectangle(DocumentsToPixels(rect.X, dpiX), DocumentsToPixels(rect.Y, dpiY), DocumentsToPixels(rect.Width, dpiX), DocumentsToPixels(rect.Height, dpiY))
        End Function
    End Class
End Namespace
