' Declares the controls of a tabbed Windows Forms window, builds and disposes the form, and holds
' the drawing state shared by the class's methods. The constructor must run InitializeComponent
' before any control field is used, because that call creates the controls these fields refer to.
' Dispose releases the designer's component container and then always hands off to the base form.
' The member variables keep zoom factors, offsets, origin, a mouse position, mode flags, pens, a
' graphics surface and a file reader, so the class's methods can share them between calls.
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class Form_Main
  Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  ''' <summary>
  ''' Each control is declared WithEvents so that methods in this class can attach to its events
  ''' with Handles clauses; reassigning one of these fields moves those handlers to the new control.
  ''' </summary>
  Friend WithEvents TabControl As System.Windows.Forms.TabControl
  Friend WithEvents TabPage_File As System.Windows.Forms.TabPage
  Friend WithEvents TabPage_Input As System.Windows.Forms.TabPage
  Friend WithEvents Label_Title As System.Windows.Forms.Label
  Friend WithEvents TextBox_Title As System.Windows.Forms.TextBox
  Friend WithEvents TabPage_Help As System.Windows.Forms.TabPage
  Friend WithEvents Button_Section As System.Windows.Forms.Button
  Friend WithEvents TextBox_Section As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_Section_Header As System.Windows.Forms.TextBox
  Friend WithEvents TabPage_Result As System.Windows.Forms.TabPage
  ''' <summary>
  ''' Declared with the controls, so it is not part of the components container created here; its
  ''' data source is not set in this part of the class.
  ''' </summary>
  Friend WithEvents MemberSectionBindingSource As System.Windows.Forms.BindingSource
  Friend WithEvents TextBox_BOLT1 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
  Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_BOLT2 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_BOLT5 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_BOLT4 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_BOLT3 As System.Windows.Forms.TextBox
  Friend WithEvents Button_BoltGrade As System.Windows.Forms.Button
  Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_BEAM4 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_BEAM3 As System.Windows.Forms.TextBox
  Friend WithEvents Button_BeamGrade As System.Windows.Forms.Button
  Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_BEAM2 As System.Windows.Forms.TextBox
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
  Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_BEAM1 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_CLEAT3 As System.Windows.Forms.TextBox
  Friend WithEvents Button_CleatGrade As System.Windows.Forms.Button
  Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_CLEAT2 As System.Windows.Forms.TextBox
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
  Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_CLEAT1 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_DIST3 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_DIST2 As System.Windows.Forms.TextBox
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
  Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_DIST1 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_FORC3 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_FORC2 As System.Windows.Forms.TextBox
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
  Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_FORC1 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_OPTI2 As System.Windows.Forms.TextBox
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
  Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_OPTI1 As System.Windows.Forms.TextBox
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
  Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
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
  Friend WithEvents TextBox_slip2 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_Result9 As System.Windows.Forms.TextBox
  Friend WithEvents Button_XZ As System.Windows.Forms.Button
  Friend WithEvents Button_XZ2 As System.Windows.Forms.Button
  Friend WithEvents Button_XY As System.Windows.Forms.Button
  Friend WithEvents Button_XY2 As System.Windows.Forms.Button
  Friend WithEvents Button_DXF As System.Windows.Forms.Button

  ''' <summary>
  ''' The constructor of a designer form only builds the control tree through InitializeComponent;
  ''' any setup that reads or changes a control has to come after that call, or it will find the
  ''' fields still Nothing.
  ''' </summary>
  Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call

  End Sub

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' The Finally block makes sure the base form is disposed even if disposing the component
    ' container throws.
    Try
      ' The container is released only when Dispose is called explicitly (disposing is True); on
      ' the finalizer path other managed objects may already be gone. The Nothing check covers a
      ' form whose designer code never created a container.
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

#End Region

#Region "Member Variables"
  ''' <summary>
  ''' These are typed As Object, so arithmetic on them is bound at run time. The start values mean
  ''' no scaling (1) and no offset (0); for example, a point at x = 50 stays at 50 until the zoom or
  ''' offset changes.
  ''' </summary>
  Dim Zoom_x As Object = 1, Zoom_y As Object = 1, Transform_x As Object = 0, Transform_y As Object = 0, Ordinate_x As Object = 0, Ordinate_y As Object = 0
  ''' <summary>
  ''' In Visual Basic both names take the As Integer clause, so x1 and y1 are Integers that start at
  ''' 0.
  ''' </summary>
  Dim x1, y1 As Integer
  ' the flag used to draw
  Dim Drawflag As Boolean = False, Moveflag As Boolean = False
  ' the view that Button_XY (0) and Button_XZ (1) select
  Dim Show_Flag As Integer = 0
  ''' <summary>
  ''' Starts as Nothing; it has to be given a Graphics before any drawing that uses it.
  ''' </summary>
  Dim MyGraphics As Graphics
  ''' <summary>
  ''' The three black pens differ only in line width (1, 2 and 3 pixels); each Pen holds a GDI
  ''' resource that stays alive as long as the form keeps these fields.
  ''' </summary>
  Dim BPen As Pen = New Pen(Color.Black, 1), BPen2 As Pen = New Pen(Color.Black, 2), BPen3 As Pen = New Pen(Color.Black, 3), BPenLine As Pen = New Pen(Color.MidnightBlue, 1)
  ''' <summary>
  ''' Starts as Nothing and uses StreamReader from the System.IO import; it must be opened before it
  ''' is read.
  ''' </summary>
  Dim FiletoPrint As StreamReader
#End Region

End Class
