Imports System.IO
Imports Xunit
Imports NORROFEN

''' <summary>NORROFEN's jobs, driven through Form_Main as a user drives them.</summary>
Public Class FormMainTests
    Implements IDisposable

    ''' <summary>
    ''' F returns the default Form_Main instance. Dispose below closes it after every test, so the
    ''' next read of F gives a new form.
    ''' </summary>
    Private ReadOnly Property F As Form_Main
        Get
            Return Global.NORROFEN.My.MyProject.Forms.Form_Main
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        F.Close()
    End Sub

    ''' <summary>Shows the window with Help > Example loaded.</summary>
    Private Sub Example()
        F.Show()
        F.TabControl.SelectedIndex = 1
        F.ToolStripMenuItem_Example.PerformClick()
        Pump()
    End Sub

    ''' <summary>Selects the Result tab (the design run) and returns the messages it showed.</summary>
    Private Function Run() As List(Of String)
        ' The Input tab is selected first because TabControl raises its selection-changed event
        ' only when the index changes. Without this, a Run started on the Result tab would not run
        ' the design again.
        F.TabControl.SelectedIndex = 1
        Return Answering(Sub() F.TabControl.SelectedIndex = 2)
    End Function

    <Fact>
    Public Sub Starts_on_the_Input_tab_with_its_title()
        F.Show()
        Pump()
        Assert.Equal("Bending Moment End Plate", F.Text)
        Assert.Equal(1, F.TabControl.SelectedIndex)
    End Sub

    <Fact>
    Public Sub The_section_and_grade_buttons_open_their_dialogs_and_OK_fills_the_box()
        F.Show()
        ' Each dialog is cast to Form so that all four anonymous objects have the same property
        ' types and make one array. Their ListBox and Button_OK are then found by control name.
        For Each c In {New With {.Button = F.Button_Section, .Dialog = CType(Global.NORROFEN.My.MyProject.Forms.Form_Section, Form), .Box = F.TextBox_Section, .Pick = "H400x200x8x13"},
                       New With {.Button = F.Button_BoltGrade, .Dialog = CType(Global.NORROFEN.My.MyProject.Forms.Form_BoltGrade, Form), .Box = F.TextBox_BOLT1, .Pick = "A490-X"},
                       New With {.Button = F.Button_BeamGrade, .Dialog = CType(Global.NORROFEN.My.MyProject.Forms.Form_BeamGrade, Form), .Box = F.TextBox_BEAM1, .Pick = "SM490"},
                       New With {.Button = F.Button_CleatGrade, .Dialog = CType(Global.NORROFEN.My.MyProject.Forms.Form_CleatGrade, Form), .Box = F.TextBox_CLEAT1, .Pick = "SM520"}}
            c.Button.PerformClick()
            Pump()
            Assert.True(c.Dialog.Visible)
            ' The main form is disabled while a dialog is open, and OK enables it again.
            Assert.False(F.Enabled)
            CType(c.Dialog.Controls("ListBox"), ListBox).SelectedValue = c.Pick
            CType(c.Dialog.Controls("Button_OK"), Button).PerformClick()
            Assert.Equal(c.Pick, c.Box.Text)
            Assert.True(F.Enabled)
        Next
        ' BEAM2 holds "400" from the section picked on the loop's first pass, and the later grade
        ' dialogs leave it unchanged.
        Assert.Equal("400", F.TextBox_BEAM2.Text)
    End Sub

    <Fact>
    Public Sub Draw_zoom_pan_and_leaving_a_box_redraw_the_sketch()
        Example()
        F.Button_Reset.PerformClick()
        Assert.Equal(0, Ink(F.Panel_Drawing))
        ' With the boxes reset, Zoom In shows a single message naming the first bad box and leaves
        ' Zoom_x at 1.
        Assert.Contains("Incorrect format - Total Depth of Beam (mm)", Answering(Sub() F.Button_ZoomIn.PerformClick()).Single())
        Assert.Equal(1, Member(F, "Zoom_x"))

        F.ToolStripMenuItem_Example.PerformClick()
        F.Button_Draw.PerformClick()
        Dim six = Ink(F.Panel_Drawing)
        Assert.True(six > 0)
        F.TextBox_BOLT2.Text = "3"
        Raise(F.TextBox_BOLT2, "OnLeave", EventArgs.Empty)
        ' Changing BOLT2 to 3 and leaving the box redraws the sketch, so the Ink count differs
        ' from the example's.
        Assert.NotEqual(six, Ink(F.Panel_Drawing))

        F.Button_ZoomIn.PerformClick()
        Assert.Equal(1.2, Member(F, "Zoom_x"), 6)
        F.Button_Zoomout.PerformClick()
        Assert.Equal(1.0, Member(F, "Zoom_x"), 6)
        F.Button_Pan.PerformClick()
        Assert.Equal(Cursors.Hand, F.Panel_Drawing.Cursor)
        Raise(F.Panel_Drawing, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 100, 0))
        Raise(F.Panel_Drawing, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 130, 90, 0))
        ' The offset is the drag from the mouse-down point: (130 - 100, 90 - 100) gives (30, -10).
        Assert.Equal({30, -10}, {Member(F, "Transform_x"), Member(F, "Transform_y")})
        Raise(F.Panel_Drawing, "OnMouseLeave", EventArgs.Empty)
        Assert.Equal(Cursors.Default, F.Panel_Drawing.Cursor)
        ' Leaving the panel ends the drag, putting the cursor back to the default and clearing
        ' Moveflag.
        Assert.False(Member(F, "Moveflag"))
    End Sub

    <Fact>
    Public Sub The_Result_tab_shows_the_report_the_ratios_and_the_coloured_sketch()
        Example()
        Assert.Empty(Run())
        Assert.Equal(2, F.TabControl.SelectedIndex)
        Assert.Contains("Bending Moment End Plate", F.RichTextBox_Result.Text)
        Assert.All({F.TextBox_RESULT1_2, F.TextBox_RESULT6_2, F.TextBox_RESULT7_2, F.TextBox_RESULT8_2}, Sub(t) Assert.Equal("Passed", t.Text))
        Assert.Equal(0, check)
        ' The predicate counts only lime pixels, which an all-passed run draws on the result
        ' sketch.
        Assert.True(Ink(F.Panel_Result, Function(c) c.ToArgb() = Color.Lime.ToArgb()) > 0)

        F.Button_ZoomIn2.PerformClick()
        Assert.Equal(1.2, Member(F, "Zoom_x"), 6)
        F.Button_ZoomOut2.PerformClick()
        Assert.Equal(1.0, Member(F, "Zoom_x"), 6)
        F.Button_ZoomPan2.PerformClick()
        Assert.Equal(Cursors.Hand, F.Panel_Result.Cursor)
        Raise(F.Panel_Result, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 50, 0))
        Raise(F.Panel_Result, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 70, 50, 0))
        ' Only X moves, from 50 to 70, so Transform_x is 20.
        Assert.Equal(20, Member(F, "Transform_x"))

        ' A solver slower than the pause before its outputs are read, under a culture with a
        ' decimal comma, gives the same ratio and verdict.
        Dim ratio = F.TextBox_RESULT1.Text
        SlowSolverDecimalComma("NORROFEN", 3, Sub() Assert.Empty(Run()))
        ' Replace turns the decimal comma back into a point, so the two ratios compare as equal
        ' strings.
        Assert.Equal(ratio, F.TextBox_RESULT1.Text.Replace(",", "."))
        Assert.Equal("Passed", F.TextBox_RESULT1_2.Text)
    End Sub

    <Fact>
    Public Sub Ratios_follow_the_input_and_a_ratio_over_one_fails()
        Example()
        Run()
        Dim shear = CDbl(F.TextBox_RESULT6.Text)
        ' Result9 is hidden after this run. The next run, with OPTSC ticked, shows it with a
        ' verdict.
        Assert.False(F.TextBox_Result9.Visible)
        F.TextBox_FORC2.Text = "310"
        F.CheckBox_OPTSC.Checked = True
        Run()
        ' Raising FORC2 to 310 raises the RESULT6 ratio compared with the example's.
        Assert.True(CDbl(F.TextBox_RESULT6.Text) > shear)
        Assert.True(F.TextBox_Result9.Visible)
        Assert.NotEqual("", F.TextBox_Result9_2.Text)

        F.TextBox_FORC3.Text = "900"
        Run()
        ' FORC3 at 900 pushes RESULT1 past 1. That sets check to 1 and puts red pixels in the
        ' result sketch.
        Assert.True(CDbl(F.TextBox_RESULT1.Text) > 1)
        Assert.Equal("Failed", F.TextBox_RESULT1_2.Text)
        Assert.Equal(1, check)
        Assert.True(Ink(F.Panel_Result, Function(c) c.ToArgb() = Color.Red.ToArgb()) > 0)
    End Sub

    <Fact>
    Public Sub A_run_with_tight_spacing_warns_after_showing_the_results()
        Example()
        F.TextBox_DIST3.Text = "50"
        F.TextBox_DIST2.Text = "20"
        Dim shown = Run().Single()
        Assert.Contains("Bolt spacing (c) shall be not less than 2.67 times of bolt diameter", shown)
        Assert.Contains("Edge distance (b) shall be not less than 1.25 times of bolt diameter", shown)
        Assert.NotEqual("", F.TextBox_RESULT1_2.Text)
    End Sub

    <Fact>
    Public Sub Save_As_writes_the_Example_layout_and_Open_gives_back_every_box()
        Example()
        Dim target = Path.Combine(TempFolder(), "plate.norrofen")
        ' With Check_Save at 0, Save As asks for a path, and Answering supplies target.
        Check_Save = 0
        Answering(Sub() F.ToolStripMenuItem_SaveAs.PerformClick(), target)
        ' The example's input saves to exactly the lines of the Example.norrofen file in bin.
        Assert.Equal(File.ReadAllLines(Path.Combine(Application.StartupPath, "bin", "Example.norrofen")), File.ReadAllLines(target))
        ' After saving, the title bar shows the file's path.
        Assert.Equal("Bending Moment End Plate - " & target, F.Text)

        F.CheckBox_OPTDEFORM.Checked = True
        F.TextBox_BOLT5.Text = "3"
        Project_Engineer = "A. Lim"
        ' Every TextBox on the Input page whose name starts with "TextBox_" is compared, so a box
        ' the file does not restore fails the test.
        Dim boxes = F.TabPage_Input.Controls.OfType(Of TextBox)().Where(Function(t) t.Name.StartsWith("TextBox_")).ToList()
        Dim before = boxes.Select(Function(t) t.Text).ToList()
        ' Save now writes to target with no dialog answered, because Save As set the path.
        F.ToolStripMenuItem_Save.PerformClick()
        F.ToolStripMenuItem_New.PerformClick()
        ' The engineer is cleared so that its value after Open can only have come from the file.
        Project_Engineer = ""
        Answering(Sub() F.ToolStripMenuItem_Open.PerformClick(), target)
        Assert.Equal(before, boxes.Select(Function(t) t.Text))
        Assert.True(F.CheckBox_OPTDEFORM.Checked)
        Assert.False(F.CheckBox_OPTSC.Checked)
        Assert.Equal("A. Lim", Project_Engineer)
    End Sub

    <Fact>
    Public Sub New_Save_Project_Information_Exit_and_the_shortcut_keys()
        Example()
        F.ToolStripMenuItem_Project.PerformClick()
        Dim project = Global.NORROFEN.My.MyProject.Forms.Form_Project
        project.TextBox_JobNo.Text = "J-77"
        project.Button_OK.PerformClick()
        Check_Save = 0
        Dim target = Path.Combine(TempFolder(), "keys.norrofen")
        ' With Check_Save at 0, Ctrl+S asks for a path, answered here with target.
        Answering(Sub() Raise(F, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.S)), target)
        Assert.Equal({"#TITLE", "End plate for H400x200 beam to column", "J-77"}, File.ReadAllLines(target).Take(3))

        Raise(F, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.N))
        ' Ctrl+N puts back the defaults: "Default Connection", empty section and grade, "2" for
        ' BOLT3 and BOLT5, "SM400" grades, "1" for CLEAT2 and FORC1, and an empty FORC3.
        Assert.Equal({"Default Connection", "", "", "2", "2", "SM400", "SM400", "1", "1", ""},
                     {F.TextBox_Title, F.TextBox_Section, F.TextBox_BOLT1, F.TextBox_BOLT3, F.TextBox_BOLT5, F.TextBox_BEAM1, F.TextBox_CLEAT1, F.TextBox_CLEAT2, F.TextBox_FORC1, F.TextBox_FORC3}.Select(Function(t) t.Text))
        Assert.False(F.CheckBox_OPTSC.Checked)
        Answering(Sub() Raise(F, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.O)), target)
        Assert.Equal("H400x200x8x13", F.TextBox_Section.Text)
        F.TextBox_Title.Text = "Changed"
        target = Path.ChangeExtension(target, ".2.norrofen")
        ' Ctrl+A is answered with a second path, and the changed title is read from that file.
        Answering(Sub() Raise(F, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.A)), target)
        Assert.Equal("Changed", File.ReadAllLines(target)(1))

        ' The form is kept in a local variable because after Exit, reading F would create a new
        ' default instance instead of returning the closed one.
        Dim form = F
        F.ToolStripMenuItem_Exit.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub Export_to_DXF_from_the_menu_and_the_button_writes_the_drawing()
        Example()
        Run()
        ' Casting to Object makes the array Object(), so PerformClick is bound at run time on both
        ' the menu item and the button.
        For Each item In {CType(F.ToolStripMenuItem_Export, Object), F.Button_DXF}
            ' Both passes write to the same path, so each pass checks the file its own click
            ' wrote.
            Dim target = Path.Combine(TempFolder(), "plate.dxf")
            Answering(Sub() item.PerformClick(), target)
            Dim lines = File.ReadAllLines(target)
            Assert.Contains("ENTITIES", lines)
            Assert.Equal("EOF", lines.Last())
        Next
    End Sub

    <Fact>
    Public Sub Print_sends_the_title_block_drawing_and_report_to_the_printer()
        Example()
        Run()
        Dim preview As New System.Drawing.Printing.PreviewPrintController()
        F.PrintDocument.PrintController = preview
        ' Unlike the other tools' print tests, any message at all fails this one.
        Assert.Empty(Answering(Sub() F.Button_Print.PerformClick()))
        Assert.NotEmpty(preview.GetPreviewPageInfo())
        Assert.True(File.Exists(Path.Combine(Application.StartupPath, "bin", "drawing_NORROFEN.jpg")))
    End Sub

    <Fact>
    Public Sub Help_Content_Example_and_About()
        F.Show()
        ' Help Content opens Help.chm in a viewer, and the tool stays open.
        Assert.True(Opens("Help.chm", Sub() F.ToolStripMenuItem_Help.PerformClick()))
        Assert.True(F.Visible)
        F.ToolStripMenuItem_Example.PerformClick()
        Assert.Equal({"End plate for H400x200 beam to column", "H400x200x8x13", "155"}, {F.TextBox_Title.Text, F.TextBox_Section.Text, F.TextBox_FORC2.Text})

        F.ToolStripMenuItem_About.PerformClick()
        Pump()
        Assert.True(Global.NORROFEN.My.MyProject.Forms.Form_About.Visible)
        ' About disables the main form until it is closed.
        Assert.False(F.Enabled)
        Global.NORROFEN.My.MyProject.Forms.Form_About.Close()
        Assert.True(F.Enabled)
    End Sub

    <Fact>
    Public Sub FillAllData_lists_every_empty_or_bad_box_and_turns_it_red()
        Example()
        F.ToolStripMenuItem_New.PerformClick()
        Dim shown = Run().Single()
        Assert.Equal(1, F.TabControl.SelectedIndex)
        Assert.Contains("Plase select Bolt Grade", shown)
        Assert.Contains("Incorrect format - Bolt c-to-c Distance (c) (mm)", shown)
        Assert.Equal(Color.Red, F.TextBox_BEAM2.ForeColor)
        Assert.Equal(Color.Black, F.TextBox_BEAM1.ForeColor)

        Example()
        F.TextBox_CLEAT2.Text = "3"
        F.TextBox_BOLT2.Text = "2.5"
        F.TextBox_FORC2.Text = "0"
        shown = Run().Single()
        Assert.Equal({"Error", "Incorrect format - Number of Bolt Row", "Incorrect format - Number of Cleat Plate must be 1 or 2"},
                     shown.Split({Environment.NewLine}, StringSplitOptions.None))
        Assert.Equal(Color.Black, F.TextBox_FORC2.ForeColor)
    End Sub

    <Fact>
    Public Sub CanDraw_needs_every_drawn_dimension_positive_but_allows_a_zero_fillet()
        Example()
        Assert.True(F.CanDraw())
        F.TextBox_BEAM6.Text = "0"
        ' A zero BEAM6 still lets the sketch draw, while a zero DIST2 or a non-numeric CLEAT3
        ' stops it.
        Assert.True(F.CanDraw())
        F.TextBox_DIST2.Text = "0"
        Assert.False(F.CanDraw())
        F.TextBox_DIST2.Text = "40"
        F.TextBox_CLEAT3.Text = "abc"
        Assert.False(F.CanDraw())
    End Sub
End Class
