' Imports System.Drawing.Printing holds the designer-side half of the main form. It declares the
' menu items, second zoom/pan buttons, slip and result text boxes and a DXF button as WithEvents
' controls. It also holds view state for zoom, translation and origin, two flags, a set of pens
' and a stream reader. The constructor builds the controls, and Dispose releases the designer
' container before the base form cleans up.
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_About As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button_ZoomPan2 As System.Windows.Forms.Button
    Friend WithEvents Button_ZoomIn2 As System.Windows.Forms.Button
    Friend WithEvents Button_ZoomOut2 As System.Windows.Forms.Button
    Friend WithEvents TextBox_Slip1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT7_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Slip2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT7 As System.Windows.Forms.TextBox
    Friend WithEvents Button_DXF As System.Windows.Forms.Button

    ''' <summary>
    ''' These start at a scale of 1 and an offset of 0. Typed as Object, they hold boxed values
    ''' whose runtime type follows whatever is last assigned.
    ''' </summary>
    Private Zoom_x As Object = 1
    Private Zoom_y As Object = 1
    Private Transform_x As Object = 0
    Private Transform_y As Object = 0
    Private Ordinate_x As Object = 0
    Private Ordinate_y As Object = 0
    Private x1 As Integer
    Private y1 As Integer
    Private Drawflag As Boolean = False
    Private Moveflag As Boolean = False
    Private MyGraphics As System.Drawing.Graphics
    ''' <summary>
    ''' The pens are created once with the form and reused: black at widths 1, 2 and 3, three
    ''' colours at width 2, and a thin MidnightBlue pen.
    ''' </summary>
    Private BPen As New System.Drawing.Pen(System.Drawing.Color.Black, 1.0F)
    Private BPen2 As New System.Drawing.Pen(System.Drawing.Color.Black, 2.0F)
    Private BPen3 As New System.Drawing.Pen(System.Drawing.Color.Black, 3.0F)
    Private BPenRed As New System.Drawing.Pen(System.Drawing.Color.Red, 2.0F)
    Private BPenYellow As New System.Drawing.Pen(System.Drawing.Color.Yellow, 2.0F)
    Private BPenLime As New System.Drawing.Pen(System.Drawing.Color.Lime, 2.0F)
    Private BPenLine As New System.Drawing.Pen(System.Drawing.Color.MidnightBlue, 1.0F)
    Private FiletoPrint As System.IO.StreamReader

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field stays Nothing
    ''' until it assigns it.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base form is disposed even if disposing the components
        ' throws.
        Try
            ' Components are released only on explicit disposal, not during finalization, and only
            ' if the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
