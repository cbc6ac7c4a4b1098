''' <summary>
''' Scales between meters and pixels by a fixed 325000 pixels per meter, so 0.001 m gives 325
''' pixels.
''' </summary>
Public Class Converter
    Public Const PixelsPerMeter As Integer = 325000
    Public Shared Function MetersToPixels(ByVal meters As Double) As Double
        Return meters * PixelsPerMeter
    End Function

    Public Shared Function PixelsToMeters(ByVal pixels As Double) As Double
        Return pixels / PixelsPerMeter
    End Function
End Class
