Imports System.IO
Imports System.Threading
Imports System.Globalization

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region " Main "

    Private Sub Form_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The side view (Show_Flag 0) is drawn first, so only the XZ buttons show.
        Button_XY.Hide()
        Button_XY2.Hide()
        ' Changing the index from its default raises SelectedIndexChanged, so the drawing branch
        ' runs during Load.
        TabControl.SelectedIndex = 1
        Me.Text = My.Application.Info.Description.ToString
    End Sub

    Private Sub TabControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl.SelectedIndexChanged

        Dim check_msg As String = ""
        Dim check_dimention As Integer = 0

        If TabControl.SelectedIndex = 0 Then
            ' Tabs 0 and 3 act as menu buttons; going back to tab 1 redraws.
            ContextMenu_File.Show(Me, New Drawing.Point(2, 21))
            TabControl.SelectedIndex = 1
        ElseIf TabControl.SelectedIndex = 3 Then
            ContextMenu_Help.Show(Me, New Drawing.Point(131, 21))
            TabControl.SelectedIndex = 1
        ElseIf TabControl.SelectedIndex = 2 Then
            ' The solver runs only when FillAllData returns True.
            If FillAllData(TabControl.SelectedIndex) = True Then
                Dim streamw As StreamWriter = Nothing
                Dim stream1 As StreamReader
                Dim stream2 As StreamReader = Nothing
                Try
                    ' input.dat: two heading lines, then each keyword line followed by its value
                    ' lines with fields separated by single spaces.
                    streamw = New StreamWriter(Application.StartupPath + "\bin\input.dat", False)
                    streamw.WriteLine("ZENRARA")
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
                    ' Shear in kN and moment in kN.m go out in N and N.mm.
                    streamw.WriteLine(CDbl(TextBox_FORC2.Text) * 1000 & " " & CDbl(TextBox_FORC3.Text) * 1000000)
                    streamw.WriteLine("*OPTI")
                    ' The slip ratio and its boxes show only with the slip option.
                    TextBox_Result9.Visible = CheckBox_OPTSC.Checked
                    TextBox_Result9_2.Visible = CheckBox_OPTSC.Checked
                    TextBox_Slip1.Visible = CheckBox_OPTSC.Checked
                    TextBox_slip2.Visible = CheckBox_OPTSC.Checked
                    ' The options go out as 0 or 1, slip option first, then deformation.
                    streamw.WriteLine(If(CheckBox_OPTSC.Checked, 1, 0) & " " & If(CheckBox_OPTDEFORM.Checked, 1, 0))
                    streamw.WriteLine("*SUPP")
                    streamw.WriteLine(TextBox_SUPP1.Text)
                    streamw.WriteLine("*SOLV")
                    streamw.Write("*STOP")
                    ' Closed, and so flushed, before the solver starts.
                    streamw.Close()

                    Try
                        ' Old output files are deleted first, so a run that writes nothing cannot
                        ' show the previous run's results.
                        If File.Exists(Application.StartupPath + "\bin\ZENRARA.out") Then
                            File.Delete(Application.StartupPath + "\bin\ZENRARA.out")
                        End If
                        If File.Exists(Application.StartupPath + "\bin\DUMP.out") Then
                            File.Delete(Application.StartupPath + "\bin\DUMP.out")
                        End If

                        Me.Hide()
                        ' The solver is waited on until it exits; the outputs are read after that
                        ' and a further fixed pause.
                        Process.Start(Application.StartupPath + "\bin\ZENRARA.bat", Application.StartupPath + "\bin").WaitForExit()
                        Thread.Sleep(1000)
                    Catch ex As Exception
                        MessageBox.Show("Error on Process : " + ex.Message)
                    End Try

                    stream1 = File.OpenText(Application.StartupPath + "\bin\ZENRARA.out")
                    RichTextBox_Result.Text = stream1.ReadToEnd()
                    stream1.Close()

                    Dim boxes As New List(Of TextBox)(New TextBox() {TextBox_RESULT1, TextBox_RESULT2, TextBox_RESULT3, TextBox_RESULT4, TextBox_RESULT5, TextBox_RESULT6, TextBox_RESULT7, TextBox_RESULT8, TextBox_Result9})
                    For Each box In boxes
                        box.Text = String.Empty
                    Next

                    ' DUMP.out is read as fixed-width fields 15 characters wide, line by line.
                    stream2 = File.OpenText(Application.StartupPath + "\bin\DUMP.out")
                    TextBox_RESULT1.Text = Math.Round(Double.Parse(stream2.ReadLine().Substring(30, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    stream2.ReadLine()
                    TextBox_RESULT2.Text = Math.Round(Double.Parse(stream2.ReadLine().Substring(15, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    TextBox_RESULT3.Text = Math.Round(Double.Parse(stream2.ReadLine().Substring(0, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    TextBox_RESULT4.Text = Math.Round(Double.Parse(stream2.ReadLine().Substring(15, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    TextBox_RESULT5.Text = Math.Round(Double.Parse(stream2.ReadLine().Substring(0, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    TextBox_RESULT6.Text = Math.Round(Double.Parse(stream2.ReadLine().Substring(30, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    TextBox_RESULT7.Text = Math.Round(Double.Parse(stream2.ReadLine().Substring(15, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    TextBox_RESULT8.Text = Math.Round(Double.Parse(stream2.ReadLine().Substring(0, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    ' The slip line is read only when the slip option was written as 1.
                    If CheckBox_OPTSC.Checked = True Then
                        TextBox_Result9.Text = Math.Round(Double.Parse(stream2.ReadLine().Substring(15, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    Else
                        TextBox_Result9.Text = (0).ToString("#0.00")
                        boxes.Remove(TextBox_Result9)
                    End If
                    stream2.Close()

                    ' A ratio shown above 1.00 fails and sets check to 1; the slip ratio counts
                    ' only with the slip option.
                    check = 0
                    For Each box In boxes
                        If CDbl(box.Text) > 1 Then
                            TabPage_Result.Controls(box.Name & "_2").Text = "Failed"
                            check = 1
                        Else
                            TabPage_Result.Controls(box.Name & "_2").Text = "Passed"
                        End If
                    Next
                    temp_min = boxes.Min(Function(box) CDbl(box.Text)).ToString("#0.00")
                    temp_max = boxes.Max(Function(box) CDbl(box.Text)).ToString("#0.00")

                    Me.Show()
                    ' The page paints first, so it does not paint over the drawing.
                    Application.DoEvents()

                    ' Pan and zoom are reset so the result drawing starts from the default view.
                    Transform_x = 0
                    Transform_y = 0
                    Zoom_x = 1
                    Zoom_y = 1
                    Panel_Draw_Result(Panel_Result.CreateGraphics(), 10, 10)

                    ' The beam's clear depth must hold the whole bolt layout of the cleat.
                    If CDbl(TextBox_BEAM2.Text) < 2 * CDbl(TextBox_DIST2.Text) + (CDbl(TextBox_BOLT2.Text) - 1) * CDbl(TextBox_DIST3.Text) + 2 * CDbl(TextBox_BEAM4.Text) + 2 * CDbl(TextBox_BEAM6.Text) Then
                        check_dimention = 1
                        check_msg = check_msg & "Inappropriate size of inputs" + Environment.NewLine
                    End If
                    If CDbl(TextBox_DIST3.Text) < 2.67 * CDbl(TextBox_BOLT4.Text) Then
                        check_dimention = 1
                        check_msg = check_msg & "Bolt spacing (c) shall be not less than 2.67 times of bolt diameter" + Environment.NewLine
                    End If
                    If CDbl(TextBox_DIST2.Text) < 1.25 * CDbl(TextBox_BOLT4.Text) Then
                        check_dimention = 1
                        check_msg = check_msg & "Edge distance (b) shall be not less than 1.25 times of bolt diameter"
                    End If

                    ' Dimension warnings come after the results are shown and do not undo the run.
                    If check_dimention = 1 Then
                        MsgBox(check_msg)
                    End If

                Catch ex As Exception
                    Me.Show()
                    MessageBox.Show("Error on Select Design Tab : " + ex.Message)
                Finally
                    If streamw IsNot Nothing Then
                        streamw.Close()
                    End If
                    If stream2 IsNot Nothing Then
                        stream2.Close()
                    End If
                End Try

            End If
        Else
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

    ''' <summary>
    ''' Redraws the visible tab when the window gets focus back, moves or is resized, and after
    ''' zoom, pan or a change of view, since what CreateGraphics draws is not kept.
    ''' </summary>
    Private Sub Form_Main_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize, Me.Activated, Me.Move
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

#End Region

#Region " Menu "

    Private Sub ToolStripMenuItem_Open_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Open.Click
        Try
            Dim fildiag As New OpenFileDialog
            fildiag.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            fildiag.Filter = "Angle Cleat Plate Files (*.zenrara)|*.zenrara|All Files (*.*)|*.*"
            If fildiag.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' A later Save writes to this path without asking, unless reading failed: ReadFile
                ' then sets Check_Save back to 0.
                Check_Save = 1
                File_Save = fildiag.FileName
                ReadFile(File_Save)
                Me.Text = "Angle Cleat Plate - " + File_Save
            End If
        Catch ex As Exception
            MessageBox.Show("Error on Open File : " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The first save asks for a path through Save As; later saves overwrite File_Save. The layout
    ''' is the one ReadFile reads: a # header, one value a line, and a blank line after each block.
    ''' </summary>
    Private Sub ToolStripMenuItem_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Save.Click
        Try
            If Check_Save = 0 Then
                ToolStripMenuItem_SaveAs_Click(sender, e)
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
                ' Check box states are written as True or False, which ReadFile's CBool reads.
                writer.WriteLine(CheckBox_OPTSC.Checked)
                writer.WriteLine(CheckBox_OPTDEFORM.Checked)
                writer.WriteLine()
                writer.WriteLine("#SUPP")
                writer.WriteLine(TextBox_SUPP1.Text)
                writer.WriteLine()
                writer.Close()
            End If
        Catch ex As Exception
            MessageBox.Show("Error on Save File : " + ex.Message)
        End Try
    End Sub

    Private Sub ToolStripMenuItem_SaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_SaveAs.Click
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog1.Filter = "Angle Cleat Plate Files (*.zenrara)|*.zenrara|All Files (*.*)|*.*"
        If SaveFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            File_Save = SaveFileDialog1.FileName
            Check_Save = 1
            Me.Text = "Angle Cleat Plate - " + File_Save
            ToolStripMenuItem_Save_Click(sender, e)
        End If
        ' The dialog has covered the drawing.
        Form_Main_Resize(Me, e)
    End Sub

    Private Sub ToolStripMenuItem_Export_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Export.Click, Button_DXF.Click
        Try
            Dim fildiag As New SaveFileDialog
            fildiag.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            fildiag.Filter = "Drawing Exchange Format (*.dxf)|*.dxf"
            ' Cancelling the dialog writes nothing.
            If fildiag.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                WriteDXF(fildiag.FileName, 10, 10)
            End If
        Catch ex As Exception
            MessageBox.Show("Error on Import DXF File : " + ex.Message)
        End Try
    End Sub

    Private Sub ToolStripMenuItem_Project_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Project.Click
        Form_Project.Show()
    End Sub

    Private Sub ToolStripMenuItem_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Exit.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem_Help_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Help.Click
        System.Diagnostics.Process.Start(Application.StartupPath & "\Help.chm")
    End Sub

    Private Sub ToolStripMenuItem_Example_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Example.Click
        ReadFile(Application.StartupPath & "\bin\Example.zenrara")
    End Sub

    Private Sub ToolStripMenuItem_About_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_About.Click
        Form_About.Show()
    End Sub

    ''' <summary>
    ''' Each shortcut calls the matching menu handler, so keyboard and menu run the same code.
    ''' </summary>
    Private Sub Form_Main_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then 'Help function
            ToolStripMenuItem_Help_Click(Me, e)
        ElseIf e.Control And e.KeyCode = Keys.N Then 'Ctrl + N = New Project
            Button_Reset_Click(Me, e)
        ElseIf e.Control And e.KeyCode = Keys.O Then 'Ctrl + O = Open Project
            ToolStripMenuItem_Open_Click(Me, e)
        ElseIf e.Control And e.KeyCode = Keys.S Then 'Ctrl + S = Save Project
            ToolStripMenuItem_Save_Click(Me, e)
        ElseIf e.Control And e.KeyCode = Keys.A Then 'Ctrl + A = Save As Project
            ToolStripMenuItem_SaveAs_Click(Me, e)
        End If
    End Sub

#End Region

End Class
