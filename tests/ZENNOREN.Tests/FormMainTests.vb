Imports System.IO
Imports Xunit
Imports ZENNOREN

''' <summary>ZENNOREN's jobs, driven through Form_Main as a user drives them.</summary>
Public Class FormMainTests

    Private ReadOnly Property F As Form_Main
        Get
            Return Global.ZENNOREN.My.MyProject.Forms.Form_Main
        End Get
    End Property

    Private ReadOnly Property Forms As Global.ZENNOREN.My.MyProject.MyForms
        Get
            Return Global.ZENNOREN.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Shows the window with Help > Example loaded (H300x150x6.5x9, 95 kN, FILLET).</summary>
    Private Sub Example()
        F.Show()
        F.TabControl.SelectedIndex = 1
        F.ToolStripMenuItem_Example.PerformClick()
        Pump()
    End Sub

    ''' <summary>
    ''' Selects the Result tab (the design run); returns the texts of the message boxes it showed
    ''' (Mono's message box draws its text rather than holding it in a control) and closes them.
    ''' </summary>
    Private Function Run() As List(Of String)
        ' Selecting tab 1 first makes the switch to tab 2 a real change of selection. Setting
        ' SelectedIndex to the value it already holds raises no change event, so a second Run in a
        ' row would otherwise start no design run.
        F.TabControl.SelectedIndex = 1
        ' The tab change runs inside Answering, which returns the text of each message box the run
        ' raises, so a warning or error box does not stop the test.
        Return Answering(Sub() F.TabControl.SelectedIndex = 2)
    End Function

    Private Function Saved() As String
        ' File_Save set together with Check_Save at 1 makes Save write straight to this temp path
        ' without asking for a file name; the New fact shows Check_Save dropping back to 0.
        File_Save = Path.Combine(TempFolder(), "plate.zennoren")
        Check_Save = 1
        F.ToolStripMenuItem_Save.PerformClick()
        ' The file comes back as one string, so a fact can compare it whole with the shipped
        ' example or split it into lines itself.
        Return File.ReadAllText(File_Save)
    End Function

    <Fact>
    Public Sub Starts_on_the_Input_tab_with_its_title()
        ' Index 1 is the Input tab the window opens on; index 2 is the Result tab that Run
        ' selects.
        F.Show()
        Pump()
        Assert.Equal("Welded Shear Plate (Weld)", F.Text)
        Assert.Equal(1, F.TabControl.SelectedIndex)
    End Sub

    <Fact>
    Public Sub Section_cleat_weld_and_disabled_bolt_grade_dialogs_fill_their_boxes()
        F.Show()
        ' The section dialog's OK copies the chosen entry into the main window. One pick of
        ' H300x150x6.5x9 fills thirteen boxes: depth 300, web 6.5, flange 9 and width 150, which
        ' match the section's name, plus the cleat, distance, force and weld-size values listed
        ' below.
        F.Button_Section.PerformClick()
        Forms.Form_Section.ListBox.SelectedValue = "H300x150x6.5x9"
        Forms.Form_Section.Button_OK.PerformClick()
        ' The expected texts are in the same order as the boxes, so a value written to the wrong
        ' box fails at that position.
        Assert.Equal({"H300x150x6.5x9", "300", "6.5", "9", "150", "13", "2", "9", "10", "50", "200", "95", "6"},
                     {F.TextBox_Section, F.TextBox_BEAM2, F.TextBox_BEAM3, F.TextBox_BEAM4, F.TextBox_BEAM5, F.TextBox_BEAM6, F.TextBox_CLEAT2, F.TextBox_CLEAT3,
                      F.TextBox_DIST1, F.TextBox_DIST2, F.TextBox_DIST3, F.TextBox_FORC2, F.TextBox_WELD4}.Select(Function(t) t.Text))

        F.Button_CleatGrade.PerformClick()
        Forms.Form_CleatGrade.ListBox.SelectedValue = "SS400"
        Forms.Form_CleatGrade.Button_OK.PerformClick()
        F.Button_WeldType.PerformClick()
        Forms.Form_WeldType.ListBox.SelectedValue = "PENETRATION"
        Forms.Form_WeldType.Button_OK.PerformClick()
        Assert.Equal({"SS400", "PENETRATION"}, {F.TextBox_CLEAT1.Text, F.TextBox_WELD1.Text})

        ' The designer leaves Bolt grade disabled; its handler opens the dialog all the same.
        Assert.False(F.Button_BoltGrade.Enabled)
        ' Raise calls the protected OnClick directly, because PerformClick does nothing on a
        ' disabled button; only the handler's effect on TextBox_BOLT1 is checked.
        Raise(F.Button_BoltGrade, "OnClick", EventArgs.Empty)
        Forms.Form_BoltGrade.ListBox.SelectedValue = "A325-X"
        Forms.Form_BoltGrade.Button_OK.PerformClick()
        Assert.Equal("A325-X", F.TextBox_BOLT1.Text)
        ' The main window must still be enabled once the dialog is closed, or later clicks on its
        ' buttons would have no effect.
        Assert.True(F.Enabled)
    End Sub

    <Fact>
    Public Sub Beam_grade_SM520_locks_the_weld_grade_to_E70XX_and_others_unlock_it()
        F.Show()
        F.Button_BeamGrade.PerformClick()
        Forms.Form_BeamGrade.ListBox.SelectedValue = "SM520"
        Forms.Form_BeamGrade.Button_OK.PerformClick()
        ' SM520 both sets the weld grade to E70XX and disables the weld-grade button, so that
        ' grade cannot be changed by hand while SM520 is chosen.
        Assert.Equal({"SM520", "E70XX"}, {F.TextBox_BEAM1.Text, F.TextBox_WELD2.Text})
        Assert.False(F.Button_WeldGrade.Enabled)

        F.Button_BeamGrade.PerformClick()
        Forms.Form_BeamGrade.ListBox.SelectedValue = "SM400"
        Forms.Form_BeamGrade.Button_OK.PerformClick()
        ' Any other beam grade enables the button again, and the weld-grade dialog then writes its
        ' pick (E60XX here) into TextBox_WELD2.
        Assert.True(F.Button_WeldGrade.Enabled)
        F.Button_WeldGrade.PerformClick()
        Forms.Form_WeldGrade.ListBox.SelectedValue = "E60XX"
        Forms.Form_WeldGrade.Button_OK.PerformClick()
        Assert.Equal("E60XX", F.TextBox_WELD2.Text)

        ' New puts the lock and the grade back as the designer has them.
        F.ToolStripMenuItem_New.PerformClick()
        Assert.Equal("E70XX", F.TextBox_WELD2.Text)
    End Sub

    <Fact>
    Public Sub Draw_zoom_pan_and_leaving_a_box_redraw_the_sketch()
        Example()
        ' Ink of the panel is 0 after Reset and above 0 after Draw, which is how this fact tells a
        ' cleared sketch from a drawn one.
        F.Button_Reset.PerformClick()
        Assert.Equal(0, Ink(F.Panel_Drawing))
        F.ToolStripMenuItem_Example.PerformClick()
        F.Button_Draw.PerformClick()
        Assert.True(Ink(F.Panel_Drawing) > 0)
        ' The example places the cleat at (60, 200). The y value follows TextBox_DIST3, which the
        ' section dialog fills with 200, and it moves to 150 when that box is set to 150 at the
        ' end of this fact.
        Assert.Equal({60.0F, 200.0F}, {Cleat_x, Cleat_y})

        F.Button_ZoomIn.PerformClick()
        ' Zoom in takes Zoom_x from 1.0 to 1.2 and zoom out brings it back to 1.0. Precision 6
        ' compares to six decimal places, so float rounding cannot fail the check.
        Assert.Equal(1.2, Member(F, "Zoom_x"), 6)
        F.Button_Zoomout.PerformClick()
        Assert.Equal(1.0, Member(F, "Zoom_x"), 6)
        F.Button_Pan.PerformClick()
        ' In pan mode a left-button drag shifts the sketch by the mouse travel. A press at (100,
        ' 100) and a move to (130, 90) give Transform_x 130 − 100 = 30 and Transform_y 90 − 100 =
        ' −10.
        Raise(F.Panel_Drawing, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 100, 0))
        Raise(F.Panel_Drawing, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 130, 90, 0))
        Assert.Equal({30, -10}, {Member(F, "Transform_x"), Member(F, "Transform_y")})

        F.Panel_Drawing.Invalidate()
        Pump()
        F.TextBox_DIST3.Text = "150"
        ' Leave is raised by hand because setting Text moves no focus. The Leave handler is what
        ' redraws the sketch with the new DIST3.
        Raise(F.TextBox_DIST3, "OnLeave", EventArgs.Empty)
        Assert.True(Ink(F.Panel_Drawing) > 0)
        Assert.Equal(150.0F, Cleat_y)
    End Sub

    <Fact>
    Public Sub The_Result_tab_shows_the_report_the_ratios_and_the_coloured_sketch()
        Example()
        ' An empty list means the example ran with no message box at all, and the window stays on
        ' the Result tab.
        Assert.Empty(Run())
        Assert.Equal(2, F.TabControl.SelectedIndex)
        Assert.Contains("Weld shear capacity at point A", F.RichTextBox_Result.Text)
        Assert.All({F.TextBox_RESULT1_2, F.TextBox_RESULT2_2, F.TextBox_RESULT3_2}, Sub(t) Assert.Equal("Passed", t.Text))
        ' check is 0 here, where all three verdicts are Passed. It is 1 in the next fact, where
        ' all three fail.
        Assert.Equal(0, check)
        ' For the example temp_min equals ratio 3's text and temp_max equals ratio 2's, so ratio 3
        ' is the smallest of the three and ratio 2 the largest.
        Assert.Equal({F.TextBox_RESULT3.Text, F.TextBox_RESULT2.Text}, {temp_min, temp_max})
        Assert.True(Ink(F.Panel_Result) > 0)

        ' The Result tab's zoom buttons change the same Zoom_x field as the Input tab's buttons,
        ' and ZoomIn2 followed by ZoomOut2 leaves it at 1.0 again.
        F.Button_ZoomIn2.PerformClick()
        Assert.Equal(1.2, Member(F, "Zoom_x"), 6)
        F.Button_ZoomOut2.PerformClick()
        F.Button_ZoomPan2.PerformClick()
        Raise(F.Panel_Result, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 50, 0))
        Raise(F.Panel_Result, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 70, 50, 0))
        ' The 20 is the mouse travel on the result panel, 70 − 50.
        Assert.Equal(20, Member(F, "Transform_x"))

        ' A solver slower than the pause before its outputs are read, under a culture with a
        ' decimal comma, gives the same ratio and verdict.
        Dim ratio = F.TextBox_RESULT1.Text
        SlowSolverDecimalComma("ZENNOREN", 2, Sub() Assert.Empty(Run()))
        ' The decimal comma is turned back into a point so the text compares with the ratio read
        ' before under the test's own culture.
        Assert.Equal(ratio, F.TextBox_RESULT1.Text.Replace(",", "."))
        Assert.Equal("Passed", F.TextBox_RESULT1_2.Text)
    End Sub

    <Fact>
    Public Sub Ratios_follow_the_input_and_a_ratio_over_one_fails()
        Example()
        Run()
        ' CDbl parses with the current culture, which is also the culture the run used to write
        ' the ratios, so the comparison below is numeric.
        Dim before = {F.TextBox_RESULT1, F.TextBox_RESULT2, F.TextBox_RESULT3}.Select(Function(t) CDbl(t.Text)).ToList()
        ' Raising the force box from the example's 95 to 300 makes all three ratios larger and
        ' takes each of them over one, so every verdict reads Failed and check turns to 1.
        F.TextBox_FORC2.Text = "300"
        Run()
        Dim after = {F.TextBox_RESULT1, F.TextBox_RESULT2, F.TextBox_RESULT3}.Select(Function(t) CDbl(t.Text)).ToList()
        Assert.All(Enumerable.Range(0, 3), Sub(i) Assert.True(after(i) > before(i)))
        Assert.All({F.TextBox_RESULT1_2, F.TextBox_RESULT2_2, F.TextBox_RESULT3_2}, Sub(t) Assert.Equal("Failed", t.Text))
        Assert.Equal(1, check)

        ' A weld on one side of the plate at the support only halves that weld's capacity.
        F.TextBox_WELD3.Text = "1"
        Run()
        ' Going from two weld sides to one doubles ratio 1. Precision 1 rounds both values to one
        ' decimal place, so small rounding in the displayed text does not matter.
        Assert.Equal(after(0) * 2, CDbl(F.TextBox_RESULT1.Text), 1)
    End Sub

    <Fact>
    Public Sub A_plate_deeper_than_the_web_warns_after_showing_the_results()
        Example()
        ' DIST3 at 260 in the 300 mm deep section gives exactly one message box. The verdict boxes
        ' are still filled, so the warning comes after the results rather than instead of them.
        F.TextBox_DIST3.Text = "260"
        Assert.Equal("Inappropriate size of inputs", Run().Single())
        Assert.NotEqual("", F.TextBox_RESULT1_2.Text)
    End Sub

    <Fact>
    Public Sub File_New_Save_Project_Information_shortcut_keys_and_Exit()
        Example()
        F.ToolStripMenuItem_Project.PerformClick()
        Forms.Form_Project.TextBox_JobNo.Text = "J-77"
        Forms.Form_Project.Button_OK.PerformClick()
        ' The job number from Project Information is saved on the third line, after the #TITLE
        ' marker and the title. Because the file is split on LF alone, lines ending in CR LF would
        ' keep a CR and fail this comparison.
        Assert.Equal({"#TITLE", "Shear plate at grid C/2, level 3", "J-77"}, Saved().Split(vbLf(0)).Take(3))

        F.TextBox_Title.Text = "Changed"
        ' Ctrl+S through the form's KeyDown saves without a dialog, because File_Save and
        ' Check_Save are still set from Saved. The second line of the file then holds the new
        ' title.
        Raise(F, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.S))
        Assert.Equal("Changed", File.ReadAllLines(File_Save)(1))

        Raise(F, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.N))
        ' Ctrl+N resets the title to Default Connection, empties the depth and weld-type boxes,
        ' sets the cleat grade to SM400 and sets the two force boxes to 1 and 0.
        Assert.Equal({"Default Connection", "", "SM400", "1", "0", ""}, {F.TextBox_Title, F.TextBox_BEAM2, F.TextBox_CLEAT1, F.TextBox_FORC1, F.TextBox_FORC3, F.TextBox_WELD1}.Select(Function(t) t.Text))
        ' After New, Save asks for a file again.
        Assert.Equal(0, Check_Save)

        F.ToolStripMenuItem_Exit.PerformClick()
        ' Exit may either close the window or only hide it, so either state passes.
        Assert.True(F.IsDisposed OrElse Not F.Visible)
    End Sub

    <Fact>
    Public Sub Save_writes_the_layout_ReadFile_reads_back()
        Example()
        ' The Example.zennoren file shipped beside the program must match, character for
        ' character, what Save writes for the loaded example.
        Dim shipped = File.ReadAllText(Path.Combine(Application.StartupPath, "bin", "Example.zennoren"))
        Assert.Equal(shipped, Saved())
        F.ToolStripMenuItem_New.PerformClick()
        ' ReadFile is reached through Calls by its name. Reading the saved file into a cleared
        ' window and saving again must reproduce the same text, so every saved field is read back.
        Calls(F, "ReadFile", File_Save)
        Assert.Equal(shipped, Saved())

        Dim shown = Answering(Sub() Calls(F, "ReadFile", Path.Combine(TempFolder(), "none.zennoren")))
        ' A path with no file gives exactly one message box, and no exception reaches the test.
        Assert.Single(shown)
    End Sub

    <Fact>
    Public Sub Export_writes_the_drawn_entities_on_their_layers()
        Example()
        Dim dxf = Path.Combine(TempFolder(), "plate.dxf")
        Calls(F, "WriteDXF", dxf, 10, 10)
        Dim lines = File.ReadAllLines(dxf)
        Dim entities As New List(Of String)
        ' DXF is written as pairs of lines: a group code, then its value. An entity starts with
        ' code 0 followed by its type, and where code 8 (the layer) comes next, the type and layer
        ' name are joined, for example "LINE Cleat". Stepping by 2 keeps i on code lines, and the
        ' bound Length − 4 keeps i + 3 inside the array.
        For i = 0 To lines.Length - 4 Step 2
            If lines(i) = "0" AndAlso lines(i + 2) = "8" Then entities.Add(lines(i + 1) & " " & lines(i + 3))
        Next
        ' For the example the file holds 4 cleat lines, 20 weld lines, one weld circle and 4
        ' dimension texts.
        Assert.Equal(4, entities.Where(Function(s) s = "LINE Cleat").Count())
        Assert.Equal(16 + 4, entities.Where(Function(s) s = "LINE Weld").Count())
        Assert.Equal(1, entities.Where(Function(s) s = "CIRCLE Weld").Count())
        Assert.Equal(4, entities.Where(Function(s) s = "TEXT Dimension").Count())
        ' The file must open with a 0 / SECTION pair and end with EOF.
        Assert.Equal({"0", "SECTION"}, lines.Take(2))
        Assert.Equal("EOF", lines.Last())
    End Sub

    <Fact>
    Public Sub Print_sends_the_title_block_drawing_and_report_to_the_printer()
        Example()
        Run()
        Dim preview As New System.Drawing.Printing.PreviewPrintController()
        ' The preview controller renders the pages into memory instead of sending them to a
        ' printer. GetPreviewPageInfo then shows that at least one page was produced.
        F.PrintDocument.PrintController = preview
        ' Message boxes shown while printing are allowed, as long as none contains Error.
        Assert.Empty(Answering(Sub() F.Button_Print.PerformClick()).Where(Function(s) s.Contains("Error")))
        Assert.NotEmpty(preview.GetPreviewPageInfo())
        ' Printing also writes the sketch to drawing_ZENNOREN.jpg in the program's bin folder.
        Assert.True(File.Exists(Path.Combine(Application.StartupPath, "bin", "drawing_ZENNOREN.jpg")))
    End Sub

    <Fact>
    Public Sub Help_Content_opens_the_viewer_Example_fills_the_boxes_and_About_shows_the_program()
        Example()
        ' Help Content opens Help.chm in a viewer, and the tool stays open.
        Assert.True(Opens("Help.chm", Sub() F.ToolStripMenuItem_Help.PerformClick()))
        Assert.True(F.Visible)
        ' The example sets two weld sides and job number J-2077. The job number is kept in
        ' Project_JobNo, outside the form's boxes.
        Assert.Equal({"H300x150x6.5x9", "FILLET", "2", "J-2077"}, {F.TextBox_Section.Text, F.TextBox_WELD1.Text, F.TextBox_WELD3.Text, Project_JobNo})
        F.ToolStripMenuItem_About.PerformClick()
        Pump()
        Assert.Equal("ZENNOREN", Forms.Form_About.LabelProductName.Text)
        Forms.Form_About.Close()
    End Sub

    <Fact>
    Public Sub FillAllData_lists_every_empty_or_bad_box_and_turns_it_red()
        Example()
        ' After New, the run stays on the Input tab and one message box lists the problems. The
        ' empty weld-size box turns red, while the weld-grade box stays black because New gives it
        ' E70XX.
        F.ToolStripMenuItem_New.PerformClick()
        Dim shown = Run()
        Assert.Equal(1, F.TabControl.SelectedIndex)
        Assert.Contains("Incorrect format - Total Depth of Beam (mm)", shown.Single())
        Assert.Contains("Plase select Weld Type", shown.Single())
        Assert.Equal(Color.Red, F.TextBox_WELD4.ForeColor)
        Assert.Equal(Color.Black, F.TextBox_WELD2.ForeColor)

        Example()
        F.TextBox_CLEAT2.Text = "3"
        F.TextBox_WELD3.Text = "1.5"
        F.TextBox_FORC2.Text = "0"
        ' The message is Error on its first line and then one line per bad box. A force of 0 is
        ' not in the list and its box stays black, so a zero load passes the check.
        Assert.Equal({"Error", "Incorrect format - Number of Cleat Plate must be 1 or 2", "Incorrect format - Number of Weld Side must be 1 or 2"},
                     Run().Single().Split({Environment.NewLine}, StringSplitOptions.None))
        Assert.Equal(Color.Black, F.TextBox_FORC2.ForeColor)
    End Sub

    <Fact>
    Public Sub CanDraw_needs_the_drawn_dimensions_positive_but_allows_a_zero_fillet_radius()
        Example()
        ' CanDraw accepts a fillet radius of 0 in BEAM6 but rejects a zero DIST2 and a non-numeric
        ' flange thickness. DIST2 is put back to 50 first, so only BEAM4 causes the second false.
        Assert.True(F.CanDraw())
        F.TextBox_BEAM6.Text = "0"
        Assert.True(F.CanDraw())
        F.TextBox_DIST2.Text = "0"
        Assert.False(F.CanDraw())
        F.TextBox_DIST2.Text = "50"
        F.TextBox_BEAM4.Text = "abc"
        Assert.False(F.CanDraw())
    End Sub

    <Fact>
    Public Sub Emptying_Weld_Size_on_a_drawn_design_stops_the_drawing_and_the_Result_tab_names_the_box()
        Example()
        ' Leaving the emptied weld-size box makes CanDraw false, and the next run names that box
        ' in its single message.
        F.TextBox_WELD4.Text = ""
        Raise(F.TextBox_WELD4, "OnLeave", EventArgs.Empty)
        Assert.False(F.CanDraw())
        Assert.Contains("Incorrect format - Weld Size (mm)", Run().Single())
    End Sub
End Class
