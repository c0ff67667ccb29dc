Imports System.IO

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region " Toolbar & Menu "

    Private Sub ToolStripMenuItem_Open_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Open.Click
        Try
            Dim fildiag As New OpenFileDialog
            fildiag.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            fildiag.Filter = "Bending Moment End Plate Files (*.norrofen)|*.norrofen|All Files (*.*)|*.*"
            If fildiag.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim thisFile = fildiag.FileName()
                ' Set before ReadFile runs, so a later Save writes to this path without asking,
                ' unless reading failed: ReadFile then sets Check_Save back to 0.
                Check_Save = 1
                File_Save = thisFile
                ReadFile(thisFile)
                Me.Text = "Bending Moment End Plate - " + thisFile
            End If
        Catch ex As Exception
            MessageBox.Show("Error on Open File : " + ex.Message)
        End Try
    End Sub

    Private Sub ToolStripMenuItem_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Save.Click
        ' The first save asks for a path as Save As does. Later saves overwrite File_Save without
        ' asking.
        If Check_Save = 0 Then
            ToolStripMenuItem_SaveAs_Click(sender, e)
        Else
            Try
                ' WriteFile replaces the whole file at File_Save, so a file that was opened and
                ' then saved is overwritten with the current form contents.
                WriteFile(File_Save)
                ' The redraw follows the write, so a failed write jumps to the Catch and skips it.
                If CanDraw() = True Then
                    Panel_Draw(Panel_Drawing.CreateGraphics(), 10, 10)
                End If
            Catch ex As Exception
                MessageBox.Show("Error on Save File : " + ex.Message)
            End Try
        End If
    End Sub

    Private Sub ToolStripMenuItem_SaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_SaveAs.Click
        'Save Data as Project *.norrofen file
        Try
            Dim SaveFileDialog1 As New SaveFileDialog

            SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            SaveFileDialog1.Filter = "Bending Moment End Plate Files (*.norrofen)|*.norrofen|" & "All Files (*.*)|*.*"

            ' If the dialog is cancelled, Check_Save and File_Save keep their old values, so a
            ' cancelled Save As changes nothing about where Save writes.
            If (SaveFileDialog1.ShowDialog(Me) = DialogResult.OK) Then
                ' The path and title are set before WriteFile runs. If the write then throws, the
                ' form still shows the new path and Save will use it.
                Check_Save = 1
                Globals.File_Save = SaveFileDialog1.FileName
                Me.Text = "Bending Moment End Plate" & " - " & Globals.File_Save
                WriteFile(Globals.File_Save)
            End If
            ' This check is outside the OK branch, so the panel is redrawn even when the dialog
            ' was cancelled.
            If CanDraw() = True Then
                Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
            End If

        Catch excpt As Exception
            MessageBox.Show("Error on Save As File : " & excpt.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the layout that ReadFile reads back by position: a # header, one value a line and a
    ''' blank line after each block.
    ''' </summary>
    Private Sub WriteFile(ByVal FileName As String)
        ' The StreamWriter constructor creates the file or truncates an existing one, so the new
        ' content replaces the old in full.
        Dim writer As New StreamWriter(FileName)
        ' Every block starts with a # tag and ends with an empty WriteLine. Adding, removing or
        ' reordering a line here moves every later value by one position unless ReadFile is
        ' changed the same way.
        writer.WriteLine("#TITLE")
        writer.WriteLine(TextBox_Title.Text)
        ' These four project values are written from fields rather than text boxes, so whatever
        ' was last stored in them goes to the file.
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
        ' Check box states are written as True or False, which ReadFile's CBool reads back.
        writer.WriteLine(CheckBox_OPTSC.Checked)
        writer.WriteLine(CheckBox_OPTDEFORM.Checked)
        writer.WriteLine()
        ' Close flushes the buffered text and releases the file. Without it the file could be left
        ' incomplete or locked.
        writer.Close()
    End Sub

    Private Sub ToolStripMenuItem_Project_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Project.Click
        Form_Project.Show()
    End Sub
    Private Sub ToolStripMenuItem_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Exit.Click
        Me.Close()
    End Sub
    Private Sub ToolStripMenuItem_Example_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Example.Click
        ' The example is read from the bin folder under the startup path. File_Save, Check_Save
        ' and the title are left as they were, so a later Save still goes to the previous path, or
        ' asks for one.
        ReadFile(Application.StartupPath & "\bin\Example.norrofen")
    End Sub
    Private Sub ToolStripMenuItem_About_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_About.Click
        Form_About.Show()
    End Sub

#End Region

#Region " Button "

    ' Each dialog disables Form_Main while it is open, fills its boxes on OK and redraws on closing.
    Private Sub Button_Section_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Section.Click
        Form_Section.Show()
    End Sub
    Private Sub Button_BoltGrade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_BoltGrade.Click
        Form_BoltGrade.Show()
    End Sub
    Private Sub Button_BeamGrade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_BeamGrade.Click
        Form_BeamGrade.Show()
    End Sub
    Private Sub Button_CleatGrade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_CleatGrade.Click
        Form_CleatGrade.Show()
    End Sub

    ''' <summary>
    ''' Puts every input back as the designer sets it, the read-only boxes' defaults included.
    ''' </summary>
    Private Sub Button_Reset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Reset.Click
        ' The fixed values "SM400", "1" and "2" are the defaults. Every other input is cleared to
        ' an empty string.
        TextBox_Title.Text = "Default Connection"
        TextBox_Section.Text = String.Empty
        TextBox_BOLT1.Text = String.Empty
        TextBox_BOLT2.Text = String.Empty
        TextBox_BOLT3.Text = "2"
        TextBox_BOLT4.Text = String.Empty
        TextBox_BOLT5.Text = "2"
        TextBox_BEAM1.Text = "SM400"
        TextBox_BEAM2.Text = String.Empty
        TextBox_BEAM3.Text = String.Empty
        TextBox_BEAM4.Text = String.Empty
        TextBox_BEAM5.Text = String.Empty
        TextBox_BEAM6.Text = String.Empty
        TextBox_CLEAT1.Text = "SM400"
        TextBox_CLEAT2.Text = "1"
        TextBox_CLEAT3.Text = String.Empty
        TextBox_DIST1.Text = String.Empty
        TextBox_DIST2.Text = String.Empty
        TextBox_DIST3.Text = String.Empty
        TextBox_FORC1.Text = "1"
        TextBox_FORC2.Text = String.Empty
        TextBox_FORC3.Text = String.Empty
        CheckBox_OPTSC.Checked = False
        CheckBox_OPTDEFORM.Checked = False
        Me.Text = "Bending Moment End Plate"
        ' Clears the panel; the figure stays off until Draw is pressed again.
        Panel_Drawing.Invalidate()
        Drawflag = False
    End Sub
    ''' <summary>
    ''' Draw is the only handler in this file that sets Drawflag to True. Reset sets it back to
    ''' False.
    ''' </summary>
    Private Sub Button_Draw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Draw.Click
        If CanDraw() = True Then
            Drawflag = True
            ' A fresh Draw drops any earlier pan and zoom. Offsets go back to 0 and both scales to
            ' 1 before drawing at position 10, 10.
            Transform_x = 0
            Transform_y = 0
            Zoom_x = 1
            Zoom_y = 1
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub

    ' The zoom and pan buttons of both tabs share zoom and offset; Form_Main_Resize redraws the
    ' panel of the tab that is showing.
    Private Sub ZoomIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_ZoomIn.Click, Button_ZoomIn2.Click
        ' Zoom changes only when FillAllData returns True for the tab that is selected, so nothing
        ' changes while that data is rejected.
        If FillAllData(TabControl.SelectedIndex) = True Then
            ' Zooming also ends pan mode, so a drag after zooming does not move the figure until
            ' Pan is pressed again.
            Moveflag = False
            ' Each press multiplies both scales by 1.2, so two presses give 1.44. Zoom Out divides
            ' by the same factor, so one press of each returns to the same scale, apart from
            ' floating-point rounding.
            Zoom_x *= 1.2
            Zoom_y *= 1.2
            ' The resize handler is called directly to redraw with the new scale; the form size
            ' does not change.
            Form_Main_Resize(Me, e)
        End If
    End Sub
    Private Sub ZoomOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Zoomout.Click, Button_ZoomOut2.Click
        If FillAllData(TabControl.SelectedIndex) = True Then
            Moveflag = False
            Zoom_x /= 1.2
            Zoom_y /= 1.2
            Form_Main_Resize(Me, e)
        End If
    End Sub
    ''' <summary>
    ''' Both pan buttons share this handler. The cursor branch uses Panel_Drawing only for
    ''' Button_Pan; any other sender sets the cursor on Panel_Result.
    ''' </summary>
    Private Sub Button_Pan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Pan.Click, Button_ZoomPan2.Click
        If FillAllData(TabControl.SelectedIndex) = True Then
            'Moving Figure
            Moveflag = True
            ' The hand cursor marks pan mode. MouseLeave puts back the default cursor.
            If sender Is Button_Pan Then Panel_Drawing.Cursor = Cursors.Hand Else Panel_Result.Cursor = Cursors.Hand
        End If
    End Sub
    Private Sub Button_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Print.Click
        ' Print_Page starts at 0 so the first page gets the summary and the drawing. PrintPage
        ' reads the report from FiletoPrint page by page.
        Print_Page = 0
        ' Assigning the document before showing the dialog makes the chosen printer and settings
        ' apply to PrintDocument.
        PrintDialog.Document = PrintDocument
        If PrintDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The report is opened only after OK, so a cancelled dialog opens nothing. Print
            ' raises PrintPage once per page until HasMorePages is False, and all pages read from
            ' this one reader.
            FiletoPrint = New IO.StreamReader(Application.StartupPath & "\bin\NORROFEN.out")
            Try
                PrintDocument.Print()
            Finally
                FiletoPrint.Close()
            End Try
        End If
    End Sub

    'Moving Drawing
    Private Sub Panel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Drawing.MouseDown, Panel_Result.MouseDown
        ' Only the left button records the drag start. It stores the mouse point together with the
        ' offset at that moment, and MouseMove measures the drag against both.
        If e.Button = MouseButtons.Left Then
            x1 = e.X
            y1 = e.Y
            Ordinate_x = Transform_x
            Ordinate_y = Transform_y
        End If
    End Sub
    Private Sub Panel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Drawing.MouseMove, Panel_Result.MouseMove
        ' Dragging moves the figure only while pan mode is on. Otherwise mouse moves over either
        ' panel are ignored.
        If Moveflag = True Then
            If e.Button = MouseButtons.Left Then
                ' The offset is the one at mouse-down plus the whole drag so far.
                Transform_x = Ordinate_x + (e.X - x1)
                Transform_y = Ordinate_y + (e.Y - y1)
                Form_Main_Resize(Me, e)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Leaving the panel ends pan mode, so Pan has to be pressed again before dragging.
    ''' </summary>
    Private Sub Panel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Drawing.MouseLeave, Panel_Result.MouseLeave
        ' Cursor is set on sender through late binding, so whichever of the two panels raised the
        ' event gets its default cursor back.
        sender.Cursor = Cursors.Default
        Moveflag = False
    End Sub

    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage
        ' The fonts are created again for every page and disposed in the Finally below.
        Dim TitleFont As New Font("Cordia New", 14)
        Dim TitleFont2 As New Font("Cordia New", 18, FontStyle.Bold)
        Dim HeadFont As New Font("Courier New", 6)

        Dim leftMargin As Single
        Dim topMargin As Single
        Dim bottomMargin As Single
        Dim rightMargin As Single

        Dim Fonthight As Single
        Dim strings As String = Nothing
        Dim counter As Integer
        Dim max_line As Integer
        Dim mark As Single

        ' The frame lies 20 units outside the left and right margins and 40 outside the top and
        ' bottom.
        leftMargin = e.MarginBounds.Left - 20
        rightMargin = e.MarginBounds.Right + 20
        topMargin = e.MarginBounds.Top - 40
        bottomMargin = e.MarginBounds.Bottom + 40
        ' The report line height comes from the printer Graphics, so the number of lines that fit
        ' depends on the device.
        Fonthight = HeadFont.GetHeight(e.Graphics)

        'Draw Picture
        If Print_Page = 0 Then
            ' Draw_Bitmap runs only for the first page. It also sets Cleat_y, which the cleat line
            ' below prints.
            Draw_Bitmap(e.Graphics, 0, 0)
        End If
        ' The image is loaded on every page but drawn only on the first. It is disposed in the
        ' Finally.
        Dim Bit_one As New Bitmap(Application.StartupPath & "/bin/drawing_NORROFEN.jpg")

        Try
            ' Frame and title block.
            e.Graphics.DrawLine(Pens.Black, leftMargin, topMargin, rightMargin, topMargin)
            e.Graphics.DrawLine(Pens.Black, leftMargin, bottomMargin, rightMargin, bottomMargin)
            e.Graphics.DrawLine(Pens.Black, leftMargin, topMargin, leftMargin, bottomMargin)
            e.Graphics.DrawLine(Pens.Black, rightMargin, topMargin, rightMargin, bottomMargin)
            ' The title block is 150 tall. A divider 200 in from the left separates it, and five
            ' rows 30 apart sit to its right, with their text at +220.
            e.Graphics.DrawLine(Pens.Black, leftMargin + 200, topMargin, leftMargin + 200, topMargin + 150)
            ' Short dividers 100 from the right edge box off the page number in the top row and
            ' the date in the bottom row.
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
            e.Graphics.DrawString("Date: " & Date.Today, TitleFont, Brushes.Black, rightMargin - 100, topMargin + 120, New StringFormat)
            ' Print_Page counts from 0, so the label shows it plus one.
            e.Graphics.DrawString("Page: " & CStr(Print_Page + 1), TitleFont, Brushes.Black, rightMargin - 100, topMargin, New StringFormat)

            If Print_Page = 0 Then
                e.Graphics.DrawString("Bending Moment End Plate", TitleFont2, Brushes.Black, leftMargin + 350, topMargin + 160, New StringFormat)
                e.Graphics.DrawString("Beam:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 190, New StringFormat)
                e.Graphics.DrawString("Cleat:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 210, New StringFormat)
                e.Graphics.DrawString("Bolt:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 230, New StringFormat)
                e.Graphics.DrawString("Stress Range:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 250, New StringFormat)
                e.Graphics.DrawString("Connection:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 270, New StringFormat)
                e.Graphics.DrawString(TextBox_Section.Text, TitleFont, Brushes.Black, leftMargin + 450, topMargin + 190, New StringFormat)
                ' Cleat_y, the plate height, was just set by Draw_Bitmap.
                e.Graphics.DrawString(TextBox_CLEAT2.Text & " PL-" & TextBox_CLEAT3.Text & "X" & Cleat_y, TitleFont, _
                                      Brushes.Black, leftMargin + 450, topMargin + 210, New StringFormat)
                ' CInt throws on empty or non-numeric bolt entries; the Catch below then shows the
                ' message. The count is BOLT2 times BOLT3, so 3 and 2 print "6 - M" followed by
                ' BOLT4.
                e.Graphics.DrawString(CInt(TextBox_BOLT2.Text) * CInt(TextBox_BOLT3.Text) & " - M" & TextBox_BOLT4.Text & "(" & TextBox_BOLT1.Text & ")", _
                                      TitleFont, Brushes.Black, leftMargin + 450, topMargin + 230, New StringFormat)
                e.Graphics.DrawString(temp_min & " / " & temp_max, TitleFont, Brushes.Black, leftMargin + 450, topMargin + 250, New StringFormat)
                ' A check value of 0 prints Accept. Any other value prints Reject.
                If check = 0 Then
                    e.Graphics.DrawString("Accept", TitleFont, Brushes.Black, leftMargin + 450, topMargin + 270, New StringFormat)
                Else
                    e.Graphics.DrawString("Reject", TitleFont, Brushes.Black, leftMargin + 450, topMargin + 270, New StringFormat)
                End If

                ' The report starts below the drawing, which ends at topMargin + 690.
                mark = topMargin + 700
                ' The image is drawn 350 by 350 at topMargin + 340, so it ends at + 690, just
                ' above mark.
                e.Graphics.DrawImage(Bit_one, leftMargin + 10, topMargin + 340, 350, 350)

                ' The centre divider splits the report into two columns from mark down to the
                ' frame bottom.
                e.Graphics.DrawLine(Pens.Black, CInt((leftMargin + rightMargin) / 2), mark, CInt((leftMargin + rightMargin) / 2), bottomMargin)
                e.Graphics.DrawLine(Pens.Black, leftMargin, mark, rightMargin, mark)
            Else
                ' Later pages have no summary, so the report columns start right under the title
                ' block.
                mark = topMargin + 150
                e.Graphics.DrawLine(Pens.Black, CInt((leftMargin + rightMargin) / 2), topMargin + 150, CInt((leftMargin + rightMargin) / 2), bottomMargin)
            End If

            ' NORROFEN.out goes in two columns, as many lines as fit below mark less three.
            max_line = (bottomMargin - mark) / Fonthight - 3
            'print left
            strings = FiletoPrint.ReadLine()
            ' Because the loop test is counter <= max_line, each column holds max_line + 1 lines.
            ' If bottomMargin - mark is 600 and the font height is 10, max_line is 57 and each
            ' column takes 58 lines.
            counter = 0
            Do While (strings IsNot Nothing) And counter <= max_line
                mark += Fonthight
                counter += 1
                e.Graphics.DrawString(strings, HeadFont, Brushes.Black, leftMargin + 20, mark, New StringFormat)
                strings = FiletoPrint.ReadLine()
            Loop

            ' Moving mark back by the lines just printed returns it to the top of the column, so
            ' the right column starts level with the left one.
            mark -= Fonthight * counter

            'print right
            counter = 0
            ' The right column goes on from the line still held in strings, so no report line is
            ' skipped between the columns.
            Do While (strings IsNot Nothing) And counter <= max_line
                mark += Fonthight
                counter += 1
                e.Graphics.DrawString(strings, HeadFont, Brushes.Black, CInt((leftMargin + rightMargin) / 2) + 20, mark, New StringFormat)
                strings = FiletoPrint.ReadLine()
            Loop

            ' A line still held means the report goes on over another page.
            If strings IsNot Nothing Then
                ' The reader keeps its position between calls, so the next PrintPage carries on
                ' from where this page stopped.
                e.HasMorePages = True
                Print_Page = Print_Page + 1
            Else
                e.HasMorePages = False
            End If

        Catch Excpt As Exception
            ' After an error the page stops here with HasMorePages left False, so the print job
            ' ends.
            MessageBox.Show("Error on PrintPage : " & Excpt.Message)
        Finally
            Bit_one.Dispose()
            TitleFont.Dispose()
            TitleFont2.Dispose()
            HeadFont.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Leaving a box that changes the geometry redraws at once, provided CanDraw accepts the data.
    ''' </summary>
    Private Sub TextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_BEAM2.Leave, TextBox_BEAM4.Leave, TextBox_BOLT2.Leave, TextBox_BOLT3.Leave, TextBox_BOLT4.Leave, TextBox_CLEAT3.Leave, TextBox_DIST1.Leave, TextBox_DIST2.Leave, TextBox_DIST3.Leave
        ' Only the boxes listed in Handles trigger a redraw on leaving. Changes to other inputs
        ' appear only at the next draw.
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub

#End Region

End Class
