' Declares the designer-side fields of the Amp_EQ form together with the numeric state it keeps
' between events. The controls include text boxes, labels, radio buttons, check boxes, menu items,
' dialogs, a BackgroundWorker and a PrintDocument. Public Shared fields hold one value for the
' whole type, which other classes can read without a form instance, while Dim fields are private
' to each form instance.
Imports System.Math
Imports System.Data.DataTable
Imports System.Data.SqlClient
Imports System.IO.Directory
Imports System.IO.File
Imports System.IO.Path
Imports System.Drawing.Bitmap
Imports System.Drawing.Imaging
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Amp_EQ
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is Friend WithEvents, so handlers in this class can attach to it with Handles
    ''' clauses and other code in the same assembly can reach it through a form reference.
    ''' </summary>
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Fc_text_LPF As System.Windows.Forms.TextBox
    Friend WithEvents Fc_text_HPF As System.Windows.Forms.TextBox
    Friend WithEvents FilterComboBox_HPF As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Browse_Amp_Database_button As System.Windows.Forms.Button
    Friend WithEvents F0_Textbox As System.Windows.Forms.TextBox
    Friend WithEvents Q0_Textbox As System.Windows.Forms.TextBox
    Friend WithEvents Fp_Textbox As System.Windows.Forms.TextBox
    Friend WithEvents Qp_Textbox As System.Windows.Forms.TextBox
    Friend WithEvents LabelF0 As System.Windows.Forms.Label
    Friend WithEvents LabelQ0 As System.Windows.Forms.Label
    Friend WithEvents LabelFp As System.Windows.Forms.Label
    Friend WithEvents LabelQp As System.Windows.Forms.Label
    Friend WithEvents LT_C2_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Save_as_FRD_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChartOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Print_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Save_as_JPEG_MenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Because it is WithEvents, DoWork and RunWorkerCompleted handlers can bind with Handles;
    ''' DoWork runs on a thread-pool thread, so it must not touch these controls directly.
    ''' </summary>
    Friend WithEvents Update_Woofer_calc_BackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents SPL_ScaleButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents SPL_ScaleButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents SPL_ScaleButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserManualAmpEQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MFBP_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents R3_MFBP_textbox As System.Windows.Forms.TextBox
    Friend WithEvents R2_MFBP_textbox As System.Windows.Forms.TextBox
    Friend WithEvents R1_MFBP_textbox As System.Windows.Forms.TextBox
    Friend WithEvents MFBP_C1_textbox As System.Windows.Forms.TextBox
    Friend WithEvents OptimizerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' PrintPage handlers on this document do the drawing, and PrintDialog1 can be pointed at it to
    ''' pick the printer before Print is called.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument

    'declare variables 

    Public Shared LPF As Boolean
    ''' <summary>
    ''' As a Shared field, every Amp_EQ instance and any other class read and write the same value,
    ''' and it keeps its last value after a form closes.
    ''' </summary>
    Public Shared EQ_number As Integer
    ''' <summary>
    ''' Dim at class level makes these Private per-instance fields, each 0.0 until assigned.
    ''' </summary>
    Dim Q As Double
    Dim Fc As Double
    Dim BW As Double

    ''' <summary>
    ''' Shared like EQ_number, so these component values stay readable from outside the form without
    ''' a reference to it; they start at 0.0.
    ''' </summary>
    Public Shared LT_R1 As Double
    Public Shared LT_R2 As Double
    Public Shared LT_R3 As Double
    Public Shared LT_C1 As Double
    Public Shared LT_C2 As Double
    Public Shared LT_C3 As Double
    Public Shared LT_Gain As Double
    Dim R1_value As Double
    Dim R2_value As Double
    Dim C1_value As Double
    Dim C2_value As Double
    Dim F_value As Double
    Dim Q_value As Double
    Dim F0_value As Double
    Dim Q0_value As Double
    Dim Fp_value As Double
    Dim Qp_value As Double

    Dim LT_C2_value As Double
    Dim MFBP_C1_value As Double
    Dim R1_MFBP_value As Double
    Dim R2_MFBP_value As Double
    Dim R3_MFBP_value As Double
    Public Shared EQ_Gain As Double

    ''' <summary>
    ''' Shared axis limits, so every instance sees one pair of bounds; both are 0.0 until assigned.
    ''' </summary>
    Public Shared Max_Y_axis As Double
    Public Shared Min_Y_axis As Double

    ''' <summary>
    ''' Public instance fields, so outside code needs a reference to a particular form to read them.
    ''' </summary>
    Public max_value As Double
    Public max1db As Double
    Public min1db As Double
    Public max2db As Double
    Public min2db As Double
    Public max3db As Double
    Public min3db As Double
    ''' <summary>
    ''' Holds Nothing until assigned, so any code that draws or saves it needs an assignment first.
    ''' </summary>
    Dim memoryImage As Bitmap
End Class
