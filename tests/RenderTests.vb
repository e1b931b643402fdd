''' <summary>
''' The spectrum, the time-domain renderer and the knob's rules.
''' </summary>
Public Class RenderTests

    Private Shared Function Sine(ByVal count As Integer, ByVal cycles As Integer) As Double()
        Dim x(count - 1) As Double
        For i As Integer = 0 To count - 1
            x(i) = Math.Sin(2 * Math.PI * cycles * i / count)
        Next
        Return x
    End Function

    <Fact>
    Public Sub SpectrumUsesThePowerOfTwoSamplesAndPeaksAtTheSignal()
        Dim result As FFT.FFTResults = FFT.Transform(Sine(4096, 10))
        Assert.Equal(2048, result.Magnitude.Length)
        Assert.Equal(10, Array.IndexOf(result.Magnitude, result.Magnitude.Max()))
        Assert.Equal(10, Array.IndexOf(result.Decibel, result.Decibel.Max()))
        Assert.Equal(512, FFT.Transform(Sine(1026, 10)).Magnitude.Length)
        ' Silence gives zero magnitudes and decibels of minus infinity: no range, so no bars.
        Dim silence As FFT.FFTResults = FFT.Transform(New Double(15) {})
        Using pb As New PictureBox With {.Width = 100, .Height = 40}
            RenderEngine.RenderFrequencyDomain(pb, 1000, silence.Decibel, Color.Lime)
            Assert.Equal(0, CountColour(CType(pb.Image, Bitmap), Color.Lime))
            RenderEngine.RenderFrequencyDomain(pb, 1000, silence.Magnitude, Color.Lime)
            Assert.Equal(0, CountColour(CType(pb.Image, Bitmap), Color.Lime))
        End Using
    End Sub

    <Fact>
    Public Sub TimeDomainDrawsRawSamplesIntoThePicture()
        Using pb As New PictureBox With {.Width = 100, .Height = 40}
            Dim samples(199) As Double
            For i As Integer = 0 To 199
                samples(i) = 16384
            Next
            Call New RenderEngine().RenderTimeDomain(pb, samples)
            ' 16384 of 32768 is a quarter of the height below the midline: row 20 + 10.
            Dim bm As Bitmap = CType(pb.Image, Bitmap)
            Assert.Equal(Color.Green.ToArgb(), bm.GetPixel(50, 30).ToArgb())
            Assert.Equal(0, bm.GetPixel(50, 20).ToArgb())
            ' Fewer samples than columns: the last column reads the last sample.
            ReDim Preserve samples(49)
            Call New RenderEngine().RenderTimeDomain(pb, samples)
            Assert.Equal(Color.Green.ToArgb(), CType(pb.Image, Bitmap).GetPixel(99, 30).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub KnobSnapsToStepsWithinItsLimits()
        Using knob As New RotaryKnob With {.Size = New Size(100, 100), .haslimits = True, .min_ang = 30, .max_ang = 300, .value = 1}
            Dim values As New List(Of Integer)
            AddHandler knob.ValueChanged, Sub(v) values.Add(v)
            Raise(knob, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 50, 50, 120))
            Assert.Equal(1, knob.value)
            For i As Integer = 1 To 12
                Raise(knob, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 50, 50, -120))
            Next
            Assert.Equal(10, knob.value)
            ' A quarter turn clockwise less a little, from the top, lands on the step below.
            knob.value = 1
            Raise(knob, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 0, 0))
            Raise(knob, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 99, 45, 0))
            Assert.Equal(3, knob.value)
            Assert.Equal(3, values.Last())
        End Using
    End Sub
End Class
