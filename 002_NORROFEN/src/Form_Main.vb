' Designer-generated part of the main window class, holding its control fields and the form-level
' drawing state. The constructor builds the controls through InitializeComponent, and Dispose
' releases the designer's component container before the base form. Every control is declared
' WithEvents so handlers elsewhere in the class can attach with Handles clauses. The trailing
' fields hold the zoom factors, offsets, mouse coordinates, mode flags, pens and graphics that the
' class's other members share.
Imports System.IO.Stream
Imports System.Math
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because every control field below stays Nothing until it
    ''' is assigned there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from finalization, so managed objects are
            ' left alone; components can also be Nothing when the designer created no
            ' container-owned components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form still releases its window resources even if
            ' disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods use Handles clauses on these fields; assigning a new control to a
    ''' field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem_Save As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_Project As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenu_Help As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem_Example As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox_RESULT1_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT1 As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox_Result As System.Windows.Forms.RichTextBox
    Friend WithEvents Button_Reset As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_BEAM6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_BEAM5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT6_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Button_Draw As System.Windows.Forms.Button
    Friend WithEvents Panel_Drawing As System.Windows.Forms.Panel
    Friend WithEvents Button_Zoomout As System.Windows.Forms.Button
    Friend WithEvents Button_ZoomIn As System.Windows.Forms.Button
    Friend WithEvents Panel_Result As System.Windows.Forms.Panel
    Friend WithEvents Button_Print As System.Windows.Forms.Button
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Button_Pan As System.Windows.Forms.Button
    Friend WithEvents CheckBox_OPTDEFORM As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_OPTSC As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripMenuItem_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_SaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_Export As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_About As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button_ZoomPan2 As System.Windows.Forms.Button
    Friend WithEvents Button_ZoomIn2 As System.Windows.Forms.Button
    Friend WithEvents Button_ZoomOut2 As System.Windows.Forms.Button
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT8_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT7_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Slip1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Result9_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Slip2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Result9 As System.Windows.Forms.TextBox
    Friend WithEvents Button_DXF As System.Windows.Forms.Button

    ''' <summary>
    ''' Fields declared with no As clause get type Object, because local type inference does not
    ''' apply to class fields. These six therefore hold boxed Integers and any arithmetic on them is
    ''' late-bound, which compiles only with Option Strict Off. For example, assigning Zoom_x * 1.5
    ''' stores the Double 1.5 back into Zoom_x.
    ''' </summary>
    Dim Zoom_x = 1
    Dim Zoom_y = 1
    Dim Transform_x = 0
    Dim Transform_y = 0
    Dim Ordinate_x = 0
    Dim Ordinate_y = 0
    ''' <summary>
    ''' Unlike the fields above, these are true Integers and start at 0.
    ''' </summary>
    Dim x1 As Integer
    Dim y1 As Integer
    ''' <summary>
    ''' Both flags start False, so no drawing or moving mode is active when the form opens.
    ''' </summary>
    Dim Drawflag As Boolean = False
    Dim Moveflag As Boolean = False
    ''' <summary>
    ''' These four pens are created once per form instance and shared across drawing calls: black at
    ''' widths 1, 2 and 3, and a MidnightBlue pen of width 1.
    ''' </summary>
    Dim BPen As New Pen(color.Black, 1)
    Dim BPen2 As New Pen(color.Black, 2)
    Dim BPen3 As New Pen(color.Black, 3)
    Dim BPenLine As New pen(Color.MidnightBlue, 1)


    ''' <summary>
    ''' Holds no Graphics until some member assigns one, so any use before that fails on Nothing.
    ''' </summary>
    Dim MyGraphics As Graphics
    ''' <summary>
    ''' Nothing until a reader is opened and assigned.
    ''' </summary>
    Dim FiletoPrint As System.IO.StreamReader
End Class
