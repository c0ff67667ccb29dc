Imports System.IO
Imports Xunit
Imports ZENRARA

''' <summary>ZENRARA's jobs, driven through Form_Main as a user drives them.</summary>
Public Class FormMainTests

    Private ReadOnly Property F As Form_Main
        Get
            Return Global.ZENRARA.My.MyProject.Forms.Form_Main
        End Get
    End Property

    ''' <summary>Shows the window with Help > Example loaded.</summary>
    Private Sub Example()
        ' Tab 1 is the Input tab; the Example menu then fills its boxes.
        F.Show()
        F.TabControl.SelectedIndex = 1
        F.ToolStripMenuItem_Example.PerformClick()
        Pump()
    End Sub

    ''' <summary>
    ''' Selects the Result tab (the design run); returns the texts of the message boxes it showed,
    ''' which Mono's message box draws rather than holds in a control, and closes them.
    ''' </summary>
    Private Function Run() As List(Of String)
        ' Tab 1 is selected first so that the move to tab 2 raises a selection change even when
        ' the last Run already left the window on tab 2.
        F.TabControl.SelectedIndex = 1
        Return Answering(Sub() F.TabControl.SelectedIndex = 2)
    End Function

    Private Function Saved() As String()
        ' File_Save set together with Check_Save at 1 makes Save write to this temp file without
        ' asking for a name.
        File_Save = Path.Combine(TempFolder(), "cleat.zenrara")
        Check_Save = 1
        F.ToolStripMenuItem_Save.PerformClick()
        ' The saved file is returned as lines, so a fact can compare its leading fields one by
        ' one.
        Return File.ReadAllLines(File_Save)
    End Function

    <Fact>
    Public Sub Starts_on_the_Input_tab_with_its_title()
        F.Show()
        Pump()
        Assert.Equal("Angle Cleat Plate", F.Text)
        Assert.Equal(1, F.TabControl.SelectedIndex)
    End Sub

    <Fact>
    Public Sub Section_and_grade_dialogs_fill_their_boxes_from_the_database()
        F.Show()
        F.TabControl.SelectedIndex = 1
        ' New empties the boxes first, so the check below cannot pass on values left over from an
        ' earlier fact's example.
        F.ToolStripMenuItem_New.PerformClick()
        F.Button_Section.PerformClick()
        Dim section = Global.ZENRARA.My.MyProject.Forms.Form_Section
        section.ListBox.SelectedValue = "H400x200x8x13"
        ' One pick of H400x200x8x13 gives depth 400, web 8, flange 13 and width 200. The other
        ' twelve values are listed in the same order as their boxes, so a value written to the
        ' wrong box fails at that position.
        section.Button_OK.PerformClick()
        ' The support leg takes one bolt in each row, so SUPP1 follows the rows.
        Assert.Equal({"400", "8", "13", "200", "13", "4", "1", "20", "2", "12", "10", "40", "70", "155", "8", "4"},
                     {F.TextBox_BEAM2, F.TextBox_BEAM3, F.TextBox_BEAM4, F.TextBox_BEAM5, F.TextBox_BEAM6, F.TextBox_BOLT2, F.TextBox_BOLT3, F.TextBox_BOLT4,
                      F.TextBox_CLEAT2, F.TextBox_CLEAT3, F.TextBox_DIST1, F.TextBox_DIST2, F.TextBox_DIST3, F.TextBox_FORC2, F.TextBox_FORC3,
                      F.TextBox_SUPP1}.Select(Function(t) t.Text))

        F.Button_BoltGrade.PerformClick()
        Global.ZENRARA.My.MyProject.Forms.Form_BoltGrade.ListBox.SelectedValue = "A490-X"
        Global.ZENRARA.My.MyProject.Forms.Form_BoltGrade.Button_OK.PerformClick()
        F.Button_BeamGrade.PerformClick()
        Global.ZENRARA.My.MyProject.Forms.Form_BeamGrade.ListBox.SelectedValue = "SM490"
        Global.ZENRARA.My.MyProject.Forms.Form_BeamGrade.Button_OK.PerformClick()
        F.Button_CleatGrade.PerformClick()
        Global.ZENRARA.My.MyProject.Forms.Form_CleatGrade.ListBox.SelectedValue = "SS400"
        Global.ZENRARA.My.MyProject.Forms.Form_CleatGrade.Button_OK.PerformClick()
        Assert.Equal({"A490-X", "SM490", "SS400"}, {F.TextBox_BOLT1.Text, F.TextBox_BEAM1.Text, F.TextBox_CLEAT1.Text})
        ' The main window must still be enabled after three dialogs in a row, or later clicks on
        ' its buttons would have no effect.
        Assert.True(F.Enabled)
    End Sub

    <Fact>
    Public Sub Draw_views_zoom_pan_and_leaving_a_box_redraw_the_sketch()
        Example()
        F.Button_Reset.PerformClick()
        Assert.Equal(0, Ink(F.Panel_Drawing))
        F.ToolStripMenuItem_Example.PerformClick()
        F.Button_Draw.PerformClick()
        Dim xy = Ink(F.Panel_Drawing)
        Assert.True(xy > 0)

        ' XZ sets Show_Flag to 1, hides its own button and shows XY. The ink count changes because
        ' a different view is drawn; XY sets Show_Flag back to 0.
        F.Button_XZ.PerformClick()
        Assert.Equal(1, Member(F, "Show_Flag"))
        Assert.True(F.Button_XY.Visible And Not F.Button_XZ.Visible)
        Assert.NotEqual(xy, Ink(F.Panel_Drawing))
        F.Button_XY.PerformClick()
        Assert.Equal(0, Member(F, "Show_Flag"))
        F.Button_ZoomIn.PerformClick()
        ' Zoom in takes Zoom_x from 1.0 to 1.2 and zoom out returns it to 1.0, compared to six
        ' decimal places.
        Assert.Equal(1.2, Member(F, "Zoom_x"), 6)
        F.Button_Zoomout.PerformClick()
        Assert.Equal(1.0, Member(F, "Zoom_x"), 6)

        F.Button_Pan.PerformClick()
        ' Pan mode shows the hand cursor over the drawing panel.
        Assert.Equal(Cursors.Hand, F.Panel_Drawing.Cursor)
        Raise(F.Panel_Drawing, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 100, 0))
        Raise(F.Panel_Drawing, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 130, 90, 0))
        ' The pan follows the mouse travel: from (100, 100) to (130, 90) gives 30 and −10.
        Assert.Equal({30, -10}, {Member(F, "Transform_x"), Member(F, "Transform_y")})
        ' Leaving the panel during the drag clears Moveflag.
        Raise(F.Panel_Drawing, "OnMouseLeave", EventArgs.Empty)
        Assert.False(Member(F, "Moveflag"))

        F.Panel_Drawing.Invalidate()
        Pump()
        F.TextBox_DIST3.Text = "90"
        ' Leave is raised by hand because setting Text moves no focus; the handler redraws with
        ' the new DIST3.
        Raise(F.TextBox_DIST3, "OnLeave", EventArgs.Empty)
        Assert.True(Ink(F.Panel_Drawing) > 0)
    End Sub

    <Fact>
    Public Sub The_Result_tab_shows_the_report_the_ratios_and_the_coloured_sketch()
        Example()
        ' With the slip option off, the slip ratio box Result9 is hidden, which the fact checks
        ' below.
        F.CheckBox_OPTSC.Checked = False
        Assert.Empty(Run())
        Assert.Equal(2, F.TabControl.SelectedIndex)
        Assert.Contains("Angle Cleat Plate", F.RichTextBox_Result.Text)
        ' These four verdicts are Passed for the example, and check stays 0.
        Assert.All({F.TextBox_RESULT1_2, F.TextBox_RESULT3_2, F.TextBox_RESULT6_2, F.TextBox_RESULT8_2}, Sub(t) Assert.Equal("Passed", t.Text))
        Assert.False(F.TextBox_Result9.Visible)
        Assert.Equal(0, check)
        ' The hidden slip ratio (0.00) takes no part in the range.
        Dim ratios = {F.TextBox_RESULT1, F.TextBox_RESULT2, F.TextBox_RESULT3, F.TextBox_RESULT4, F.TextBox_RESULT5, F.TextBox_RESULT6, F.TextBox_RESULT7, F.TextBox_RESULT8}.Select(Function(t) CDbl(t.Text))
        ' The min and max of the eight visible ratios, formatted with two decimals, must equal
        ' temp_min and temp_max.
        Assert.Equal({ratios.Min().ToString("#0.00"), ratios.Max().ToString("#0.00")}, {temp_min, temp_max})
        Assert.True(Ink(F.Panel_Result) > 0)

        F.Button_XZ2.PerformClick()
        ' The Result tab's XZ2 sets the same Show_Flag as the Input tab's XZ. XY2 at the end puts
        ' the XY view back for later facts on this window.
        Assert.Equal(1, Member(F, "Show_Flag"))
        F.Button_ZoomIn2.PerformClick()
        F.Button_ZoomOut2.PerformClick()
        Assert.Equal(1.0, Member(F, "Zoom_x"), 6)
        F.Button_ZoomPan2.PerformClick()
        Raise(F.Panel_Result, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 50, 0))
        Raise(F.Panel_Result, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 70, 50, 0))
        ' The 20 is the mouse travel on the result panel, 70 − 50.
        Assert.Equal(20, Member(F, "Transform_x"))
        F.Button_XY2.PerformClick()

        ' A solver slower than the pause before its outputs are read, under a culture with a
        ' decimal comma, gives the same ratio and verdict.
        Dim ratio = F.TextBox_RESULT1.Text
        SlowSolverDecimalComma("ZENRARA", 2, Sub() Assert.Empty(Run()))
        ' The decimal comma is turned back into a point so the text compares with the ratio read
        ' under the test's own culture.
        Assert.Equal(ratio, F.TextBox_RESULT1.Text.Replace(",", "."))
        Assert.Equal("Passed", F.TextBox_RESULT1_2.Text)
    End Sub

    <Fact>
    Public Sub Ratios_follow_the_input_the_slip_ratio_shows_with_its_option_and_a_ratio_over_one_fails()
        Example()
        Run()
        ' Ratio 1 is kept as a number so that, after the force goes up to 200, the new value can
        ' be checked to be larger.
        Dim bolt = CDbl(F.TextBox_RESULT1.Text)
        F.TextBox_FORC2.Text = "200"
        F.CheckBox_OPTSC.Checked = True
        Run()
        Assert.True(CDbl(F.TextBox_RESULT1.Text) > bolt)
        ' With the slip option on, Result9 is shown and carries a ratio above 0.
        Assert.True(F.TextBox_Result9.Visible)
        Assert.True(CDbl(F.TextBox_Result9.Text) > 0)

        ' At a force of 2000 both the bolt ratio and the slip ratio fail, and check turns to 1.
        F.TextBox_FORC2.Text = "2000"
        Run()
        Assert.Equal({"Failed", "Failed"}, {F.TextBox_RESULT1_2.Text, F.TextBox_Result9_2.Text})
        Assert.Equal(1, check)
        ' The option is turned off again so later facts on this shared window run without the slip
        ' check.
        F.CheckBox_OPTSC.Checked = False
    End Sub

    <Fact>
    Public Sub A_run_with_tight_spacing_warns_after_showing_the_results()
        Example()
        ' DIST3 at 50 and DIST2 at 20 break both the spacing rule and the edge-distance rule. Both
        ' warnings arrive in one message box, after the verdicts are filled.
        F.TextBox_DIST3.Text = "50"
        F.TextBox_DIST2.Text = "20"
        Dim shown = Run()
        Assert.Contains("Bolt spacing (c) shall be not less than 2.67 times of bolt diameter", shown.Single())
        Assert.Contains("Edge distance (b) shall be not less than 1.25 times of bolt diameter", shown.Single())
        Assert.NotEqual("", F.TextBox_RESULT1_2.Text)
    End Sub

    <Fact>
    Public Sub File_New_Save_Export_Project_Information_and_shortcut_keys()
        Example()
        F.ToolStripMenuItem_Project.PerformClick()
        Dim project = Global.ZENRARA.My.MyProject.Forms.Form_Project
        project.TextBox_JobNo.Text = "J-77"
        project.TextBox_Engineer.Text = "A. Lim"
        project.Button_OK.PerformClick()
        ' The first five saved lines are the #TITLE marker, the title, the job number, a 0, and
        ' the engineer.
        Assert.Equal({"#TITLE", "Example: beam H400x200x8x13 to column, double angle cleats", "J-77", "0", "A. Lim"}, Saved().Take(5))

        F.TextBox_Title.Text = "Changed"
        ' Ctrl+S saves without a dialog, because File_Save and Check_Save are still set from
        ' Saved.
        Raise(F, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.S))
        Assert.Equal("Changed", File.ReadAllLines(File_Save)(1))

        Dim dxf = Path.Combine(TempFolder(), "cleat.dxf")
        Calls(F, "WriteDXF", dxf, 10, 10)
        Dim lines = File.ReadAllLines(dxf)
        Assert.Equal({"0", "SECTION"}, lines.Take(2))
        Assert.Equal("EOF", lines.Last())
        ' Contains checks whole lines, so some entity in the export has the type CIRCLE.
        Assert.Contains("CIRCLE", lines)

        F.ToolStripMenuItem_New.PerformClick()
        ' New empties the title, depth and support boxes, sets the cleat-plate count to 2 and sets
        ' the beam grade to SM400.
        Assert.Equal({"", "", "2", "SM400", ""}, {F.TextBox_Title.Text, F.TextBox_BEAM2.Text, F.TextBox_BOLT5.Text, F.TextBox_BEAM1.Text, F.TextBox_SUPP1.Text})
        Example()
        Raise(F, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.N))
        ' Ctrl+N clears the example's boxes in the same way as the New menu item.
        Assert.Equal("", F.TextBox_DIST3.Text)

        F.ToolStripMenuItem_Exit.PerformClick()
        ' Exit may either close the window or only hide it, so either state passes.
        Assert.True(F.IsDisposed OrElse Not F.Visible)
    End Sub

    <Fact>
    Public Sub Save_then_ReadFile_gives_back_every_box()
        Example()
        ' OPTDEFORM is set before saving and cleared before reading, so a checked box afterwards
        ' can only come from the file.
        F.CheckBox_OPTDEFORM.Checked = True
        Dim boxes = {F.TextBox_Title, F.TextBox_Section, F.TextBox_BOLT1, F.TextBox_BOLT2, F.TextBox_BOLT5, F.TextBox_BEAM6, F.TextBox_CLEAT3, F.TextBox_DIST1,
                     F.TextBox_FORC3, F.TextBox_SUPP1}
        Dim before = boxes.Select(Function(t) t.Text).ToList()
        Saved()
        F.ToolStripMenuItem_New.PerformClick()
        F.CheckBox_OPTDEFORM.Checked = False
        Calls(F, "ReadFile", File_Save)
        Assert.Equal(before, boxes.Select(Function(t) t.Text))
        Assert.True(F.CheckBox_OPTDEFORM.Checked)
        ' OPTSC was off when the file was saved, and it reads back as off.
        Assert.False(F.CheckBox_OPTSC.Checked)
        ' The option is cleared so later facts on this window start without it.
        F.CheckBox_OPTDEFORM.Checked = False
    End Sub

    <Fact>
    Public Sub Print_sends_the_title_block_drawings_and_report_to_the_printer()
        Example()
        Run()
        Dim preview As New System.Drawing.Printing.PreviewPrintController()
        F.PrintDocument.PrintController = preview
        Assert.Empty(Answering(Sub() F.Button_Print.PerformClick()).Where(Function(s) s.Contains("Error")))
        ' The preview controller keeps the pages in memory, and at least one page must have been
        ' produced.
        Assert.NotEmpty(preview.GetPreviewPageInfo())
        ' Printing also writes drawing_ZENRARA2.jpg to the program's bin folder.
        Assert.True(File.Exists(Path.Combine(Application.StartupPath, "bin", "drawing_ZENRARA2.jpg")))
    End Sub

    <Fact>
    Public Sub Help_Content_Example_and_About()
        Example()
        ' Help Content opens Help.chm in a viewer, and the tool stays open.
        Assert.True(Opens("Help.chm", Sub() F.ToolStripMenuItem_Help.PerformClick()))
        Assert.True(F.Visible)
        ' The example loads section H400x200x8x13 with four bolt rows and four bolts at the
        ' support.
        Assert.Equal({"H400x200x8x13", "4", "4"}, {F.TextBox_Section.Text, F.TextBox_BOLT2.Text, F.TextBox_SUPP1.Text})
        F.ToolStripMenuItem_About.PerformClick()
        Pump()
        Assert.True(Global.ZENRARA.My.MyProject.Forms.Form_About.Visible)
        Global.ZENRARA.My.MyProject.Forms.Form_About.Close()
    End Sub

    <Fact>
    Public Sub FillAllData_lists_every_empty_or_bad_box_and_turns_it_red()
        Example()
        F.ToolStripMenuItem_New.PerformClick()
        ' After New, the run stays on the Input tab, and one message box lists the problems. The
        ' empty support box turns red, while the beam grade keeps its SM400 and stays black.
        Dim shown = Run()
        Assert.Equal(1, F.TabControl.SelectedIndex)
        Assert.Contains("Plase select Bolt Grade", shown.Single())
        Assert.Contains("Incorrect format - Number of Bolt at Support", shown.Single())
        Assert.Equal(Color.Red, F.TextBox_SUPP1.ForeColor)
        Assert.Equal(Color.Black, F.TextBox_BEAM1.ForeColor)

        Example()
        F.TextBox_CLEAT2.Text = "3"
        F.TextBox_BOLT2.Text = "2.5"
        F.TextBox_FORC2.Text = "0"
        ' A bolt-row count of 2.5 and a cleat count of 3 are flagged, one line each after Error.
        ' The force of 0 is not flagged and its box stays black.
        shown = Run()
        Assert.Equal({"Error", "Incorrect format - Number of Bolt Row", "Incorrect format - Number of Cleat Plate must be 1 or 2"},
                     shown.Single().Split({Environment.NewLine}, StringSplitOptions.None))
        Assert.Equal(Color.Black, F.TextBox_FORC2.ForeColor)
    End Sub

    <Fact>
    Public Sub CanDraw_needs_every_drawn_dimension_positive_but_allows_a_zero_fillet()
        Example()
        ' CanDraw accepts a fillet of 0 in BEAM6 but rejects a cleat count of 0. CLEAT2 is put
        ' back to 2 first, so only the non-numeric DIST1 causes the second false.
        F.TextBox_BEAM6.Text = "0"
        Assert.True(F.CanDraw())
        F.TextBox_CLEAT2.Text = "0"
        Assert.False(F.CanDraw())
        F.TextBox_CLEAT2.Text = "2"
        F.TextBox_DIST1.Text = "abc"
        Assert.False(F.CanDraw())
    End Sub
End Class
