Imports System.IO
Imports Xunit
Imports FENRATRO

''' <summary>FENRATRO's jobs, driven through Form_Main as a user drives them.</summary>
Public Class FormMainTests

    Private ReadOnly Property F As Form_Main
        Get
            Return Global.FENRATRO.My.MyProject.Forms.Form_Main
        End Get
    End Property

    ''' <summary>Shows the window with Help > Example loaded.</summary>
    Private Sub Example()
        F.Show()
        ' Index 1 is the Input tab and index 2 the Result tab, so Example always loads its values
        ' from the Input page.
        F.TabControl.SelectedIndex = 1
        ' The shared form can still have OPTSC ticked from an earlier test, such as the save test
        ' that ticks it, so it is unticked before the example is loaded.
        F.CheckBox_OPTSC.Checked = False
        F.ToolStripMenuItem_Example.PerformClick()
        Pump()
    End Sub

    ''' <summary>
    ''' Selects the Result tab (the design run); returns the texts of the message boxes it showed, which
    ''' Mono's message box draws rather than holds in a control, and closes them.
    ''' </summary>
    Private Function Run() As List(Of String)
        ' The Input tab is selected first so that the move to index 2 is a real change. TabControl
        ' raises its selection-changed event only when the index changes, so a second Run started
        ' on the Result tab would otherwise start no design run.
        F.TabControl.SelectedIndex = 1
        Return Answering(Sub() F.TabControl.SelectedIndex = 2)
    End Function

    Private Function Saved() As String()
        ' File_Save is set and Check_Save is 1 here, and the menu Save then writes to this path
        ' with no dialog answered. Tests that set Check_Save to 0 instead answer a file dialog
        ' with their target path.
        File_Save = Path.Combine(TempFolder(), "splice.fenratro")
        Check_Save = 1
        F.ToolStripMenuItem_Save.PerformClick()
        Return File.ReadAllLines(File_Save)
    End Function

    <Fact>
    Public Sub Starts_on_the_Input_tab_with_its_title()
        F.Show()
        Pump()
        Assert.Equal("Bending Splice Plate", F.Text)
        Assert.Equal(1, F.TabControl.SelectedIndex)
    End Sub

    <Fact>
    Public Sub Section_and_grade_dialogs_fill_their_boxes_from_the_database()
        F.Show()
        F.Button_Section.PerformClick()
        Dim section = Global.FENRATRO.My.MyProject.Forms.Form_Section
        section.ListBox.SelectedValue = "H400x200x8x13"
        section.Button_OK.PerformClick()
        ' A single section pick fills all 22 boxes across the beam, bolt, cleat, distance, force,
        ' FSPL and STAG groups. The expected array and the box array pair up by position.
        Assert.Equal({"400", "8", "13", "200", "13", "3", "2", "20", "2", "12", "10", "40", "70", "155", "115", "16", "2", "3", "35", "25", "60", "80"},
                     {F.TextBox_BEAM2, F.TextBox_BEAM3, F.TextBox_BEAM4, F.TextBox_BEAM5, F.TextBox_BEAM6, F.TextBox_BOLT2, F.TextBox_BOLT3, F.TextBox_BOLT4,
                      F.TextBox_CLEAT2, F.TextBox_CLEAT3, F.TextBox_DIST1, F.TextBox_DIST2, F.TextBox_DIST3, F.TextBox_FORC2, F.TextBox_FORC3,
                      F.TextBox_FSPL1, F.TextBox_FSPL2, F.TextBox_FSPL3, F.TextBox_STAG1, F.TextBox_STAG2, F.TextBox_STAG3, F.TextBox_STAG4}.Select(Function(t) t.Text))

        F.Button_BoltGrade.PerformClick()
        Global.FENRATRO.My.MyProject.Forms.Form_BoltGrade.ListBox.SelectedValue = "A490-X"
        Global.FENRATRO.My.MyProject.Forms.Form_BoltGrade.Button_OK.PerformClick()
        F.Button_BeamGrade.PerformClick()
        Global.FENRATRO.My.MyProject.Forms.Form_BeamGrade.ListBox.SelectedValue = "SM490"
        Global.FENRATRO.My.MyProject.Forms.Form_BeamGrade.Button_OK.PerformClick()
        F.Button_CleatGrade.PerformClick()
        Global.FENRATRO.My.MyProject.Forms.Form_CleatGrade.ListBox.SelectedValue = "SM520"
        Global.FENRATRO.My.MyProject.Forms.Form_CleatGrade.Button_OK.PerformClick()
        Assert.Equal({"A490-X", "SM490", "SM520"}, {F.TextBox_BOLT1.Text, F.TextBox_BEAM1.Text, F.TextBox_CLEAT1.Text})
        ' The main form is enabled again once the last grade dialog's OK has run.
        Assert.True(F.Enabled)
    End Sub

    <Fact>
    Public Sub Draw_views_zoom_pan_and_leaving_a_box_redraw_the_sketch()
        Example()
        F.Button_Reset.PerformClick()
        ' Reset leaves the drawing panel blank, which the test reads as an Ink count of 0.
        Assert.Equal(0, Ink(F.Panel_Drawing))
        ' Reset also cleared the input boxes, so the example is loaded again before Draw.
        F.ToolStripMenuItem_Example.PerformClick()
        F.Button_Draw.PerformClick()
        Dim xy = Ink(F.Panel_Drawing)
        Assert.True(xy > 0)

        F.Button_XZ.PerformClick()
        ' Check_View becomes 1 for the XZ view. The different Ink count shows the panel was
        ' redrawn in that view.
        Assert.Equal(1, Check_View)
        Assert.NotEqual(xy, Ink(F.Panel_Drawing))
        F.Button_XY.PerformClick()
        F.Button_ZoomIn.PerformClick()
        ' One zoom-in step takes Zoom_x from 1.0 to 1.2, and one zoom-out step brings it back.
        ' Both checks compare to six decimal places, so rounding in the step back does not fail
        ' them.
        Assert.Equal(1.2, Member(F, "Zoom_x"), 6)
        F.Button_Zoomout.PerformClick()
        Assert.Equal(1.0, Member(F, "Zoom_x"), 6)

        F.Button_Pan.PerformClick()
        Raise(F.Panel_Drawing, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 100, 0))
        Raise(F.Panel_Drawing, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 130, 90, 0))
        ' The pan offset is the drag measured from the mouse-down point: (130 - 100, 90 - 100)
        ' gives (30, -10).
        Assert.Equal({30, -10}, {Member(F, "Transform_x"), Member(F, "Transform_y")})

        ' Invalidate followed by Pump lets a paint run first. The Ink check after OnLeave then
        ' reflects the sketch drawn from the new DIST3 value.
        F.Panel_Drawing.Invalidate()
        Pump()
        F.TextBox_DIST3.Text = "90"
        ' Raise calls the protected OnLeave, which raises the box's Leave event in the same way
        ' focus moving away would.
        Raise(F.TextBox_DIST3, "OnLeave", EventArgs.Empty)
        Assert.True(Ink(F.Panel_Drawing) > 0)

        ' Pan mode stays on while a box is emptied from the keyboard; a drag then keeps the sketch.
        F.Button_Pan.PerformClick()
        F.TextBox_DIST1.Text = ""
        Raise(F.Panel_Drawing, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 140, 90, 0))
        Assert.True(Ink(F.Panel_Drawing) > 0)
    End Sub

    <Fact>
    Public Sub The_Result_tab_shows_the_report_the_ratios_and_the_coloured_sketch()
        Example()
        ' An empty list means the design run showed no message box.
        Assert.Empty(Run())
        Assert.Equal(2, F.TabControl.SelectedIndex)
        Assert.Contains("Bending Splice Plate", F.RichTextBox_Result.Text)
        Assert.All({F.TextBox_RESULT1_2, F.TextBox_RESULT5_2, F.TextBox_RESULT10_2}, Sub(t) Assert.Equal("Passed", t.Text))
        ' check stays 0 after a run where every verdict is Passed. The failing run in the next
        ' test leaves it at 1.
        Assert.Equal(0, check)
        Assert.True(Ink(F.Panel_Result) > 0)

        F.Button_XZ2.PerformClick()
        Assert.Equal(1, Check_View)
        F.Button_ZoomIn2.PerformClick()
        F.Button_ZoomOut2.PerformClick()
        Assert.Equal(1.0, Member(F, "Zoom_x"), 6)
        F.Button_ZoomPan2.PerformClick()
        Raise(F.Panel_Result, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 50, 0))
        Raise(F.Panel_Result, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 70, 50, 0))
        ' Only X moves here, from 50 to 70, so Transform_x is 20.
        Assert.Equal(20, Member(F, "Transform_x"))
        F.Button_XY2.PerformClick()

        ' A solver slower than the pause before its outputs are read, under a culture with a
        ' decimal comma, gives the same ratio and verdict.
        Dim ratio = F.TextBox_RESULT1.Text
        ' The ratio text is captured first so the decimal-comma run can be compared with it.
        SlowSolverDecimalComma("FENRATRO", 3, Sub() Assert.Empty(Run()))
        ' Replace turns the decimal comma back into a point, so equal ratios compare as equal
        ' strings.
        Assert.Equal(ratio, F.TextBox_RESULT1.Text.Replace(",", "."))
        Assert.Equal("Passed", F.TextBox_RESULT1_2.Text)
    End Sub

    <Fact>
    Public Sub Ratios_follow_the_input_and_a_ratio_over_one_fails()
        Example()
        Run()
        ' CDbl parses the ratio text in the current culture.
        Dim bolt = CDbl(F.TextBox_RESULT1.Text)
        F.TextBox_FORC2.Text = "310"
        Run()
        ' Raising FORC2 to 310 must raise the bolt ratio and still pass. The 5000 below pushes it
        ' past 1.
        Assert.True(CDbl(F.TextBox_RESULT1.Text) > bolt)
        Assert.Equal("Passed", F.TextBox_RESULT1_2.Text)

        F.TextBox_FORC2.Text = "5000"
        Run()
        Assert.True(CDbl(F.TextBox_RESULT1.Text) > 1)
        Assert.Equal("Failed", F.TextBox_RESULT1_2.Text)
        Assert.Equal(1, check)
    End Sub

    <Fact>
    Public Sub A_run_with_tight_spacing_warns_after_showing_the_results()
        Example()
        F.TextBox_DIST3.Text = "50"
        F.TextBox_DIST2.Text = "20"
        Dim shown = Run()
        ' Both warnings arrive in one message box. Single fails if the run showed none, or more
        ' than one.
        Assert.Contains("Bolt spacing (c) shall be not less than 2.67 times of bolt diameter", shown.Single())
        Assert.Contains("Edge distance (b) shall be not less than 1.25 times of bolt diameter", shown.Single())
        ' A non-empty verdict shows that the results were still filled in even though the run
        ' warned.
        Assert.NotEqual("", F.TextBox_RESULT1_2.Text)
    End Sub

    <Fact>
    Public Sub File_New_Save_Project_Information_and_shortcut_keys()
        Example()
        F.ToolStripMenuItem_Project.PerformClick()
        Dim project = Global.FENRATRO.My.MyProject.Forms.Form_Project
        project.TextBox_JobNo.Text = "J-77"
        project.TextBox_Engineer.Text = "A. Lim"
        project.Button_OK.PerformClick()
        Dim lines = Saved()
        ' The first five saved lines are the #TITLE marker, the title, the job number from the
        ' dialog, a 0 and the engineer.
        Assert.Equal({"#TITLE", "Beam splice at grid B/3, level 2", "J-77", "0", "A. Lim"}, lines.Take(5))

        F.TextBox_Title.Text = "Changed"
        Raise(F, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.S))
        Assert.Equal("Changed", File.ReadAllLines(File_Save)(1))

        F.ToolStripMenuItem_New.PerformClick()
        ' New resets the title and BEAM2 to empty, BOLT5 to "2" and BEAM1 to "SM400".
        Assert.Equal({"", "", "2", "SM400"}, {F.TextBox_Title.Text, F.TextBox_BEAM2.Text, F.TextBox_BOLT5.Text, F.TextBox_BEAM1.Text})
        Example()
        Raise(F, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.N))
        Assert.Equal("", F.TextBox_STAG4.Text)

        F.ToolStripMenuItem_Exit.PerformClick()
        ' Exit passes if it either disposes the form or leaves it hidden.
        Assert.True(F.IsDisposed OrElse Not F.Visible)
    End Sub

    <Fact>
    Public Sub Save_then_Open_gives_back_every_box()
        Example()
        F.CheckBox_OPTSC.Checked = True
        Dim boxes = {F.TextBox_Title, F.TextBox_Section, F.TextBox_BOLT1, F.TextBox_BOLT2, F.TextBox_BOLT5, F.TextBox_BEAM6, F.TextBox_CLEAT3, F.TextBox_DIST1,
                     F.TextBox_FORC3, F.TextBox_FSPL2, F.TextBox_STAG3, F.TextBox_STAG4}
        Dim before = boxes.Select(Function(t) t.Text).ToList()
        Saved()
        F.ToolStripMenuItem_New.PerformClick()
        ' OPTSC is unticked by hand, so a ticked box after ReadFile can only have come from the
        ' file.
        F.CheckBox_OPTSC.Checked = False
        ' Calls invokes the form's ReadFile on the path directly, without going through the Open
        ' dialog.
        Calls(F, "ReadFile", File_Save)
        Assert.Equal(before, boxes.Select(Function(t) t.Text))
        Assert.True(F.CheckBox_OPTSC.Checked)
        ' OPTDEFORM was saved unticked and must come back unticked.
        Assert.False(F.CheckBox_OPTDEFORM.Checked)

        ' Opened from the menu, a file whose option line does not load is not saved over without
        ' asking.
        Dim bad = File_Save
        Dim lines = File.ReadAllLines(bad)
        ' The line after the "#OPTI" marker holds the option value. Writing "maybe" there makes
        ' ReadFile fail on that line.
        lines(Array.IndexOf(lines, "#OPTI") + 1) = "maybe"
        File.WriteAllLines(bad, lines)
        ' The Open dialog is answered with the bad path, and the read error comes back in a single
        ' message box.
        Assert.Contains("Error on ReadFile", Answering(Sub() F.ToolStripMenuItem_Open.PerformClick(), bad).Single())
        ' Save is answered with a second path. The bad file still matching lines afterwards shows
        ' that Save did not write over it.
        Answering(Sub() F.ToolStripMenuItem_Save.PerformClick(), Path.ChangeExtension(bad, ".2.fenratro"))
        Assert.Equal(lines, File.ReadAllLines(bad))
    End Sub

    <Fact>
    Public Sub Export_writes_the_drawn_entities_on_their_layers()
        Example()
        Dim dxf = Path.Combine(TempFolder(), "splice.dxf")
        Calls(F, "WriteDXF", dxf, 10, 10)
        Dim lines = File.ReadAllLines(dxf)
        Dim entities As New List(Of String)
        ' DXF is a series of line pairs, a group code followed by its value. An entity starts with
        ' code 0 and its type, and here code 8 and its layer come next. For example, "0",
        ' "CIRCLE", "8", "BOLT" at i gives "CIRCLE BOLT". Ending at Length - 4 keeps i + 3 in
        ' range. An entity whose layer pair does not come straight after its type is not counted.
        For i = 0 To lines.Length - 4 Step 2
            If lines(i) = "0" AndAlso lines(i + 2) = "8" Then entities.Add(lines(i + 1) & " " & lines(i + 3))
        Next
        ' 3 x 2 web bolts and 2 x 3 flange bolts.
        Assert.Equal(12, entities.Where(Function(s) s = "CIRCLE BOLT").Count())
        Assert.Equal(4, entities.Where(Function(s) s = "LINE Cleat").Count())
        Assert.Contains("TEXT Dimension", entities)
        ' The written DXF must open with a SECTION pair and end with EOF.
        Assert.Equal({"0", "SECTION"}, lines.Take(2))
        Assert.Equal("EOF", lines.Last())
    End Sub

    <Fact>
    Public Sub Print_sends_the_title_block_drawings_and_report_to_the_printer()
        Example()
        Run()
        Dim preview As New System.Drawing.Printing.PreviewPrintController()
        ' PreviewPrintController renders the pages into memory instead of sending them to a
        ' printer, and GetPreviewPageInfo returns those pages.
        F.PrintDocument.PrintController = preview
        ' Only message boxes whose text contains "Error" fail the test. Other messages shown
        ' during printing are allowed.
        Assert.Empty(Answering(Sub() F.Button_Print.PerformClick()).Where(Function(s) s.Contains("Error")))
        Assert.NotEmpty(preview.GetPreviewPageInfo())
        ' Printing leaves the sketch image file in the bin folder under the program's start-up
        ' path.
        Assert.True(File.Exists(Path.Combine(Application.StartupPath, "bin", "drawing_FENRATRO2.jpg")))
    End Sub

    <Fact>
    Public Sub Help_Content_opens_the_viewer_and_About_shows_the_program()
        F.Show()
        ' Help Content opens Help.chm in a viewer, and the tool stays open.
        Assert.True(Opens("Help.chm", Sub() F.ToolStripMenuItem_Help.PerformClick()))
        Assert.True(F.Visible)
        F.ToolStripMenuItem_About.PerformClick()
        Pump()
        ' About opens as its own form. It is closed here so it is not left open for later tests on
        ' the shared forms.
        Assert.True(Global.FENRATRO.My.MyProject.Forms.Form_About.Visible)
        Global.FENRATRO.My.MyProject.Forms.Form_About.Close()
    End Sub

    <Fact>
    Public Sub FillAllData_lists_every_empty_or_bad_box_and_turns_it_red()
        Example()
        F.ToolStripMenuItem_New.PerformClick()
        Dim shown = Run()
        ' A run that fails validation leaves the user on the Input tab.
        Assert.Equal(1, F.TabControl.SelectedIndex)
        Assert.Contains("Plase select Bolt Grade", shown.Single())
        Assert.Contains("Incorrect format - c-to-c Distance of Bolt Row", shown.Single())
        ' The emptied BEAM2 turns red, while BEAM1 keeps its default grade after New and stays
        ' black.
        Assert.Equal(Color.Red, F.TextBox_BEAM2.ForeColor)
        Assert.Equal(Color.Black, F.TextBox_BEAM1.ForeColor)

        Example()
        F.TextBox_CLEAT2.Text = "3"
        F.TextBox_BOLT2.Text = "2.5"
        F.TextBox_FORC2.Text = "0"
        F.TextBox_STAG2.Text = "0"
        shown = Run()
        ' The message's first line is "Error", and the next two name the bad bolt-row count of 2.5
        ' and the cleat-plate count of 3. Take(3) ignores any lines that follow.
        Assert.Equal({"Error", "Incorrect format - Number of Bolt Row", "Incorrect format - Number of Cleat Plate must be 1 or 2"},
                     shown.Single().Split({Environment.NewLine}, StringSplitOptions.None).Take(3))
        ' A zero force is neither listed nor turned red.
        Assert.Equal(Color.Black, F.TextBox_FORC2.ForeColor)
    End Sub

    <Fact>
    Public Sub CanDraw_needs_every_drawn_dimension_positive_but_allows_a_zero_gage()
        Example()
        Assert.True(F.CanDraw())
        F.TextBox_STAG2.Text = "0"
        ' A zero STAG2 still lets the sketch draw, while a zero STAG1 or a non-numeric BEAM4 stops
        ' it.
        Assert.True(F.CanDraw())
        F.TextBox_STAG1.Text = "0"
        Assert.False(F.CanDraw())
        F.TextBox_STAG1.Text = "35"
        F.TextBox_BEAM4.Text = "abc"
        Assert.False(F.CanDraw())
    End Sub
End Class
