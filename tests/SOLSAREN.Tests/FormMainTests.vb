Imports System.IO
Imports Xunit
Imports SOLSAREN

''' <summary>SOLSAREN's jobs, driven through Form_Main as a user drives them.</summary>
Public Class FormMainTests

    ''' <summary>
    ''' F returns the default Form_Main instance, shared by every test in this class, so input and
    ''' options carry over unless a test resets them. Once the form is closed or disposed, the next
    ''' read creates a new one.
    ''' </summary>
    Private ReadOnly Property F As Form_Main
        Get
            Return Global.SOLSAREN.My.MyProject.Forms.Form_Main
        End Get
    End Property

    ''' <summary>Shows the window with Help > Example loaded.</summary>
    Private Sub Example()
        F.Show()
        ' Index 1 is the Input tab and index 2 the Result tab, so the example is always loaded on
        ' the Input page.
        F.TabControl.SelectedIndex = 1
        F.ToolStripMenuItem_Example.PerformClick()
        Pump()
    End Sub

    ''' <summary>Selects the Result tab (the design run).</summary>
    Private Function Run() As List(Of String)
        ' The Input tab is selected first because TabControl raises its selection-changed event
        ' only when the index changes. A Run started on the Result tab would otherwise not run the
        ' design again.
        F.TabControl.SelectedIndex = 1
        Return Answering(Sub() F.TabControl.SelectedIndex = 2)
    End Function

    Private Function Saved() As String()
        ' With Check_Save at 1, the menu Save writes straight to this File_Save path. Tests that
        ' set Check_Save to 0 instead answer a file dialog.
        File_Save = Path.Combine(TempFolder(), "plate.solsaren")
        Check_Save = 1
        F.ToolStripMenuItem_Save.PerformClick()
        Return File.ReadAllLines(File_Save)
    End Function

    <Fact>
    Public Sub Starts_on_the_Input_tab_with_its_title()
        ' Close disposes a form that is showing, so the F shown next is a new instance. The checks
        ' then see the start-up title and tab rather than an earlier test's state.
        F.Close()
        F.Show()
        Pump()
        Assert.Equal("Welded Shear Plate", F.Text)
        Assert.Equal(1, F.TabControl.SelectedIndex)
    End Sub

    <Fact>
    Public Sub Section_grade_and_weld_dialogs_fill_their_boxes_from_the_database()
        F.Show()
        ' New and the Input tab come first so the section pick fills a clean form.
        F.ToolStripMenuItem_New.PerformClick()
        F.TabControl.SelectedIndex = 1
        F.Button_Section.PerformClick()
        Dim section = Global.SOLSAREN.My.MyProject.Forms.Form_Section
        section.ListBox.SelectedValue = "H400x200x8x13"
        section.Button_OK.PerformClick()
        ' One section pick fills all 17 boxes: beam, bolt, cleat, distance, force and the last two
        ' weld boxes. The two arrays pair up by position.
        Assert.Equal({"400", "8", "13", "200", "13", "4", "2", "20", "1", "12", "10", "40", "70", "155", "8", "2", "6"},
                     {F.TextBox_BEAM2, F.TextBox_BEAM3, F.TextBox_BEAM4, F.TextBox_BEAM5, F.TextBox_BEAM6, F.TextBox_BOLT2, F.TextBox_BOLT3, F.TextBox_BOLT4,
                      F.TextBox_CLEAT2, F.TextBox_CLEAT3, F.TextBox_DIST1, F.TextBox_DIST2, F.TextBox_DIST3, F.TextBox_FORC2, F.TextBox_FORC3,
                      F.TextBox_WELD3, F.TextBox_WELD4}.Select(Function(t) t.Text))

        With Global.SOLSAREN.My.MyProject.Forms
            F.Button_BoltGrade.PerformClick()
            .Form_BoltGrade.ListBox.SelectedValue = "A490-X"
            .Form_BoltGrade.Button_OK.PerformClick()
            F.Button_CleatGrade.PerformClick()
            .Form_CleatGrade.ListBox.SelectedValue = "SM490"
            .Form_CleatGrade.Button_OK.PerformClick()
            F.Button_WeldType.PerformClick()
            .Form_WeldType.ListBox.SelectedValue = "PENETRATION"
            .Form_WeldType.Button_OK.PerformClick()
            F.Button_WeldGrade.PerformClick()
            .Form_WeldGrade.ListBox.SelectedValue = "E60XX"
            .Form_WeldGrade.Button_OK.PerformClick()
            Assert.Equal({"A490-X", "SM490", "PENETRATION", "E60XX"}, {F.TextBox_BOLT1.Text, F.TextBox_CLEAT1.Text, F.TextBox_WELD1.Text, F.TextBox_WELD2.Text})

            ' SM520 locks the weld grade to E70XX.
            F.Button_BeamGrade.PerformClick()
            .Form_BeamGrade.ListBox.SelectedValue = "SM520"
            .Form_BeamGrade.Button_OK.PerformClick()
        End With
        ' After SM520, WELD2 reads E70XX even though E60XX was picked above, and the weld grade
        ' button is disabled.
        Assert.Equal({"SM520", "E70XX"}, {F.TextBox_BEAM1.Text, F.TextBox_WELD2.Text})
        Assert.False(F.Button_WeldGrade.Enabled)
        Assert.True(F.Enabled)
        F.Button_Reset.PerformClick()
        ' Reset enables the weld grade button again.
        Assert.True(F.Button_WeldGrade.Enabled)
    End Sub

    <Fact>
    Public Sub Draw_zoom_and_pan_the_sketch()
        Example()
        F.Button_Reset.PerformClick()
        ' Reset leaves the drawing panel blank, which shows as an Ink count of 0.
        Assert.Equal(0, Ink(F.Panel_Drawing))
        F.ToolStripMenuItem_Example.PerformClick()
        F.Button_Draw.PerformClick()
        Assert.True(Ink(F.Panel_Drawing) > 0)

        F.Button_ZoomIn.PerformClick()
        ' One zoom-in step takes Zoom_x from 1.0 to 1.2, and zoom-out brings it back. The checks
        ' compare to six decimal places.
        Assert.Equal(1.2, Member(F, "Zoom_x"), 6)
        F.Button_Zoomout.PerformClick()
        Assert.Equal(1.0, Member(F, "Zoom_x"), 6)

        F.Button_Pan.PerformClick()
        Assert.Equal(Cursors.Hand, F.Panel_Drawing.Cursor)
        Raise(F.Panel_Drawing, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 100, 0))
        Raise(F.Panel_Drawing, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 130, 90, 0))
        ' The offset is the drag from the mouse-down point: (130 - 100, 90 - 100) gives (30, -10).
        Assert.Equal({30, -10}, {Member(F, "Transform_x"), Member(F, "Transform_y")})

        ' Pan mode stays on while a box is emptied from the keyboard; a drag then keeps the sketch.
        F.TextBox_DIST1.Text = ""
        Raise(F.Panel_Drawing, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 140, 90, 0))
        Assert.True(Ink(F.Panel_Drawing) > 0)
        Raise(F.Panel_Drawing, "OnMouseLeave", EventArgs.Empty)
        ' Leaving the panel ends the drag, clearing Moveflag and putting back the default cursor.
        Assert.False(Member(F, "Moveflag"))
        Assert.Equal(Cursors.Default, F.Panel_Drawing.Cursor)
    End Sub

    <Fact>
    Public Sub The_Result_tab_shows_the_report_the_ratios_and_the_coloured_sketch()
        Example()
        Assert.Empty(Run())
        Assert.Equal(2, F.TabControl.SelectedIndex)
        Assert.Contains("Welded Shear Plate", F.RichTextBox_Result.Text)
        Assert.All({F.TextBox_RESULT2_2, F.TextBox_RESULT4_2, F.TextBox_RESULT6_2}, Sub(t) Assert.Equal("Passed", t.Text))
        ' RESULT7 is hidden after this run. The next test ticks OPTSC and it appears with a
        ' verdict.
        Assert.False(F.TextBox_RESULT7.Visible)
        Assert.True(Ink(F.Panel_Result) > 0)

        F.Button_ZoomIn2.PerformClick()
        F.Button_ZoomOut2.PerformClick()
        Assert.Equal(1.0, Member(F, "Zoom_x"), 6)
        F.Button_ZoomPan2.PerformClick()
        Raise(F.Panel_Result, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 50, 0))
        Raise(F.Panel_Result, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 70, 50, 0))
        ' Only X moves, from 50 to 70, so Transform_x is 20.
        Assert.Equal(20, Member(F, "Transform_x"))

        ' A solver slower than the pause before its outputs are read, under a culture with a
        ' decimal comma, gives the same ratio and verdict.
        Dim ratio = F.TextBox_RESULT1.Text
        SlowSolverDecimalComma("SOLSAREN", 2, Sub() Assert.Empty(Run()))
        ' Replace turns the decimal comma back into a point, so the two ratios compare as equal
        ' strings.
        Assert.Equal(ratio, F.TextBox_RESULT1.Text.Replace(",", "."))
        Assert.Equal("Passed", F.TextBox_RESULT1_2.Text)
    End Sub

    <Fact>
    Public Sub Ratios_follow_the_input_and_a_ratio_over_one_fails()
        Example()
        ' OPTSC is ticked before the run so that RESULT7 is shown.
        F.CheckBox_OPTSC.Checked = True
        Run()
        Dim bolt = CDbl(F.TextBox_RESULT1.Text)
        Assert.True(F.TextBox_RESULT7.Visible)
        Assert.NotEqual("", F.TextBox_RESULT7_2.Text)
        F.TextBox_FORC2.Text = "3000"
        Run()
        Assert.True(CDbl(F.TextBox_RESULT1.Text) > bolt)
        ' FORC2 at 3000 raises the bolt ratio enough to fail, and check becomes 1.
        Assert.Equal("Failed", F.TextBox_RESULT1_2.Text)
        Assert.Equal(1, check)
    End Sub

    <Fact>
    Public Sub A_run_with_tight_spacing_warns_after_showing_the_results()
        Example()
        F.TextBox_DIST3.Text = "50"
        F.TextBox_DIST2.Text = "20"
        ' Both spacing warnings come in one message box, and the verdicts are still filled in.
        Dim shown = Run().Single()
        Assert.Contains("Bolt spacing (c) shall be not less than 2.67 times of bolt diameter", shown)
        Assert.Contains("Edge distance (b) shall be not less than 1.25 times of bolt diameter", shown)
        Assert.NotEqual("", F.TextBox_RESULT1_2.Text)
    End Sub

    <Fact>
    Public Sub File_New_Save_Project_Information_Exit_and_shortcut_keys()
        Example()
        F.ToolStripMenuItem_Project.PerformClick()
        Dim project = Global.SOLSAREN.My.MyProject.Forms.Form_Project
        project.TextBox_JobNo.Text = "J-88"
        project.Button_OK.PerformClick()
        ' The first three saved lines are the #TITLE marker, the title and the job number from the
        ' Project dialog.
        Assert.Equal({"#TITLE", "Secondary beam to girder, grid C/4, level 3", "J-88"}, Saved().Take(3))

        F.TextBox_Title.Text = "Changed"
        Raise(F, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.S))
        Assert.Equal("Changed", File.ReadAllLines(File_Save)(1))

        ' New gives back the designer's boxes, read-only defaults included.
        F.CheckBox_OPTDEFORM.Checked = True
        F.ToolStripMenuItem_New.PerformClick()
        Assert.Equal({"Default Connection", "", "2", "SM400", "1", "0", "", "E70XX"},
                     {F.TextBox_Title, F.TextBox_BEAM2, F.TextBox_BOLT5, F.TextBox_CLEAT1, F.TextBox_FORC1, F.TextBox_FORC3, F.TextBox_WELD1, F.TextBox_WELD2}.Select(Function(t) t.Text))
        ' OPTDEFORM was ticked just before New and is unticked after it.
        Assert.False(F.CheckBox_OPTDEFORM.Checked)
        Example()
        Raise(F, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.N))
        Assert.Equal("", F.TextBox_WELD4.Text)

        F.ToolStripMenuItem_Exit.PerformClick()
        ' Exit passes if it either disposes the form or leaves it hidden.
        Assert.True(F.IsDisposed OrElse Not F.Visible)
    End Sub

    <Fact>
    Public Sub Save_then_Open_gives_back_every_box_and_a_bad_option_line_is_reported()
        Example()
        F.CheckBox_OPTDEFORM.Checked = True
        Dim fields = {F.TextBox_Title, F.TextBox_Section, F.TextBox_BOLT1, F.TextBox_BOLT5, F.TextBox_BEAM6, F.TextBox_CLEAT3, F.TextBox_DIST1,
                     F.TextBox_FORC3, F.TextBox_WELD1, F.TextBox_WELD2, F.TextBox_WELD3, F.TextBox_WELD4}
        Dim before = fields.Select(Function(t) t.Text).ToList()
        Dim lines = Saved()
        F.ToolStripMenuItem_New.PerformClick()
        ' Calls invokes ReadFile on the path directly, without the Open dialog.
        Calls(F, "ReadFile", File_Save)
        Assert.Equal(before, fields.Select(Function(t) t.Text))
        Assert.False(F.CheckBox_OPTSC.Checked)
        ' The file restores OPTDEFORM as ticked and OPTSC as unticked.
        Assert.True(F.CheckBox_OPTDEFORM.Checked)

        ' The third line from the end is overwritten. With "maybe" there, ReadFile reports its
        ' error in a single message box.
        lines(lines.Length - 3) = "maybe"
        File.WriteAllLines(File_Save, lines)
        Assert.Contains("Error on ReadFile", Answering(Sub() Calls(F, "ReadFile", File_Save)).Single())

        ' Opened from the menu, the file that failed to load is not saved over without asking.
        Dim bad = File_Save
        Answering(Sub() F.ToolStripMenuItem_Open.PerformClick(), bad)
        Answering(Sub() F.ToolStripMenuItem_Save.PerformClick(), Path.ChangeExtension(bad, ".2.solsaren"))
        ' Save was answered with a second path. The bad file still matching lines shows that it
        ' was not written over.
        Assert.Equal(lines, File.ReadAllLines(bad))
    End Sub

    <Fact>
    Public Sub Export_writes_the_drawn_entities_on_their_layers()
        Example()
        Dim dxf = Path.Combine(TempFolder(), "plate.dxf")
        Calls(F, "WriteDXF", dxf, 10, 10)
        Dim lines = File.ReadAllLines(dxf)
        Dim entities As New List(Of String)
        ' The file is read as pairs of lines, a group code then its value. An entity's code 0 and
        ' type followed by code 8 and its layer, such as "0", "LINE", "8", "Cleat", gives "LINE
        ' Cleat". Ending at Length - 4 keeps i + 3 in range.
        For i = 0 To lines.Length - 4 Step 2
            If lines(i) = "0" AndAlso lines(i + 2) = "8" Then entities.Add(lines(i + 1) & " " & lines(i + 3))
        Next
        ' 4 rows x 2 columns of bolts.
        Assert.Equal(8, entities.Where(Function(s) s = "CIRCLE BOLT").Count())
        Assert.Equal(4, entities.Where(Function(s) s = "LINE Cleat").Count())
        ' The sketch has 4 lines on the Cleat layer and 2 on the Web layer.
        Assert.Equal(2, entities.Where(Function(s) s = "LINE Web").Count())
        Assert.Contains("TEXT Dimension", entities)
        Assert.Equal("EOF", lines.Last())
    End Sub

    <Fact>
    Public Sub Print_sends_the_title_block_drawing_and_report_to_the_printer()
        Example()
        Run()
        Dim preview As New System.Drawing.Printing.PreviewPrintController()
        F.PrintDocument.PrintController = preview
        ' Only message boxes containing "Error" fail the test. PreviewPrintController keeps the
        ' pages in memory instead of sending them to a printer.
        Assert.Empty(Answering(Sub() F.Button_Print.PerformClick()).Where(Function(s) s.Contains("Error")))
        Assert.NotEmpty(preview.GetPreviewPageInfo())
        ' Printing leaves the sketch image file in the bin folder under the program's start-up
        ' path.
        Assert.True(File.Exists(Path.Combine(Application.StartupPath, "bin", "drawing_SOLSAREN.jpg")))
    End Sub

    <Fact>
    Public Sub Help_Content_opens_the_viewer_and_About_shows_the_program()
        F.Show()
        ' Help Content opens Help.chm in a viewer, and the tool stays open.
        Assert.True(Opens("Help.chm", Sub() F.ToolStripMenuItem_Help.PerformClick()))
        Assert.True(F.Visible)
        F.ToolStripMenuItem_About.PerformClick()
        Pump()
        ' About opens as its own form and is closed so it does not linger for later tests on the
        ' shared forms.
        Assert.True(Global.SOLSAREN.My.MyProject.Forms.Form_About.Visible)
        Global.SOLSAREN.My.MyProject.Forms.Form_About.Close()
    End Sub

    <Fact>
    Public Sub FillAllData_lists_every_empty_or_bad_box_and_turns_it_red()
        Example()
        F.ToolStripMenuItem_New.PerformClick()
        Dim shown = Run().Single()
        ' A run that fails validation stays on the Input tab.
        Assert.Equal(1, F.TabControl.SelectedIndex)
        Assert.Contains("Plase select Bolt Grade", shown)
        Assert.Contains("Plase select Weld Type", shown)
        Assert.Contains("Incorrect format - Weld Size (mm)", shown)
        Assert.Equal(Color.Red, F.TextBox_BEAM2.ForeColor)
        ' WELD2 keeps its default grade after New, so it is not listed and stays black, while the
        ' emptied BEAM2 turns red.
        Assert.Equal(Color.Black, F.TextBox_WELD2.ForeColor)

        Example()
        F.TextBox_BOLT2.Text = "2.5"
        F.TextBox_WELD3.Text = "3"
        F.TextBox_FORC2.Text = "0"
        ' The 2.5 and the 3 give the bolt-row and weld-side lines, and the message has exactly
        ' these three lines.
        Assert.Equal({"Error", "Incorrect format - Number of Bolt Row", "Incorrect format - Number of Weld Side must be 1 or 2"},
                     Run().Single().Split({Environment.NewLine}, StringSplitOptions.None))
        ' A zero force is neither listed nor turned red.
        Assert.Equal(Color.Black, F.TextBox_FORC2.ForeColor)
    End Sub

    <Fact>
    Public Sub CanDraw_needs_the_drawn_sizes_positive_but_allows_a_zero_fillet_radius()
        Example()
        Assert.True(F.CanDraw())
        F.TextBox_BEAM6.Text = "0"
        ' A zero BEAM6 still lets the sketch draw, while a zero BOLT3 or a non-numeric DIST1 stops
        ' it.
        Assert.True(F.CanDraw())
        F.TextBox_BOLT3.Text = "0"
        Assert.False(F.CanDraw())
        F.TextBox_BOLT3.Text = "2"
        F.TextBox_DIST1.Text = "abc"
        Assert.False(F.CanDraw())
    End Sub
End Class
