Partial Public Class Box_and_Baffle_draw
    Inherits System.Windows.Forms.Form

    'number of drivers
    Public Shared number_of_drivers = 3
    'box angles for isopod pattern; eight drivers, alpha is small inner circle, beta next pie, theta third angle
    Public Shared Beta_degrees(19) As Integer '20 driver angles from 0 to two pi
    Public Shared Theta_degrees(19) As Integer '20 driver angles from 0 to two pi
    Public Shared Alpha_degrees(19) As Integer '20 driver angles from 0 to two pi


    ''' <summary>
    ''' Shared fields belong to the class rather than to one form, so values set here carry over
    ''' into any later instance of this form.
    ''' </summary>
    Public Shared Box As Box_structure = New Box_structure
    Public Shared scalefactor As Double = 1
    Public Shared roundfactor As Integer = 1 ' 0 is inner, 1 is outer
    Public Shared roundover_weight() As Double = {0.1766, 0.2585, 0.2849, 0.28} '1/16,1/8,1/4,1/2
    Public Shared Dipole_flag As Boolean = False 'true for dipole
    Public Shared Corner_found_flag As Boolean = False ' true for corner found
    Public Shared driver_number As Integer = 0 'driver number (zero based)



    Public Shared driver_side_outline(2) As Rectangle '0-right, 1- left, 2 - totals
    Public Shared P(19) As Point


    'Radial pattern correlation arrays
    Public Shared Total_radial_SPL(499) As Double  '/ max for vertical and horizontal
    ''' <summary>
    ''' An upper bound of 499 gives 500 entries, indexed 0 to 499.
    ''' </summary>
    Public Shared Total_radial_cos(499) As Double 'total signal for the focus point
    Public Shared Total_radial_sin(499) As Double 'total signal for the focus point
    Public Shared Total_SPL(499) As Double
    Public Shared Total_Phase(499) As Double

    ''' <summary>
    ''' An upper bound of 500 gives 501 entries, one more than the radial totals above.
    ''' </summary>
    Public Shared driver_points_x(500) As Double 'variable number of points to represent the diameter of a single point on the driver
    Public Shared driver_points_y(500) As Double 'variable number of points to represent the diameter of a single point on the driver
    Public Shared driver_selected As Boolean = True  '========make true for left driver only;  false for both drivers
    Public Shared Wall_thickness_Units_Flag As String = "I"
    Public Shared Internal_vol_Units_Flag As String = "F"
    Public Shared Height_z_Offset_Units_Flag As String = "I"
    Public Shared Meas_Pt_Distance_Units_Flag As String = "F"
    Public Shared Cabinet_Dimensions_Units_Flag As String = "I"
    Public Shared Roundover_Units_Flag As String = "I"

    'parameters for the wall thickness
    Dim Thickness_values() As Double = {0.1, 0.2, 0.25, 0.375, 0.5, 0.625, 0.75, 0.875, 1.0, 1.25, 1.5, 1.75, 2.0, 2.25} 'in inches
    Dim Driver_Vol_values_cuft() As Double = {0.01, 0.02, 0.03, 0.04, 0.05, 0.06, 0.07, 0.08, 0.09, 0.1, 0.12, 0.15, 0.18, 0.2}
    Dim Driver_Vol_values_Liters() As Double = {0.1, 0.2, 0.3, 0.4, 0.5, 0.6, 0.7, 0.8, 0.9, 1.0, 2.0, 3.0, 4.0, 5.0}
    Dim Driver_Vol_values_Inches() As Double = {10.0, 20.0, 30.0, 40.0, 50.0, 60.0, 70.0, 80.0, 90.0, 100.0, 200.0, 300.0, 400.0, 500.0}
    Dim Measurement_Height_values() As Double = {12.0, 18.0, 24.0, 30.0, 36.0, 42.0, 48.0, 54.0, 60.0}
    Dim Bracing_values() As Double = {0.0, 2.0, 5.0, 10.0, 15.0, 20.0, 25.0}

    'colors
    Dim thickblackPen As New Pen(Color.Black, 3)
    Dim mediumblackPen As New Pen(Color.Black, 2)
    Dim thinblackPen As New Pen(Color.Black, 1)

    Dim bluePen As New Pen(Color.Blue, 1)
    Dim redPen As New Pen(Color.Red, 1)
    Dim goldPen As New Pen(Color.Gold, 2)
    Dim dottedPen As New Pen(Color.Black, 1)
    Dim outlinePen As New Pen(Color.LightGray, 2)

    Dim myFont As New Font("Arial", 8)
    Dim myBrush As New SolidBrush(Color.Black)
    Dim HighlightBrush As New SolidBrush(Color.Brown)
    ''' <summary>
    ''' The field initializer reads Main.BCD.Project, so the project and its color options must be
    ''' loaded before this form is constructed.
    ''' </summary>
    Dim Poly_fill_color As New SolidBrush(Color_Chooser.get_color_from_XML(Main.BCD.Project.Color_options.group_color_back_HTML))

    Dim poly_path As New Drawing2D.GraphicsPath(Drawing2D.FillMode.Alternate)
    Dim poly_path_wedge As New Drawing2D.GraphicsPath(Drawing2D.FillMode.Alternate)

    ''' <summary>
    ''' The region takes the shape poly_path has at construction, which is still empty; figures
    ''' added to the path later do not change this region.
    ''' </summary>
    Dim poly_region As New Region(poly_path)
    Dim wedge_region As New Region()

    'scale conversions
    Dim driver_radius As Double = 80 'inches
    ''' <summary>
    ''' At 0.02 inches per pixel, 10 pixels span 0.2 inches.
    ''' </summary>
    Dim driver_resolution_in_pixels As Integer = 10
    Dim distance_to_floor_in_inches As Double = 35
    Dim distance_to_wall_in_inches As Double = 24
    Dim driver_point_source_flag As Boolean = False
    Dim Show_interior_flag As Boolean = False
    Dim edge_point_flag As Boolean = False
    Dim baffle_edge_selected As Boolean = False
    Dim Floor_Bounce_flag As Boolean = False
    Dim Wall_Bounce_flag As Boolean = False

    ''' <summary>
    ''' These two values size rays when the form is built, giving 6 x 40 x 12 = 2880 entries;
    ''' changing them afterwards does not resize the array.
    ''' </summary>
    Public maxdrivers As Integer = 6
    Public number_of_driver_points As Integer = 12
    'delta angle wedges
    Public rays(maxdrivers - 1, number_of_radial_slices - 1, number_of_driver_points - 1) As Double
    'rectangular box apertures
    Dim rect As New Rectangle
    Dim rect_outer As New Rectangle
    Dim rect_inner As New Rectangle

    Dim canvas_angles(3) As Double
    Dim canvas_points(number_of_radial_slices - 1) As Point

    Dim wedge_angles(number_of_radial_slices - 1) As Double
    Dim wedge_length(number_of_radial_slices - 1) As Double

    Dim edge_point(number_of_radial_slices - 1) As Point

    Dim Calculations_in_progress As Boolean = False

    Dim phase_offset As Double = 0
    Dim tab_init_complete As Boolean = False

    Public units_string As String = " in"

    'Required by the Windows Form Designer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' components stays Nothing when the designer added no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            If disposing Then
                thickblackPen.Dispose()
                mediumblackPen.Dispose()
                thinblackPen.Dispose()
                bluePen.Dispose()
                redPen.Dispose()
                goldPen.Dispose()
                dottedPen.Dispose()
                outlinePen.Dispose()
                myFont.Dispose()
                myBrush.Dispose()
                HighlightBrush.Dispose()
                Poly_fill_color.Dispose()
                poly_path.Dispose()
                poly_path_wedge.Dispose()
                poly_region.Dispose()
                wedge_region.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
