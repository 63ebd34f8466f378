Imports System.Math

Partial Public Class Response_Editor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Radix-2 FFT of n points; n must be a power of two (FFT_size, 2^18). The forward pass uses
    ''' e^(-j2πkm/n) unscaled, the inverse pass e^(+j2πkm/n) divided by n, so an inverse pass undoes
    ''' a forward pass. Bin k of the forward result is the frequency FFT_freqs(k). The input array is
    ''' left unchanged and the result goes to output.
    ''' </summary>
    Sub FourierTransform(ByVal n As Integer, ByVal input() As Complex, ByVal output() As Complex, ByVal forward As Boolean)
        Dim i, j, k, half, span As Integer
        Dim sign As Double = If(forward, -1.0, 1.0)
        Dim w, t As Complex

        ' Copy into bit-reversed order: j counts like i with its bits mirrored.
        j = 0
        For i = 0 To n - 1
            output(j) = input(i)
            k = n >> 1
            Do While (j And k) <> 0
                j = j Xor k
                k >>= 1
            Loop
            j = j Or k
        Next

        ' Butterflies: each stage joins pairs of half-length transforms into transforms of span.
        half = 1
        Do While half < n
            span = half * 2
            For k = 0 To half - 1
                w = New Complex(Cos(PI * k / half), sign * Sin(PI * k / half))
                For i = k To n - 1 Step span
                    t = w * output(i + half)
                    output(i + half) = output(i) - t
                    output(i) = output(i) + t
                Next
            Next
            half = span
        Loop

        If Not forward Then
            For i = 0 To n - 1
                output(i).Re /= n
                output(i).Im /= n
            Next
        End If
    End Sub

End Class
