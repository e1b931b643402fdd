Public Class FFT
    ''' <summary>
    ''' Transform sets these and BitReverse reads them, so calls must not overlap across
    ''' threads.
    ''' </summary>
    Private Shared n, nu As Integer

    ''' <summary>
    ''' Utility function to find the Bit reverse of a specific value i.e. 001 becomes 100
    ''' </summary>
    Private Shared Function BitReverse(ByVal j As Integer) As Integer
        ' Reverses the lowest nu bits of j. With nu = 3, 1 (001) becomes 4 (100).
        Dim j1, j2, j3, k As Integer

        j1 = j
        j2 = 0
        For k = 1 To nu
            j3 = j1 \ 2
            ' j1 - 2 * j3 is the low bit of j1, which is shifted into j2 on each pass.
            j2 = 2 * j2 + j1 - 2 * j3
            j1 = j3
        Next k
        BitReverse = j2
    End Function

    ''' <summary>
    ''' Structure to hold the Calculated FFT data.
    ''' </summary>
    Public Structure FFTResults
        Public Magnitude() As Double
        Public Decibel() As Double
    End Structure

    ''' <summary>
    ''' Computes the FFT of the raw sample values.
    ''' </summary>
    Public Shared Function Transform(ByRef x() As Double) As FFTResults
        Dim Result As FFTResults
        Dim i, j, k, n1, n2 As Integer
        Dim c, s, t1, t2 As Double

        ' Calc the FFT....
        ' nu is log2 of the sample count rounded down, and n the largest power of two that
        ' fits, so 4096 samples give nu = 12 and n = 4096.
        nu = CInt(Math.Truncate(Math.Log(x.Length) / Math.Log(2.0)))
        n = 1 << nu

        Dim xReal(n - 1) As Double
        Dim xImag(n - 1) As Double
        Dim FFTm(n \ 2 - 1) As Double
        Dim FFTdb(n \ 2 - 1) As Double


        '// Calculate FFT ///////////////////
        For i = 0 To n - 1
            xReal(i) = x(i)
            xImag(i) = 0.0
        Next i
        n2 = n \ 2
        n1 = nu - 1
        i = 0
        ' Each pass halves the butterfly span n2. The results come out in bit-reversed order
        ' and are reordered below.
        For k = 0 To nu - 1
            While i < n
                For j = 1 To n2
                    Dim p As Integer = BitReverse(i >> n1)
                    Dim a2 As Double = 2.0 * Math.PI * p / n
                    c = Math.Cos(a2)
                    s = Math.Sin(a2)
                    t1 = xReal(i + n2) * c + xImag(i + n2) * s
                    t2 = xImag(i + n2) * c - xReal(i + n2) * s
                    xReal(i + n2) = xReal(i) - t1
                    xImag(i + n2) = xImag(i) - t2
                    xReal(i) += t1
                    xImag(i) += t2
                    i += 1
                Next j
                i += n2
            End While
            i = 0
            n1 -= 1
            n2 \= 2
        Next k

        i = 0
        While i < n
            j = BitReverse(i)
            ' Swapping only when j > i exchanges each pair once, because a second swap would
            ' undo it.
            If j > i Then
                t1 = xReal(i)
                t2 = xImag(i)
                xReal(i) = xReal(j)
                xImag(i) = xImag(j)
                xReal(j) = t1
                xImag(j) = t2
            End If
            i += 1
        End While

        ' Calc the Magnitude and Decibel Values
        For i = 0 To n \ 2 - 1
            ' Only the first n \ 2 bins are kept, since for real input the upper half mirrors
            ' them.
            FFTm(i) = CSng(Math.Sqrt((xReal(i) * xReal(i)) + (xImag(i) * xImag(i))))
            ' A zero magnitude gives negative infinity here, and the spectrum renderer leaves
            ' that out of its minimum.
            FFTdb(i) = 10.0 * Math.Log10(CSng(Math.Sqrt((xReal(i) * xReal(i)) + (xImag(i) * xImag(i)))))
        Next i

        ' Set the results....
        Result.Magnitude = FFTm
        Result.Decibel = FFTdb

        Return Result
    End Function

End Class
