Imports System.Math
Imports System.Runtime.InteropServices

''' <summary>
''' Each response group is allocated once, when this object is created.
''' </summary>
Public Class Shared_Arrays
    Public Driver_response As New Driver_Response_data()
    Public DSP_response As New DSP_response_data()
    Public Woofer As New Woofer_box_response_data()
    Public Baffle As New Baffle_response_data()
    Public Crossover_response As New Crossover_response_data()
    Public Amp_EQ_response As New Amp_response_data()
    Public Room_response As New room_response_data()
End Class

Public Class Driver_Response_data
    ''' <summary>
    ''' Upper bounds are inclusive, so each array here is 3 rows by 500 points, indices 0 to 499.
    ''' </summary>
    Public SPL_complex_no_offset(2, 499) As ComplexMath.Complex
    Public With_offset(2, 499) As ComplexMath.Complex

    Public With_AC_offset(2, 499) As ComplexMath.Complex
    Public With_AC_offset_and_splice(2, 499) As ComplexMath.Complex

    Public Impedance(2, 499) As ComplexMath.Complex
End Class
Public Class DSP_response_data
    ''' <summary>
    ''' 4 rows by 500 points; Volume has 3 entries.
    ''' </summary>
    Public Biquad(3, 499) As ComplexMath.Complex
    Public Volume(2) As Double

End Class
Public Class Woofer_box_response_data
    Public Modeled_Response(2, 499) As ComplexMath.Complex
End Class

Public Class Baffle_response_data
    Public Baffle_Response(2, 499) As ComplexMath.Complex
End Class
Public Class Crossover_response_data
    ''' <summary>
    ''' 4 rows by 500 points, like PCD_with_BSC below.
    ''' </summary>
    Public PCD(3, 499) As ComplexMath.Complex
    Public PCD_with_BSC(3, 499) As ComplexMath.Complex

End Class
Public Class Amp_response_data
    ''' <summary>
    ''' A single row of 500 points, indices 0 to 499.
    ''' </summary>
    Public EQ(499) As ComplexMath.Complex
End Class
Public Class room_response_data
    Public Measured_response(499) As ComplexMath.Complex
    Public Modeled_response(499) As ComplexMath.Complex

End Class

''' <summary>
''' Class containing methods for creating, adding, subtracting, multiplying, conjugating
''' and dividing complex numbers in rectangular form.
''' </summary>
''' <remarks></remarks>
Public Module ComplexMath

    ''' <summary>
    ''' Converts an ordered pair of doubles into a complex number which is returned. The
    ''' first double x is the real coordinate while the second y is the imaginary
    ''' coordinate.
    ''' </summary>
    ''' <param name="x">double precision floating point number</param>
    ''' <param name="y">double precision floating point number</param>
    ''' <returns>complex number</returns>
    ''' <remarks></remarks>
    Function toComplex(ByVal x As Double, ByVal y As Double) As Complex
        Dim c As Complex
        c = New Complex(x, y)
        Return c
    End Function

    ''' <summary>
    ''' takes a complex number data argument and returns the imaginary part as a double
    ''' precision floating point number.
    ''' </summary>
    ''' <param name="c">complex number</param>
    ''' <returns>double precision floating point number</returns>
    ''' <remarks></remarks>
    Function Imag(ByVal c As Complex) As Double
        Return c.Im
    End Function

    ''' <summary>
    ''' takes a complex number data argument and returns the real part as a double
    ''' precision floating point number.
    ''' </summary>
    ''' <param name="c">complex number</param>
    ''' <returns>double precision floating point number</returns>
    ''' <remarks></remarks>
    Function Real(ByVal c As Complex) As Double
        Return c.Re
    End Function

    ''' <summary>
    ''' Calculates the magnitude of the complex number c
    ''' </summary>
    ''' <param name="c">complex number</param>
    ''' <returns>double precision floating point number</returns>
    ''' <remarks></remarks>
    Function Mag(ByVal c As Complex) As Double
        Return Sqrt((c.Re ^ 2) + (c.Im ^ 2))
    End Function

    ''' <summary>
    ''' takes a complex number data argument and returns its complex exponential.
    ''' </summary>
    ''' <param name="c">complex number</param>
    ''' <returns>complex number</returns>
    ''' <remarks></remarks>
    Function Exp(ByVal c As Complex) As Complex
        Dim output_complex As Complex
        ' e^(a+bi) = e^a(cos b + i sin b). Math.Exp is qualified so the Double version is called,
        ' not this function.
        output_complex = New Complex(Math.Exp(c.Re) * Cos(c.Im), Math.Exp(c.Re) * Sin(c.Im))
        Return output_complex
    End Function

    ''' <summary>
    ''' takes the natural logarithm of a complex number data argument.
    ''' </summary>
    ''' <param name="c">complex number</param>
    ''' <returns>complex number</returns>
    ''' <remarks></remarks>
    Function Ln(ByVal c As Complex) As Complex
        Dim output_complex As Complex
        ' Real part is ln|c|, imaginary part the Atan2 angle in (-pi, pi]. A zero argument gives a
        ' real part of negative infinity.
        output_complex = New Complex(Log((((c.Re ^ 2) + (c.Im ^ 2)) ^ (0.5))), Atan2(c.Im, c.Re))
        Return output_complex
    End Function

    ''' <summary>
    ''' deals with measurements that are written in terms of 
    ''' amplitude and phase
    ''' this function takes the amplitude in db 10^(db/20) and phase in degrees and 
    ''' converts that into cartesean coordinates. 
    ''' </summary>
    ''' <param name="Amplitude">db value</param>
    ''' <param name="Phase">angle in degrees</param>
    ''' <returns>complex number</returns>
    ''' <remarks></remarks>
    Function Vector_to_Complex(ByVal Amplitude, ByVal Phase) As Complex
        Dim x As Double
        Dim y_real As Double
        Dim y_im As Double

        ' 6 dB at 90 degrees gives magnitude 10^0.3, about 1.995, and the point (about 0, 1.995).
        ' Phase goes from degrees to radians before Cos and Sin.
        x = 10 ^ (Amplitude / 20)
        y_real = Cos(Phase / 360 * 2 * PI)
        y_im = Sin(Phase / 360 * 2 * PI)

        Return toComplex(x * y_real, x * y_im)
    End Function
    ''' <summary>
    ''' takes cartesian coordinates (complex number data) and finds the amplitude.
    ''' this amplitude is then converted to db dev/ref
    ''' </summary>
    ''' <param name="complex_data">complex number</param>
    ''' <returns>amplitude in db</returns>
    ''' <remarks></remarks>
    Function complex_to_vector_mag(ByVal complex_data) As Double
        ' Magnitude 1 is 0 dB; 10 gives 20 dB and 0.5 gives about -6.02 dB.
        If (Mag(complex_data)) > 0 Then
            Return 20 * Math.Log10(Mag(complex_data))
        Else
            ''ideally this should return 0, but using log base 10, makes 0 undefined. so setting it to an infintesimal non zero value
            Return 20 * Math.Log10(Double.Epsilon)
        End If

    End Function
    ''' <summary>
    ''' takes cartesian coordinates (complex number data) and finds the phase angle.
    ''' the angle in radians is then converted to angle (in degrees).
    ''' </summary>
    ''' <param name="complex_data">complex number</param>
    ''' <returns> angle in degrees </returns>
    ''' <remarks></remarks>
    Function complex_to_vector_phase(ByVal complex_data) As Double
        ' Result lies in (-180, 180]: (0, -1) gives -90. The argument is untyped, so .Im and .Re
        ' are bound at run time.
        Return ((180 / PI) * Atan2(complex_data.Im, complex_data.Re))
    End Function

    ''' <summary>
    ''' structure for complex numbers
    ''' </summary>
    ''' <remarks></remarks>
    Structure Complex

        ''' <summary>
        ''' Real and imaginary parts of the complex number.
        ''' </summary>
        ''' <remarks></remarks>
        Public Re, Im As Double

        ''' <summary>
        ''' Creates the rectangular complex number representation where c represents
        ''' the point {x, y}.
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New(ByVal real As Double, ByVal imaginary As Double)
            Re = real
            Im = imaginary
        End Sub

        ''' <summary>
        ''' Copy constructor: This procedure sets the members of this instance to the values
        ''' from the parameter c.
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New(ByVal c As Complex)
            Re = c.Re
            Im = c.Im
        End Sub

        ''' <summary>
        ''' raises complex number to integer power
        ''' </summary>
        ''' <remarks></remarks>
        Public Shared Operator ^(ByVal c As Complex, ByVal power As Integer) As Complex

            If power < 0 Then
                MsgBox("power must be a positive integer")
            End If

            ' Power 0 yields 1 for any c, zero included.
            If power = 0 Then
                Return New Complex(1, 0)
            Else
                Dim c_temp As Complex
                ' c is a copy of the caller's structure, so changing it leaves the argument alone.
                ' The loop multiplies power - 1 times: power 1 returns c as is, power 3 gives
                ' c*c*c.
                c_temp = c
                Dim i As Integer
                For i = 2 To power
                    c = c * c_temp
                Next
                Return c
            End If

        End Operator

        ''' <summary>
        ''' override + operator for complex data math
        ''' </summary>
        ''' <remarks></remarks>
        Public Shared Operator +(ByVal c1 As Complex, ByVal c2 As Complex) As Complex
            Dim c As Complex
            c = New Complex(c1.Re + c2.Re, c1.Im + c2.Im)
            Return c
        End Operator

        ''' <summary>
        ''' override - operator for complex data math
        ''' </summary>
        ''' <remarks></remarks>
        Public Shared Operator -(ByVal c1 As Complex, ByVal c2 As Complex) As Complex
            Dim c As Complex
            c = New Complex(c1.Re - c2.Re, c1.Im - c2.Im)
            Return c
        End Operator

        ''' <summary>
        ''' override * operator for complex data math
        ''' </summary>
        ''' <remarks></remarks>
        Public Shared Operator *(ByVal c1 As Complex, ByVal c2 As Complex) As Complex
            Dim c3 As Complex
            ' (a+bi)(c+di) = (ac - bd) + (ad + bc)i.
            c3 = New Complex(c1.Re * c2.Re - c1.Im * c2.Im, (c1.Re * c2.Im + c2.Re * c1.Im))
            Return c3
        End Operator

        ''' <summary>
        ''' override / operator for complex data math
        ''' </summary>
        ''' <remarks></remarks>
        Public Shared Operator /(ByVal c1 As Complex, ByVal c2 As Complex) As Complex
            Dim c3 As Complex
            ' Multiplies by the conjugate of c2 and divides by |c2|^2. A zero divisor gives
            ' Infinity or NaN parts, not an exception.
            c3 = New Complex(((c1.Re * c2.Re + c1.Im * c2.Im) / (c2.Re * c2.Re + c2.Im * c2.Im)), ((c1.Im * c2.Re - c1.Re * c2.Im) / (c2.Re * c2.Re + c2.Im * c2.Im)))
            Return c3
        End Operator

        ''' <summary>
        ''' string version of complex data
        ''' </summary>
        ''' <remarks></remarks>
        Public Overrides Function ToString() As String
            ' A negative Im already prints its own minus sign, so "+" is added only otherwise: (1,
            ' -2) gives "1 -2 i" and (1, 2) gives "1 +2 i".
            If Im < 0 Then
                Return Re & " " & Im & " i"
            Else
                Return Re & " " & "+" & Im & " i"
            End If
        End Function

    End Structure

End Module
