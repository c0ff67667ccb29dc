Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Main))
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.TabPage_File = New System.Windows.Forms.TabPage()
        Me.TabPage_Input = New System.Windows.Forms.TabPage()
        Me.CheckBox_OPTDEFORM = New System.Windows.Forms.CheckBox()
        Me.CheckBox_OPTSC = New System.Windows.Forms.CheckBox()
        Me.Panel_Drawing = New System.Windows.Forms.Panel()
        Me.Button_XY = New System.Windows.Forms.Button()
        Me.Button_XZ = New System.Windows.Forms.Button()
        Me.Button_Pan = New System.Windows.Forms.Button()
        Me.Button_ZoomIn = New System.Windows.Forms.Button()
        Me.Button_Zoomout = New System.Windows.Forms.Button()
        Me.Button_Draw = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox_BEAM6 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox_BEAM5 = New System.Windows.Forms.TextBox()
        Me.Button_Reset = New System.Windows.Forms.Button()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox_OPTI2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox_OPTI1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox_SUPP1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox_FORC3 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox_FORC2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox_FORC1 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox_DIST3 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox_DIST2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox_DIST1 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox_CLEAT3 = New System.Windows.Forms.TextBox()
        Me.Button_CleatGrade = New System.Windows.Forms.Button()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox_CLEAT2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox_CLEAT1 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox_BEAM4 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox_BEAM3 = New System.Windows.Forms.TextBox()
        Me.Button_BeamGrade = New System.Windows.Forms.Button()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox_BEAM2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox_BEAM1 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox_BOLT5 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox_BOLT4 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox_BOLT3 = New System.Windows.Forms.TextBox()
        Me.Button_BoltGrade = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox_BOLT2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox_BOLT1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Section = New System.Windows.Forms.TextBox()
        Me.Button_Section = New System.Windows.Forms.Button()
        Me.TextBox_Section_Header = New System.Windows.Forms.TextBox()
        Me.TextBox_Title = New System.Windows.Forms.TextBox()
        Me.Label_Title = New System.Windows.Forms.Label()
        Me.TabPage_Result = New System.Windows.Forms.TabPage()
        Me.Button_DXF = New System.Windows.Forms.Button()
        Me.TextBox_Slip1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Result9_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_slip2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Result9 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox_RESULT8_2 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox_RESULT8 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox_RESULT7_2 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox_RESULT7 = New System.Windows.Forms.TextBox()
        Me.Button_Print = New System.Windows.Forms.Button()
        Me.Panel_Result = New System.Windows.Forms.Panel()
        Me.Button_XY2 = New System.Windows.Forms.Button()
        Me.Button_XZ2 = New System.Windows.Forms.Button()
        Me.Button_ZoomPan2 = New System.Windows.Forms.Button()
        Me.Button_ZoomIn2 = New System.Windows.Forms.Button()
        Me.Button_ZoomOut2 = New System.Windows.Forms.Button()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox_RESULT6_2 = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox_RESULT6 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox_RESULT5_2 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox_RESULT5 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox_RESULT4_2 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TextBox_RESULT4 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox_RESULT3_2 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox_RESULT3 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox_RESULT2_2 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox_RESULT2 = New System.Windows.Forms.TextBox()
        Me.TextBox_RESULT1_2 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox_RESULT1 = New System.Windows.Forms.TextBox()
        Me.RichTextBox_Result = New System.Windows.Forms.RichTextBox()
        Me.TabPage_Help = New System.Windows.Forms.TabPage()
        Me.ContextMenu_File = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem_New = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_Save = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_SaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_Export = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_Project = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenu_Help = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_Example = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_About = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDialog = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog()
        Me.TabControl.SuspendLayout()
        Me.TabPage_Input.SuspendLayout()
        Me.Panel_Drawing.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Result.SuspendLayout()
        Me.Panel_Result.SuspendLayout()
        Me.ContextMenu_File.SuspendLayout()
        Me.ContextMenu_Help.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabPage_File)
        Me.TabControl.Controls.Add(Me.TabPage_Input)
        Me.TabControl.Controls.Add(Me.TabPage_Result)
        Me.TabControl.Controls.Add(Me.TabPage_Help)
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 0)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(784, 518)
        Me.TabControl.TabIndex = 0
        '
        'TabPage_File
        '
        Me.TabPage_File.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_File.Name = "TabPage_File"
        Me.TabPage_File.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_File.Size = New System.Drawing.Size(776, 492)
        Me.TabPage_File.TabIndex = 1
        Me.TabPage_File.Text = "File"
        Me.TabPage_File.UseVisualStyleBackColor = True
        '
        'TabPage_Input
        '
        Me.TabPage_Input.Controls.Add(Me.CheckBox_OPTDEFORM)
        Me.TabPage_Input.Controls.Add(Me.CheckBox_OPTSC)
        Me.TabPage_Input.Controls.Add(Me.Panel_Drawing)
        Me.TabPage_Input.Controls.Add(Me.Button_Draw)
        Me.TabPage_Input.Controls.Add(Me.TextBox1)
        Me.TabPage_Input.Controls.Add(Me.TextBox_BEAM6)
        Me.TabPage_Input.Controls.Add(Me.TextBox19)
        Me.TabPage_Input.Controls.Add(Me.TextBox_BEAM5)
        Me.TabPage_Input.Controls.Add(Me.Button_Reset)
        Me.TabPage_Input.Controls.Add(Me.TextBox33)
        Me.TabPage_Input.Controls.Add(Me.TextBox_OPTI2)
        Me.TabPage_Input.Controls.Add(Me.Label7)
        Me.TabPage_Input.Controls.Add(Me.PictureBox8)
        Me.TabPage_Input.Controls.Add(Me.TextBox35)
        Me.TabPage_Input.Controls.Add(Me.TextBox_OPTI1)
        Me.TabPage_Input.Controls.Add(Me.Label6)
        Me.TabPage_Input.Controls.Add(Me.PictureBox7)
        Me.TabPage_Input.Controls.Add(Me.TextBox25)
        Me.TabPage_Input.Controls.Add(Me.TextBox_SUPP1)
        Me.TabPage_Input.Controls.Add(Me.TextBox2)
        Me.TabPage_Input.Controls.Add(Me.TextBox_FORC3)
        Me.TabPage_Input.Controls.Add(Me.TextBox7)
        Me.TabPage_Input.Controls.Add(Me.TextBox_FORC2)
        Me.TabPage_Input.Controls.Add(Me.Label5)
        Me.TabPage_Input.Controls.Add(Me.PictureBox6)
        Me.TabPage_Input.Controls.Add(Me.TextBox11)
        Me.TabPage_Input.Controls.Add(Me.TextBox_FORC1)
        Me.TabPage_Input.Controls.Add(Me.TextBox22)
        Me.TabPage_Input.Controls.Add(Me.TextBox_DIST3)
        Me.TabPage_Input.Controls.Add(Me.TextBox24)
        Me.TabPage_Input.Controls.Add(Me.TextBox_DIST2)
        Me.TabPage_Input.Controls.Add(Me.Label4)
        Me.TabPage_Input.Controls.Add(Me.PictureBox5)
        Me.TabPage_Input.Controls.Add(Me.TextBox32)
        Me.TabPage_Input.Controls.Add(Me.TextBox_DIST1)
        Me.TabPage_Input.Controls.Add(Me.TextBox26)
        Me.TabPage_Input.Controls.Add(Me.TextBox_CLEAT3)
        Me.TabPage_Input.Controls.Add(Me.Button_CleatGrade)
        Me.TabPage_Input.Controls.Add(Me.TextBox28)
        Me.TabPage_Input.Controls.Add(Me.TextBox_CLEAT2)
        Me.TabPage_Input.Controls.Add(Me.Label3)
        Me.TabPage_Input.Controls.Add(Me.PictureBox4)
        Me.TabPage_Input.Controls.Add(Me.TextBox30)
        Me.TabPage_Input.Controls.Add(Me.TextBox_CLEAT1)
        Me.TabPage_Input.Controls.Add(Me.TextBox14)
        Me.TabPage_Input.Controls.Add(Me.TextBox_BEAM4)
        Me.TabPage_Input.Controls.Add(Me.TextBox16)
        Me.TabPage_Input.Controls.Add(Me.TextBox_BEAM3)
        Me.TabPage_Input.Controls.Add(Me.Button_BeamGrade)
        Me.TabPage_Input.Controls.Add(Me.TextBox18)
        Me.TabPage_Input.Controls.Add(Me.TextBox_BEAM2)
        Me.TabPage_Input.Controls.Add(Me.Label2)
        Me.TabPage_Input.Controls.Add(Me.PictureBox3)
        Me.TabPage_Input.Controls.Add(Me.TextBox20)
        Me.TabPage_Input.Controls.Add(Me.TextBox_BEAM1)
        Me.TabPage_Input.Controls.Add(Me.TextBox10)
        Me.TabPage_Input.Controls.Add(Me.TextBox_BOLT5)
        Me.TabPage_Input.Controls.Add(Me.TextBox8)
        Me.TabPage_Input.Controls.Add(Me.TextBox_BOLT4)
        Me.TabPage_Input.Controls.Add(Me.TextBox6)
        Me.TabPage_Input.Controls.Add(Me.TextBox_BOLT3)
        Me.TabPage_Input.Controls.Add(Me.Button_BoltGrade)
        Me.TabPage_Input.Controls.Add(Me.TextBox3)
        Me.TabPage_Input.Controls.Add(Me.TextBox_BOLT2)
        Me.TabPage_Input.Controls.Add(Me.Label1)
        Me.TabPage_Input.Controls.Add(Me.PictureBox2)
        Me.TabPage_Input.Controls.Add(Me.TextBox4)
        Me.TabPage_Input.Controls.Add(Me.TextBox_BOLT1)
        Me.TabPage_Input.Controls.Add(Me.TextBox_Section)
        Me.TabPage_Input.Controls.Add(Me.Button_Section)
        Me.TabPage_Input.Controls.Add(Me.TextBox_Section_Header)
        Me.TabPage_Input.Controls.Add(Me.TextBox_Title)
        Me.TabPage_Input.Controls.Add(Me.Label_Title)
        Me.TabPage_Input.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Input.Name = "TabPage_Input"
        Me.TabPage_Input.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Input.Size = New System.Drawing.Size(776, 492)
        Me.TabPage_Input.TabIndex = 2
        Me.TabPage_Input.Text = "Input"
        Me.TabPage_Input.UseVisualStyleBackColor = True
        '
        'CheckBox_OPTDEFORM
        '
        Me.CheckBox_OPTDEFORM.AutoSize = True
        Me.CheckBox_OPTDEFORM.Location = New System.Drawing.Point(310, 472)
        Me.CheckBox_OPTDEFORM.Name = "CheckBox_OPTDEFORM"
        Me.CheckBox_OPTDEFORM.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_OPTDEFORM.TabIndex = 21
        Me.CheckBox_OPTDEFORM.UseVisualStyleBackColor = True
        '
        'CheckBox_OPTSC
        '
        Me.CheckBox_OPTSC.AutoSize = True
        Me.CheckBox_OPTSC.Location = New System.Drawing.Point(310, 453)
        Me.CheckBox_OPTSC.Name = "CheckBox_OPTSC"
        Me.CheckBox_OPTSC.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_OPTSC.TabIndex = 20
        Me.CheckBox_OPTSC.UseVisualStyleBackColor = True
        '
        'Panel_Drawing
        '
        Me.Panel_Drawing.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel_Drawing.Controls.Add(Me.Button_XY)
        Me.Panel_Drawing.Controls.Add(Me.Button_XZ)
        Me.Panel_Drawing.Controls.Add(Me.Button_Pan)
        Me.Panel_Drawing.Controls.Add(Me.Button_ZoomIn)
        Me.Panel_Drawing.Controls.Add(Me.Button_Zoomout)
        Me.Panel_Drawing.Location = New System.Drawing.Point(393, 11)
        Me.Panel_Drawing.Name = "Panel_Drawing"
        Me.Panel_Drawing.Size = New System.Drawing.Size(350, 350)
        Me.Panel_Drawing.TabIndex = 101
        '
        'Button_XY
        '
        Me.Button_XY.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_XY.FlatAppearance.BorderSize = 0
        Me.Button_XY.Image = My.Resources.xy
        Me.Button_XY.Location = New System.Drawing.Point(82, 318)
        Me.Button_XY.Name = "Button_XY"
        Me.Button_XY.Size = New System.Drawing.Size(30, 30)
        Me.Button_XY.TabIndex = 4
        Me.Button_XY.UseVisualStyleBackColor = True
        '
        'Button_XZ
        '
        Me.Button_XZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_XZ.FlatAppearance.BorderSize = 0
        Me.Button_XZ.Image = My.Resources.xz
        Me.Button_XZ.Location = New System.Drawing.Point(82, 318)
        Me.Button_XZ.Name = "Button_XZ"
        Me.Button_XZ.Size = New System.Drawing.Size(30, 30)
        Me.Button_XZ.TabIndex = 3
        Me.Button_XZ.UseVisualStyleBackColor = True
        '
        'Button_Pan
        '
        Me.Button_Pan.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_Pan.FlatAppearance.BorderSize = 0
        Me.Button_Pan.Image = CType(resources.GetObject("Button_Pan.Image"), System.Drawing.Image)
        Me.Button_Pan.Location = New System.Drawing.Point(54, 318)
        Me.Button_Pan.Name = "Button_Pan"
        Me.Button_Pan.Size = New System.Drawing.Size(30, 30)
        Me.Button_Pan.TabIndex = 2
        Me.Button_Pan.UseVisualStyleBackColor = True
        '
        'Button_ZoomIn
        '
        Me.Button_ZoomIn.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button_ZoomIn.FlatAppearance.BorderSize = 0
        Me.Button_ZoomIn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.Button_ZoomIn.Image = CType(resources.GetObject("Button_ZoomIn.Image"), System.Drawing.Image)
        Me.Button_ZoomIn.Location = New System.Drawing.Point(-2, 318)
        Me.Button_ZoomIn.Name = "Button_ZoomIn"
        Me.Button_ZoomIn.Size = New System.Drawing.Size(30, 30)
        Me.Button_ZoomIn.TabIndex = 0
        Me.Button_ZoomIn.Tag = ""
        Me.Button_ZoomIn.UseVisualStyleBackColor = True
        '
        'Button_Zoomout
        '
        Me.Button_Zoomout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Zoomout.FlatAppearance.BorderSize = 0
        Me.Button_Zoomout.Image = CType(resources.GetObject("Button_Zoomout.Image"), System.Drawing.Image)
        Me.Button_Zoomout.Location = New System.Drawing.Point(26, 318)
        Me.Button_Zoomout.Name = "Button_Zoomout"
        Me.Button_Zoomout.Size = New System.Drawing.Size(30, 30)
        Me.Button_Zoomout.TabIndex = 1
        Me.Button_Zoomout.UseVisualStyleBackColor = True
        '
        'Button_Draw
        '
        Me.Button_Draw.Location = New System.Drawing.Point(578, 458)
        Me.Button_Draw.Name = "Button_Draw"
        Me.Button_Draw.Size = New System.Drawing.Size(75, 23)
        Me.Button_Draw.TabIndex = 23
        Me.Button_Draw.Text = "Draw"
        Me.Button_Draw.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox1.Location = New System.Drawing.Point(101, 259)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ShortcutsEnabled = False
        Me.TextBox1.Size = New System.Drawing.Size(170, 20)
        Me.TextBox1.TabIndex = 99
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "Fillet Radius of Flange-Web (mm)"
        '
        'TextBox_BEAM6
        '
        Me.TextBox_BEAM6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox_BEAM6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_BEAM6.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_BEAM6.Location = New System.Drawing.Point(270, 259)
        Me.TextBox_BEAM6.Name = "TextBox_BEAM6"
        Me.TextBox_BEAM6.ReadOnly = True
        Me.TextBox_BEAM6.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_BEAM6.TabIndex = 12
        Me.TextBox_BEAM6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox19.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox19.Location = New System.Drawing.Point(101, 240)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.ShortcutsEnabled = False
        Me.TextBox19.Size = New System.Drawing.Size(170, 20)
        Me.TextBox19.TabIndex = 97
        Me.TextBox19.TabStop = False
        Me.TextBox19.Text = "Width of Beam's Flange (mm)"
        '
        'TextBox_BEAM5
        '
        Me.TextBox_BEAM5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox_BEAM5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_BEAM5.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_BEAM5.Location = New System.Drawing.Point(270, 240)
        Me.TextBox_BEAM5.Name = "TextBox_BEAM5"
        Me.TextBox_BEAM5.ReadOnly = True
        Me.TextBox_BEAM5.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_BEAM5.TabIndex = 11
        Me.TextBox_BEAM5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button_Reset
        '
        Me.Button_Reset.Location = New System.Drawing.Point(668, 457)
        Me.Button_Reset.Name = "Button_Reset"
        Me.Button_Reset.Size = New System.Drawing.Size(75, 23)
        Me.Button_Reset.TabIndex = 24
        Me.Button_Reset.Text = "Reset"
        Me.Button_Reset.UseVisualStyleBackColor = True
        '
        'TextBox33
        '
        Me.TextBox33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox33.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox33.Location = New System.Drawing.Point(101, 468)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.ReadOnly = True
        Me.TextBox33.ShortcutsEnabled = False
        Me.TextBox33.Size = New System.Drawing.Size(170, 20)
        Me.TextBox33.TabIndex = 89
        Me.TextBox33.TabStop = False
        Me.TextBox33.Text = "Deformation Control for Bearing"
        '
        'TextBox_OPTI2
        '
        Me.TextBox_OPTI2.BackColor = System.Drawing.Color.White
        Me.TextBox_OPTI2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_OPTI2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_OPTI2.Enabled = False
        Me.TextBox_OPTI2.Location = New System.Drawing.Point(270, 468)
        Me.TextBox_OPTI2.Name = "TextBox_OPTI2"
        Me.TextBox_OPTI2.ReadOnly = True
        Me.TextBox_OPTI2.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_OPTI2.TabIndex = 88
        Me.TextBox_OPTI2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(39, 462)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 13)
        Me.Label7.TabIndex = 87
        Me.Label7.Text = "Option"
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox8.Location = New System.Drawing.Point(8, 449)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(94, 39)
        Me.PictureBox8.TabIndex = 86
        Me.PictureBox8.TabStop = False
        '
        'TextBox35
        '
        Me.TextBox35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox35.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox35.Location = New System.Drawing.Point(101, 449)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.ReadOnly = True
        Me.TextBox35.ShortcutsEnabled = False
        Me.TextBox35.Size = New System.Drawing.Size(170, 20)
        Me.TextBox35.TabIndex = 85
        Me.TextBox35.TabStop = False
        Me.TextBox35.Text = "Slip Critical Type"
        '
        'TextBox_OPTI1
        '
        Me.TextBox_OPTI1.BackColor = System.Drawing.Color.White
        Me.TextBox_OPTI1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_OPTI1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_OPTI1.Enabled = False
        Me.TextBox_OPTI1.Location = New System.Drawing.Point(270, 449)
        Me.TextBox_OPTI1.Name = "TextBox_OPTI1"
        Me.TextBox_OPTI1.ReadOnly = True
        Me.TextBox_OPTI1.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_OPTI1.TabIndex = 84
        Me.TextBox_OPTI1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(418, 377)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 74
        Me.Label6.Text = "Support"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Location = New System.Drawing.Point(393, 373)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(94, 20)
        Me.PictureBox7.TabIndex = 73
        Me.PictureBox7.TabStop = False
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox25.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox25.Location = New System.Drawing.Point(486, 373)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.ShortcutsEnabled = False
        Me.TextBox25.Size = New System.Drawing.Size(184, 20)
        Me.TextBox25.TabIndex = 72
        Me.TextBox25.TabStop = False
        Me.TextBox25.Text = "Number of Bolts at Support(per Angle)"
        '
        'TextBox_SUPP1
        '
        Me.TextBox_SUPP1.BackColor = System.Drawing.Color.White
        Me.TextBox_SUPP1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_SUPP1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_SUPP1.Enabled = False
        Me.TextBox_SUPP1.Location = New System.Drawing.Point(668, 373)
        Me.TextBox_SUPP1.Name = "TextBox_SUPP1"
        Me.TextBox_SUPP1.ReadOnly = True
        Me.TextBox_SUPP1.Size = New System.Drawing.Size(75, 20)
        Me.TextBox_SUPP1.TabIndex = 22
        Me.TextBox_SUPP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox2.Location = New System.Drawing.Point(101, 430)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.ShortcutsEnabled = False
        Me.TextBox2.Size = New System.Drawing.Size(170, 20)
        Me.TextBox2.TabIndex = 70
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "Bending Moment (kN.m)"
        '
        'TextBox_FORC3
        '
        Me.TextBox_FORC3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox_FORC3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_FORC3.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_FORC3.Location = New System.Drawing.Point(270, 430)
        Me.TextBox_FORC3.Name = "TextBox_FORC3"
        Me.TextBox_FORC3.ReadOnly = True
        Me.TextBox_FORC3.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_FORC3.TabIndex = 21
        Me.TextBox_FORC3.Text = "0"
        Me.TextBox_FORC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox7.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox7.Location = New System.Drawing.Point(101, 411)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.ShortcutsEnabled = False
        Me.TextBox7.Size = New System.Drawing.Size(170, 20)
        Me.TextBox7.TabIndex = 68
        Me.TextBox7.TabStop = False
        Me.TextBox7.Text = "Vertical Shear Force (kN)"
        '
        'TextBox_FORC2
        '
        Me.TextBox_FORC2.BackColor = System.Drawing.Color.White
        Me.TextBox_FORC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_FORC2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_FORC2.Location = New System.Drawing.Point(270, 411)
        Me.TextBox_FORC2.Name = "TextBox_FORC2"
        Me.TextBox_FORC2.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_FORC2.TabIndex = 19
        Me.TextBox_FORC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(39, 415)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 66
        Me.Label5.Text = "Force"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.Location = New System.Drawing.Point(8, 392)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(94, 58)
        Me.PictureBox6.TabIndex = 65
        Me.PictureBox6.TabStop = False
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox11.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox11.Location = New System.Drawing.Point(101, 392)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.ShortcutsEnabled = False
        Me.TextBox11.Size = New System.Drawing.Size(170, 20)
        Me.TextBox11.TabIndex = 64
        Me.TextBox11.TabStop = False
        Me.TextBox11.Text = "Number of Load Case"
        '
        'TextBox_FORC1
        '
        Me.TextBox_FORC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox_FORC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_FORC1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_FORC1.Location = New System.Drawing.Point(270, 392)
        Me.TextBox_FORC1.Name = "TextBox_FORC1"
        Me.TextBox_FORC1.ReadOnly = True
        Me.TextBox_FORC1.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_FORC1.TabIndex = 100
        Me.TextBox_FORC1.Text = "1"
        Me.TextBox_FORC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox22.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox22.Location = New System.Drawing.Point(101, 373)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.ReadOnly = True
        Me.TextBox22.ShortcutsEnabled = False
        Me.TextBox22.Size = New System.Drawing.Size(170, 20)
        Me.TextBox22.TabIndex = 62
        Me.TextBox22.TabStop = False
        Me.TextBox22.Text = "Bolt c-to-c Distance (c) (mm)"
        '
        'TextBox_DIST3
        '
        Me.TextBox_DIST3.BackColor = System.Drawing.Color.White
        Me.TextBox_DIST3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_DIST3.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_DIST3.Location = New System.Drawing.Point(270, 373)
        Me.TextBox_DIST3.Name = "TextBox_DIST3"
        Me.TextBox_DIST3.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_DIST3.TabIndex = 18
        Me.TextBox_DIST3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox24
        '
        Me.TextBox24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox24.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox24.Location = New System.Drawing.Point(101, 354)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        Me.TextBox24.ShortcutsEnabled = False
        Me.TextBox24.Size = New System.Drawing.Size(170, 20)
        Me.TextBox24.TabIndex = 59
        Me.TextBox24.TabStop = False
        Me.TextBox24.Text = "Bolt Edge Distance (b) (mm)"
        '
        'TextBox_DIST2
        '
        Me.TextBox_DIST2.BackColor = System.Drawing.Color.White
        Me.TextBox_DIST2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_DIST2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_DIST2.Location = New System.Drawing.Point(270, 354)
        Me.TextBox_DIST2.Name = "TextBox_DIST2"
        Me.TextBox_DIST2.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_DIST2.TabIndex = 17
        Me.TextBox_DIST2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(32, 357)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "Distance"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Location = New System.Drawing.Point(8, 335)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(94, 58)
        Me.PictureBox5.TabIndex = 56
        Me.PictureBox5.TabStop = False
        '
        'TextBox32
        '
        Me.TextBox32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox32.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox32.Location = New System.Drawing.Point(101, 335)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.ReadOnly = True
        Me.TextBox32.ShortcutsEnabled = False
        Me.TextBox32.Size = New System.Drawing.Size(170, 20)
        Me.TextBox32.TabIndex = 55
        Me.TextBox32.TabStop = False
        Me.TextBox32.Text = "Set Back Distance (a) (mm)"
        '
        'TextBox_DIST1
        '
        Me.TextBox_DIST1.BackColor = System.Drawing.Color.White
        Me.TextBox_DIST1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_DIST1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_DIST1.Location = New System.Drawing.Point(270, 335)
        Me.TextBox_DIST1.Name = "TextBox_DIST1"
        Me.TextBox_DIST1.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_DIST1.TabIndex = 16
        Me.TextBox_DIST1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox26
        '
        Me.TextBox26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox26.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox26.Location = New System.Drawing.Point(101, 316)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.ReadOnly = True
        Me.TextBox26.ShortcutsEnabled = False
        Me.TextBox26.Size = New System.Drawing.Size(170, 20)
        Me.TextBox26.TabIndex = 53
        Me.TextBox26.TabStop = False
        Me.TextBox26.Text = "Thickness of Cleat Plate (mm)"
        '
        'TextBox_CLEAT3
        '
        Me.TextBox_CLEAT3.BackColor = System.Drawing.Color.White
        Me.TextBox_CLEAT3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_CLEAT3.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_CLEAT3.Location = New System.Drawing.Point(270, 316)
        Me.TextBox_CLEAT3.Name = "TextBox_CLEAT3"
        Me.TextBox_CLEAT3.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_CLEAT3.TabIndex = 15
        Me.TextBox_CLEAT3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button_CleatGrade
        '
        Me.Button_CleatGrade.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button_CleatGrade.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_CleatGrade.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_CleatGrade.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_CleatGrade.Location = New System.Drawing.Point(224, 278)
        Me.Button_CleatGrade.Name = "Button_CleatGrade"
        Me.Button_CleatGrade.Size = New System.Drawing.Size(47, 20)
        Me.Button_CleatGrade.TabIndex = 13
        Me.Button_CleatGrade.Text = "Select"
        Me.Button_CleatGrade.UseVisualStyleBackColor = False
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox28.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox28.Location = New System.Drawing.Point(101, 297)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.ReadOnly = True
        Me.TextBox28.ShortcutsEnabled = False
        Me.TextBox28.Size = New System.Drawing.Size(170, 20)
        Me.TextBox28.TabIndex = 50
        Me.TextBox28.TabStop = False
        Me.TextBox28.Text = "Number of Cleat Plate ( 1 or 2 )"
        '
        'TextBox_CLEAT2
        '
        Me.TextBox_CLEAT2.BackColor = System.Drawing.Color.White
        Me.TextBox_CLEAT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_CLEAT2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_CLEAT2.Location = New System.Drawing.Point(270, 297)
        Me.TextBox_CLEAT2.Name = "TextBox_CLEAT2"
        Me.TextBox_CLEAT2.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_CLEAT2.TabIndex = 14
        Me.TextBox_CLEAT2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(41, 300)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "Cleat"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(8, 278)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(94, 58)
        Me.PictureBox4.TabIndex = 47
        Me.PictureBox4.TabStop = False
        '
        'TextBox30
        '
        Me.TextBox30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox30.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox30.Location = New System.Drawing.Point(101, 278)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.ShortcutsEnabled = False
        Me.TextBox30.Size = New System.Drawing.Size(170, 20)
        Me.TextBox30.TabIndex = 46
        Me.TextBox30.TabStop = False
        Me.TextBox30.Text = "Cleat Grade"
        '
        'TextBox_CLEAT1
        '
        Me.TextBox_CLEAT1.BackColor = System.Drawing.Color.White
        Me.TextBox_CLEAT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_CLEAT1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_CLEAT1.Location = New System.Drawing.Point(270, 278)
        Me.TextBox_CLEAT1.Name = "TextBox_CLEAT1"
        Me.TextBox_CLEAT1.ReadOnly = True
        Me.TextBox_CLEAT1.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_CLEAT1.TabIndex = 100
        Me.TextBox_CLEAT1.Text = "SM400"
        Me.TextBox_CLEAT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox14.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox14.Location = New System.Drawing.Point(101, 221)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.ShortcutsEnabled = False
        Me.TextBox14.Size = New System.Drawing.Size(170, 20)
        Me.TextBox14.TabIndex = 42
        Me.TextBox14.TabStop = False
        Me.TextBox14.Text = "Thickness of Beam's Flange (mm)"
        '
        'TextBox_BEAM4
        '
        Me.TextBox_BEAM4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox_BEAM4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_BEAM4.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_BEAM4.Location = New System.Drawing.Point(270, 221)
        Me.TextBox_BEAM4.Name = "TextBox_BEAM4"
        Me.TextBox_BEAM4.ReadOnly = True
        Me.TextBox_BEAM4.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_BEAM4.TabIndex = 10
        Me.TextBox_BEAM4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox16.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox16.Location = New System.Drawing.Point(101, 202)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.ShortcutsEnabled = False
        Me.TextBox16.Size = New System.Drawing.Size(170, 20)
        Me.TextBox16.TabIndex = 40
        Me.TextBox16.TabStop = False
        Me.TextBox16.Text = "Thickness of Beam's Web (mm)"
        '
        'TextBox_BEAM3
        '
        Me.TextBox_BEAM3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox_BEAM3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_BEAM3.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_BEAM3.Location = New System.Drawing.Point(270, 202)
        Me.TextBox_BEAM3.Name = "TextBox_BEAM3"
        Me.TextBox_BEAM3.ReadOnly = True
        Me.TextBox_BEAM3.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_BEAM3.TabIndex = 9
        Me.TextBox_BEAM3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button_BeamGrade
        '
        Me.Button_BeamGrade.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button_BeamGrade.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_BeamGrade.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_BeamGrade.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_BeamGrade.Location = New System.Drawing.Point(224, 164)
        Me.Button_BeamGrade.Name = "Button_BeamGrade"
        Me.Button_BeamGrade.Size = New System.Drawing.Size(47, 20)
        Me.Button_BeamGrade.TabIndex = 7
        Me.Button_BeamGrade.Text = "Select"
        Me.Button_BeamGrade.UseVisualStyleBackColor = False
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox18.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox18.Location = New System.Drawing.Point(101, 183)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.ShortcutsEnabled = False
        Me.TextBox18.Size = New System.Drawing.Size(170, 20)
        Me.TextBox18.TabIndex = 37
        Me.TextBox18.TabStop = False
        Me.TextBox18.Text = "Total Depth of Beam (mm)"
        '
        'TextBox_BEAM2
        '
        Me.TextBox_BEAM2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox_BEAM2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_BEAM2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_BEAM2.Location = New System.Drawing.Point(270, 183)
        Me.TextBox_BEAM2.Name = "TextBox_BEAM2"
        Me.TextBox_BEAM2.ReadOnly = True
        Me.TextBox_BEAM2.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_BEAM2.TabIndex = 8
        Me.TextBox_BEAM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(39, 215)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Beam"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(8, 164)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(94, 115)
        Me.PictureBox3.TabIndex = 34
        Me.PictureBox3.TabStop = False
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox20.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox20.Location = New System.Drawing.Point(101, 164)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.ShortcutsEnabled = False
        Me.TextBox20.Size = New System.Drawing.Size(170, 20)
        Me.TextBox20.TabIndex = 33
        Me.TextBox20.TabStop = False
        Me.TextBox20.Text = "Beam Grade"
        '
        'TextBox_BEAM1
        '
        Me.TextBox_BEAM1.BackColor = System.Drawing.Color.White
        Me.TextBox_BEAM1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_BEAM1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_BEAM1.Location = New System.Drawing.Point(270, 164)
        Me.TextBox_BEAM1.Name = "TextBox_BEAM1"
        Me.TextBox_BEAM1.ReadOnly = True
        Me.TextBox_BEAM1.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_BEAM1.TabIndex = 100
        Me.TextBox_BEAM1.Text = "SM400"
        Me.TextBox_BEAM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox10.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox10.Location = New System.Drawing.Point(101, 145)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.ShortcutsEnabled = False
        Me.TextBox10.Size = New System.Drawing.Size(170, 20)
        Me.TextBox10.TabIndex = 31
        Me.TextBox10.TabStop = False
        Me.TextBox10.Text = "Hole Clearance (mm)"
        '
        'TextBox_BOLT5
        '
        Me.TextBox_BOLT5.BackColor = System.Drawing.Color.White
        Me.TextBox_BOLT5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_BOLT5.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_BOLT5.Location = New System.Drawing.Point(270, 145)
        Me.TextBox_BOLT5.Name = "TextBox_BOLT5"
        Me.TextBox_BOLT5.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_BOLT5.TabIndex = 6
        Me.TextBox_BOLT5.Text = "2"
        Me.TextBox_BOLT5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox8.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox8.Location = New System.Drawing.Point(101, 126)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.ShortcutsEnabled = False
        Me.TextBox8.Size = New System.Drawing.Size(170, 20)
        Me.TextBox8.TabIndex = 29
        Me.TextBox8.TabStop = False
        Me.TextBox8.Text = "Diameter of Bolt (mm)"
        '
        'TextBox_BOLT4
        '
        Me.TextBox_BOLT4.BackColor = System.Drawing.Color.White
        Me.TextBox_BOLT4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_BOLT4.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_BOLT4.Location = New System.Drawing.Point(270, 126)
        Me.TextBox_BOLT4.Name = "TextBox_BOLT4"
        Me.TextBox_BOLT4.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_BOLT4.TabIndex = 5
        Me.TextBox_BOLT4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox6.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox6.Location = New System.Drawing.Point(101, 107)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.ShortcutsEnabled = False
        Me.TextBox6.Size = New System.Drawing.Size(170, 20)
        Me.TextBox6.TabIndex = 27
        Me.TextBox6.TabStop = False
        Me.TextBox6.Text = "Number of Bolt Column"
        '
        'TextBox_BOLT3
        '
        Me.TextBox_BOLT3.BackColor = System.Drawing.Color.White
        Me.TextBox_BOLT3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_BOLT3.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_BOLT3.Location = New System.Drawing.Point(270, 107)
        Me.TextBox_BOLT3.Name = "TextBox_BOLT3"
        Me.TextBox_BOLT3.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_BOLT3.TabIndex = 4
        Me.TextBox_BOLT3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button_BoltGrade
        '
        Me.Button_BoltGrade.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button_BoltGrade.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_BoltGrade.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_BoltGrade.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_BoltGrade.Location = New System.Drawing.Point(224, 69)
        Me.Button_BoltGrade.Name = "Button_BoltGrade"
        Me.Button_BoltGrade.Size = New System.Drawing.Size(47, 20)
        Me.Button_BoltGrade.TabIndex = 2
        Me.Button_BoltGrade.Text = "Select"
        Me.Button_BoltGrade.UseVisualStyleBackColor = False
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox3.Location = New System.Drawing.Point(101, 88)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.ShortcutsEnabled = False
        Me.TextBox3.Size = New System.Drawing.Size(170, 20)
        Me.TextBox3.TabIndex = 19
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = "Number of Bolt Row"
        '
        'TextBox_BOLT2
        '
        Me.TextBox_BOLT2.BackColor = System.Drawing.Color.White
        Me.TextBox_BOLT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_BOLT2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_BOLT2.Location = New System.Drawing.Point(270, 88)
        Me.TextBox_BOLT2.Name = "TextBox_BOLT2"
        Me.TextBox_BOLT2.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_BOLT2.TabIndex = 3
        Me.TextBox_BOLT2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(44, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Bolt"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(8, 69)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(94, 96)
        Me.PictureBox2.TabIndex = 16
        Me.PictureBox2.TabStop = False
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox4.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox4.Location = New System.Drawing.Point(101, 69)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.ShortcutsEnabled = False
        Me.TextBox4.Size = New System.Drawing.Size(170, 20)
        Me.TextBox4.TabIndex = 15
        Me.TextBox4.TabStop = False
        Me.TextBox4.Text = "Bolt Grade"
        '
        'TextBox_BOLT1
        '
        Me.TextBox_BOLT1.BackColor = System.Drawing.Color.White
        Me.TextBox_BOLT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_BOLT1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_BOLT1.Location = New System.Drawing.Point(270, 69)
        Me.TextBox_BOLT1.Name = "TextBox_BOLT1"
        Me.TextBox_BOLT1.ReadOnly = True
        Me.TextBox_BOLT1.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_BOLT1.TabIndex = 100
        Me.TextBox_BOLT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Section
        '
        Me.TextBox_Section.BackColor = System.Drawing.Color.White
        Me.TextBox_Section.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_Section.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_Section.Location = New System.Drawing.Point(147, 36)
        Me.TextBox_Section.Name = "TextBox_Section"
        Me.TextBox_Section.ReadOnly = True
        Me.TextBox_Section.Size = New System.Drawing.Size(214, 20)
        Me.TextBox_Section.TabIndex = 100
        Me.TextBox_Section.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button_Section
        '
        Me.Button_Section.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button_Section.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Section.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Section.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Section.Location = New System.Drawing.Point(101, 36)
        Me.Button_Section.Name = "Button_Section"
        Me.Button_Section.Size = New System.Drawing.Size(47, 20)
        Me.Button_Section.TabIndex = 1
        Me.Button_Section.Text = "Select"
        Me.Button_Section.UseVisualStyleBackColor = False
        '
        'TextBox_Section_Header
        '
        Me.TextBox_Section_Header.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox_Section_Header.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_Section_Header.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_Section_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Section_Header.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_Section_Header.Location = New System.Drawing.Point(8, 36)
        Me.TextBox_Section_Header.Name = "TextBox_Section_Header"
        Me.TextBox_Section_Header.ReadOnly = True
        Me.TextBox_Section_Header.ShortcutsEnabled = False
        Me.TextBox_Section_Header.Size = New System.Drawing.Size(140, 20)
        Me.TextBox_Section_Header.TabIndex = 5
        Me.TextBox_Section_Header.TabStop = False
        Me.TextBox_Section_Header.Text = "Section"
        '
        'TextBox_Title
        '
        Me.TextBox_Title.Location = New System.Drawing.Point(58, 11)
        Me.TextBox_Title.Name = "TextBox_Title"
        Me.TextBox_Title.Size = New System.Drawing.Size(303, 20)
        Me.TextBox_Title.TabIndex = 0
        Me.TextBox_Title.Text = "Default Connection"
        '
        'Label_Title
        '
        Me.Label_Title.AutoSize = True
        Me.Label_Title.Font = New System.Drawing.Font("Cordia New", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Title.Location = New System.Drawing.Point(1, 3)
        Me.Label_Title.Name = "Label_Title"
        Me.Label_Title.Size = New System.Drawing.Size(49, 33)
        Me.Label_Title.TabIndex = 2
        Me.Label_Title.Text = "Title"
        '
        'TabPage_Result
        '
        Me.TabPage_Result.Controls.Add(Me.Button_DXF)
        Me.TabPage_Result.Controls.Add(Me.TextBox_Slip1)
        Me.TabPage_Result.Controls.Add(Me.TextBox_Result9_2)
        Me.TabPage_Result.Controls.Add(Me.TextBox_slip2)
        Me.TabPage_Result.Controls.Add(Me.TextBox_Result9)
        Me.TabPage_Result.Controls.Add(Me.TextBox31)
        Me.TabPage_Result.Controls.Add(Me.TextBox_RESULT8_2)
        Me.TabPage_Result.Controls.Add(Me.TextBox38)
        Me.TabPage_Result.Controls.Add(Me.TextBox_RESULT8)
        Me.TabPage_Result.Controls.Add(Me.TextBox42)
        Me.TabPage_Result.Controls.Add(Me.TextBox_RESULT7_2)
        Me.TabPage_Result.Controls.Add(Me.TextBox46)
        Me.TabPage_Result.Controls.Add(Me.TextBox_RESULT7)
        Me.TabPage_Result.Controls.Add(Me.Button_Print)
        Me.TabPage_Result.Controls.Add(Me.Panel_Result)
        Me.TabPage_Result.Controls.Add(Me.TextBox43)
        Me.TabPage_Result.Controls.Add(Me.TextBox_RESULT6_2)
        Me.TabPage_Result.Controls.Add(Me.TextBox45)
        Me.TabPage_Result.Controls.Add(Me.TextBox_RESULT6)
        Me.TabPage_Result.Controls.Add(Me.TextBox39)
        Me.TabPage_Result.Controls.Add(Me.TextBox_RESULT5_2)
        Me.TabPage_Result.Controls.Add(Me.TextBox41)
        Me.TabPage_Result.Controls.Add(Me.TextBox_RESULT5)
        Me.TabPage_Result.Controls.Add(Me.TextBox34)
        Me.TabPage_Result.Controls.Add(Me.TextBox_RESULT4_2)
        Me.TabPage_Result.Controls.Add(Me.TextBox37)
        Me.TabPage_Result.Controls.Add(Me.TextBox_RESULT4)
        Me.TabPage_Result.Controls.Add(Me.TextBox15)
        Me.TabPage_Result.Controls.Add(Me.TextBox_RESULT3_2)
        Me.TabPage_Result.Controls.Add(Me.TextBox29)
        Me.TabPage_Result.Controls.Add(Me.TextBox_RESULT3)
        Me.TabPage_Result.Controls.Add(Me.TextBox12)
        Me.TabPage_Result.Controls.Add(Me.TextBox9)
        Me.TabPage_Result.Controls.Add(Me.TextBox_RESULT2_2)
        Me.TabPage_Result.Controls.Add(Me.TextBox23)
        Me.TabPage_Result.Controls.Add(Me.TextBox_RESULT2)
        Me.TabPage_Result.Controls.Add(Me.TextBox_RESULT1_2)
        Me.TabPage_Result.Controls.Add(Me.TextBox5)
        Me.TabPage_Result.Controls.Add(Me.TextBox_RESULT1)
        Me.TabPage_Result.Controls.Add(Me.RichTextBox_Result)
        Me.TabPage_Result.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Result.Name = "TabPage_Result"
        Me.TabPage_Result.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Result.Size = New System.Drawing.Size(776, 492)
        Me.TabPage_Result.TabIndex = 4
        Me.TabPage_Result.Text = "Result"
        Me.TabPage_Result.UseVisualStyleBackColor = True
        '
        'Button_DXF
        '
        Me.Button_DXF.Location = New System.Drawing.Point(587, 460)
        Me.Button_DXF.Name = "Button_DXF"
        Me.Button_DXF.Size = New System.Drawing.Size(100, 23)
        Me.Button_DXF.TabIndex = 116
        Me.Button_DXF.Text = "Export to DXF"
        Me.Button_DXF.UseVisualStyleBackColor = True
        '
        'TextBox_Slip1
        '
        Me.TextBox_Slip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox_Slip1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_Slip1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_Slip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Slip1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_Slip1.Location = New System.Drawing.Point(3, 164)
        Me.TextBox_Slip1.Name = "TextBox_Slip1"
        Me.TextBox_Slip1.ReadOnly = True
        Me.TextBox_Slip1.ShortcutsEnabled = False
        Me.TextBox_Slip1.Size = New System.Drawing.Size(51, 20)
        Me.TextBox_Slip1.TabIndex = 115
        Me.TextBox_Slip1.TabStop = False
        Me.TextBox_Slip1.Text = "Bolt"
        Me.TextBox_Slip1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Result9_2
        '
        Me.TextBox_Result9_2.BackColor = System.Drawing.Color.White
        Me.TextBox_Result9_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_Result9_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_Result9_2.Location = New System.Drawing.Point(308, 164)
        Me.TextBox_Result9_2.Name = "TextBox_Result9_2"
        Me.TextBox_Result9_2.Size = New System.Drawing.Size(49, 20)
        Me.TextBox_Result9_2.TabIndex = 114
        Me.TextBox_Result9_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_slip2
        '
        Me.TextBox_slip2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox_slip2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_slip2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_slip2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_slip2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_slip2.Location = New System.Drawing.Point(53, 164)
        Me.TextBox_slip2.Name = "TextBox_slip2"
        Me.TextBox_slip2.ReadOnly = True
        Me.TextBox_slip2.ShortcutsEnabled = False
        Me.TextBox_slip2.Size = New System.Drawing.Size(194, 20)
        Me.TextBox_slip2.TabIndex = 113
        Me.TextBox_slip2.TabStop = False
        Me.TextBox_slip2.Text = "Slip resistance ratio (service)"
        Me.TextBox_slip2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Result9
        '
        Me.TextBox_Result9.BackColor = System.Drawing.Color.White
        Me.TextBox_Result9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_Result9.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_Result9.Location = New System.Drawing.Point(246, 164)
        Me.TextBox_Result9.Name = "TextBox_Result9"
        Me.TextBox_Result9.Size = New System.Drawing.Size(63, 20)
        Me.TextBox_Result9.TabIndex = 112
        Me.TextBox_Result9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox31
        '
        Me.TextBox31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox31.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox31.Location = New System.Drawing.Point(3, 145)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.ReadOnly = True
        Me.TextBox31.ShortcutsEnabled = False
        Me.TextBox31.Size = New System.Drawing.Size(51, 20)
        Me.TextBox31.TabIndex = 111
        Me.TextBox31.TabStop = False
        Me.TextBox31.Text = "Support"
        Me.TextBox31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RESULT8_2
        '
        Me.TextBox_RESULT8_2.BackColor = System.Drawing.Color.White
        Me.TextBox_RESULT8_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_RESULT8_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RESULT8_2.Location = New System.Drawing.Point(308, 145)
        Me.TextBox_RESULT8_2.Name = "TextBox_RESULT8_2"
        Me.TextBox_RESULT8_2.Size = New System.Drawing.Size(49, 20)
        Me.TextBox_RESULT8_2.TabIndex = 110
        Me.TextBox_RESULT8_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox38
        '
        Me.TextBox38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox38.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox38.Location = New System.Drawing.Point(53, 145)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.ReadOnly = True
        Me.TextBox38.ShortcutsEnabled = False
        Me.TextBox38.Size = New System.Drawing.Size(194, 20)
        Me.TextBox38.TabIndex = 109
        Me.TextBox38.TabStop = False
        Me.TextBox38.Text = "Tearing capacity ratio"
        Me.TextBox38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RESULT8
        '
        Me.TextBox_RESULT8.BackColor = System.Drawing.Color.White
        Me.TextBox_RESULT8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_RESULT8.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RESULT8.Location = New System.Drawing.Point(246, 145)
        Me.TextBox_RESULT8.Name = "TextBox_RESULT8"
        Me.TextBox_RESULT8.Size = New System.Drawing.Size(63, 20)
        Me.TextBox_RESULT8.TabIndex = 108
        Me.TextBox_RESULT8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox42
        '
        Me.TextBox42.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox42.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox42.Location = New System.Drawing.Point(3, 126)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.ReadOnly = True
        Me.TextBox42.ShortcutsEnabled = False
        Me.TextBox42.Size = New System.Drawing.Size(51, 20)
        Me.TextBox42.TabIndex = 107
        Me.TextBox42.TabStop = False
        Me.TextBox42.Text = "Support"
        Me.TextBox42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RESULT7_2
        '
        Me.TextBox_RESULT7_2.BackColor = System.Drawing.Color.White
        Me.TextBox_RESULT7_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_RESULT7_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RESULT7_2.Location = New System.Drawing.Point(308, 126)
        Me.TextBox_RESULT7_2.Name = "TextBox_RESULT7_2"
        Me.TextBox_RESULT7_2.Size = New System.Drawing.Size(49, 20)
        Me.TextBox_RESULT7_2.TabIndex = 106
        Me.TextBox_RESULT7_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox46
        '
        Me.TextBox46.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox46.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox46.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox46.Location = New System.Drawing.Point(53, 126)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.ReadOnly = True
        Me.TextBox46.ShortcutsEnabled = False
        Me.TextBox46.Size = New System.Drawing.Size(194, 20)
        Me.TextBox46.TabIndex = 105
        Me.TextBox46.TabStop = False
        Me.TextBox46.Text = "Bearing capacity ratio"
        Me.TextBox46.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RESULT7
        '
        Me.TextBox_RESULT7.BackColor = System.Drawing.Color.White
        Me.TextBox_RESULT7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_RESULT7.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RESULT7.Location = New System.Drawing.Point(246, 126)
        Me.TextBox_RESULT7.Name = "TextBox_RESULT7"
        Me.TextBox_RESULT7.Size = New System.Drawing.Size(63, 20)
        Me.TextBox_RESULT7.TabIndex = 104
        Me.TextBox_RESULT7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button_Print
        '
        Me.Button_Print.Location = New System.Drawing.Point(693, 460)
        Me.Button_Print.Name = "Button_Print"
        Me.Button_Print.Size = New System.Drawing.Size(75, 23)
        Me.Button_Print.TabIndex = 103
        Me.Button_Print.Text = "Print"
        Me.Button_Print.UseVisualStyleBackColor = True
        '
        'Panel_Result
        '
        Me.Panel_Result.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel_Result.Controls.Add(Me.Button_XY2)
        Me.Panel_Result.Controls.Add(Me.Button_XZ2)
        Me.Panel_Result.Controls.Add(Me.Button_ZoomPan2)
        Me.Panel_Result.Controls.Add(Me.Button_ZoomIn2)
        Me.Panel_Result.Controls.Add(Me.Button_ZoomOut2)
        Me.Panel_Result.Location = New System.Drawing.Point(5, 192)
        Me.Panel_Result.Name = "Panel_Result"
        Me.Panel_Result.Size = New System.Drawing.Size(350, 291)
        Me.Panel_Result.TabIndex = 102
        '
        'Button_XY2
        '
        Me.Button_XY2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_XY2.FlatAppearance.BorderSize = 0
        Me.Button_XY2.Image = My.Resources.xy
        Me.Button_XY2.Location = New System.Drawing.Point(82, 258)
        Me.Button_XY2.Name = "Button_XY2"
        Me.Button_XY2.Size = New System.Drawing.Size(30, 30)
        Me.Button_XY2.TabIndex = 7
        Me.Button_XY2.UseVisualStyleBackColor = True
        '
        'Button_XZ2
        '
        Me.Button_XZ2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_XZ2.FlatAppearance.BorderSize = 0
        Me.Button_XZ2.Image = My.Resources.xz
        Me.Button_XZ2.Location = New System.Drawing.Point(82, 258)
        Me.Button_XZ2.Name = "Button_XZ2"
        Me.Button_XZ2.Size = New System.Drawing.Size(30, 30)
        Me.Button_XZ2.TabIndex = 6
        Me.Button_XZ2.UseVisualStyleBackColor = True
        '
        'Button_ZoomPan2
        '
        Me.Button_ZoomPan2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_ZoomPan2.FlatAppearance.BorderSize = 0
        Me.Button_ZoomPan2.Image = CType(resources.GetObject("Button_ZoomPan2.Image"), System.Drawing.Image)
        Me.Button_ZoomPan2.Location = New System.Drawing.Point(54, 258)
        Me.Button_ZoomPan2.Name = "Button_ZoomPan2"
        Me.Button_ZoomPan2.Size = New System.Drawing.Size(30, 30)
        Me.Button_ZoomPan2.TabIndex = 5
        Me.Button_ZoomPan2.UseVisualStyleBackColor = True
        '
        'Button_ZoomIn2
        '
        Me.Button_ZoomIn2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button_ZoomIn2.FlatAppearance.BorderSize = 0
        Me.Button_ZoomIn2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.Button_ZoomIn2.Image = CType(resources.GetObject("Button_ZoomIn2.Image"), System.Drawing.Image)
        Me.Button_ZoomIn2.Location = New System.Drawing.Point(-2, 258)
        Me.Button_ZoomIn2.Name = "Button_ZoomIn2"
        Me.Button_ZoomIn2.Size = New System.Drawing.Size(30, 30)
        Me.Button_ZoomIn2.TabIndex = 3
        Me.Button_ZoomIn2.Tag = ""
        Me.Button_ZoomIn2.UseVisualStyleBackColor = True
        '
        'Button_ZoomOut2
        '
        Me.Button_ZoomOut2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_ZoomOut2.FlatAppearance.BorderSize = 0
        Me.Button_ZoomOut2.Image = CType(resources.GetObject("Button_ZoomOut2.Image"), System.Drawing.Image)
        Me.Button_ZoomOut2.Location = New System.Drawing.Point(26, 258)
        Me.Button_ZoomOut2.Name = "Button_ZoomOut2"
        Me.Button_ZoomOut2.Size = New System.Drawing.Size(30, 30)
        Me.Button_ZoomOut2.TabIndex = 4
        Me.Button_ZoomOut2.UseVisualStyleBackColor = True
        '
        'TextBox43
        '
        Me.TextBox43.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox43.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox43.Location = New System.Drawing.Point(3, 107)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.ReadOnly = True
        Me.TextBox43.ShortcutsEnabled = False
        Me.TextBox43.Size = New System.Drawing.Size(51, 20)
        Me.TextBox43.TabIndex = 43
        Me.TextBox43.TabStop = False
        Me.TextBox43.Text = "Support"
        Me.TextBox43.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RESULT6_2
        '
        Me.TextBox_RESULT6_2.BackColor = System.Drawing.Color.White
        Me.TextBox_RESULT6_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_RESULT6_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RESULT6_2.Location = New System.Drawing.Point(308, 107)
        Me.TextBox_RESULT6_2.Name = "TextBox_RESULT6_2"
        Me.TextBox_RESULT6_2.Size = New System.Drawing.Size(49, 20)
        Me.TextBox_RESULT6_2.TabIndex = 42
        Me.TextBox_RESULT6_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox45
        '
        Me.TextBox45.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox45.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox45.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox45.Location = New System.Drawing.Point(53, 107)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.ReadOnly = True
        Me.TextBox45.ShortcutsEnabled = False
        Me.TextBox45.Size = New System.Drawing.Size(194, 20)
        Me.TextBox45.TabIndex = 41
        Me.TextBox45.TabStop = False
        Me.TextBox45.Text = "Bolt shear capacity ratio"
        Me.TextBox45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RESULT6
        '
        Me.TextBox_RESULT6.BackColor = System.Drawing.Color.White
        Me.TextBox_RESULT6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_RESULT6.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RESULT6.Location = New System.Drawing.Point(246, 107)
        Me.TextBox_RESULT6.Name = "TextBox_RESULT6"
        Me.TextBox_RESULT6.Size = New System.Drawing.Size(63, 20)
        Me.TextBox_RESULT6.TabIndex = 40
        Me.TextBox_RESULT6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox39
        '
        Me.TextBox39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox39.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox39.Location = New System.Drawing.Point(3, 88)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.ReadOnly = True
        Me.TextBox39.ShortcutsEnabled = False
        Me.TextBox39.Size = New System.Drawing.Size(51, 20)
        Me.TextBox39.TabIndex = 39
        Me.TextBox39.TabStop = False
        Me.TextBox39.Text = "Cleat"
        Me.TextBox39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RESULT5_2
        '
        Me.TextBox_RESULT5_2.BackColor = System.Drawing.Color.White
        Me.TextBox_RESULT5_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_RESULT5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RESULT5_2.Location = New System.Drawing.Point(308, 88)
        Me.TextBox_RESULT5_2.Name = "TextBox_RESULT5_2"
        Me.TextBox_RESULT5_2.Size = New System.Drawing.Size(49, 20)
        Me.TextBox_RESULT5_2.TabIndex = 38
        Me.TextBox_RESULT5_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox41
        '
        Me.TextBox41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox41.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox41.Location = New System.Drawing.Point(53, 88)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.ReadOnly = True
        Me.TextBox41.ShortcutsEnabled = False
        Me.TextBox41.Size = New System.Drawing.Size(194, 20)
        Me.TextBox41.TabIndex = 37
        Me.TextBox41.TabStop = False
        Me.TextBox41.Text = "Cleat tearing capacity ratio"
        Me.TextBox41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RESULT5
        '
        Me.TextBox_RESULT5.BackColor = System.Drawing.Color.White
        Me.TextBox_RESULT5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_RESULT5.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RESULT5.Location = New System.Drawing.Point(246, 88)
        Me.TextBox_RESULT5.Name = "TextBox_RESULT5"
        Me.TextBox_RESULT5.Size = New System.Drawing.Size(63, 20)
        Me.TextBox_RESULT5.TabIndex = 36
        Me.TextBox_RESULT5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox34
        '
        Me.TextBox34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox34.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox34.Location = New System.Drawing.Point(3, 69)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.ReadOnly = True
        Me.TextBox34.ShortcutsEnabled = False
        Me.TextBox34.Size = New System.Drawing.Size(51, 20)
        Me.TextBox34.TabIndex = 35
        Me.TextBox34.TabStop = False
        Me.TextBox34.Text = "Cleat"
        Me.TextBox34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RESULT4_2
        '
        Me.TextBox_RESULT4_2.BackColor = System.Drawing.Color.White
        Me.TextBox_RESULT4_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_RESULT4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RESULT4_2.Location = New System.Drawing.Point(308, 69)
        Me.TextBox_RESULT4_2.Name = "TextBox_RESULT4_2"
        Me.TextBox_RESULT4_2.Size = New System.Drawing.Size(49, 20)
        Me.TextBox_RESULT4_2.TabIndex = 34
        Me.TextBox_RESULT4_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox37
        '
        Me.TextBox37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox37.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox37.Location = New System.Drawing.Point(53, 69)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.ReadOnly = True
        Me.TextBox37.ShortcutsEnabled = False
        Me.TextBox37.Size = New System.Drawing.Size(194, 20)
        Me.TextBox37.TabIndex = 33
        Me.TextBox37.TabStop = False
        Me.TextBox37.Text = "Cleat bearing capacity ratio"
        Me.TextBox37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RESULT4
        '
        Me.TextBox_RESULT4.BackColor = System.Drawing.Color.White
        Me.TextBox_RESULT4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_RESULT4.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RESULT4.Location = New System.Drawing.Point(246, 69)
        Me.TextBox_RESULT4.Name = "TextBox_RESULT4"
        Me.TextBox_RESULT4.Size = New System.Drawing.Size(63, 20)
        Me.TextBox_RESULT4.TabIndex = 32
        Me.TextBox_RESULT4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox15.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox15.Location = New System.Drawing.Point(3, 50)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.ShortcutsEnabled = False
        Me.TextBox15.Size = New System.Drawing.Size(51, 20)
        Me.TextBox15.TabIndex = 31
        Me.TextBox15.TabStop = False
        Me.TextBox15.Text = "Beam"
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RESULT3_2
        '
        Me.TextBox_RESULT3_2.BackColor = System.Drawing.Color.White
        Me.TextBox_RESULT3_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_RESULT3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RESULT3_2.Location = New System.Drawing.Point(308, 50)
        Me.TextBox_RESULT3_2.Name = "TextBox_RESULT3_2"
        Me.TextBox_RESULT3_2.Size = New System.Drawing.Size(49, 20)
        Me.TextBox_RESULT3_2.TabIndex = 30
        Me.TextBox_RESULT3_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox29
        '
        Me.TextBox29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox29.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox29.Location = New System.Drawing.Point(53, 50)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.ReadOnly = True
        Me.TextBox29.ShortcutsEnabled = False
        Me.TextBox29.Size = New System.Drawing.Size(194, 20)
        Me.TextBox29.TabIndex = 29
        Me.TextBox29.TabStop = False
        Me.TextBox29.Text = "Beam tearing capacity ratio"
        Me.TextBox29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RESULT3
        '
        Me.TextBox_RESULT3.BackColor = System.Drawing.Color.White
        Me.TextBox_RESULT3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_RESULT3.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RESULT3.Location = New System.Drawing.Point(246, 50)
        Me.TextBox_RESULT3.Name = "TextBox_RESULT3"
        Me.TextBox_RESULT3.Size = New System.Drawing.Size(63, 20)
        Me.TextBox_RESULT3.TabIndex = 28
        Me.TextBox_RESULT3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox12.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox12.Location = New System.Drawing.Point(3, 31)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.ShortcutsEnabled = False
        Me.TextBox12.Size = New System.Drawing.Size(51, 20)
        Me.TextBox12.TabIndex = 27
        Me.TextBox12.TabStop = False
        Me.TextBox12.Text = "Beam"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox9.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox9.Location = New System.Drawing.Point(3, 12)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.ShortcutsEnabled = False
        Me.TextBox9.Size = New System.Drawing.Size(51, 20)
        Me.TextBox9.TabIndex = 26
        Me.TextBox9.TabStop = False
        Me.TextBox9.Text = "Bolt"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RESULT2_2
        '
        Me.TextBox_RESULT2_2.BackColor = System.Drawing.Color.White
        Me.TextBox_RESULT2_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_RESULT2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RESULT2_2.Location = New System.Drawing.Point(308, 31)
        Me.TextBox_RESULT2_2.Name = "TextBox_RESULT2_2"
        Me.TextBox_RESULT2_2.Size = New System.Drawing.Size(49, 20)
        Me.TextBox_RESULT2_2.TabIndex = 25
        Me.TextBox_RESULT2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox23.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox23.Location = New System.Drawing.Point(53, 31)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.ReadOnly = True
        Me.TextBox23.ShortcutsEnabled = False
        Me.TextBox23.Size = New System.Drawing.Size(194, 20)
        Me.TextBox23.TabIndex = 24
        Me.TextBox23.TabStop = False
        Me.TextBox23.Text = "Beam bearing capacity ratio"
        Me.TextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RESULT2
        '
        Me.TextBox_RESULT2.BackColor = System.Drawing.Color.White
        Me.TextBox_RESULT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_RESULT2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RESULT2.Location = New System.Drawing.Point(246, 31)
        Me.TextBox_RESULT2.Name = "TextBox_RESULT2"
        Me.TextBox_RESULT2.Size = New System.Drawing.Size(63, 20)
        Me.TextBox_RESULT2.TabIndex = 23
        Me.TextBox_RESULT2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RESULT1_2
        '
        Me.TextBox_RESULT1_2.BackColor = System.Drawing.Color.White
        Me.TextBox_RESULT1_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_RESULT1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RESULT1_2.Location = New System.Drawing.Point(308, 12)
        Me.TextBox_RESULT1_2.Name = "TextBox_RESULT1_2"
        Me.TextBox_RESULT1_2.Size = New System.Drawing.Size(49, 20)
        Me.TextBox_RESULT1_2.TabIndex = 22
        Me.TextBox_RESULT1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox5.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox5.Location = New System.Drawing.Point(53, 12)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.ShortcutsEnabled = False
        Me.TextBox5.Size = New System.Drawing.Size(194, 20)
        Me.TextBox5.TabIndex = 21
        Me.TextBox5.TabStop = False
        Me.TextBox5.Text = "Bolt max. shear capacity ratio"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RESULT1
        '
        Me.TextBox_RESULT1.BackColor = System.Drawing.Color.White
        Me.TextBox_RESULT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_RESULT1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RESULT1.Location = New System.Drawing.Point(246, 12)
        Me.TextBox_RESULT1.Name = "TextBox_RESULT1"
        Me.TextBox_RESULT1.Size = New System.Drawing.Size(63, 20)
        Me.TextBox_RESULT1.TabIndex = 20
        Me.TextBox_RESULT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RichTextBox_Result
        '
        Me.RichTextBox_Result.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox_Result.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox_Result.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RichTextBox_Result.Location = New System.Drawing.Point(362, 6)
        Me.RichTextBox_Result.Name = "RichTextBox_Result"
        Me.RichTextBox_Result.ReadOnly = True
        Me.RichTextBox_Result.Size = New System.Drawing.Size(406, 449)
        Me.RichTextBox_Result.TabIndex = 0
        Me.RichTextBox_Result.Text = ""
        '
        'TabPage_Help
        '
        Me.TabPage_Help.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Help.Name = "TabPage_Help"
        Me.TabPage_Help.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Help.Size = New System.Drawing.Size(776, 492)
        Me.TabPage_Help.TabIndex = 3
        Me.TabPage_Help.Text = "Help"
        Me.TabPage_Help.UseVisualStyleBackColor = True
        '
        'ContextMenu_File
        '
        Me.ContextMenu_File.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_New, Me.ToolStripMenuItem_Open, Me.ToolStripSeparator1, Me.ToolStripMenuItem_Save, Me.ToolStripMenuItem_SaveAs, Me.ToolStripMenuItem_Export, Me.ToolStripSeparator2, Me.ToolStripMenuItem_Project, Me.ToolStripSeparator3, Me.ToolStripMenuItem_Exit})
        Me.ContextMenu_File.Name = "ContextMenuStrip1"
        Me.ContextMenu_File.Size = New System.Drawing.Size(182, 176)
        '
        'ToolStripMenuItem_New
        '
        Me.ToolStripMenuItem_New.Name = "ToolStripMenuItem_New"
        Me.ToolStripMenuItem_New.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem_New.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem_New.Text = "New Project"
        '
        'ToolStripMenuItem_Open
        '
        Me.ToolStripMenuItem_Open.Name = "ToolStripMenuItem_Open"
        Me.ToolStripMenuItem_Open.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem_Open.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem_Open.Text = "Open"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem_Save
        '
        Me.ToolStripMenuItem_Save.Name = "ToolStripMenuItem_Save"
        Me.ToolStripMenuItem_Save.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem_Save.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem_Save.Text = "Save"
        '
        'ToolStripMenuItem_SaveAs
        '
        Me.ToolStripMenuItem_SaveAs.Name = "ToolStripMenuItem_SaveAs"
        Me.ToolStripMenuItem_SaveAs.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem_SaveAs.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem_SaveAs.Text = "Save As"
        '
        'ToolStripMenuItem_Export
        '
        Me.ToolStripMenuItem_Export.Name = "ToolStripMenuItem_Export"
        Me.ToolStripMenuItem_Export.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem_Export.Text = "Export to DXF"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem_Project
        '
        Me.ToolStripMenuItem_Project.Name = "ToolStripMenuItem_Project"
        Me.ToolStripMenuItem_Project.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem_Project.Text = "Project Information"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem_Exit
        '
        Me.ToolStripMenuItem_Exit.Name = "ToolStripMenuItem_Exit"
        Me.ToolStripMenuItem_Exit.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem_Exit.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem_Exit.Text = "Exit"
        '
        'ContextMenu_Help
        '
        Me.ContextMenu_Help.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_Help, Me.ToolStripSeparator4, Me.ToolStripMenuItem_Example, Me.ToolStripSeparator5, Me.ToolStripMenuItem_About})
        Me.ContextMenu_Help.Name = "ContextMenu_Help"
        Me.ContextMenu_Help.Size = New System.Drawing.Size(165, 82)
        '
        'ToolStripMenuItem_Help
        '
        Me.ToolStripMenuItem_Help.Name = "ToolStripMenuItem_Help"
        Me.ToolStripMenuItem_Help.ShortcutKeyDisplayString = ""
        Me.ToolStripMenuItem_Help.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ToolStripMenuItem_Help.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem_Help.Text = "Help Content"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(161, 6)
        '
        'ToolStripMenuItem_Example
        '
        Me.ToolStripMenuItem_Example.Name = "ToolStripMenuItem_Example"
        Me.ToolStripMenuItem_Example.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem_Example.Text = "Example"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(161, 6)
        '
        'ToolStripMenuItem_About
        '
        Me.ToolStripMenuItem_About.Name = "ToolStripMenuItem_About"
        Me.ToolStripMenuItem_About.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem_About.Text = "About"
        '
        'PrintDialog
        '
        Me.PrintDialog.UseEXDialog = True
        '
        'PrintPreviewDialog
        '
        Me.PrintPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog.Enabled = True
        Me.PrintPreviewDialog.Icon = CType(resources.GetObject("PrintPreviewDialog.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog.Name = "PrintPreviewDialog"
        Me.PrintPreviewDialog.Visible = False
        '
        'Form_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 518)
        Me.Controls.Add(Me.TabControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Main"
        Me.Text = "Angle Cleat Plate"
        Me.TabControl.ResumeLayout(False)
        Me.TabPage_Input.ResumeLayout(False)
        Me.TabPage_Input.PerformLayout()
        Me.Panel_Drawing.ResumeLayout(False)
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Result.ResumeLayout(False)
        Me.TabPage_Result.PerformLayout()
        Me.Panel_Result.ResumeLayout(False)
        Me.ContextMenu_File.ResumeLayout(False)
        Me.ContextMenu_Help.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
