' Draws sample data into a PictureBox by painting a new bitmap the size of the box and then
' swapping it in as the box's image. RenderFrequencyDomain takes an array of spectrum values, such
' as the FFT Magnitude or Decibel arrays. It finds their extremes and the frequencies where they
' occur, draws one vertical bar per pixel column scaled to the box height, and labels both
' extremes. RenderTimeDomain joins raw samples into a line around the vertical middle, scaled for
' a ±32768 range. Both methods pick one input value per column, and both dispose the image the box
' held before.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Public Class RenderEngine

    ''' <summary>
    ''' Draws the frequency spectrum as vertical bars, labelled with the minimum and maximum values.
    ''' </summary>
    ''' <param name="pictureBox">The picture box to draw into</param>
    ''' <param name="SampleFrequency">The Sampling Frequency used to capture the data in Hz</param>
    ''' <param name="FFTResults">The Calculated FFT Results, not scaled.....</param>
    ''' <param name="Pencolour">The colour of the bars</param>
    Public Shared Sub RenderFrequencyDomain(ByRef pictureBox As PictureBox, _
                                            ByVal SampleFrequency As Integer, _
                                            ByRef FFTResults() As Double, _
                                            ByVal Pencolour As Color)

        ' A bit for use on the screen
        Dim BM As New Bitmap(pictureBox.Width, pictureBox.Height)

        Dim G As Graphics = Graphics.FromImage(BM)

        ' Half-transparent white, used only for the two label lines.
        Dim brush As SolidBrush = New SolidBrush(Color.FromArgb(128, 255, 255, 255))
        Dim myPen As System.Drawing.Pen = New System.Drawing.Pen(Color.Aqua)
        Dim ScaleFont As System.Drawing.Font = New System.Drawing.Font("Arial", 12)

        Dim MaxX, MaxY As Integer
        MaxX = BM.Width
        MaxY = BM.Height
        Dim MinFFTVal As Double = Double.MaxValue
        Dim MinFrequency As Double = 0.0
        Dim MaxFFTVal As Double = Double.MinValue
        Dim MaxFrequency As Double = 0.0
        Dim RangeY As Double = 0.0
        Dim ScaleY As Double = 0.0

        ' The values span 0 to half the sample rate. For example, 8000 Hz over 2048 values gives
        ' 4000 / 2048 ≈ 1.95 Hz per index. The integer division drops half a hertz from odd rates.
        Dim FrequencyStep As Double = (SampleFrequency \ 2) / FFTResults.Length

        For dataloop As Integer = 0 To FFTResults.Length - 1

            Dim tmp As Double = FFTResults(dataloop)

            ' Infinities are skipped, so a zero magnitude, which gives −Infinity in decibels,
            ' cannot become the minimum.
            If MinFFTVal > tmp AndAlso tmp <> Double.NegativeInfinity Then
                MinFFTVal = tmp
                MinFrequency = dataloop * FrequencyStep
            End If
            If MaxFFTVal < tmp AndAlso tmp <> Double.PositiveInfinity Then
                MaxFFTVal = tmp
                MaxFrequency = dataloop * FrequencyStep
            End If
        Next

        ' Calculate scale
        If MinFFTVal < 0.0 OrElse MaxFFTVal < 0.0 Then
            ' Whenever a finite value was found, every branch equals MaxFFTVal − MinFFTVal. For
            ' example, min −40 and max 20 give 60. If no finite value was found, the extremes stay
            ' at their start values and cancel to 0, so no bars are drawn.
            If MinFFTVal < 0.0 AndAlso MaxFFTVal < 0.0 Then
                RangeY = MaxFFTVal - MinFFTVal
            Else
                RangeY = Math.Abs(MinFFTVal) + MaxFFTVal
            End If
        Else
            RangeY = MaxFFTVal - MinFFTVal
        End If
        ' Value units per pixel: a range of 60 over 300 pixels gives 0.2.
        ScaleY = RangeY / MaxY

        For x As Integer = 0 To MaxX - 1
            ' A flat spectrum, such as that of silence, has no range to scale, so no bars are drawn.
            If RangeY = 0.0 Then Exit For
            ' Takes every (Length / width)th value without averaging. For example, 2048 values
            ' over 512 columns use indexes 0, 4, 8 and so on; narrower data repeats values across
            ' columns.
            Dim data As Double = FFTResults(CInt(Math.Truncate(FFTResults.Length / MaxX * x)))
            Dim val As Integer

            ' Infinities and the type's extremes are drawn as if they were zero.
            If data = Double.PositiveInfinity OrElse data = Double.NegativeInfinity OrElse data = Double.MaxValue OrElse data = Double.MinValue Then
                data = 0.0
            End If

            ' Both formulas give the same top edge. With min −40, max 20 and a height of 300, data
            ' −10 gives 300 − 30 / 0.2 = 150, and data 10 gives 10 / 0.2 = 50.
            If data < 0.0 Then
                val = CInt(Math.Truncate(MaxY - (data - MinFFTVal) / ScaleY))
            Else
                val = CInt(Math.Truncate(0.0 + (MaxFFTVal - data) / ScaleY))
            End If
            ' Clamping keeps the bar end inside the bitmap when a value lies outside the range.
            If val < 0 Then
                val = 0
            End If
            If val > MaxY Then
                val = MaxY
            End If
            myPen.Color = Pencolour
            ' Each bar runs from the bottom edge up to val, so larger values give taller bars.
            G.DrawLine(myPen, x, MaxY, x, val)

        Next x

        ' Add the scale
        G.DrawString("Min: " & MinFrequency.ToString(".#") & " Hz (±" & FrequencyStep.ToString(".#") & ") = " & MinFFTVal.ToString(".###"), ScaleFont, brush, 1, 1)
        G.DrawString("Max: " & MaxFrequency.ToString(".#") & " Hz (±" & FrequencyStep.ToString(".#") & ") = " & MaxFFTVal.ToString(".###"), ScaleFont, brush, 1, 18)

        ' The picture box keeps the new bitmap; its old one, the Graphics and the drawing tools are
        ' disposed here.
        If pictureBox.Image IsNot Nothing Then pictureBox.Image.Dispose()
        pictureBox.Image = BM
        G.Dispose()
        brush.Dispose()
        myPen.Dispose()
        ScaleFont.Dispose()

    End Sub

    Public Sub RenderTimeDomain(ByRef pictureBox As PictureBox, ByRef RawSampleData() As Double)
        Dim BM As New Bitmap(pictureBox.Width, pictureBox.Height)
        Dim G As Graphics = Graphics.FromImage(BM)
        Dim myPen As System.Drawing.Pen = New System.Drawing.Pen(Color.WhiteSmoke)

        Dim MaxX As Integer = BM.Width
        Dim MaxY As Integer = BM.Height
        Dim MidY As Double = MaxY \ 2
        ' Half the height covers 32768 units. For example, a 400-pixel box gives 200 / 32768, so a
        ' sample of 16384 lands 100 pixels from the middle. Because y grows downward, positive
        ' samples plot below the middle; samples beyond the range fall outside the bitmap.
        Dim ScaleY As Double = 0.5 * MaxY / 32768.0

        Dim LastX As Integer = 0
        Dim lastY As Integer = 0

        For X As Integer = 0 To MaxX - 1

            Dim Y As Integer = CInt(Math.Truncate(MidY + RawSampleData(CInt(Math.Truncate(RawSampleData.Length / MaxX * X))) * ScaleY))

            ' The first column only sets the start point, so each later column adds one segment
            ' from the previous point.
            If X = 0 Then
                LastX = 0
                lastY = Y
            Else
                myPen.Color = Color.Green
                G.DrawLine(myPen, LastX, lastY, X, Y)
                LastX = X
                lastY = Y
            End If
        Next X
        If pictureBox.Image IsNot Nothing Then pictureBox.Image.Dispose()
        pictureBox.Image = BM
        G.Dispose()
        myPen.Dispose()
    End Sub

End Class
