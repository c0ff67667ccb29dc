' Handles the main form's menus, buttons, mouse dragging and printing for a bending splice plate
' calculation. Input fields can be saved to a text file with tagged sections, cleared to defaults,
' or edited in child forms. The design preview (Panel_Drawing) and result preview (Panel_Result)
' are redrawn straight onto their surfaces through CreateGraphics. Both previews read one shared
' set of view state: pan offset, zoom factors, pan mode and view direction. Zooming or panning in
' one preview therefore carries over to the other. Printing opens the output text file into
' FiletoPrint, and PrintPage then reads it one page at a time, with Print_Page counting pages.
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms

Partial Public Class Form_Main
    Inherits Form

#Region " Toolbar & Menu "

    ''' <summary>
    ''' Writes each section as a "#TAG" line, then its values one per line, then a blank line.
    ''' Anything that reads this file must expect the same section order and the same number of
    ''' lines in each section.
    ''' </summary>
    Private Sub ToolStripMenuItem_SaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_SaveAs.Click
        'Save Data as Project *.fenratro file
        Try
            Dim SaveFileDialog1 As New SaveFileDialog

            SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            SaveFileDialog1.Filter = "Bending Splice Plate Files (*.fenratro)|*.fenratro|" & "All Files (*.*)|*.*"

            If (SaveFileDialog1.ShowDialog(Me) = DialogResult.OK) Then
                Dim File_Save As String = SaveFileDialog1.FileName
                ' These are set before the file is written. If the write below throws, the title
                ' bar and save state already name the new path.
                Check_Save = 1
                Globals.File_Save = File_Save
                Me.Text = "Bending Splice Plate" & " - " & File_Save
                ' A StreamWriter opened on a path creates the file, or overwrites it if it exists.
                Dim writer As New System.IO.StreamWriter(File_Save)
                writer.WriteLine("#TITLE")
                writer.WriteLine(TextBox_Title.Text)
                ' The #TITLE section holds five lines: the title text box followed by four project
                ' values that are kept outside the text boxes.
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
                ' Check box states are written as the text "True" or "False".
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

            ' This sits outside the dialog check, so the preview is redrawn even when the user
            ' cancels the save.
            If CanDraw() = True Then
                Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
            End If

        Catch excpt As Exception
            MessageBox.Show("Error on Save As File : " & excpt.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Show opens the form without blocking, so the redraw below runs at once, before the user has
    ''' changed anything in it.
    ''' </summary>
    Private Sub ToolStripMenuItem_Project_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Project.Click
        'Specification
        Form_Project.Show()
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub ToolStripMenuItem_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Exit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Loads the bundled example from the bin folder under the application's start folder, using
    ''' the same reader as ordinary project files.
    ''' </summary>
    Private Sub ToolStripMenuItem_Example_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Example.Click
        'ShowFile
        Dim filename As String = Application.StartupPath & "\bin\Example.fenratro"
        ReadFile(filename)
    End Sub
    Private Sub ToolStripMenuItem_About_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_About.Click
        'About
        Form_About.Show()
    End Sub

#End Region

#Region " Button "

    ''' <summary>
    ''' The grade and section buttons all work the same way: they open a form without blocking and
    ''' redraw right away. Any edits made there are drawn later, by the Activated or Leave handlers.
    ''' </summary>
    Private Sub Button_Section_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Section.Click
        Form_Section.Show()
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub Button_BoltGrade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_BoltGrade.Click
        Form_BoltGrade.Show()
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub Button_BeamGrade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_BeamGrade.Click
        Form_BeamGrade.Show()
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub Button_CleatGrade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_CleatGrade.Click
        Form_CleatGrade.Show()
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    ''' <summary>
    ''' Clears every input. A few fields get defaults: BOLT5 = 2, FORC1 = 1, and "SM400" for both
    ''' BEAM1 and CLEAT1. The numbers turn into the text "2" and "1" on assignment. The option check
    ''' boxes, the saved file path and Check_Save are not touched.
    ''' </summary>
    Private Sub Button_Reset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Reset.Click
        TextBox_Title.Text = String.Empty
        TextBox_Section.Text = String.Empty
        TextBox_BOLT1.Text = String.Empty
        TextBox_BOLT2.Text = String.Empty
        TextBox_BOLT3.Text = String.Empty
        TextBox_BOLT4.Text = String.Empty
        TextBox_BOLT5.Text = 2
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
        TextBox_FORC1.Text = 1
        TextBox_FORC2.Text = String.Empty
        TextBox_FORC3.Text = String.Empty
        TextBox_OPTI1.Text = String.Empty
        TextBox_OPTI2.Text = String.Empty
        TextBox_FSPL1.Text = String.Empty
        TextBox_FSPL2.Text = String.Empty
        TextBox_FSPL3.Text = String.Empty
        TextBox_STAG1.Text = String.Empty
        TextBox_STAG2.Text = String.Empty
        TextBox_STAG3.Text = String.Empty
        TextBox_STAG4.Text = String.Empty
        Me.Text = "Bending Splice Plate"
        ' Invalidate only queues a repaint. Drawflag is cleared on the next line, before that
        ' repaint runs.
        Panel_Drawing.Invalidate()
        Drawflag = False
    End Sub
    ''' <summary>
    ''' Sets the pan offset back to (0,0) and both zoom factors to 1 before drawing. Every Draw
    ''' click therefore starts from the default view, whatever zooming or panning came before.
    ''' </summary>
    Private Sub Button_Draw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Draw.Click
        If CanDraw() = True Then
            Drawflag = True
            Transform_x = 0
            Transform_y = 0
            Zoom_x = 1
            Zoom_y = 1
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    ''' <summary>
    ''' Each step multiplies zoom by 1.2. Two zoom-ins give 1.44, and one zoom-out after that gives
    ''' 1.2 again. This handler is guarded by FillAllData for the selected tab, not by CanDraw.
    ''' Clearing Moveflag also ends pan mode.
    ''' </summary>
    Private Sub ZoomIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_ZoomIn.Click
        'Zoom In
        If FillAllData(TabControl.SelectedIndex) = True Then
            Moveflag = False
            Zoom_x *= 1.2
            Zoom_y *= 1.2
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub ZoomOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Zoomout.Click
        'Zoom Out
        If FillAllData(TabControl.SelectedIndex) = True Then
            Moveflag = False
            Zoom_x /= 1.2
            Zoom_y /= 1.2
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    ''' <summary>
    ''' Turns on pan mode and shows the hand cursor. The move itself happens in the MouseMove
    ''' handler, while the left button is held down.
    ''' </summary>
    Private Sub Button_Pan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Pan.Click
        If FillAllData(TabControl.SelectedIndex) = True Then
            'Moving Figure
            Moveflag = True
            Panel_Drawing.Cursor = Cursors.Hand
        End If
    End Sub
    ''' <summary>
    ''' The XY and XZ buttons work as a toggle with only one visible at a time. Check_View is set
    ''' and the buttons are swapped even when FillAllData fails. In that case only the redraw is
    ''' skipped.
    ''' </summary>
    Private Sub Button_XY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_XY.Click
        'XZ
        Check_View = 0
        If FillAllData(TabControl.SelectedIndex) = True Then
            Moveflag = False
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
        Button_XY.Hide()
        Button_XZ.Show()
    End Sub
    Private Sub Button_XZ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_XZ.Click
        'XY
        Check_View = 1
        If FillAllData(TabControl.SelectedIndex) = True Then
            Moveflag = False
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
        Button_XZ.Hide()
        Button_XY.Show()
    End Sub

    ''' <summary>
    ''' Same toggle for the result preview. Check_View is shared, so changing it here also changes
    ''' the view direction of the design preview.
    ''' </summary>
    Private Sub Button_XY2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_XY2.Click
        'XZ
        Check_View = 0
        If FillAllData(TabControl.SelectedIndex) = True Then
            Moveflag = False
            Panel_Draw_Result(Panel_Result.CreateGraphics, 10, 10)
        End If
        Button_XY2.Hide()
        Button_XZ2.Show()
    End Sub
    Private Sub Button_XZ2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_XZ2.Click
        'XY
        Check_View = 1
        If FillAllData(TabControl.SelectedIndex) = True Then
            Moveflag = False
            Panel_Draw_Result(Panel_Result.CreateGraphics, 10, 10)
        End If
        Button_XZ2.Hide()
        Button_XY2.Show()
    End Sub
    ''' <summary>
    ''' Uses the same Zoom_x and Zoom_y as the design preview, so both previews change scale
    ''' together.
    ''' </summary>
    Private Sub Button_ZoomIn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_ZoomIn2.Click
        'Zoom In
        If FillAllData(TabControl.SelectedIndex) = True Then
            Moveflag = False
            Zoom_x *= 1.2
            Zoom_y *= 1.2
            Panel_Draw_Result(Panel_Result.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub Button_ZoomOut2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_ZoomOut2.Click
        'Zoom Out
        If FillAllData(TabControl.SelectedIndex) = True Then
            Moveflag = False
            Zoom_x /= 1.2
            Zoom_y /= 1.2
            Panel_Draw_Result(Panel_Result.CreateGraphics, 10, 10)
        End If
    End Sub
    ''' <summary>
    ''' Turns on pan mode for the result preview. Moveflag is shared, so the design preview also
    ''' responds to dragging until the mouse leaves one of the panels.
    ''' </summary>
    Private Sub Button_ZoomPan2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_ZoomPan2.Click
        If FillAllData(TabControl.SelectedIndex) = True Then
            'Moving Figure
            Moveflag = True
            Panel_Result.Cursor = Cursors.Hand
        End If
    End Sub
    ''' <summary>
    ''' Print_Page goes back to 0 so the first page printed gets the title block and drawings. Print
    ''' calls PrintPage once for each page before it returns. The Finally then closes the reader
    ''' even if printing throws.
    ''' </summary>
    Private Sub Button_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Print.Click
        Print_Page = 0
        PrintDialog.Document = PrintDocument
        If PrintDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The reader is opened before the Try. Only an open that succeeds reaches the Finally
            ' that closes it.
            FiletoPrint = New IO.StreamReader(Application.StartupPath & "\bin\FENRATRO.out")
            Try
                PrintDocument.Print()
            Finally
                FiletoPrint.Close()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Writes the drawing to a DXF file, passing the same 10,10 arguments the preview drawing calls
    ''' use. Any exception, including one from WriteDXF, is shown in a message box.
    ''' </summary>
    Private Sub Button_DXF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_DXF.Click
        'Save DXF file for output
        Try
            Dim SaveFileDialog1 As New SaveFileDialog

            SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            SaveFileDialog1.Filter = "Drawing Exchange Format (*.dxf)|*.dxf"

            If (SaveFileDialog1.ShowDialog(Me) = DialogResult.OK) Then
                Dim File_Save As String = SaveFileDialog1.FileName
                WriteDXF(File_Save, 10, 10)
            End If

        Catch Excpt As Exception
            MessageBox.Show("Error on Import DXF File : " & Excpt.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Redraws whichever preview tab is open: 1 is the design drawing and 2 is the results. Drawing
    ''' done through CreateGraphics is not kept by the control, so it has to be drawn again after
    ''' the window changes.
    ''' </summary>
    Private Sub Form_Main_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If TabControl.SelectedIndex = 1 Then
            If CanDraw() = True Then
                Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
            End If
        End If
        If TabControl.SelectedIndex = 2 Then
            If CanDraw() = True Then
                Panel_Draw_Result(Panel_Result.CreateGraphics, 10, 10)
            End If
        End If
    End Sub

    'Moving Drawing
    Private Sub Panel_Drawing_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Drawing.MouseDown
        ' Saves where the press started and what the offset was, so each move sets the offset from
        ' that start point instead of adding small steps. For example, with an offset of 30 and a
        ' press at X=100, dragging to X=140 gives Transform_x = 30 + 40 = 70.
        If e.Button = MouseButtons.Left Then
            x1 = e.X
            y1 = e.Y
            Ordinate_x = Transform_x
            Ordinate_y = Transform_y
        End If
    End Sub
    ''' <summary>
    ''' Pans only when pan mode is on and the left button is held down. The preview is redrawn on
    ''' every mouse move event.
    ''' </summary>
    Private Sub Panel_Drawing_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Drawing.MouseMove
        If Moveflag = True Then
            If e.Button = MouseButtons.Left Then
                Transform_x = Ordinate_x + (e.X - x1)
                Transform_y = Ordinate_y + (e.Y - y1)
                If CanDraw() = True Then
                    Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Leaving the panel ends pan mode, so the Pan button has to be pressed again before the next
    ''' drag.
    ''' </summary>
    Private Sub Panel_Drawing_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Drawing.MouseLeave
        Panel_Drawing.Cursor = Cursors.Default
        Moveflag = False
    End Sub

    ''' <summary>
    ''' Uses the same start point and offset fields as the design preview, so a drag here continues
    ''' from the offset left by either panel.
    ''' </summary>
    Private Sub Panel_Result_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Result.MouseDown
        If e.Button = MouseButtons.Left Then
            x1 = e.X
            y1 = e.Y
            Ordinate_x = Transform_x
            Ordinate_y = Transform_y
        End If
    End Sub
    Private Sub Panel_Result_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Result.MouseMove
        If Moveflag = True Then
            If e.Button = MouseButtons.Left Then
                Transform_x = Ordinate_x + (e.X - x1)
                Transform_y = Ordinate_y + (e.Y - y1)
                If CanDraw() = True Then
                    Panel_Draw_Result(Panel_Result.CreateGraphics, 10, 10)
                End If
            End If
        End If
    End Sub
    Private Sub Panel_Result_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Result.MouseLeave
        Panel_Result.Cursor = Cursors.Default
        Moveflag = False
    End Sub

    ''' <summary>
    ''' Each call prints one page. Page 0 gets a title block, a summary, two view images and two
    ''' columns of text. Later pages get the title block and text columns only. Lines are read from
    ''' FiletoPrint until the columns are full, and whatever is left goes to the next page.
    ''' </summary>
    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage
        Dim TitleFont As New Font("Cordia New", 14)
        Dim TitleFont2 As New Font("Cordia New", 18, FontStyle.Bold)
        Dim TitleFont3 As New Font("Cordia New", 14, FontStyle.Underline)
        Dim HeadFont As New Font("Courier New", 6)
        Dim TextLine As Single = 0

        Dim leftMargin As Single
        Dim topMargin As Single
        Dim bottomMargin As Single
        Dim rightMargin As Single

        Dim tabWidth As Single
        Dim Fonthight As Single
        Dim strings As String = Nothing
        Dim counter As Integer
        Dim max_line As Integer
        Dim mark As Single

        ' The frame lies 20 units outside the printer's margin bounds on the left and right, and
        ' 40 units outside on the top and bottom.
        leftMargin = e.MarginBounds.Left - 20
        rightMargin = e.MarginBounds.Right + 20
        topMargin = e.MarginBounds.Top - 40
        bottomMargin = e.MarginBounds.Bottom + 40
        ' Line height is measured on the printer's Graphics, so the number of text lines per
        ' column depends on the printer's units.
        Fonthight = HeadFont.GetHeight(e.Graphics)

        'Draw Picture
        If Print_Page = 0 Then
            Draw_Bitmap(e.Graphics, 0, 0)
        End If
        Dim Bit_one As New Bitmap(Application.StartupPath & "/bin/drawing_FENRATRO.jpg")
        Dim Bit_two As New Bitmap(Application.StartupPath & "/bin/drawing_FENRATRO2.jpg")

        Try
            ' Draws the frame.
            e.Graphics.DrawLine(Pens.Black, leftMargin, topMargin, rightMargin, topMargin)
            e.Graphics.DrawLine(Pens.Black, leftMargin, bottomMargin, rightMargin, bottomMargin)
            e.Graphics.DrawLine(Pens.Black, leftMargin, topMargin, leftMargin, bottomMargin)
            e.Graphics.DrawLine(Pens.Black, rightMargin, topMargin, rightMargin, bottomMargin)
            e.Graphics.DrawLine(Pens.Black, leftMargin + 200, topMargin, leftMargin + 200, topMargin + 150)
            e.Graphics.DrawLine(Pens.Black, rightMargin - 100, topMargin, rightMargin - 100, topMargin + 30)
            e.Graphics.DrawLine(Pens.Black, rightMargin - 100, topMargin + 120, rightMargin - 100, topMargin + 150)
            e.Graphics.DrawLine(Pens.Black, leftMargin + 200, topMargin + 30, rightMargin, topMargin + 30)
            e.Graphics.DrawLine(Pens.Black, leftMargin + 200, topMargin + 60, rightMargin, topMargin + 60)
            e.Graphics.DrawLine(Pens.Black, leftMargin + 200, topMargin + 90, rightMargin, topMargin + 90)
            e.Graphics.DrawLine(Pens.Black, leftMargin + 200, topMargin + 120, rightMargin, topMargin + 120)
            e.Graphics.DrawLine(Pens.Black, leftMargin, topMargin + 150, rightMargin, topMargin + 150)
            e.Graphics.DrawString("Job No: " & Project_JobNo, TitleFont, Brushes.Black, leftMargin + 220, topMargin, New StringFormat)
            e.Graphics.DrawString("Job Title: " & TextBox_Title.Text, TitleFont, Brushes.Black, leftMargin + 220, topMargin + 30, New StringFormat)
            e.Graphics.DrawString("Revised: " & Project_Revise, TitleFont, Brushes.Black, leftMargin + 220, topMargin + 60, New StringFormat)
            e.Graphics.DrawString("Engineer: " & Project_Engineer, TitleFont, Brushes.Black, leftMargin + 220, topMargin + 90, New StringFormat)
            e.Graphics.DrawString("Checked By: " & Project_Check, TitleFont, Brushes.Black, leftMargin + 220, topMargin + 120, New StringFormat)
            ' Date.Today is turned into text using the current culture's date format. The page
            ' number shown is Print_Page + 1.
            e.Graphics.DrawString("Date: " & Date.Today, TitleFont, Brushes.Black, rightMargin - 100, topMargin + 120, New StringFormat)
            e.Graphics.DrawString("Page: " & CStr(Print_Page + 1), TitleFont, Brushes.Black, rightMargin - 100, topMargin, New StringFormat)

            ' The summary appears only on page 0. It shows the section, cleat plate size, bolt
            ' count and size, stress range, and the result of the check.
            If Print_Page = 0 Then
                e.Graphics.DrawString("Bending Splice Plate", TitleFont2, Brushes.Black, leftMargin + 350, topMargin + 160, New StringFormat)
                e.Graphics.DrawString("Beam:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 190, New StringFormat)
                e.Graphics.DrawString("Cleat:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 210, New StringFormat)
                e.Graphics.DrawString("Bolt:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 230, New StringFormat)
                e.Graphics.DrawString("Stress Range:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 250, New StringFormat)
                e.Graphics.DrawString("Connection:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 270, New StringFormat)
                e.Graphics.DrawString(TextBox_Section.Text, TitleFont, Brushes.Black, leftMargin + 450, topMargin + 190, New StringFormat)
                e.Graphics.DrawString(TextBox_CLEAT2.Text & " PL-" & TextBox_CLEAT3.Text & "X" & Cleat_y & "X" & Cleat_x, TitleFont, _
                                      Brushes.Black, leftMargin + 450, topMargin + 210, New StringFormat)
                ' Bolt count is BOLT2 times BOLT3. For example, 2 and 4 give "8 - M" plus BOLT4.
                ' CInt throws on text that is not a number. The Catch then shows a message, and
                ' HasMorePages is left at its default of false.
                e.Graphics.DrawString(CInt(TextBox_BOLT2.Text) * CInt(TextBox_BOLT3.Text) & " - M" & TextBox_BOLT4.Text & "(" & TextBox_BOLT1.Text & ")", _
                                      TitleFont, Brushes.Black, leftMargin + 450, topMargin + 230, New StringFormat)
                e.Graphics.DrawString(temp_min & " / " & temp_max, TitleFont, Brushes.Black, leftMargin + 450, topMargin + 250, New StringFormat)
                ' A check value of 0 prints Accept. Any other value prints Reject.
                If check = 0 Then
                    e.Graphics.DrawString("Accept", TitleFont, Brushes.Black, leftMargin + 450, topMargin + 270, New StringFormat)
                Else
                    e.Graphics.DrawString("Reject", TitleFont, Brushes.Black, leftMargin + 450, topMargin + 270, New StringFormat)
                End If

                ' The images run from top + 340 to top + 690, so the text columns start at top +
                ' 700, just below them.
                mark = topMargin + 700
                'preparing drawing
                e.Graphics.DrawString("Side View", TitleFont3, Brushes.Black, leftMargin + 10, topMargin + 320, New StringFormat)
                e.Graphics.DrawString("Front View", TitleFont3, Brushes.Black, leftMargin + 350, topMargin + 320, New StringFormat)

                e.Graphics.DrawImage(Bit_one, leftMargin + 10, topMargin + 340, 350, 350)
                e.Graphics.DrawImage(Bit_two, leftMargin + 350, topMargin + 340, 350, 350)

                e.Graphics.DrawLine(Pens.Black, CInt((leftMargin + rightMargin) / 2), mark, CInt((leftMargin + rightMargin) / 2), bottomMargin)
                e.Graphics.DrawLine(Pens.Black, leftMargin, mark, rightMargin, mark)
            Else
                ' On later pages the text starts right under the title block. The centre divider
                ' starts at the same height.
                mark = topMargin + 150
                e.Graphics.DrawLine(Pens.Black, CInt((leftMargin + rightMargin) / 2), topMargin + 150, CInt((leftMargin + rightMargin) / 2), bottomMargin)
            End If

            ' Number of lines per column. For example, 600 units of space and a line height of 10
            ' give 60 - 3 = 57. Because the loops test counter <= max_line, they print max_line +
            ' 1 lines, which here is 58.
            max_line = (bottomMargin - mark) / Fonthight - 3
            'print left
            strings = FiletoPrint.ReadLine()
            counter = 0
            Do While (strings IsNot Nothing) And counter <= max_line
                mark += Fonthight
                counter += 1
                e.Graphics.DrawString(strings, HeadFont, Brushes.Black, leftMargin + 20, mark, New StringFormat)
                strings = FiletoPrint.ReadLine()
            Loop

            ' Moves mark back up by the number of lines just printed, so the right column starts
            ' at the same height as the left.
            mark -= Fonthight * counter

            'print right
            counter = 0
            Do While (strings IsNot Nothing) And counter <= max_line
                mark += Fonthight
                counter += 1
                e.Graphics.DrawString(strings, HeadFont, Brushes.Black, CInt((leftMargin + rightMargin) / 2) + 20, mark, New StringFormat)
                strings = FiletoPrint.ReadLine()
            Loop

            ' Any line still held means more text remains. HasMorePages asks for another PrintPage
            ' call, and the higher Print_Page tells that call to use the later-page layout.
            If strings IsNot Nothing Then
                e.HasMorePages = True
                Print_Page = Print_Page + 1
            Else
                e.HasMorePages = False
            End If

        Catch Excpt As Exception
            MessageBox.Show("Error on PrintPage : " & Excpt.Message)
        Finally
            Bit_one.Dispose()
            Bit_two.Dispose()
            TitleFont.Dispose()
            TitleFont2.Dispose()
            TitleFont3.Dispose()
            HeadFont.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' When focus leaves a field that affects the geometry, the design preview is redrawn, provided
    ''' CanDraw allows it. The Leave handlers below all follow this pattern.
    ''' </summary>
    Private Sub TextBox_BOLT2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_BOLT2.Leave
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub

    Private Sub TextBox_BOLT3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_BOLT3.Leave
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub TextBox_BOLT4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_BOLT4.Leave
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub TextBox_BEAM2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_BEAM2.Leave
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub TextBox_BEAM4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_BEAM4.Leave
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub TextBox_DIST1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_DIST1.Leave
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub TextBox_DIST2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_DIST2.Leave
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub TextBox_DIST3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_DIST3.Leave
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub TextBox_FSPL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_FSPL1.Leave
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub TextBox_FSPL2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_FSPL2.Leave
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub TextBox_FSPL3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_FSPL3.Leave
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub TextBox_STAG1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_STAG1.Leave
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub TextBox_STAG2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_STAG2.Leave
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub TextBox_STAG3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_STAG3.Leave
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub TextBox_STAG4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_STAG4.Leave
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    ''' <summary>
    ''' BEAM5 follows the same redraw rule as the other geometry fields above.
    ''' </summary>
    Private Sub TextBox_BEAM5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_BEAM5.Leave
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    ''' <summary>
    ''' Redraws the open preview when the form becomes active again, for example when the user comes
    ''' back from one of the child forms opened without blocking.
    ''' </summary>
    Private Sub Form_Main_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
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
    ''' <summary>
    ''' Resizing the form can clear or expose parts of a panel, so the open preview is drawn again.
    ''' This uses the same choice of tab as the Activated handler.
    ''' </summary>
    Private Sub Form_Main_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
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
    ''' <summary>
    ''' Opens the help file in the program the system has set for it. The path is built from the
    ''' application's start folder.
    ''' </summary>
    Private Sub ToolStripMenuItem_Help_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Help.Click
        System.Diagnostics.Process.Start(Application.StartupPath & "\Help.chm")
    End Sub

#End Region

End Class
