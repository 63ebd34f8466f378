' Declares the controls, drawing constants and shared and per-instance state of a
' designer-generated Windows Forms form class; no logic runs here. Controls are Friend WithEvents,
' so any handler bound with a Handles clause is attached when its field is assigned, and detached
' when the field is set to Nothing. Shared fields and the two delegate fields hold one value for
' the whole program, so every instance of the form reads and writes the same copy. Instance fields
' keep polygon point arrays, extremes, scale factors and volumes.
Imports System
Imports System.Math
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Box_and_Baffle_draw
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents fields are reachable from anywhere in the assembly; reassigning one moves
    ''' its Handles-bound handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents Tweeter_Driver_Vol_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Edit_Tweeter_disp_button As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Tweeter_acoustic_center_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Tweeter_AC_center_button As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Driver3_height_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Driver3_offset_textbox As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Each menu item below has its own WithEvents field, so each can carry a separate
    ''' Handles-bound Click handler.
    ''' </summary>
    Friend WithEvents Port_Vol_ContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Port_2x4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Port_2x5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Port_2x6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Port_3x6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Port_3x8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Slot_3x8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pipe_4x10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mid1_acoustic_center_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Context_delete_front As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Delete_corner As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Context_Delete_side As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AC_center_button As System.Windows.Forms.Button
    Friend WithEvents Woofer_Calced_Port_button As System.Windows.Forms.Button
    Friend WithEvents Mid1_Calced_Port_button As System.Windows.Forms.Button
    Friend WithEvents Wall_thickness_Woofer_units_Button As System.Windows.Forms.Button
    Friend WithEvents Wall_thickness_Mid_units_Button As System.Windows.Forms.Button
    Friend WithEvents Cabinet_dimension_units_Button As System.Windows.Forms.Button
    Friend WithEvents Internal_volume_Woofer_units_Button As System.Windows.Forms.Button
    Friend WithEvents Measurement_point_units_button As System.Windows.Forms.Button
    Friend WithEvents Internal_volume_Mid_units_Button As System.Windows.Forms.Button
    Friend WithEvents Driver_Height_Woofer_units_Button As System.Windows.Forms.Button
    Friend WithEvents Driver_Height_Mid_units_Button As System.Windows.Forms.Button
    Friend WithEvents Roundover_units_button As System.Windows.Forms.Button
    Friend WithEvents Driver_Height_Tweeter_units_Button As System.Windows.Forms.Button
    ''' <summary>
    ''' The PrintDocument raises its PrintPage event once per page while printing runs, and handlers
    ''' bound to this field receive those events.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument


    ''' <summary>
    ''' Const members are implicitly Shared and are inlined where they are used, so a changed value
    ''' only reaches callers that are recompiled.
    ''' </summary>
    Public Const boundingboxwidth As Integer = 5
    Public Const bounding_poly As Integer = 2
    Public Const number_of_radial_slices As Integer = 40
    ''' <summary>
    ''' 0.02 inches per pixel is 50 pixels per inch, so a 10 inch edge spans 500 pixels.
    ''' </summary>
    Public Const inches_per_pixel As Double = 0.02
    Public Const speed_of_sound_feet_per_second As Double = 1116
    ''' <summary>
    ''' This equals the feet-per-second value times 12: 1116 × 12 = 13392 inches per second.
    ''' </summary>
    Public Const speed_of_sound_inches_per_second As Double = 13392
    Public Const max_number_of_corners As Integer = 20
    ''' <summary>
    ''' An Integer constant, so any step taken with it moves in whole units.
    ''' </summary>
    Public Const Vol_step_size As Integer = 1

    ''' <summary>
    ''' Shared, so a single value is visible to every instance of the form and to other classes
    ''' through the class name.
    ''' </summary>
    Public Shared Alpha As Double  'acoustic angle of incidence from sound source to box
    Public Shared Beta As Double  'perpendicular angle of incidence from source to box
    Public Shared Theta As Double  'outgoing angle of incidende relative to normal axis of face

    ''' <summary>
    ''' Integer coordinates and extremes hold pixel positions, and any fractional result stored here
    ''' is rounded by the conversion to Integer.
    ''' </summary>
    Public x As Integer
    Public y As Integer
    Public x_min As Integer
    Public x_max As Integer
    Public y_min As Integer
    Public y_max As Integer
    Public z_min As Integer
    Public z_max As Integer
    Public y_min_index As Integer
    Public y_max_index As Integer
    Public y_min_index_2 As Integer
    Public y_max_index_2 As Integer
    Public Side_min_y As Integer
    Public Side_max_y As Integer
    Public Side_min_y_index As Integer
    Public Side_max_y_index As Integer
    Public Side_min_y_index_2 As Integer
    Public Side_max_y_index_2 As Integer
    ''' <summary>
    ''' RectangleF keeps Single-precision bounds, while the Rectangle beside it keeps Integer
    ''' bounds.
    ''' </summary>
    Private Wedge_recf As RectangleF
    Private Wedge_rec As Rectangle

    ''' <summary>
    ''' The arrays are declared without a size and stay Nothing until assigned, so reading Length or
    ''' an element before that throws a NullReferenceException.
    ''' </summary>
    Private Wedge() As Point
    Private Bounding_box() As Point
    Private Front_PolyPoints() As Point
    Private Front_Inner_PolyPoints() As Point
    Private Side_PolyPoints() As Point
    Private Side_Inner_PolyPoints() As Point
    Private Front_Mid_PolyPoints() As Point
    Private Front_Mid_Inner_PolyPoints() As Point
    Private Side_Mid_PolyPoints() As Point
    Private Side_Mid_Inner_PolyPoints() As Point
    Private area_window() As Point
    Private test_point As Point
    Private visible_counter As Integer
    Private Box_volume As Double
    Private Woofer_Box_volume_net As Double
    Private Mid1_Box_volume_net As Double
    Private Mid_outer_volume As Double
    Private Mid_inner_volume As Double
    Private box_height As Double
    Private box_width As Double
    Private box_depth As Double
    Private golden_flag_front As Boolean
    Private golden_flag_side As Boolean
    Public driver_perim_selected As Boolean
    Public Active_segment As Integer
    Public Active_corner As Integer
    ''' <summary>
    ''' Three separate scale fields allow the X and Y axes to scale by different amounts.
    ''' </summary>
    Private scale_factor_X As Double
    Private scale_factor_Y As Double
    Private scale_factor_Mag As Double
    Private r As Double
    Private last_x As Integer
    Private last_y As Integer
    Public Right_click_point As Point
    Private no_mouse_change As Boolean
    Private test_x As Integer
    Private test_y As Integer
    Private Drawing_scale As Integer
    ''' <summary>
    ''' Shared like the driver fields below, so a value written by one form instance is what every
    ''' other instance reads.
    ''' </summary>
    Public Shared measurement_distance As Double
    Private driver_step_size As Double
    Public Shared driver_point_count As Integer
    Public Shared driver_center As Point
    Public Shared driver_height As Double
    Public Shared driver_width As Double
    ''' <summary>
    ''' All three names on this line are declared As Double.
    ''' </summary>
    Public Shared driver1_height, driver2_height, driver3_height As Double
    Private Thread1_done_flag As Boolean
    Private Thread2_done_flag As Boolean
    Private Thread3_done_flag As Boolean
    Private Thread4_done_flag As Boolean
    Private start0 As Integer
    Private start1 As Integer
    Private start2 As Integer
    Private start3 As Integer
    Private end0 As Integer
    Private end1 As Integer
    Private end2 As Integer
    Private end3 As Integer
    Private delta_x As Integer
    Private delta_y As Integer
    Private Original_form_height As Integer
    Private Original_form_width As Integer
    Private Original_chart_height As Integer
    Private Original_chart_width As Integer
    Private Original_chart_X As Integer
    Private Original_chart_Y As Integer
    ''' <summary>
    ''' Shared displacement and port values are readable and writable by other classes through the
    ''' class name.
    ''' </summary>
    Public Shared woofer_displacement As Double
    Public Shared mid1_displacement As Double
    Public Shared tweeter_displacement As Double
    Public Shared Port_OD As Double
    Public Shared Port_length As Double
    ''' <summary>
    ''' Both delegate fields start as Nothing, so invoking one before it is assigned throws a
    ''' NullReferenceException; new_delegate takes no arguments and returns nothing.
    ''' </summary>
    Public Shared Update_offset As new_delegate
    Public Shared Update_driver_vol As new_delegate
    ''' <summary>
    ''' Declaring the delegate type after the fields that use it is legal, because member order
    ''' within a class does not matter.
    ''' </summary>
    Public Delegate Sub new_delegate()
    Private Woofer_rel_Z_offset As Double
    Private Mid1_rel_Z_offset As Double
    Private Tweeter_rel_Z_offset As Double
    Private temp As Double
    ''' <summary>
    ''' Bitmap holds unmanaged GDI+ resources and implements IDisposable, so replacing this field
    ''' without calling Dispose keeps the old image's resources until finalization.
    ''' </summary>
    Private memoryImage As Bitmap

End Class
