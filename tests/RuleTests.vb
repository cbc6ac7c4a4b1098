''' <summary>
''' The rules the jobs rest on: the wave formula, its time and length scales, the generators'
''' post-processing and the pixel scale.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub DisplacementFollowsTheFormulaWithPostProcAfterScaling()
        ' λ = 4 m and f = 1 Hz give k = π/2 and w = 2π.
        Dim wave As New WaveGenerator(4, 2, 0, 1)
        Assert.Equal(2, wave.GetDisplacement(0, 1), 12)
        Assert.Equal(-2, wave.GetDisplacement(0.5, 1), 12)
        wave.Phase = Math.PI
        Assert.Equal(-2, wave.GetDisplacement(0, 1), 12)
        wave.PostProc = Function(value) value + 1
        Assert.Equal(-1, wave.GetDisplacement(0, 1), 12)
    End Sub

    <Fact>
    Public Sub FrequencyAndPeriodAreInverses()
        Dim wave As New WaveGenerator(4, 1, 0, 1)
        wave.Frequency = 4
        Assert.Equal(0.25, wave.Period)
        wave.Period = 0.5
        Assert.Equal(2, wave.Frequency)
        ' A quarter of the new period reaches the crest, so w follows the period too.
        Assert.Equal(1, wave.GetDisplacement(0.125, 0), 12)
    End Sub

    <Fact>
    Public Sub ZeroWaveLengthOrPeriodIsRejected()
        Dim wave As New WaveGenerator(4, 1, 0, 1)
        Assert.Throws(Of ArgumentException)(Sub() wave.WaveLength = 0)
        Assert.Throws(Of ArgumentException)(Sub() wave.Period = 0)
        Assert.Equal(4, wave.WaveLength)
        Assert.Equal(1, wave.Frequency)
    End Sub

    <Fact>
    Public Sub SquareCountsZeroAsPositiveAndPositiveOnlyLimitsTheSquare()
        Using gen As New FunctionGenerator()
            gen.MainOut.Amplitude = 3
            gen.optSquare.Checked = True
            Assert.Equal(3, gen.MainOut.PostProc(0))
            Assert.Equal(-3, gen.MainOut.PostProc(-0.001))
            gen.chkPulse.Checked = True
            Assert.Equal(3, gen.MainOut.PostProc(0.7))
            Assert.Equal(0, gen.MainOut.PostProc(-0.7))
        End Using
    End Sub

    <Fact>
    Public Sub ConverterScalesPixelsAndMeters()
        Assert.Equal(1, Converter.PixelsToMeters(Converter.PixelsPerMeter))
        Assert.Equal(50, Converter.MetersToPixels(Converter.PixelsToMeters(50)), 9)
    End Sub
End Class
