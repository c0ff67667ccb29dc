' Runs the design calculation and handles the main form's file menu. Selecting the design tab
' writes the inputs to a keyword-tagged input.dat in the bin folder and runs FENRATRO.bat there
' while the form is hidden. It then loads the full report from FENRATRO.out, reads fixed-width
' numbers from DUMP.out into the result boxes, marks each one Passed or Failed and draws the
' result panel. The first and last tabs act as the File and Help menus and send the selection back
' to tab 1, whose branch redraws the input sketch. Open and Save share File_Save and Check_Save,
' and Save writes a '#'-tagged layout with one value per line, unlike the layout of input.dat.
Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports System.Globalization

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the initial button pair and tab, and takes the window title from the assembly
    ''' description. Setting SelectedIndex raises SelectedIndexChanged when the index actually
    ''' changes, so the tab-1 drawing path can run during load.
    ''' </summary>
    Private Sub Form_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button_XY.Hide()
        Button_XZ.Show()
        TabControl.SelectedIndex = 1
        Dim a As Integer
        a = TabControl.SelectedIndex
        Me.Text = My.Application.Info.Description.ToString
    End Sub

    ''' <summary>
    ''' Tabs 0 and 3 are not real pages: they pop up the File or Help menu at a fixed spot under the
    ''' tab strip and then jump back to tab 1. That reassignment raises this handler again with
    ''' index 1, which takes the final drawing branch. Index 2 runs the whole design cycle, and any
    ''' other index only redraws the input sketch.
    ''' </summary>
    Private Sub TabControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl.SelectedIndexChanged

        ' Warnings from the size checks build up here and are shown together in one box after the
        ' results appear.
        Dim check_msg As String = ""
        Dim check_dimention As Integer = 0

        If TabControl.SelectedIndex = 0 Then
            ContextMenu_File.Show(Me, New Drawing.Point(2, 21))
            TabControl.SelectedIndex = 1
        ElseIf TabControl.SelectedIndex = 3 Then
            ContextMenu_Help.Show(Me, New Drawing.Point(131, 21))
            TabControl.SelectedIndex = 1
        ElseIf TabControl.SelectedIndex = 2 Then
            ' Nothing is written or run unless FillAllData accepts the inputs. When it returns
            ' False, the design tab stays selected with whatever it showed before.
            If FillAllData(TabControl.SelectedIndex) = True Then
                Dim streamw As StreamWriter = Nothing
                Dim stream1 As StreamReader
                Dim stream2 As StreamReader = Nothing
                Try
                    ' False overwrites any input.dat left from an earlier run. The file is a
                    ' series of keyword blocks in a fixed order ending with *SOLV and *STOP. Each
                    ' block is a '*' tag followed by its values, separated by single spaces.
                    streamw = New StreamWriter(Application.StartupPath + "\bin\input.dat", False)
                    streamw.WriteLine("FENRATRO")
                    streamw.WriteLine("USER CAN POST HEADING HERE")
                    streamw.WriteLine("*BOLT")
                    streamw.WriteLine(TextBox_BOLT1.Text)
                    streamw.WriteLine(TextBox_BOLT2.Text + " " + TextBox_BOLT3.Text + " " + TextBox_BOLT4.Text + " " + TextBox_BOLT5.Text)
                    streamw.WriteLine("*BEAM")
                    streamw.WriteLine(TextBox_BEAM1.Text)
                    streamw.WriteLine(TextBox_BEAM2.Text + " " + TextBox_BEAM3.Text + " " + TextBox_BEAM4.Text + " " + TextBox_BEAM5.Text + " " + TextBox_BEAM6.Text)
                    streamw.WriteLine("*CLEA")
                    streamw.WriteLine(TextBox_CLEAT1.Text)
                    streamw.WriteLine(TextBox_CLEAT2.Text + " " + TextBox_CLEAT3.Text)
                    streamw.WriteLine("*DIST")
                    streamw.WriteLine(TextBox_DIST1.Text + " " + TextBox_DIST2.Text + " " + TextBox_DIST3.Text)
                    streamw.WriteLine("*FORC")
                    streamw.WriteLine(TextBox_FORC1.Text)
                    ' The two force values are scaled before writing, so a FORC2 of 12.5 and a
                    ' FORC3 of 3 go out as "12500 3000000". CDbl uses the current culture, so a
                    ' non-numeric box throws here and control passes to the outer Catch with
                    ' input.dat only partly written.
                    streamw.WriteLine(CDbl(TextBox_FORC2.Text) * 1000 & " " & CDbl(TextBox_FORC3.Text) * 1000000)
                    streamw.WriteLine("*OPTI")
                    Dim temp As Integer
                    Dim temp2 As Integer
                    ' The slip option becomes the first flag of the *OPTI line. It also shows or
                    ' hides the result 11 and 12 rows and their slip boxes before the run starts.
                    If CheckBox_OPTSC.Checked = True Then
                        temp = 1
                        TextBox_RESULT11.Show()
                        TextBox_RESULT11_2.Show()
                        TextBox_Slip1.Show()
                        TextBox_Slip1_2.Show()
                        TextBox_RESULT12.Show()
                        TextBox_RESULT12_2.Show()
                        TextBox_Slip2.Show()
                        TextBox_Slip2_2.Show()
                    Else
                        temp = 0
                        TextBox_RESULT11.Hide()
                        TextBox_RESULT11_2.Hide()
                        TextBox_Slip1.Hide()
                        TextBox_Slip1_2.Hide()
                        TextBox_RESULT12.Hide()
                        TextBox_RESULT12_2.Hide()
                        TextBox_Slip2.Hide()
                        TextBox_Slip2_2.Hide()
                    End If

                    If CheckBox_OPTDEFORM.Checked = True Then
                        temp2 = 1
                    Else
                        temp2 = 0
                    End If

                    ' Flags are 0 or 1, so slip checked and deformation unchecked gives "1 0".
                    streamw.WriteLine(temp & " " & temp2)

                    streamw.WriteLine("*FSPL")
                    streamw.WriteLine(TextBox_FSPL1.Text + " " + TextBox_FSPL2.Text + " " + TextBox_FSPL3.Text)
                    streamw.WriteLine("*STAG")
                    streamw.WriteLine(TextBox_STAG1.Text + " " + TextBox_STAG2.Text + " " + TextBox_STAG3.Text + " " + TextBox_STAG4.Text)
                    streamw.WriteLine("*SOLV")
                    ' Write is used instead of WriteLine, so the file ends right after *STOP with
                    ' no trailing newline.
                    streamw.Write("*STOP")
                    streamw.Close()

                    Try
                        ' Old output files are removed first, so a run that produces nothing
                        ' cannot leave the previous results to be read as new ones. File.OpenText
                        ' below then throws instead.
                        If File.Exists(Application.StartupPath + "\bin\FENRATRO.out") Then
                            File.Delete(Application.StartupPath + "\bin\FENRATRO.out")
                        End If
                        If File.Exists(Application.StartupPath + "\bin\DUMP.out") Then
                            File.Delete(Application.StartupPath + "\bin\DUMP.out")
                        End If

                        ' The form is hidden for the run and shown again only after the results
                        ' are loaded, or in the outer Catch. The bin folder path is passed as the
                        ' batch file's single argument.
                        Me.Hide()
                        Process.Start(Application.StartupPath + "\bin\FENRATRO.bat", Application.StartupPath + "\bin").WaitForExit()
                        ' The batch file is waited on until it exits. The output files are read
                        ' after that and a further two-second pause.
                        Thread.Sleep(2000)
                    Catch ex As Exception
                        ' A failed start is only reported, and the code goes on to read the
                        ' output. A missing FENRATRO.out then sends control to the outer Catch,
                        ' which shows the form again.
                        MessageBox.Show("Error on Process : " + ex.Message)
                    End Try

                    ' The whole text report goes into the rich text box; only DUMP.out is parsed
                    ' for numbers.
                    stream1 = File.OpenText(Application.StartupPath + "\bin\FENRATRO.out")
                    RichTextBox_Result.Text = stream1.ReadToEnd()

                    If stream1 IsNot Nothing Then
                        stream1.Close()
                    End If

                    ' Results are cleared before parsing, so a parse failure partway through
                    ' leaves blanks instead of values from the previous run.
                    TextBox_RESULT1.Text = String.Empty
                    TextBox_RESULT2.Text = String.Empty
                    TextBox_RESULT3.Text = String.Empty
                    TextBox_RESULT4.Text = String.Empty
                    TextBox_RESULT5.Text = String.Empty
                    TextBox_RESULT6.Text = String.Empty
                    TextBox_RESULT7.Text = String.Empty
                    TextBox_RESULT8.Text = String.Empty
                    TextBox_RESULT9.Text = String.Empty
                    TextBox_RESULT10.Text = String.Empty
                    TextBox_RESULT11.Text = String.Empty
                    TextBox_RESULT12.Text = String.Empty

                    ' DUMP.out is read as fixed-width text: each number sits in a 15-character
                    ' field starting at column 0, 15, 30, 45 or 60. Each field is parsed with the
                    ' invariant culture and rounded to two places. A short line makes Substring
                    ' throw and a missing line gives Nothing; both reach the outer Catch.
                    stream2 = File.OpenText(Application.StartupPath + "\bin\DUMP.out")

                    ' Takes the first line of DUMP.out, characters 30 to 44. A field holding
                    ' 0.8765 shows as "0.88".
                    TextBox_RESULT1.Text = Math.Round(Double.Parse(stream2.ReadLine().Substring(30, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")

                    ' These two reads skip the second and third lines.
                    stream2.ReadLine()
                    stream2.ReadLine()

                    ' Takes the fourth line's second field, characters 15 to 29. The fifth line's
                    ' first field follows.
                    TextBox_RESULT2.Text = Math.Round(Double.Parse(stream2.ReadLine().Substring(15, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")

                    TextBox_RESULT3.Text = Math.Round(Double.Parse(stream2.ReadLine().Substring(0, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")

                    ' Skips the sixth line. The seventh and eighth lines then supply results 4 and
                    ' 5.
                    stream2.ReadLine()

                    TextBox_RESULT4.Text = Math.Round(Double.Parse(stream2.ReadLine().Substring(15, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    TextBox_RESULT5.Text = Math.Round(Double.Parse(stream2.ReadLine().Substring(0, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")


                    ' Skips the ninth to fifteenth lines.
                    stream2.ReadLine()
                    stream2.ReadLine()
                    stream2.ReadLine()
                    stream2.ReadLine()
                    stream2.ReadLine()
                    stream2.ReadLine()
                    stream2.ReadLine()

                    ' Takes the sixteenth line's third and fifth fields, at offsets 30 and 60.
                    ' temp_result holds the line so that more than one field can be cut from it.
                    temp_result = stream2.ReadLine()
                    TextBox_RESULT6.Text = Math.Round(Double.Parse(temp_result.Substring(30, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    TextBox_RESULT7.Text = Math.Round(Double.Parse(temp_result.Substring(60, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")


                    ' Takes the seventeenth line's third and fourth fields.
                    temp_result = stream2.ReadLine()
                    TextBox_RESULT8.Text = Math.Round(Double.Parse(temp_result.Substring(30, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    TextBox_RESULT9.Text = Math.Round(Double.Parse(temp_result.Substring(45, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")


                    ' Takes the eighteenth line's second field.
                    temp_result = stream2.ReadLine()
                    TextBox_RESULT10.Text = Math.Round(Double.Parse(temp_result.Substring(15, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")


                    ' Skips the nineteenth to twenty-first lines. The two slip lines after them
                    ' are read only when that option was on.
                    stream2.ReadLine()
                    stream2.ReadLine()
                    stream2.ReadLine()

                    If CheckBox_OPTSC.Checked = True Then
                        TextBox_RESULT11.Text = Math.Round(Double.Parse(stream2.ReadLine().Substring(15, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                        TextBox_RESULT12.Text = Math.Round(Double.Parse(stream2.ReadLine().Substring(0, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    Else
                        ' Without the slip option, the two slip lines are not read and both boxes
                        ' show "0.00".
                        TextBox_RESULT11.Text = (0).ToString("#0.00")
                        TextBox_RESULT12.Text = (0).ToString("#0.00")
                    End If

                    If stream2 IsNot Nothing Then
                        stream2.Close()
                    End If

                    ' check ends as 1 if any judged value is above 1, otherwise 0. Values are
                    ' compared after rounding, so 1.004 shows "1.00" and passes while 1.006 shows
                    ' "1.01" and fails; exactly 1.00 passes.
                    check = 0

                    If CDbl(TextBox_RESULT1.Text) > 1 Then
                        TextBox_RESULT1_2.Text = "Failed"
                        check = 1
                    Else : TextBox_RESULT1_2.Text = "Passed"
                    End If
                    If CDbl(TextBox_RESULT2.Text) > 1 Then
                        TextBox_RESULT2_2.Text = "Failed"
                        check = 1
                    Else : TextBox_RESULT2_2.Text = "Passed"
                    End If
                    If CDbl(TextBox_RESULT3.Text) > 1 Then
                        TextBox_RESULT3_2.Text = "Failed"
                        check = 1
                    Else : TextBox_RESULT3_2.Text = "Passed"
                    End If
                    If CDbl(TextBox_RESULT4.Text) > 1 Then
                        TextBox_RESULT4_2.Text = "Failed"
                        check = 1
                    Else : TextBox_RESULT4_2.Text = "Passed"
                    End If
                    If CDbl(TextBox_RESULT5.Text) > 1 Then
                        TextBox_RESULT5_2.Text = "Failed"
                        check = 1
                    Else : TextBox_RESULT5_2.Text = "Passed"
                    End If
                    If CDbl(TextBox_RESULT6.Text) > 1 Then
                        TextBox_RESULT6_2.Text = "Failed"
                        check = 1
                    Else : TextBox_RESULT6_2.Text = "Passed"
                    End If
                    If CDbl(TextBox_RESULT7.Text) > 1 Then
                        TextBox_RESULT7_2.Text = "Failed"
                        check = 1
                    Else : TextBox_RESULT7_2.Text = "Passed"
                    End If
                    If CDbl(TextBox_RESULT8.Text) > 1 Then
                        TextBox_RESULT8_2.Text = "Failed"
                        check = 1
                    Else : TextBox_RESULT8_2.Text = "Passed"
                    End If
                    If CDbl(TextBox_RESULT9.Text) > 1 Then
                        TextBox_RESULT9_2.Text = "Failed"
                        check = 1
                    Else : TextBox_RESULT9_2.Text = "Passed"
                    End If
                    If CDbl(TextBox_RESULT10.Text) > 1 Then
                        TextBox_RESULT10_2.Text = "Failed"
                        check = 1
                    Else : TextBox_RESULT10_2.Text = "Passed"
                    End If
                    ' Slip values are judged only when that option is on; their status boxes were
                    ' hidden otherwise.
                    If CheckBox_OPTSC.Checked = True Then
                        If CDbl(TextBox_RESULT11.Text) > 1 Then
                            TextBox_RESULT11_2.Text = "Failed"
                            check = 1
                        Else : TextBox_RESULT11_2.Text = "Passed"
                        End If
                        If CDbl(TextBox_RESULT12.Text) > 1 Then
                            TextBox_RESULT12_2.Text = "Failed"
                            check = 1
                        Else : TextBox_RESULT12_2.Text = "Passed"
                        End If
                    End If

                    If CheckBox_OPTSC.Checked = True Then
                        ' Takes the smallest and largest of the twelve displayed values and stores
                        ' them as "#0.00" text.
                        temp_min = Math.Min(Math.Min(Math.Min(Math.Min(Double.Parse(TextBox_RESULT1.Text), Double.Parse(TextBox_RESULT2.Text)), Math.Min(Double.Parse(TextBox_RESULT3.Text), Double.Parse(TextBox_RESULT4.Text))), Math.Min(Double.Parse(TextBox_RESULT5.Text), Double.Parse(TextBox_RESULT6.Text))), Math.Min(Math.Min(Math.Min(Double.Parse(TextBox_RESULT7.Text), Double.Parse(TextBox_RESULT8.Text)), Math.Min(Double.Parse(TextBox_RESULT9.Text), Double.Parse(TextBox_RESULT10.Text))), Math.Min(Double.Parse(TextBox_RESULT11.Text), Double.Parse(TextBox_RESULT12.Text)))).ToString("#0.00")
                        temp_max = Math.Max(Math.Max(Math.Max(Math.Max(Double.Parse(TextBox_RESULT1.Text), Double.Parse(TextBox_RESULT2.Text)), Math.Max(Double.Parse(TextBox_RESULT3.Text), Double.Parse(TextBox_RESULT4.Text))), Math.Max(Double.Parse(TextBox_RESULT5.Text), Double.Parse(TextBox_RESULT6.Text))), Math.Max(Math.Max(Math.Max(Double.Parse(TextBox_RESULT7.Text), Double.Parse(TextBox_RESULT8.Text)), Math.Max(Double.Parse(TextBox_RESULT9.Text), Double.Parse(TextBox_RESULT10.Text))), Math.Max(Double.Parse(TextBox_RESULT11.Text), Double.Parse(TextBox_RESULT12.Text)))).ToString("#0.00")
                    Else
                        ' Without the slip option, the last pair repeats RESULT10, so only the
                        ' first ten values count. The zeros placed in results 11 and 12 therefore
                        ' cannot become the minimum.
                        temp_min = Math.Min(Math.Min(Math.Min(Math.Min(Double.Parse(TextBox_RESULT1.Text), Double.Parse(TextBox_RESULT2.Text)), Math.Min(Double.Parse(TextBox_RESULT3.Text), Double.Parse(TextBox_RESULT4.Text))), Math.Min(Double.Parse(TextBox_RESULT5.Text), Double.Parse(TextBox_RESULT6.Text))), Math.Min(Math.Min(Math.Min(Double.Parse(TextBox_RESULT7.Text), Double.Parse(TextBox_RESULT8.Text)), Math.Min(Double.Parse(TextBox_RESULT9.Text), Double.Parse(TextBox_RESULT10.Text))), Math.Min(Double.Parse(TextBox_RESULT10.Text), Double.Parse(TextBox_RESULT10.Text)))).ToString("#0.00")
                        temp_max = Math.Max(Math.Max(Math.Max(Math.Max(Double.Parse(TextBox_RESULT1.Text), Double.Parse(TextBox_RESULT2.Text)), Math.Max(Double.Parse(TextBox_RESULT3.Text), Double.Parse(TextBox_RESULT4.Text))), Math.Max(Double.Parse(TextBox_RESULT5.Text), Double.Parse(TextBox_RESULT6.Text))), Math.Max(Math.Max(Math.Max(Double.Parse(TextBox_RESULT7.Text), Double.Parse(TextBox_RESULT8.Text)), Math.Max(Double.Parse(TextBox_RESULT9.Text), Double.Parse(TextBox_RESULT10.Text))), Math.Max(Double.Parse(TextBox_RESULT10.Text), Double.Parse(TextBox_RESULT10.Text)))).ToString("#0.00")
                    End If

                    ' The form is shown again before the result panel is drawn on it.
                    Me.Show()

                    ' Pan offsets and zoom go back to their defaults, so the result drawing starts
                    ' unpanned at scale 1.
                    Transform_x = 0
                    Transform_y = 0
                    Zoom_x = 1
                    Zoom_y = 1
                    ' The page paints first, so it does not paint over the drawing.
                    Application.DoEvents()
                    ' 10, 10 are the same two arguments used for the input sketch and for the DXF
                    ' export.
                    Panel_Draw_Result(Panel_Result.CreateGraphics(), 10, 10)

                    check_dimention = 0

                    ' Checks that BEAM2 covers the bolt group and its margins. With DIST2 40,
                    ' BOLT2 3, DIST3 70, BEAM4 10 and BEAM6 12, the total is 80 + 140 + 20 + 24 =
                    ' 264, so a BEAM2 of 250 raises the warning.
                    If CDbl(TextBox_BEAM2.Text) < 2 * CDbl(TextBox_DIST2.Text) + (CDbl(TextBox_BOLT2.Text) - 1) * CDbl(TextBox_DIST3.Text) + 2 * CDbl(TextBox_BEAM4.Text) + 2 * CDbl(TextBox_BEAM6.Text) Then
                        check_dimention = 1
                        check_msg = check_msg & "Inappropriate size of inputs" + Environment.NewLine
                    End If

                    ' With BOLT4 at 20 the limit is 53.4, so a DIST3 of 50 gets this warning.
                    If CDbl(TextBox_DIST3.Text) < 2.67 * CDbl(TextBox_BOLT4.Text) Then
                        check_dimention = 1
                        check_msg = check_msg & "Bolt spacing (c) shall be not less than 2.67 times of bolt diameter" + Environment.NewLine
                    End If

                    ' The same BOLT4 of 20 gives a limit of 25. This message has no trailing
                    ' newline because it is always the last one added.
                    If CDbl(TextBox_DIST2.Text) < 1.25 * CDbl(TextBox_BOLT4.Text) Then
                        check_dimention = 1
                        check_msg = check_msg & "Edge distance (b) shall be not less than 1.25 times of bolt diameter"
                    End If


                    ' These warnings come after the run and do not stop it; the results are
                    ' already on screen when the box appears.
                    If check_dimention = 1 Then
                        MsgBox(check_msg)
                    End If

                Catch ex As Exception
                    ' The form may still be hidden from the run, so it is shown before the error
                    ' box.
                    Me.Show()
                    MessageBox.Show("Error on Select Design Tab : " + ex.Message)
                Finally
                    ' streamw is closed here as well, in case an exception came before its own
                    ' Close. stream1 is not part of this cleanup.
                    If streamw IsNot Nothing Then
                        streamw.Close()
                    End If
                    If stream2 IsNot Nothing Then
                        stream2.Close()
                    End If
                End Try


            End If
        Else
            ' Any other tab, including tab 1 reached from the menu tabs, redraws the input sketch
            ' when CanDraw allows it, again from the default pan and zoom.
            If CanDraw() = True Then
                Transform_x = 0
                Transform_y = 0
                Zoom_x = 1
                Zoom_y = 1
                ' The page paints first, so it does not paint over the drawing.
                Application.DoEvents()
                Panel_Draw(Panel_Drawing.CreateGraphics(), 10, 10)
            End If
        End If
    End Sub

    Private Sub ToolStripMenuItem_New_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_New.Click

        ' New reuses the reset button's handler, passing the form as the sender.
        Button_Reset_Click(Me, e)

    End Sub

    ''' <summary>
    ''' Exports the drawing as DXF to a chosen path through WriteDXF, using the same 10, 10
    ''' arguments as the on-screen drawing. Cancelling the dialog does nothing.
    ''' </summary>
    Private Sub ToolStripMenuItem_Export_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Export.Click

        Try
            Dim fildiag As New SaveFileDialog
            fildiag.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            fildiag.Filter = "Drawing Exchange Format (*.dxf)|*.dxf"
            If fildiag.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim thisFile = fildiag.FileName()
                WriteDXF(thisFile, 10, 10)
            End If
        Catch ex As Exception
            MessageBox.Show("Error on Import DXF File : " + ex.Message)
        End Try

    End Sub

    Private Sub ToolStripMenuItem_Open_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Open.Click

        Try
            Dim fildiag As New OpenFileDialog
            fildiag.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            fildiag.Filter = "Bending Splice Plate Files (*.fenratro)|*.fenratro|All Files (*.*)|*.*"
            If fildiag.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim thisFile = fildiag.FileName()
                ' These are set before ReadFile runs. A later Save writes to this path without
                ' asking, unless reading failed: ReadFile then sets Check_Save back to 0.
                Check_Save = 1
                File_Save = thisFile
                ReadFile(thisFile)
                ' The title changes only if ReadFile returns without throwing; an exception skips
                ' this line and is reported below.
                Me.Text = "Bending Splice Plate - " + thisFile
            End If
        Catch ex As Exception
            MessageBox.Show("Error on Open File : " + ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' With Check_Save at 0, a dialog picks the path, which then becomes File_Save; otherwise the
    ''' file at File_Save is overwritten without asking. Both branches write the same layout, so any
    ''' change to the format has to be made in both.
    ''' </summary>
    Private Sub ToolStripMenuItem_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Save.Click

        Try
            If Check_Save = 0 Then
                Dim fildiag As New SaveFileDialog
                fildiag.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                fildiag.Filter = "Bending Splice Plate Files (*.fenratro)|*.fenratro|All Files (*.*)|*.*"
                If fildiag.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    Dim thisFile = fildiag.FileName()
                    ' File_Save, the title and Check_Save are set before writing. If the write
                    ' then throws, later saves still go to this path without a dialog.
                    File_Save = thisFile
                    Me.Text = "Bending Splice Plate - " + thisFile
                    Check_Save = 1
                    ' The StreamWriter overwrites any existing file. Each block is a '#' tag, then
                    ' one value per line, then a blank line; the four Project_ values follow the
                    ' title text.
                    Dim writer As New StreamWriter(thisFile)
                    writer.WriteLine("#TITLE")
                    writer.WriteLine(TextBox_Title.Text)
                    writer.WriteLine(Project_JobNo)
                    writer.WriteLine(Project_Revise)
                    writer.WriteLine(Project_Engineer)
                    writer.WriteLine(Project_Check)
                    writer.WriteLine()

                    writer.WriteLine("#SECTION")
                    writer.WriteLine(TextBox_Section.Text)
                    writer.WriteLine()

                    writer.WriteLine("#BOLT")
                    writer.WriteLine(TextBox_BOLT1.Text)
                    writer.WriteLine(TextBox_BOLT2.Text)
                    writer.WriteLine(TextBox_BOLT3.Text)
                    writer.WriteLine(TextBox_BOLT4.Text)
                    writer.WriteLine(TextBox_BOLT5.Text)
                    writer.WriteLine()

                    writer.WriteLine("#BEAM")
                    writer.WriteLine(TextBox_BEAM1.Text)
                    writer.WriteLine(TextBox_BEAM2.Text)
                    writer.WriteLine(TextBox_BEAM3.Text)
                    writer.WriteLine(TextBox_BEAM4.Text)
                    writer.WriteLine(TextBox_BEAM5.Text)
                    writer.WriteLine(TextBox_BEAM6.Text)
                    writer.WriteLine()

                    writer.WriteLine("#CLEAT")
                    writer.WriteLine(TextBox_CLEAT1.Text)
                    writer.WriteLine(TextBox_CLEAT2.Text)
                    writer.WriteLine(TextBox_CLEAT3.Text)
                    writer.WriteLine()

                    writer.WriteLine("#DIST")
                    writer.WriteLine(TextBox_DIST1.Text)
                    writer.WriteLine(TextBox_DIST2.Text)
                    writer.WriteLine(TextBox_DIST3.Text)
                    writer.WriteLine()

                    writer.WriteLine("#FORC")
                    writer.WriteLine(TextBox_FORC1.Text)
                    writer.WriteLine(TextBox_FORC2.Text)
                    writer.WriteLine(TextBox_FORC3.Text)
                    writer.WriteLine()

                    writer.WriteLine("#OPTI")
                    ' Checkbox states are written as the text True or False.
                    writer.WriteLine(CheckBox_OPTSC.Checked)
                    writer.WriteLine(CheckBox_OPTDEFORM.Checked)
                    writer.WriteLine()

                    writer.WriteLine("#FSPL")
                    writer.WriteLine(TextBox_FSPL1.Text)
                    writer.WriteLine(TextBox_FSPL2.Text)
                    writer.WriteLine(TextBox_FSPL3.Text)
                    writer.WriteLine()

                    writer.WriteLine("#STAG")
                    writer.WriteLine(TextBox_STAG1.Text)
                    writer.WriteLine(TextBox_STAG2.Text)
                    writer.WriteLine(TextBox_STAG3.Text)
                    writer.WriteLine(TextBox_STAG4.Text)
                    writer.WriteLine()

                    writer.Close()

                End If
            Else
                Dim writer As New StreamWriter(File_Save)
                writer.WriteLine("#TITLE")
                writer.WriteLine(TextBox_Title.Text)
                writer.WriteLine(Project_JobNo)
                writer.WriteLine(Project_Revise)
                writer.WriteLine(Project_Engineer)
                writer.WriteLine(Project_Check)
                writer.WriteLine()

                writer.WriteLine("#SECTION")
                writer.WriteLine(TextBox_Section.Text)
                writer.WriteLine()

                writer.WriteLine("#BOLT")
                writer.WriteLine(TextBox_BOLT1.Text)
                writer.WriteLine(TextBox_BOLT2.Text)
                writer.WriteLine(TextBox_BOLT3.Text)
                writer.WriteLine(TextBox_BOLT4.Text)
                writer.WriteLine(TextBox_BOLT5.Text)
                writer.WriteLine()

                writer.WriteLine("#BEAM")
                writer.WriteLine(TextBox_BEAM1.Text)
                writer.WriteLine(TextBox_BEAM2.Text)
                writer.WriteLine(TextBox_BEAM3.Text)
                writer.WriteLine(TextBox_BEAM4.Text)
                writer.WriteLine(TextBox_BEAM5.Text)
                writer.WriteLine(TextBox_BEAM6.Text)
                writer.WriteLine()

                writer.WriteLine("#CLEAT")
                writer.WriteLine(TextBox_CLEAT1.Text)
                writer.WriteLine(TextBox_CLEAT2.Text)
                writer.WriteLine(TextBox_CLEAT3.Text)
                writer.WriteLine()

                writer.WriteLine("#DIST")
                writer.WriteLine(TextBox_DIST1.Text)
                writer.WriteLine(TextBox_DIST2.Text)
                writer.WriteLine(TextBox_DIST3.Text)
                writer.WriteLine()

                writer.WriteLine("#FORC")
                writer.WriteLine(TextBox_FORC1.Text)
                writer.WriteLine(TextBox_FORC2.Text)
                writer.WriteLine(TextBox_FORC3.Text)
                writer.WriteLine()

                writer.WriteLine("#OPTI")
                writer.WriteLine(CheckBox_OPTSC.Checked)
                writer.WriteLine(CheckBox_OPTDEFORM.Checked)
                writer.WriteLine()

                writer.WriteLine("#FSPL")
                writer.WriteLine(TextBox_FSPL1.Text)
                writer.WriteLine(TextBox_FSPL2.Text)
                writer.WriteLine(TextBox_FSPL3.Text)
                writer.WriteLine()

                writer.WriteLine("#STAG")
                writer.WriteLine(TextBox_STAG1.Text)
                writer.WriteLine(TextBox_STAG2.Text)
                writer.WriteLine(TextBox_STAG3.Text)
                writer.WriteLine(TextBox_STAG4.Text)
                writer.WriteLine()

                writer.Close()

            End If
            ' The sketch is redrawn after every Save, including one where the dialog was
            ' cancelled.
            If CanDraw() = True Then
                Panel_Draw(Panel_Drawing.CreateGraphics(), 10, 10)
            End If
        Catch ex As Exception

            MessageBox.Show("Error on Save File : " + ex.Message)

        End Try

    End Sub

End Class
