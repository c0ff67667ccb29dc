' Declares the program's main window as a Windows Forms form split across partial class files. Its
' constructor calls InitializeComponent. The class holds WithEvents control fields, so handler
' methods elsewhere in the class can attach to them with Handles clauses. It also holds shared
' state for zoom and offset values, the last mouse coordinates, drawing flags and pens, and a
' reader for printing. Dispose releases the component container before the base form disposes
' itself.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Code that touches the WithEvents control fields belongs after this call, because those
    ''' fields hold Nothing until something assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes MyBase.Dispose run even if releasing the components throws, so the
        ' base form still releases its own resources.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; the Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in other parts of the class bind to these controls, and
    ''' assigning a new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents TextBox100 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT7_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox101 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_STAG4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_STAG3 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_STAG2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_FSPL3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_FSPL2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_FSPL1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_STAG1 As System.Windows.Forms.TextBox
    Friend WithEvents Button_XY As System.Windows.Forms.Button
    Friend WithEvents TextBox_Slip2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT12_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Slip2_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Slip1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT11_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Slip1_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT10_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT9_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT8_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RESULT8 As System.Windows.Forms.TextBox
    Friend WithEvents Button_XZ As System.Windows.Forms.Button
    Friend WithEvents Button_XY2 As System.Windows.Forms.Button
    Friend WithEvents Button_XZ2 As System.Windows.Forms.Button
    Friend WithEvents Button_DXF As System.Windows.Forms.Button

#Region "Declare_Variable"

    'Calibration and Transformation Variable
    Private Zoom_x = 1, Zoom_y = 1
    ''' <summary>
    ''' With no As clause these fields are typed Object and hold boxed Integers, so arithmetic with
    ''' them is late-bound and needs Option Strict Off. Zoom starts at 1, and Transform and Ordinate
    ''' start at 0.
    ''' </summary>
    Private Transform_x = 0, Transform_y = 0
    Private Ordinate_x = 0, Ordinate_y = 0

    'Mouse Coordinate Variable
    Private x1 As Integer
    Private y1 As Integer

    'Drawing Variable
    Private Drawflag As Boolean = False
    ''' <summary>
    ''' Both flags start False until event code elsewhere sets them.
    ''' </summary>
    Private Moveflag As Boolean = False
    ''' <summary>
    ''' MyGraphics is Nothing until assigned, so a Graphics object must be obtained before any
    ''' drawing through it.
    ''' </summary>
    Private MyGraphics As System.Drawing.Graphics
    ''' <summary>
    ''' The pens are created once with the form and reused; widths 1, 2 and 3 give three black
    ''' stroke weights.
    ''' </summary>
    Private BPen As System.Drawing.Pen = New System.Drawing.Pen(System.Drawing.Color.Black, 1)
    Private BPen2 As System.Drawing.Pen = New System.Drawing.Pen(System.Drawing.Color.Black, 2)
    Private BPen3 As System.Drawing.Pen = New System.Drawing.Pen(System.Drawing.Color.Black, 3)
    ''' <summary>
    ''' A white 1-pixel pen can overdraw a 1-pixel stroke on a white surface.
    ''' </summary>
    Private Eraser As System.Drawing.Pen = New System.Drawing.Pen(System.Drawing.Color.White, 1)
    Private BPenLine As System.Drawing.Pen = New System.Drawing.Pen(System.Drawing.Color.MidnightBlue, 1)


    'For Printing
    Dim FiletoPrint As System.IO.StreamReader
    Private temp_result As String

#End Region

End Class
