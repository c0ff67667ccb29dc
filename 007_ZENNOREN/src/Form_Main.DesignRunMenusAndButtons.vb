Imports System.Drawing.Printing
Imports System.IO
Imports System.Globalization

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region "Main"

    Private Sub Form_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Selecting tab 1 raises SelectedIndexChanged, which draws the connection on start-up.
        TabControl.SelectedIndex = 1

        Text = My.Application.Info.Description.ToString

    End Sub

    ''' <summary>
    ''' The File and Help tabs pop up their menus and snap back to tab 1, which redraws. The Result
    ''' tab runs the design through bin\ZENNOREN.bat.
    ''' </summary>
    Private Sub TabControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl.SelectedIndexChanged

        ' These are declared outside the Try so the Finally block can test fo and f1; each stays
        ' Nothing until its file is opened, so Finally closes only the files that were actually
        ' opened.
        Dim f As StreamReader
        Dim f1 As StreamReader
        Dim fo As StreamWriter

        ' The tab order is File (0), drawing (1), Result (2), Help (3); only the drawing and
        ' Result tabs are ever left selected.
        If TabControl.SelectedIndex = 0 Then

            ' The point is in the form's client coordinates, so the menu opens at the same place
            ' wherever the window sits on screen.
            ContextMenu_File.Show(Me, New Point(2, 21))
            ' Switching back raises this handler again, this time in the final Else branch, which
            ' redraws the drawing panel when CanDraw allows.
            TabControl.SelectedIndex = 1

        ElseIf TabControl.SelectedIndex = 3 Then

            ContextMenu_Help.Show(Me, New Point(131, 21))
            TabControl.SelectedIndex = 1

        ElseIf TabControl.SelectedIndex = 2 Then

            ' Nothing is written, run or shown unless FillAllData returns True for the Result
            ' tab's index; otherwise the tab stays selected with its previous contents.
            If FillAllData(TabControl.SelectedIndex) = True Then
                Try
                    'Write Input
                    fo = New StreamWriter(Application.StartupPath & "\bin\input.dat", False)
                    ' input.dat is rebuilt from scratch on each run (append is False): two heading
                    ' lines, then tagged sections in which the first value stands on its own line
                    ' and the rest share one line separated by spaces.
                    fo.WriteLine("EXAMPLE 1:ZENNOREN")
                    fo.WriteLine("USER CAN POST HEADING HERE")
                    fo.WriteLine("*BEAM")
                    fo.WriteLine(TextBox_BEAM1.Text)
                    ' BEAM2 is the depth that Panel_Draw draws as BEAM_H; the five values keep
                    ' this order on a single line.
                    fo.WriteLine(TextBox_BEAM2.Text & " " & TextBox_BEAM3.Text & " " & TextBox_BEAM4.Text & " " & TextBox_BEAM5.Text & " " & TextBox_BEAM6.Text)
                    fo.WriteLine("*CLEA")
                    fo.WriteLine(TextBox_CLEAT1.Text)
                    fo.WriteLine(TextBox_CLEAT2.Text & " " & TextBox_CLEAT3.Text)
                    fo.WriteLine("*DIST")
                    fo.WriteLine(TextBox_DIST1.Text & " " & TextBox_DIST2.Text & " " & TextBox_DIST3.Text)
                    fo.WriteLine("*FORC")
                    ' FORC1 is passed through as typed. For example, FORC2=150 and FORC3=20 become
                    ' "150000 20000000". A blank or non-numeric box makes CDbl throw, the outer
                    ' Catch reports it, and Finally closes the half-written input.dat.
                    fo.WriteLine(TextBox_FORC1.Text)
                    ' The solver takes N and N.mm: shear x1000, moment x1000000.
                    fo.WriteLine((CDbl(TextBox_FORC2.Text) * 1000) & " " & (CDbl(TextBox_FORC3.Text) * 1000000))
                    fo.WriteLine("*WELD")
                    fo.WriteLine(TextBox_WELD1.Text)
                    fo.WriteLine(TextBox_WELD2.Text)
                    fo.WriteLine(TextBox_WELD3.Text & " " & TextBox_WELD4.Text)
                    fo.WriteLine("*SOLV")
                    ' Write, not WriteLine, so the file ends at the tag with no line break after
                    ' it.
                    fo.Write("*STOP")
                    ' Closing here flushes input.dat before the batch reads it. The Close in
                    ' Finally then runs on an already closed writer, which StreamWriter allows.
                    fo.Close()

                    'Call ZENNOREN.Bat
                    Try
                        ' Old outputs are deleted first, so a solver that writes nothing makes the
                        ' reads below fail instead of showing stale ratios.
                        If System.IO.File.Exists(Application.StartupPath & "\bin\ZENNOREN.out") = True Then
                            File.Delete(Application.StartupPath & "\bin\ZENNOREN.out")
                        End If
                        If System.IO.File.Exists(Application.StartupPath & "\bin\DUMP.out") = True Then
                            File.Delete(Application.StartupPath & "\bin\DUMP.out")
                        End If
                        ' The form stays hidden while the solver runs. It is shown again either
                        ' after the ratios are read or in the outer Catch.
                        Me.Hide()
                        ' The solver is waited on until it exits; the outputs are read after that
                        ' and a fixed pause.
                        System.Diagnostics.Process.Start(Application.StartupPath & "\bin\ZENNOREN.bat", Application.StartupPath & "\bin").WaitForExit()
                        Threading.Thread.Sleep(500)
                    Catch ex As Exception
                        ' A failure to start the batch is only reported here. The code goes on to
                        ' the output reads, which then fail because the old outputs were deleted,
                        ' and the outer Catch shows the form again.
                        MessageBox.Show("Error on Process : " & ex.Message)
                    End Try

                    'Show Output
                    f = File.OpenText(Application.StartupPath & "\bin\ZENNOREN.out")
                    ' The whole report is shown unchanged. The Print button later reads the same
                    ' ZENNOREN.out file.
                    RichTextBox_Result.Text = f.ReadToEnd
                    f.Close()
                    ' The boxes are cleared first, so a failure partway through the DUMP.out reads
                    ' leaves the later boxes empty instead of holding the previous run's ratios.
                    TextBox_RESULT1.Text = String.Empty
                    TextBox_RESULT2.Text = String.Empty
                    TextBox_RESULT3.Text = String.Empty

                    ' DUMP.out: one ratio a line, in the first 15-character field.
                    f1 = File.OpenText(Application.StartupPath & "\bin\DUMP.out")
                    ' For example, a field that parses to 0.8567 is shown as "0.86". A line
                    ' shorter than 15 characters makes Substring throw. A file with fewer than
                    ' three lines makes ReadLine return Nothing, which also throws. Both cases go
                    ' to the outer Catch.
                    TextBox_RESULT1.Text = Math.Round(Double.Parse(f1.ReadLine.Substring(0, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    TextBox_RESULT2.Text = Math.Round(Double.Parse(f1.ReadLine.Substring(0, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    TextBox_RESULT3.Text = Math.Round(Double.Parse(f1.ReadLine.Substring(0, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    f1.Close()

                    'Show Pass/Fail
                    check = 0
                    ' The test reads the rounded text, not the raw value: a raw 1.004 shows as
                    ' 1.00 and passes, while 1.006 shows as 1.01 and fails. check ends at 1 when
                    ' any of the three fails, else 0.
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

                    'Find Min Max
                    temp_min = Math.Min(Math.Min(Double.Parse(TextBox_RESULT1.Text), Double.Parse(TextBox_RESULT2.Text)), Double.Parse(TextBox_RESULT3.Text)).ToString("#0.00")
                    ' Together with the line above, this keeps the smallest and largest shown
                    ' ratio as two-decimal text; for example, 0.42, 0.86 and 0.63 give 0.42 and
                    ' 0.86.
                    temp_max = Math.Max(Math.Max(Double.Parse(TextBox_RESULT1.Text), Double.Parse(TextBox_RESULT2.Text)), Double.Parse(TextBox_RESULT3.Text)).ToString("#0.00")

                    ' The form must be visible again before drawing, because what CreateGraphics
                    ' draws on a hidden window is not kept.
                    Me.Show()

                    ' Pan and zoom are reset so each new result opens unshifted at scale 1,
                    ' whatever the user last did on either panel.
                    Transform_x = 0
                    Transform_y = 0
                    Zoom_x = 1
                    Zoom_y = 1
                    ' The page paints first, so it does not paint over the drawing.
                    Application.DoEvents()
                    ' The result figure is drawn with the same 10,10 offset as the drawing tab
                    ' uses.
                    Panel_Draw_Result(Panel_Result.CreateGraphics, 10, 10)

                    ' The plate (c) must fit between the flanges and their fillets. With BEAM4=15
                    ' and BEAM6=10, a 300 deep beam takes a plate up to 250.
                    If CDbl(TextBox_BEAM2.Text) < (CDbl(TextBox_DIST3.Text) + 2 * CDbl(TextBox_BEAM4.Text) + 2 * CDbl(TextBox_BEAM6.Text)) Then
                        ' This is only a warning: the ratios and figure above are already shown
                        ' and stay as they are.
                        MsgBox("Inappropriate size of inputs")
                    End If
                Catch ex2 As Exception
                    ' The form may still be hidden from before the solver ran, so it is shown
                    ' before the message box.
                    Me.Show()
                    MessageBox.Show("Error on Select Design Tab : " & ex2.Message)
                Finally
                    ' Only fo and f1 are closed here; each was either never opened or is closed
                    ' again without harm.
                    If Not fo Is Nothing Then
                        fo.Close()
                    End If
                    If Not f1 Is Nothing Then
                        f1.Close()
                    End If
                End Try
            End If

        Else

            ' This branch is reached for tab 1, including each time the File or Help branch snaps
            ' back to it.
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

#Region "File Menu"

    Private Sub ToolStripMenuItem_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_New.Click

        ' New does exactly what the Reset button does, including clearing the file in use.
        Button_Reset_Click(Me, e)

    End Sub

    ''' <summary>
    ''' This handler is shared by the File menu's Export item and the DXF button. Nothing is written
    ''' if the dialog is cancelled.
    ''' </summary>
    Private Sub ToolStripMenuItem_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Export.Click, Button_DXF.Click

        Try
            Dim SaveFileDialog1 As New SaveFileDialog
            SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            SaveFileDialog1.Filter = "Drawing Exchange Format (*.dxf)|*.dxf"
            If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' The DXF is written with the same 10,10 offset that the on-screen drawing uses.
                WriteDXF(SaveFileDialog1.FileName, 10, 10)
            End If
        Catch ex As Exception
            MessageBox.Show("Error on Import DXF File : " & ex.Message)
        End Try

    End Sub

    Private Sub ToolStripMenuItem_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Open.Click

        Try
            Dim OpenFileDialog1 As New OpenFileDialog
            OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            OpenFileDialog1.Filter = "Welded Shear Plate (Weld) Files (*.zennoren)|*.zennoren|All Files (*.*)|*.*"
            If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' Check_Save and File_Save are set before ReadFile runs. If the read throws, the
                ' Catch reports it, but a later Save still writes to the chosen file.
                Check_Save = 1
                File_Save = OpenFileDialog1.FileName
                ReadFile(File_Save)
                Me.Text = "Welded Shear Plate (Weld)" & " - " & File_Save
            End If
        Catch ex As Exception
            MessageBox.Show("Error on Open File : " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Saves to the file in use; without one yet, it asks for a name as Save As does.
    ''' </summary>
    Private Sub ToolStripMenuItem_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Save.Click

        ' Check_Save is 0 until Open or Save As sets it to 1; Reset and New set it back to 0.
        If Check_Save = 0 Then
            ToolStripMenuItem_SaveAs_Click(sender, e)
        Else
            ' WriteFile reports its own errors, so none reach this handler.
            WriteFile(File_Save)
        End If

    End Sub

    Private Sub ToolStripMenuItem_SaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_SaveAs.Click

        Try
            Dim SaveFileDialog1 As New SaveFileDialog
            SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            SaveFileDialog1.Filter = "Welded Shear Plate (Weld) Files (*.zennoren)|*.zennoren|All Files (*.*)|*.*"
            ' The title and the file in use change before the write, so they hold the new name
            ' even if the write fails.
            If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Check_Save = 1
                File_Save = SaveFileDialog1.FileName
                Me.Text = "Welded Shear Plate (Weld)" & " - " & File_Save
                WriteFile(File_Save)
            End If
        Catch ex As Exception
            MessageBox.Show("Error on Save As File : " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the .zennoren layout that ReadFile reads back by position: section tags, values one a
    ''' line, a blank line after each section. Change both together.
    ''' </summary>
    Private Sub WriteFile(ByVal FileName As String)

        Try
            ' Any existing file at this path is overwritten.
            Dim OutputFile As New StreamWriter(FileName)
            OutputFile.WriteLine("#TITLE")
            OutputFile.WriteLine(TextBox_Title.Text)
            ' The four project values follow the title with no tag of their own, so they can be
            ' found only by position.
            OutputFile.WriteLine(Project_JobNo)
            OutputFile.WriteLine(Project_Revise)
            OutputFile.WriteLine(Project_Engineer)
            OutputFile.WriteLine(Project_Check)
            ' A blank line closes each section.
            OutputFile.WriteLine()
            OutputFile.WriteLine("#SECTION")
            OutputFile.WriteLine(TextBox_Section.Text)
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
            ' FORC2 and FORC3 are saved as typed, not scaled by 1000 and 1000000 as in input.dat,
            ' so reopening a file shows the same numbers.
            OutputFile.WriteLine(TextBox_FORC2.Text)
            OutputFile.WriteLine(TextBox_FORC3.Text)
            OutputFile.WriteLine()
            OutputFile.WriteLine("#WELD")
            OutputFile.WriteLine(TextBox_WELD1.Text)
            OutputFile.WriteLine(TextBox_WELD2.Text)
            OutputFile.WriteLine(TextBox_WELD3.Text)
            OutputFile.WriteLine(TextBox_WELD4.Text)
            OutputFile.WriteLine()
            OutputFile.Close()
            ' After saving, the drawing panel is redrawn when the inputs allow it, even if another
            ' tab is on top.
            If CanDraw() = True Then
                Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
            End If
        Catch ex As Exception
            MessageBox.Show("Error on Save File : " & ex.Message)
        End Try

    End Sub

    Private Sub ToolStripMenuItem_Project_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Project.Click

        Form_Project.Show()

    End Sub

    Private Sub ToolStripMenuItem_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Exit.Click

        Me.Close()

    End Sub

#End Region

#Region "Help Menu"

    Private Sub ToolStripMenuItem_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Help.Click

        ' Process.Start opens the .chm with whatever program the shell associates with that file
        ' type.
        System.Diagnostics.Process.Start(Application.StartupPath & "\Help.chm")

    End Sub

    Private Sub ToolStripMenuItem_Example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Example.Click

        ' Unlike Open, this leaves File_Save alone, so Save never writes over the example.
        ReadFile(Application.StartupPath & "\bin\Example.zennoren")

    End Sub

    Private Sub ToolStripMenuItem_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_About.Click

        Form_About.Show()

    End Sub

    ''' <summary>
    ''' The menus' shortcut keys: the form sees them first (KeyPreview).
    ''' </summary>
    Private Sub Form_Main_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Comparison binds tighter than And, so each test reads as "Control is held and the key
        ' matches". F1 needs no modifier. Ctrl+A runs Save As.
        If e.KeyCode = Keys.F1 Then
            ToolStripMenuItem_Help_Click(Me, e)
        ElseIf e.Control And e.KeyCode = Keys.N Then
            ToolStripMenuItem_New_Click(Me, e)
        ElseIf e.Control And e.KeyCode = Keys.O Then
            ToolStripMenuItem_Open_Click(Me, e)
        ElseIf e.Control And e.KeyCode = Keys.S Then
            ToolStripMenuItem_Save_Click(Me, e)
        ElseIf e.Control And e.KeyCode = Keys.A Then
            ToolStripMenuItem_SaveAs_Click(Me, e)
        End If

    End Sub

#End Region

#Region "Button"

    ' Each dialog disables Form_Main while it is open, fills its box on OK and redraws on closing.
    Private Sub Button_Section_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Section.Click
        Form_Section.Show()
    End Sub

    Private Sub Button_BoltGrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_BoltGrade.Click
        Form_BoltGrade.Show()
    End Sub

    Private Sub Button_BeamGrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_BeamGrade.Click
        Form_BeamGrade.Show()
    End Sub

    Private Sub Button_CleatGrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_CleatGrade.Click
        Form_CleatGrade.Show()
    End Sub

    Private Sub Button_WeldType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_WeldType.Click
        Form_WeldType.Show()
    End Sub

    Private Sub Button_WeldGrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_WeldGrade.Click
        Form_WeldGrade.Show()
    End Sub

    ''' <summary>
    ''' Puts every input box, and the weld grade that Form_BeamGrade may have locked, back as the
    ''' designer has them.
    ''' </summary>
    Private Sub Button_Reset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Reset.Click
        TextBox_Title.Text = "Default Connection"
        TextBox_Section.Text = String.Empty
        TextBox_BEAM1.Text = "SM400"
        TextBox_BEAM2.Text = String.Empty
        TextBox_BEAM3.Text = String.Empty
        TextBox_BEAM4.Text = String.Empty
        TextBox_BEAM5.Text = String.Empty
        TextBox_BEAM6.Text = String.Empty
        TextBox_CLEAT1.Text = "SM400"
        TextBox_CLEAT2.Text = String.Empty
        TextBox_CLEAT3.Text = String.Empty
        TextBox_DIST1.Text = String.Empty
        TextBox_DIST2.Text = String.Empty
        TextBox_DIST3.Text = String.Empty
        ' FORC1 and FORC3 are given numbers, which VB turns into the text "1" and "0"; FORC2 is
        ' emptied.
        TextBox_FORC1.Text = 1
        TextBox_FORC2.Text = String.Empty
        TextBox_FORC3.Text = 0
        TextBox_WELD1.Text = String.Empty
        TextBox_WELD2.Text = "E70XX"
        ' The box stays read-only, so its grade can come only from the weld grade dialog, whose
        ' button is enabled again here.
        TextBox_WELD2.ReadOnly = True
        TextBox_WELD2.BackColor = Color.White
        Button_WeldGrade.Enabled = True
        TextBox_WELD3.Text = String.Empty
        TextBox_WELD4.Text = String.Empty
        ' A new project has no file yet, so the next Save asks for one.
        Check_Save = 0
        Me.Text = "Welded Shear Plate (Weld)"
        ' Invalidate makes the panel repaint its background, which wipes the figure drawn through
        ' CreateGraphics.
        Panel_Drawing.Invalidate()
        Drawflag = False
    End Sub

    Private Sub Button_Draw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Draw.Click
        If CanDraw() = True Then
            ' Drawing starts with pan and zoom reset, so the figure shows unshifted at scale 1.
            Drawflag = True
            Transform_x = 0
            Transform_y = 0
            Zoom_x = 1
            Zoom_y = 1
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub

    ''' <summary>
    ''' Zoom in and out on either panel: the visible tab is drawn again at the new scale.
    ''' </summary>
    Private Sub ZoomIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_ZoomIn.Click, Button_ZoomIn2.Click
        If FillAllData(TabControl.SelectedIndex) = True Then
            Moveflag = False
            ' Each click multiplies the scale by 1.2: two zoom-ins give 1.44, and one zoom-out
            ' returns to 1.2. Moveflag is cleared, which ends pan mode.
            Zoom_x *= 1.2
            Zoom_y *= 1.2
            ' Calling the redraw handler directly draws whichever of the two panels is on the
            ' visible tab.
            Form_Main_Resize(sender, e)
        End If
    End Sub

    Private Sub ZoomOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Zoomout.Click, Button_ZoomOut2.Click
        If FillAllData(TabControl.SelectedIndex) = True Then
            Moveflag = False
            Zoom_x /= 1.2
            Zoom_y /= 1.2
            Form_Main_Resize(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Pan mode for either panel: a left-button drag moves the figure until the mouse leaves it.
    ''' </summary>
    Private Sub Button_Pan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Pan.Click, Button_ZoomPan2.Click
        If FillAllData(TabControl.SelectedIndex) = True Then
            Moveflag = True
            ' The hand cursor is set on the button's parent control. MouseLeave on either panel
            ' sets that panel's cursor back to the default.
            CType(sender, Button).Parent.Cursor = Cursors.Hand
        End If
    End Sub

    Private Sub Button_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Print.Click
        ' PrintPage reads the report from FiletoPrint page by page.
        Print_Page = 0
        PrintDialog.Document = PrintDocument
        If PrintDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The report is opened only after OK and closed in Finally, even if Print throws.
            FiletoPrint = New IO.StreamReader(Application.StartupPath & "\bin\ZENNOREN.out")
            Try
                PrintDocument.Print()
            Finally
                FiletoPrint.Close()
            End Try
        End If
    End Sub

#End Region

#Region "Redraw and Pan"

    ''' <summary>
    ''' What CreateGraphics drew is not kept, so the visible tab is drawn again after the window
    ''' moves, comes back to the front, or changes size; and after an input box that the drawing
    ''' shows is left.
    ''' </summary>
    Private Sub Form_Main_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize, Me.Move, Me.Activated, TextBox_CLEAT3.Leave, TextBox_DIST1.Leave, TextBox_DIST2.Leave, TextBox_DIST3.Leave, TextBox_WELD4.Leave
        ' Only the drawing and Result tabs have figures; on any other tab this does nothing.
        If TabControl.SelectedIndex = 2 Then
            If CanDraw() = True Then
                Panel_Draw_Result(Panel_Result.CreateGraphics, 10, 10)
            End If
        ElseIf TabControl.SelectedIndex = 1 Then
            If CanDraw() = True Then
                Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
            End If
        End If
    End Sub

    Private Sub Panel_Drawing_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Drawing.MouseDown, Panel_Result.MouseDown
        If e.Button = MouseButtons.Left Then
            ' The press point and the current offset are recorded even outside pan mode. MouseMove
            ' adds the drag distance to this offset: pressing at (100,80) with offset (0,0) and
            ' moving to (130,60) gives (30,-20). The offset is in pixels whatever the zoom.
            x1 = e.X
            y1 = e.Y
            Ordinate_x = Transform_x
            Ordinate_y = Transform_y
        End If
    End Sub

    Private Sub Panel_Drawing_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Drawing.MouseMove, Panel_Result.MouseMove
        If Moveflag = True Then
            If e.Button = MouseButtons.Left Then
                Transform_x = Ordinate_x + (e.X - x1)
                Transform_y = Ordinate_y + (e.Y - y1)
                ' Each move redraws the whole visible figure at the new offset.
                Form_Main_Resize(sender, e)
            End If
        End If
    End Sub

    Private Sub Panel_Drawing_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Drawing.MouseLeave, Panel_Result.MouseLeave
        CType(sender, Panel).Cursor = Cursors.Default
        ' Leaving the panel ends pan mode, so Pan must be clicked again before the next drag.
        Moveflag = False
    End Sub

#End Region

End Class
