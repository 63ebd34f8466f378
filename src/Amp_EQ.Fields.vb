' Holds the Amp_EQ form's fields, its constructor and its disposal. The fixed tables list the
' selectable capacitor, resistor, frequency and Q values. The Shared arrays hold 500-point complex
' responses and magnitudes. Because they are Shared, they belong to the type, and all instances
' see the same data.
Imports ComplexMath

Partial Public Class Amp_EQ
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private capacitor_values() As Double = New Double() {0.01, 0.015, 0.022, 0.033, 0.047, 0.056, 0.068, 0.082, 0.1, 0.15, 0.22, 0.33, 0.47, 0.68, 0.82, 1}
    Private resistor_values() As Double = New Double() {1000, 1200, 1500, 1800, 2200, 2700, 3300, 4700, 6800, 8200, 10000, 12000, 15000, 18000, 22000, 27000, 33000, 47000, 56000, 68000, 82000, 100000, 120000, 150000, 180000, 220000}
    Private frequency_values() As Double = New Double() {7, 10, 15, 20, 30, 50, 80, 100, 130, 150, 180, 220, 250, 300, 350, 400, 500, 750, 1000, 1200, 1500, 1800, 2000, 2200, 2500, 2800, 3200, 3600, 4000, 4500, 5000, 6500, 8000}
    Private Q_values() As Double = New Double() {0.1, 0.2, 0.3, 0.4, 0.5, 0.6, 0.7, 0.8, 0.9, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10}
    ''' <summary>
    ''' Upper bound 499 gives 500 elements, the same length as the shared response arrays.
    ''' </summary>
    Private Filter_sum() As Double = New Double(499) {}

    ''' <summary>
    ''' Amp_Chart's series, in the order the designer adds them.
    ''' </summary>
    Public Enum Resp_series_index
        Rumble = 0
        Probe = 1
        HP_Filter = 2
        LP_Filter = 3
        EQ_All = 4
        Amp = 5
    End Enum
    ''' <summary>
    ''' Upper bound 7 gives eight coefficients.
    ''' </summary>
    Public Shared Coefs(7) As Double
    Public Shared Filter_Mag(499) As Double
    Public Shared Filter_Response(499) As Complex
    Public Shared LP_Response(499) As Complex
    Public Shared HP_Response(499) As Complex
    ''' <summary>
    ''' Five rows, each holding a 500-point response.
    ''' </summary>
    Public Shared EQ_Response(4, 499) As Complex
    Public Shared EQ_Combined(499) As Complex
    Public Shared Rumble_Response(499) As Complex
    Public Shared LT_Response(499) As Complex
    Public Shared Active_Filters(499) As Complex
    Public Shared SPL(499) As Complex
    Public Shared Amp_Min_Freq As Double = 10
    Public Shared Amp_Max_Freq As Double = 20000
    Public Shared PR_form As New PR_spec()
    ''' <summary>
    ''' Read once, when the shared fields are first initialized, not on each resize.
    ''' </summary>
    Public Shared Original_form_height As Object = My.Forms.Amp_EQ.Height
    Public Shared Original_form_width As Object = My.Forms.Amp_EQ.Width

    ''' <summary>
    ''' InitializeComponent must run first so the designer's controls exist before anything touches
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form is disposed even if releasing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
