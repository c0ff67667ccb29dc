' Drives the main form's design run and its file menu and buttons. Tabs 0 and 3 act as File and
' Help menus, and tab 2 runs a design. The design run checks the inputs with FillAllData, writes
' bin\input.dat, runs SOLSAREN.bat and waits for it, then loads SOLSAREN.out into a text box and
' parses fixed-width numbers from DUMP.out into the result fields. It marks each result Passed or
' Failed, sets check, temp_min and temp_max, redraws, and warns about geometry rules. Check_Save
' and File_Save, shared between Open, Save and Save As, decide whether Save asks for a path.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.IO
Imports System.Globalization

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region "Main"

    ''' <summary>
    ''' Setting the tab to 1 fires TabControl_SelectedIndexChanged if the index actually changes,
    ''' and that call lands in its final Else branch, which draws the connection when CanDraw
    ''' allows.
    ''' </summary>
    Private Sub Form_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TabControl.SelectedIndex = 1
        Dim a As Integer
        a = TabControl.SelectedIndex

        ' The title comes from the assembly's Description attribute. Open, Save and Save As later
        ' replace it with "Welded Shear Plate - " and the file path.
        Text = My.Application.Info.Description.ToString

    End Sub

    ''' <summary>
    ''' The tab strip doubles as a menu bar and a run trigger. Setting SelectedIndex back to 1
    ''' inside this handler re-enters it. For example, clicking tab 0 shows the File menu, the
    ''' assignment re-enters with index 1, and the final Else branch redraws the drawing panel, so
    ''' tabs 0 and 3 never stay selected.
    ''' </summary>
    Private Sub TabControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl.SelectedIndexChanged

        ' check_msg collects one line per failed geometry rule, and idx becomes 1 when any rule
        ' fails, so all warnings appear in a single message box.
        Dim check_msg As String
        check_msg = ""
        Dim idx As Integer
        idx = 0
        Dim i As Integer
        Dim j As Integer
        Dim f As StreamReader
        Dim f1 As StreamReader
        Dim fo As StreamWriter
        ' ex catches failures in starting or waiting on the batch process. ex2 catches everything
        ' else in the design run.
        Dim ex As Exception
        Dim ex2 As Exception

        'From File to Draw
        If TabControl.SelectedIndex = 0 Then

            ContextMenu_File.Show(Me, New Point(2, 21))
            TabControl.SelectedIndex = 1

        ElseIf TabControl.SelectedIndex = 3 Then

            ContextMenu_Help.Show(Me, New Point(131, 21))
            TabControl.SelectedIndex = 1

        ElseIf TabControl.SelectedIndex = 2 Then

            'From Draw to Input
            If FillAllData(TabControl.SelectedIndex) = True Then
                ' This whole block runs only when FillAllData returns True for tab 2. Otherwise
                ' the tab opens with whatever result fields and drawing it held before.
                Try
                    'Write Input
                    fo = New StreamWriter(Application.StartupPath & "\bin\input.dat", False)
                    ' input.dat is rewritten on every run (append False). It holds two heading
                    ' lines, then starred section tags, each followed by lines of space-separated
                    ' values. For example, DIST1..3 set to 40, 35 and 70 give the line "40 35 70".
                    fo.WriteLine("EXAMPLE 1:SOLSAREN")
                    fo.WriteLine("USER CAN POST HEADING HERE")
                    fo.WriteLine("*BOLT")
                    fo.WriteLine(TextBox_BOLT1.Text)
                    fo.WriteLine(TextBox_BOLT2.Text & " " & TextBox_BOLT3.Text & " " & TextBox_BOLT4.Text & " " & TextBox_BOLT5.Text)
                    fo.WriteLine("*BEAM")
                    fo.WriteLine(TextBox_BEAM1.Text)
                    fo.WriteLine(TextBox_BEAM2.Text & " " & TextBox_BEAM3.Text & " " & TextBox_BEAM4.Text & " " & TextBox_BEAM5.Text & " " & TextBox_BEAM6.Text)
                    fo.WriteLine("*CLEA")
                    fo.WriteLine(TextBox_CLEAT1.Text)
                    fo.WriteLine(TextBox_CLEAT2.Text & " " & TextBox_CLEAT3.Text)
                    fo.WriteLine("*DIST")
                    fo.WriteLine(TextBox_DIST1.Text & " " & TextBox_DIST2.Text & " " & TextBox_DIST3.Text)
                    fo.WriteLine("*FORC")
                    fo.WriteLine(TextBox_FORC1.Text)
                    ' Only the solver copy is scaled. FORC2 is multiplied by 1000 and FORC3 by
                    ' 1000000, so 50 is written as 50000 and 2.5 as 2500000. The form and the .solsaren
                    ' file keep the unscaled text. Non-numeric text makes CDbl throw into the
                    ' outer Catch.
                    fo.WriteLine((CDbl(TextBox_FORC2.Text) * 1000) & " " & (CDbl(TextBox_FORC3.Text) * 1000000))
                    fo.WriteLine("*WELD")
                    fo.WriteLine(TextBox_WELD1.Text)
                    fo.WriteLine(TextBox_WELD2.Text)
                    fo.WriteLine(TextBox_WELD3.Text & " " & TextBox_WELD4.Text)
                    fo.WriteLine("*OPTI")
                    ' The OPTSC flag does several jobs. It is written to the solver as 1 or 0,
                    ' shows or hides the seventh result row, and later decides whether DUMP.out
                    ' has one more value read and whether RESULT7 takes part in the pass/fail and
                    ' min/max steps.
                    If CheckBox_OPTSC.Checked = True Then
                        i = 1
                        TextBox_RESULT7.Show()
                        TextBox_RESULT7_2.Show()
                        TextBox_Slip1.Show()
                        TextBox_Slip2.Show()
                    Else
                        i = 0
                        TextBox_RESULT7.Hide()
                        TextBox_RESULT7_2.Hide()
                        TextBox_Slip1.Hide()
                        TextBox_Slip2.Hide()
                    End If
                    If CheckBox_OPTDEFORM.Checked = True Then
                        j = 1
                    Else
                        j = 0
                    End If
                    ' With OPTSC checked and OPTDEFORM unchecked this writes "1 0".
                    fo.WriteLine(i & " " & j)
                    fo.WriteLine("*SOLV")
                    ' "*STOP" is written without a line break, so input.dat ends with no trailing
                    ' newline. Close flushes the writer, which must happen before the batch file
                    ' reads the file.
                    fo.Write("*STOP")
                    fo.Close()

                    'Call SOLSAREN.Bat
                    Try
                        ' Old outputs are deleted first. If the run produces no new ones, the
                        ' OpenText calls below then throw into the outer Catch instead of showing
                        ' results from an earlier run.
                        If System.IO.File.Exists(Application.StartupPath & "\bin\SOLSAREN.out") = True Then
                            File.Delete(Application.StartupPath & "\bin\SOLSAREN.out")
                        End If
                        If System.IO.File.Exists(Application.StartupPath & "\bin\DUMP.out") = True Then
                            File.Delete(Application.StartupPath & "\bin\DUMP.out")
                        End If
                        Me.Hide()
                        ' Process.Start returns without waiting for the batch file to finish, so
                        ' WaitForExit holds the reading of its outputs until the run has ended.
                        ' The bin folder path is passed as the batch argument.
                        System.Diagnostics.Process.Start(Application.StartupPath & "\bin\SOLSAREN.bat", Application.StartupPath & "\bin").WaitForExit()
                        Threading.Thread.Sleep(500)
                    Catch ex
                        ' A failure to start the process only shows this message. The code then
                        ' goes on to open the output files, which were deleted above, so the outer
                        ' Catch reports the missing file as well.
                        MessageBox.Show("Error on Process : " & ex.Message)
                    End Try

                    'Show Output
                    f = File.OpenText(Application.StartupPath & "\bin\SOLSAREN.out")
                    ' The whole solver listing is shown as plain text. Only DUMP.out is parsed
                    ' into numbers.
                    RichTextBox_Result.Text = f.ReadToEnd
                    If Not f Is Nothing Then
                        f.Close()
                    End If
                    ' The result fields are blanked before parsing. If a later line fails to
                    ' parse, the fields already filled keep their new values and the rest stay
                    ' empty rather than showing old numbers.
                    TextBox_RESULT1.Text = String.Empty
                    TextBox_RESULT2.Text = String.Empty
                    TextBox_RESULT3.Text = String.Empty
                    TextBox_RESULT4.Text = String.Empty
                    TextBox_RESULT5.Text = String.Empty
                    TextBox_RESULT6.Text = String.Empty
                    TextBox_RESULT7.Text = String.Empty

                    f1 = File.OpenText(Application.StartupPath & "\bin\DUMP.out")
                    TextBox_RESULT1.Text = Math.Round(Double.Parse(f1.ReadLine.Substring(30, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    f1.ReadLine()
                    ' InvariantCulture means the solver's decimal point is read the same way on
                    ' any system locale. Rounding to two places then formats the value, so 0.8765
                    ' shows as "0.88".
                    TextBox_RESULT2.Text = Math.Round(Double.Parse(f1.ReadLine.Substring(15, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    TextBox_RESULT3.Text = Math.Round(Double.Parse(f1.ReadLine.Substring(0, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    TextBox_RESULT4.Text = Math.Round(Double.Parse(f1.ReadLine.Substring(15, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    TextBox_RESULT5.Text = Math.Round(Double.Parse(f1.ReadLine.Substring(0, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    f1.ReadLine()
                    f1.ReadLine()
                    f1.ReadLine()
                    f1.ReadLine()
                    f1.ReadLine()
                    f1.ReadLine()
                    TextBox_RESULT6.Text = Math.Round(Double.Parse(f1.ReadLine.Substring(30, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    f1.ReadLine()
                    If CheckBox_OPTSC.Checked = True Then
                        TextBox_RESULT7.Text = Math.Round(Double.Parse(f1.ReadLine.Substring(15, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    Else
                        ' Without OPTSC no seventh value is read. RESULT7 holds "0" and stays
                        ' hidden.
                        TextBox_RESULT7.Text = 0
                    End If

                    ' On success the DUMP.out reader is closed here. The outer Catch closes it if
                    ' parsing stopped early.
                    If Not f1 Is Nothing Then
                        f1.Close()
                    End If

                    'Show Pass/Fail
                    check = 0
                    ' check starts at 0 and becomes 1 if any result exceeds 1.0. The comparison
                    ' uses the rounded text, so a ratio of 1.004, shown as "1.00", passes, while
                    ' 1.006, shown as "1.01", fails.
                    If CDbl(TextBox_RESULT1.Text) > 1.0 Then
                        TextBox_RESULT1_2.Text = "Failed"
                        check = 1
                    Else
                        TextBox_RESULT1_2.Text = "Passed"
                    End If
                    If CDbl(TextBox_RESULT2.Text) > 1.0 Then
                        TextBox_RESULT2_2.Text = "Failed"
                        check = 1
                    Else
                        TextBox_RESULT2_2.Text = "Passed"
                    End If
                    If CDbl(TextBox_RESULT3.Text) > 1.0 Then
                        TextBox_RESULT3_2.Text = "Failed"
                        check = 1
                    Else
                        TextBox_RESULT3_2.Text = "Passed"
                    End If
                    If CDbl(TextBox_RESULT4.Text) > 1.0 Then
                        TextBox_RESULT4_2.Text = "Failed"
                        check = 1
                    Else
                        TextBox_RESULT4_2.Text = "Passed"
                    End If
                    If CDbl(TextBox_RESULT5.Text) > 1.0 Then
                        TextBox_RESULT5_2.Text = "Failed"
                        check = 1
                    Else
                        TextBox_RESULT5_2.Text = "Passed"
                    End If
                    If CDbl(TextBox_RESULT6.Text) > 1.0 Then
                        TextBox_RESULT6_2.Text = "Failed"
                        check = 1
                    Else
                        TextBox_RESULT6_2.Text = "Passed"
                    End If
                    ' RESULT7 is judged only with OPTSC set. Otherwise its Passed/Failed box keeps
                    ' its previous text and stays hidden.
                    If CheckBox_OPTSC.Checked = True Then
                        If CDbl(TextBox_RESULT7.Text) > 1.0 Then
                            TextBox_RESULT7_2.Text = "Failed"
                            check = 1
                        Else
                            TextBox_RESULT7_2.Text = "Passed"
                        End If
                    End If

                    'Find Min Max
                    If CheckBox_OPTSC.Checked = True Then
                        ' temp_min and temp_max hold the smallest and largest rounded result as
                        ' "#0.00" text. For example, 0.45, 0.80, 0.12, 0.95, 0.30 and 0.60 give
                        ' "0.12" and "0.95". The seven-value form runs only when RESULT7 was
                        ' actually read.
                        temp_min = Math.Min(Math.Min(Math.Min(Math.Min(Double.Parse(TextBox_RESULT1.Text), Double.Parse(TextBox_RESULT2.Text)), Math.Min(Double.Parse(TextBox_RESULT3.Text), Double.Parse(TextBox_RESULT4.Text))), Math.Min(Double.Parse(TextBox_RESULT5.Text), Double.Parse(TextBox_RESULT6.Text))), Double.Parse(TextBox_RESULT7.Text)).ToString("#0.00")
                        temp_max = Math.Max(Math.Max(Math.Max(Math.Max(Double.Parse(TextBox_RESULT1.Text), Double.Parse(TextBox_RESULT2.Text)), Math.Max(Double.Parse(TextBox_RESULT3.Text), Double.Parse(TextBox_RESULT4.Text))), Math.Max(Double.Parse(TextBox_RESULT5.Text), Double.Parse(TextBox_RESULT6.Text))), Double.Parse(TextBox_RESULT7.Text)).ToString("#0.00")
                    Else
                        temp_min = Math.Min(Math.Min(Math.Min(Double.Parse(TextBox_RESULT1.Text), Double.Parse(TextBox_RESULT2.Text)), Math.Min(Double.Parse(TextBox_RESULT3.Text), Double.Parse(TextBox_RESULT4.Text))), Math.Min(Double.Parse(TextBox_RESULT5.Text), Double.Parse(TextBox_RESULT6.Text))).ToString("#0.00")
                        temp_max = Math.Max(Math.Max(Math.Max(Double.Parse(TextBox_RESULT1.Text), Double.Parse(TextBox_RESULT2.Text)), Math.Max(Double.Parse(TextBox_RESULT3.Text), Double.Parse(TextBox_RESULT4.Text))), Math.Max(Double.Parse(TextBox_RESULT5.Text), Double.Parse(TextBox_RESULT6.Text))).ToString("#0.00")
                    End If

                    ' The form is shown again before drawing, so the result panel is visible when
                    ' its Graphics is created.
                    Me.Show()

                    ' Offsets go back to 0 and scales to 1 before every redraw from this handler,
                    ' so each drawing starts from the same view. The Else branch does the same.
                    Transform_x = 0
                    Transform_y = 0
                    Zoom_x = 1
                    Zoom_y = 1

                    ' The page paints first, so it does not paint over the drawing.
                    Application.DoEvents()
                    ' The result sketch is drawn straight onto Panel_Result at offset (10, 10)
                    ' through a Graphics created for this call.
                    Panel_Draw_Result(Panel_Result.CreateGraphics, 10, 10)

                    'GC Condition 8.7.4.2
                    idx = 0

                    ' These geometry checks run after the results are shown. They only warn and
                    ' never change check or the Passed/Failed boxes. Worked case: DIST2 35, BOLT2
                    ' 3, DIST3 70, BEAM4 10 and BEAM6 15 need 70 + 140 + 20 + 30 = 260, so a BEAM2
                    ' of 250 adds the first warning.
                    If CDbl(TextBox_BEAM2.Text) < (2 * CDbl(TextBox_DIST2.Text) + (CDbl(TextBox_BOLT2.Text) - 1) * CDbl(TextBox_DIST3.Text) + 2 * CDbl(TextBox_BEAM4.Text) + 2 * CDbl(TextBox_BEAM6.Text)) Then
                        idx = 1
                        check_msg = check_msg & "Inappropriate size of inputs" & Environment.NewLine
                    End If
                    ' With BOLT4 of 20 the limit is 53.4, so a DIST3 of 50 adds this warning.
                    If CDbl(TextBox_DIST3.Text) < (2.67 * CDbl(TextBox_BOLT4.Text)) Then
                        idx = 1
                        check_msg = check_msg & "Bolt spacing (c) shall be not less than 2.67 times of bolt diameter" & Environment.NewLine
                    End If
                    ' With BOLT4 of 20 the limit is 25. This is the last message, so it has no
                    ' trailing newline.
                    If CDbl(TextBox_DIST2.Text) < (1.25 * CDbl(TextBox_BOLT4.Text)) Then
                        idx = 1
                        check_msg = check_msg & "Edge distance (b) shall be not less than 1.25 times of bolt diameter"
                    End If
                    If idx = 1 Then
                        MsgBox(check_msg)
                    End If
                Catch ex2
                    ' Any failure between writing input.dat and parsing DUMP.out ends here. Open
                    ' streams are closed and the hidden form is shown again before the error
                    ' message, so the user is never left without a window.
                    If Not fo Is Nothing Then
                        fo.Close()
                    End If
                    If Not f1 Is Nothing Then
                        f1.Close()
                    End If
                    Me.Show()
                    MessageBox.Show("Error on Select Design Tab : " & ex2.Message)
                End Try
            End If

        Else

            ' Tab 1, and any tab other than 0, 2 and 3, redraws the drawing panel, but only when
            ' CanDraw returns True.
            If CanDraw() = True Then
                Transform_x = 0
                Transform_y = 0
                Zoom_x = 1
                Zoom_y = 1
                ' The page paints first, so it does not paint over the drawing.
                Application.DoEvents()
                Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
            End If

        End If

    End Sub

#End Region

#Region "Menu"

    'ตั้งแต่ MenuBar เป็นต้นไป

#Region "File Menu"

    Private Sub ToolStripMenuItem_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_New.Click

        ' New does exactly what the reset button does, with this form passed as the sender.
        Button_Reset_Click(Me, e)

    End Sub

    ''' <summary>
    ''' The menu item and Button_DXF share this handler. WriteDXF gets the same (10, 10) offsets
    ''' used for drawing on screen. Cancelling the dialog writes nothing.
    ''' </summary>
    Private Sub ToolStripMenuItem_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Export.Click, Button_DXF.Click

        Try
            Dim SaveFileDialog1 As New SaveFileDialog
            SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            SaveFileDialog1.Filter = "Drawing Exchange Format (*.dxf)|*.dxf"
            If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim dxfFile As String = SaveFileDialog1.FileName
                WriteDXF(dxfFile, 10, 10)
            End If
        Catch ex As Exception
            MessageBox.Show("Error on Import DXF File : " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The filter also offers All Files, so ReadFile can be handed a file that is not a .solsaren
    ''' file.
    ''' </summary>
    Private Sub ToolStripMenuItem_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Open.Click

        Try
            Dim OpenFileDialog1 As New OpenFileDialog
            OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            OpenFileDialog1.Filter = "Welded Shear Plate Files (*.solsaren)|*.solsaren|All Files (*.*)|*.*"
            If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim solsarenFile As String = OpenFileDialog1.FileName
                ' The file name is recorded before ReadFile runs, so a later Save overwrites this
                ' file without asking, unless reading failed: ReadFile then sets Check_Save back
                ' to 0.
                Check_Save = 1
                File_Save = solsarenFile
                ReadFile(solsarenFile)
                Me.Text = "Welded Shear Plate" & " - " & solsarenFile
            End If
        Catch ex As Exception
            MessageBox.Show("Error on Open File : " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Check_Save 0 means no file path is known yet, so the user is asked for one. Cancelling
    ''' leaves Check_Save at 0 and writes nothing. Check_Save 1 overwrites File_Save without asking.
    ''' </summary>
    Private Sub ToolStripMenuItem_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Save.Click

        Try
            If Check_Save = 0 Then
                Dim SaveFileDialog1 As New SaveFileDialog
                SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                SaveFileDialog1.Filter = "Welded Shear Plate Files (*.solsaren)|*.solsaren|All Files (*.*)|*.*"

                If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    Dim solsarenFile As String = SaveFileDialog1.FileName
                    File_Save = solsarenFile
                    Me.Text = "Welded Shear Plate" & " - " & solsarenFile
                    ' The path is recorded before writing. If writing throws, a later Save retries
                    ' the same path without asking again.
                    Check_Save = 1

                    ' This block, the one below and Save As write the same .solsaren layout: section
                    ' tags, values one per line, a blank line after each section, and the options
                    ' as True or False. Change all three together.
                    Dim OutputFile As New StreamWriter(solsarenFile)
                    OutputFile.WriteLine("#TITLE")
                    OutputFile.WriteLine(TextBox_Title.Text)
                    OutputFile.WriteLine(Project_JobNo)
                    OutputFile.WriteLine(Project_Revise)
                    OutputFile.WriteLine(Project_Engineer)
                    OutputFile.WriteLine(Project_Check)
                    OutputFile.WriteLine()
                    OutputFile.WriteLine("#SECTION")
                    OutputFile.WriteLine(TextBox_Section.Text)
                    OutputFile.WriteLine()
                    OutputFile.WriteLine("#BOLT")
                    OutputFile.WriteLine(TextBox_BOLT1.Text)
                    OutputFile.WriteLine(TextBox_BOLT2.Text)
                    OutputFile.WriteLine(TextBox_BOLT3.Text)
                    OutputFile.WriteLine(TextBox_BOLT4.Text)
                    OutputFile.WriteLine(TextBox_BOLT5.Text)
                    OutputFile.WriteLine()
                    OutputFile.WriteLine("#BEAM")
                    OutputFile.WriteLine(TextBox_BEAM1.Text)
                    OutputFile.WriteLine(TextBox_BEAM2.Text)
                    OutputFile.WriteLine(TextBox_BEAM3.Text)
                    OutputFile.WriteLine(TextBox_BEAM4.Text)
                    OutputFile.WriteLine(TextBox_BEAM5.Text)
                    OutputFile.WriteLine(TextBox_BEAM6.Text)
                    OutputFile.WriteLine()
                    OutputFile.WriteLine("#CLEAT")
                    OutputFile.WriteLine(TextBox_CLEAT1.Text)
                    OutputFile.WriteLine(TextBox_CLEAT2.Text)
                    OutputFile.WriteLine(TextBox_CLEAT3.Text)
                    OutputFile.WriteLine()
                    OutputFile.WriteLine("#DIST")
                    OutputFile.WriteLine(TextBox_DIST1.Text)
                    OutputFile.WriteLine(TextBox_DIST2.Text)
                    OutputFile.WriteLine(TextBox_DIST3.Text)
                    OutputFile.WriteLine()
                    OutputFile.WriteLine("#FORC")
                    OutputFile.WriteLine(TextBox_FORC1.Text)
                    OutputFile.WriteLine(TextBox_FORC2.Text)
                    OutputFile.WriteLine(TextBox_FORC3.Text)
                    OutputFile.WriteLine()
                    OutputFile.WriteLine("#WELD")
                    OutputFile.WriteLine(TextBox_WELD1.Text)
                    OutputFile.WriteLine(TextBox_WELD2.Text)
                    OutputFile.WriteLine(TextBox_WELD3.Text)
                    OutputFile.WriteLine(TextBox_WELD4.Text)
                    OutputFile.WriteLine()
                    OutputFile.WriteLine("#OPTI")
                    OutputFile.WriteLine(CheckBox_OPTSC.Checked)
                    OutputFile.WriteLine(CheckBox_OPTDEFORM.Checked)
                    OutputFile.WriteLine()
                    OutputFile.Close()
                End If
            Else
                ' The StreamWriter constructor overwrites the existing file instead of appending
                ' to it.
                Dim OutputFile As New StreamWriter(File_Save)
                OutputFile.WriteLine("#TITLE")
                OutputFile.WriteLine(TextBox_Title.Text)
                OutputFile.WriteLine(Project_JobNo)
                OutputFile.WriteLine(Project_Revise)
                OutputFile.WriteLine(Project_Engineer)
                OutputFile.WriteLine(Project_Check)
                OutputFile.WriteLine()
                OutputFile.WriteLine("#SECTION")
                OutputFile.WriteLine(TextBox_Section.Text)
                OutputFile.WriteLine()
                OutputFile.WriteLine("#BOLT")
                OutputFile.WriteLine(TextBox_BOLT1.Text)
                OutputFile.WriteLine(TextBox_BOLT2.Text)
                OutputFile.WriteLine(TextBox_BOLT3.Text)
                OutputFile.WriteLine(TextBox_BOLT4.Text)
                OutputFile.WriteLine(TextBox_BOLT5.Text)
                OutputFile.WriteLine()
                OutputFile.WriteLine("#BEAM")
                OutputFile.WriteLine(TextBox_BEAM1.Text)
                OutputFile.WriteLine(TextBox_BEAM2.Text)
                OutputFile.WriteLine(TextBox_BEAM3.Text)
                OutputFile.WriteLine(TextBox_BEAM4.Text)
                OutputFile.WriteLine(TextBox_BEAM5.Text)
                OutputFile.WriteLine(TextBox_BEAM6.Text)
                OutputFile.WriteLine()
                OutputFile.WriteLine("#CLEAT")
                OutputFile.WriteLine(TextBox_CLEAT1.Text)
                OutputFile.WriteLine(TextBox_CLEAT2.Text)
                OutputFile.WriteLine(TextBox_CLEAT3.Text)
                OutputFile.WriteLine()
                OutputFile.WriteLine("#DIST")
                OutputFile.WriteLine(TextBox_DIST1.Text)
                OutputFile.WriteLine(TextBox_DIST2.Text)
                OutputFile.WriteLine(TextBox_DIST3.Text)
                OutputFile.WriteLine()
                OutputFile.WriteLine("#FORC")
                OutputFile.WriteLine(TextBox_FORC1.Text)
                OutputFile.WriteLine(TextBox_FORC2.Text)
                OutputFile.WriteLine(TextBox_FORC3.Text)
                OutputFile.WriteLine()
                OutputFile.WriteLine("#WELD")
                OutputFile.WriteLine(TextBox_WELD1.Text)
                OutputFile.WriteLine(TextBox_WELD2.Text)
                OutputFile.WriteLine(TextBox_WELD3.Text)
                OutputFile.WriteLine(TextBox_WELD4.Text)
                OutputFile.WriteLine()
                OutputFile.WriteLine("#OPTI")
                OutputFile.WriteLine(CheckBox_OPTSC.Checked)
                OutputFile.WriteLine(CheckBox_OPTDEFORM.Checked)
                OutputFile.WriteLine()
                OutputFile.Close()
            End If
            ' The drawing is redrawn after every Save, including one whose dialog was cancelled.
            If CanDraw() = True Then
                Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
            End If
        Catch ex As Exception
            MessageBox.Show("Error on Save File : " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Save As always asks for a path. It then replaces File_Save and sets Check_Save, so later
    ''' Save calls overwrite the new file silently.
    ''' </summary>
    Private Sub ToolStripMenuItem_SaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_SaveAs.Click

        Try
            Dim SaveFileDialog1 As New SaveFileDialog

            SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            SaveFileDialog1.Filter = "Welded Shear Plate Files (*.solsaren)|*.solsaren|All Files (*.*)|*.*"

            If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim solsarenFile As String = SaveFileDialog1.FileName
                Check_Save = 1
                File_Save = solsarenFile
                Me.Text = "Welded Shear Plate" & " - " & solsarenFile

                Dim OutputFile As New StreamWriter(solsarenFile)
                OutputFile.WriteLine("#TITLE")
                OutputFile.WriteLine(TextBox_Title.Text)
                OutputFile.WriteLine(Project_JobNo)
                OutputFile.WriteLine(Project_Revise)
                OutputFile.WriteLine(Project_Engineer)
                OutputFile.WriteLine(Project_Check)
                OutputFile.WriteLine()
                OutputFile.WriteLine("#SECTION")
                OutputFile.WriteLine(TextBox_Section.Text)
                OutputFile.WriteLine()
                OutputFile.WriteLine("#BOLT")
                OutputFile.WriteLine(TextBox_BOLT1.Text)
                OutputFile.WriteLine(TextBox_BOLT2.Text)
                OutputFile.WriteLine(TextBox_BOLT3.Text)
                OutputFile.WriteLine(TextBox_BOLT4.Text)
                OutputFile.WriteLine(TextBox_BOLT5.Text)
                OutputFile.WriteLine()
                OutputFile.WriteLine("#BEAM")
                OutputFile.WriteLine(TextBox_BEAM1.Text)
                OutputFile.WriteLine(TextBox_BEAM2.Text)
                OutputFile.WriteLine(TextBox_BEAM3.Text)
                OutputFile.WriteLine(TextBox_BEAM4.Text)
                OutputFile.WriteLine(TextBox_BEAM5.Text)
                OutputFile.WriteLine(TextBox_BEAM6.Text)
                OutputFile.WriteLine()
                OutputFile.WriteLine("#CLEAT")
                OutputFile.WriteLine(TextBox_CLEAT1.Text)
                OutputFile.WriteLine(TextBox_CLEAT2.Text)
                OutputFile.WriteLine(TextBox_CLEAT3.Text)
                OutputFile.WriteLine()
                OutputFile.WriteLine("#DIST")
                OutputFile.WriteLine(TextBox_DIST1.Text)
                OutputFile.WriteLine(TextBox_DIST2.Text)
                OutputFile.WriteLine(TextBox_DIST3.Text)
                OutputFile.WriteLine()
                OutputFile.WriteLine("#FORC")
                OutputFile.WriteLine(TextBox_FORC1.Text)
                OutputFile.WriteLine(TextBox_FORC2.Text)
                OutputFile.WriteLine(TextBox_FORC3.Text)
                OutputFile.WriteLine()
                OutputFile.WriteLine("#WELD")
                OutputFile.WriteLine(TextBox_WELD1.Text)
                OutputFile.WriteLine(TextBox_WELD2.Text)
                OutputFile.WriteLine(TextBox_WELD3.Text)
                OutputFile.WriteLine(TextBox_WELD4.Text)
                OutputFile.WriteLine()
                OutputFile.WriteLine("#OPTI")
                OutputFile.WriteLine(CheckBox_OPTSC.Checked)
                OutputFile.WriteLine(CheckBox_OPTDEFORM.Checked)
                OutputFile.WriteLine()
                OutputFile.Close()
            End If
            If CanDraw() = True Then
                Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
            End If
        Catch ex As Exception
            MessageBox.Show("Error on Save As File : " & ex.Message)
        End Try

    End Sub

    Private Sub ToolStripMenuItem_Project_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Project.Click

        ' Show is modeless and returns at once. The redraw below therefore uses the values as they
        ' stand before the user edits anything in the project form. The buttons further down work
        ' the same way.
        Form_Project.Show()

        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If

    End Sub

    Private Sub ToolStripMenuItem_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Exit.Click

        ' Closing the main form ends its message loop, as with any main form.
        Me.Close()

    End Sub

#End Region

#Region "Help Menu"

    Private Sub ToolStripMenuItem_Example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Example.Click

        Dim ExampleFile As String

        ' The example sits in the bin folder beside the solver files.
        ExampleFile = Application.StartupPath & "\bin\Example.solsaren"

        ' Unlike Open, this leaves Check_Save, File_Save and the title alone. A following Save
        ' therefore writes to whatever file was current before, or asks for a path if none was
        ' set.
        ReadFile(ExampleFile)

    End Sub

    Private Sub ToolStripMenuItem_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_About.Click

        ' The About form is shown modeless, so the main form stays usable.
        Form_About.Show()

    End Sub

#End Region

#End Region

#Region "Button"

    Private Sub Button_Section_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Section.Click

        ' The redraw runs right after the modeless section form opens, not after the user picks a
        ' section.
        Form_Section.Show()

        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If

    End Sub

    Private Sub Button_BoltGrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_BoltGrade.Click

        ' As with the section button, the redraw happens before any grade is chosen in the bolt
        ' grade form.
        Form_BoltGrade.Show()

        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If

    End Sub

    Private Sub Button_BeamGrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_BeamGrade.Click

        ' Same pattern as above, for the beam grade form.
        Form_BeamGrade.Show()

        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If

    End Sub

    Private Sub Button_CleatGrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_CleatGrade.Click

        ' Same pattern as above, for the cleat grade form.
        Form_CleatGrade.Show()

        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If

    End Sub

    Private Sub Button_WeldType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_WeldType.Click

        ' Same pattern as above, for the weld type form.
        Form_WeldType.Show()

        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If

    End Sub

    Private Sub Button_WeldGrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_WeldGrade.Click

        ' Same pattern as above, for the weld grade form.
        Form_WeldGrade.Show()

        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If

    End Sub

#End Region

End Class
