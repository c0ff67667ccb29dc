' Handles the main form's buttons, mouse panning, printing and keyboard shortcuts for the welded
' shear plate connection. Zoom and pan state lives in form fields that the handlers for both
' panels update. Panning takes three steps: the Pan button sets Moveflag, MouseDown records the
' anchor, and MouseMove shifts the offset while the left button is held, until MouseLeave or a
' zoom clears Moveflag. Printing opens the calculation output file, and PrintDocument_PrintPage
' draws one page per call from it, asking for another page while lines remain.
Imports System.Drawing.Printing
Imports System.IO

Partial Public Class Form_Main
    Inherits Form

#Region " Button "

    Private Sub Button_Reset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Reset.Click
        ' Every box goes back to what the designer gives it, the read-only defaults included.
        TextBox_Title.Text = "Default Connection"
        TextBox_Section.Text = String.Empty
        TextBox_BOLT1.Text = String.Empty
        TextBox_BOLT2.Text = String.Empty
        TextBox_BOLT3.Text = String.Empty
        TextBox_BOLT4.Text = String.Empty
        ' These integer literals become the text "2", "1" and "0", which pass FillAllData: a hole
        ' clearance above zero, an integer load case count above zero, and a moment that may be
        ' zero.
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
        TextBox_FORC3.Text = 0
        TextBox_WELD1.Text = String.Empty
        TextBox_WELD2.Text = "E70XX"
        TextBox_WELD3.Text = String.Empty
        TextBox_WELD4.Text = String.Empty
        CheckBox_OPTSC.Checked = False
        CheckBox_OPTDEFORM.Checked = False
        ' SM400 leaves the weld grade unlocked, as the designer has it.
        Button_WeldGrade.Enabled = True
        TextBox_WELD2.ReadOnly = True
        TextBox_WELD2.BackColor = Color.White
        Me.Text = "Welded Shear Plate"
        ' Every box CanDraw tests is emptied above, so CanDraw is False after a reset until new
        ' values are entered.
        Panel_Drawing.Invalidate()
        ' Drawflag is cleared here and set again only by a successful Draw click.
        Drawflag = False
    End Sub
    Private Sub Button_Draw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Draw.Click
        ' Only the nine drawing fields need to be numeric here; full validation is left to the
        ' zoom and pan buttons.
        If CanDraw() = True Then
            Drawflag = True
            ' A fresh draw resets offset and zoom to identity.
            Transform_x = 0
            Transform_y = 0
            Zoom_x = 1
            Zoom_y = 1
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    ''' <summary>
    ''' Zoom and pan serve both views: the buttons under the sketch redraw it, the result view's
    ''' buttons (ZoomIn2, ZoomOut2, ZoomPan2) the coloured result sketch. Zoom and offset are shared.
    ''' </summary>
    Private Sub ZoomIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_ZoomIn.Click, Button_ZoomIn2.Click
        'Zoom In
        If FillAllData(TabControl.SelectedIndex) = True Then
            ' Zooming ends any pan mode left on, so a later drag does not move the sketch until
            ' Pan is pressed again.
            Moveflag = False
            ' Each click scales by 1.2, so two clicks give 1.44. Zoom out divides by the same
            ' factor, so one click in and one out return to about 1.
            Zoom_x *= 1.2
            Zoom_y *= 1.2
            ' The button that raised the event picks which panel is redrawn, since both buttons
            ' share this handler.
            If sender Is Button_ZoomIn2 Then Panel_Draw_Result(Panel_Result.CreateGraphics, 10, 10) Else Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub ZoomOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Zoomout.Click, Button_ZoomOut2.Click
        'Zoom Out
        If FillAllData(TabControl.SelectedIndex) = True Then
            Moveflag = False
            ' Dividing by 1.2 undoes one zoom-in step: from 1.44 one click gives 1.2.
            Zoom_x /= 1.2
            Zoom_y /= 1.2
            ' The result panel is redrawn only for ZoomOut2; the sketch button redraws the drawing
            ' panel.
            If sender Is Button_ZoomOut2 Then Panel_Draw_Result(Panel_Result.CreateGraphics, 10, 10) Else Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub
    Private Sub Button_Pan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Pan.Click, Button_ZoomPan2.Click
        ' Pan mode is entered only after full validation, so a drag never moves a sketch whose
        ' inputs fail FillAllData.
        If FillAllData(TabControl.SelectedIndex) = True Then
            'Moving Figure
            Moveflag = True
            ' The hand cursor is set only on the panel matching the pressed button; MouseLeave
            ' restores it.
            If sender Is Button_ZoomPan2 Then Panel_Result.Cursor = Cursors.Hand Else Panel_Drawing.Cursor = Cursors.Hand
        End If
    End Sub
    Private Sub Button_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Print.Click
        ' Print_Page must start at 0 so the first page gets the result summary and drawing.
        ' FiletoPrint is opened before Print and closed after it, because PrintPage reads the
        ' calculation output from it page by page.
        Print_Page = 0
        PrintDialog.Document = PrintDocument
        ' Cancelling the dialog leaves the output file unopened and prints nothing.
        If PrintDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The output file is opened outside the Try, so a missing file throws from here and
            ' Print is never called.
            FiletoPrint = New IO.StreamReader(Application.StartupPath & "\bin\SOLSAREN.out")
            Try
                PrintDocument.Print()
            Finally
                FiletoPrint.Close()
            End Try
        End If
    End Sub

    'Moving Drawing
    Private Sub Panel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Drawing.MouseDown, Panel_Result.MouseDown
        ' The anchor point and the offset at the press are recorded on every left press, whether
        ' or not pan mode is on. MouseMove then measures the drag from them.
        If e.Button = MouseButtons.Left Then
            x1 = e.X
            y1 = e.Y
            Ordinate_x = Transform_x
            Ordinate_y = Transform_y
        End If
    End Sub
    Private Sub Panel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Drawing.MouseMove, Panel_Result.MouseMove
        If Moveflag = True Then
            If e.Button = MouseButtons.Left Then
                ' The offset is the offset at mouse-down plus the total drag so far.
                Transform_x = Ordinate_x + (e.X - x1)
                Transform_y = Ordinate_y + (e.Y - y1)
                ' Mouse-drag redraws use only CanDraw, not FillAllData, so dragging stays cheap
                ' and shows no messages.
                If CanDraw() = True Then
                    If sender Is Panel_Result Then Panel_Draw_Result(Panel_Result.CreateGraphics, 10, 10) Else Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Leaving either panel ends pan mode, so Pan has to be pressed again before dragging.
    ''' </summary>
    Private Sub Panel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Drawing.MouseLeave, Panel_Result.MouseLeave
        ' sender is typed Object, so Cursor is resolved by late binding, which lets one handler
        ' serve both panels.
        sender.Cursor = Cursors.Default
        Moveflag = False
    End Sub

    ''' <summary>
    ''' Each call draws one page: the frame and title block, then on the first page also a summary
    ''' and the front view. The output lines fill a left and then a right column below that.
    ''' FiletoPrint and Print_Page persist between calls, and they decide where each page resumes.
    ''' </summary>
    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage
        Dim TitleFont As New Font("Cordia New", 14)
        Dim TitleFont2 As New Font("Cordia New", 18, FontStyle.Bold)
        Dim TitleFont3 As New Font("Cordia New", 14, FontStyle.Underline)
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

        ' The frame lies 20 units outside the printer margins on each side and 40 above and below.
        leftMargin = e.MarginBounds.Left - 20
        rightMargin = e.MarginBounds.Right + 20
        topMargin = e.MarginBounds.Top - 40
        bottomMargin = e.MarginBounds.Bottom + 40
        ' One output line takes the height of the 6-point Courier font, which sets how many lines
        ' fit per column.
        Fonthight = HeadFont.GetHeight(e.Graphics)

        'Draw Picture
        If Print_Page = 0 Then
            ' Draw_Bitmap is called on the first page only and before the JPEG is opened. The file
            ' is then loaded on every page, outside the Try, so a missing file throws before
            ' anything is drawn.
            Draw_Bitmap(e.Graphics, 0, 0)
        End If
        Dim Bit_one As New Bitmap(Application.StartupPath & "/bin/drawing_SOLSAREN.jpg")

        Try
            ' Draws the frame.
            e.Graphics.DrawLine(Pens.Black, leftMargin, topMargin, rightMargin, topMargin)
            e.Graphics.DrawLine(Pens.Black, leftMargin, bottomMargin, rightMargin, bottomMargin)
            e.Graphics.DrawLine(Pens.Black, leftMargin, topMargin, leftMargin, bottomMargin)
            e.Graphics.DrawLine(Pens.Black, rightMargin, topMargin, rightMargin, bottomMargin)
            ' The title block is 150 high, split into five 30-high rows right of a 200-wide left
            ' cell, with a 100-wide cell at the right end of the top and bottom rows.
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
            e.Graphics.DrawString("Date: " & Date.Today, TitleFont, Brushes.Black, rightMargin - 100, topMargin + 120, New StringFormat)
            ' Print_Page counts from 0, so the first page prints as Page 1.
            e.Graphics.DrawString("Page: " & CStr(Print_Page + 1), TitleFont, Brushes.Black, rightMargin - 100, topMargin, New StringFormat)

            If Print_Page = 0 Then
                e.Graphics.DrawString("Welded Shear Plate", TitleFont2, Brushes.Black, leftMargin + 350, topMargin + 160, New StringFormat)
                e.Graphics.DrawString("Beam:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 190, New StringFormat)
                e.Graphics.DrawString("Cleat:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 210, New StringFormat)
                e.Graphics.DrawString("Bolt:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 230, New StringFormat)
                e.Graphics.DrawString("Weld:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 250, New StringFormat)
                e.Graphics.DrawString("Stress Range:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 270, New StringFormat)
                e.Graphics.DrawString("Connection:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 290, New StringFormat)
                e.Graphics.DrawString(TextBox_Section.Text, TitleFont, Brushes.Black, leftMargin + 450, topMargin + 190, New StringFormat)
                ' Gives the plate count, then PL-thickness X Cleat_y X Cleat_x.
                e.Graphics.DrawString(TextBox_CLEAT2.Text & " PL-" & TextBox_CLEAT3.Text & "X" & Cleat_y & "X" & Cleat_x, TitleFont, _
                                      Brushes.Black, leftMargin + 450, topMargin + 210, New StringFormat)
                ' Bolt count is BOLT2 times BOLT3, so 2 and 4 give "8 - M" followed by BOLT4.
                e.Graphics.DrawString(CInt(TextBox_BOLT2.Text) * CInt(TextBox_BOLT3.Text) & " - M" & TextBox_BOLT4.Text & "(" & TextBox_BOLT1.Text & ")", _
                                      TitleFont, Brushes.Black, leftMargin + 450, topMargin + 230, New StringFormat)
                ' Weld type, size in mm and grade, for example "FILLET 6(E70XX)".
                e.Graphics.DrawString(TextBox_WELD1.Text & " " & TextBox_WELD4.Text & "(" & TextBox_WELD2.Text & ")", TitleFont, Brushes.Black, leftMargin + 450, topMargin + 250, New StringFormat)
                ' The stress range prints as the minimum and maximum separated by a slash.
                e.Graphics.DrawString(temp_min & " / " & temp_max, TitleFont, Brushes.Black, leftMargin + 450, topMargin + 270, New StringFormat)
                ' A check value of 0 prints Accept; any other value prints Reject.
                If check = 0 Then
                    e.Graphics.DrawString("Accept", TitleFont, Brushes.Black, leftMargin + 450, topMargin + 290, New StringFormat)
                Else
                    e.Graphics.DrawString("Reject", TitleFont, Brushes.Black, leftMargin + 450, topMargin + 290, New StringFormat)
                End If

                ' Page 0 keeps the output for below the view, which ends at topMargin + 690.
                mark = topMargin + 700
                'preparing drawing
                e.Graphics.DrawString("Front View", TitleFont3, Brushes.Black, leftMargin + 10, topMargin + 320, New StringFormat)
                e.Graphics.DrawImage(Bit_one, leftMargin + 10, topMargin + 340, 350, 350)

                ' The vertical divider at the page centre splits the output into two columns, and
                ' CInt rounds the midpoint to a whole coordinate.
                e.Graphics.DrawLine(Pens.Black, CInt((leftMargin + rightMargin) / 2), mark, CInt((leftMargin + rightMargin) / 2), bottomMargin)
                e.Graphics.DrawLine(Pens.Black, leftMargin, mark, rightMargin, mark)
            Else
                ' Later pages have no summary, so the output starts straight below the title
                ' block.
                mark = topMargin + 150
                e.Graphics.DrawLine(Pens.Black, CInt((leftMargin + rightMargin) / 2), topMargin + 150, CInt((leftMargin + rightMargin) / 2), bottomMargin)
            End If

            ' Lines that fit below mark, less three as spare.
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

            ' Moving mark back by the lines just printed returns it to the column top, so the
            ' right column starts level with the left.
            mark -= Fonthight * counter

            'print right
            counter = 0
            Do While (strings IsNot Nothing) And counter <= max_line
                mark += Fonthight
                counter += 1
                e.Graphics.DrawString(strings, HeadFont, Brushes.Black, CInt((leftMargin + rightMargin) / 2) + 20, mark, New StringFormat)
                strings = FiletoPrint.ReadLine()
            Loop

            ' A line still held here means the file was not exhausted, so another page is
            ' requested and Print_Page moves on.
            If strings IsNot Nothing Then
                e.HasMorePages = True
                Print_Page = Print_Page + 1
            Else
                e.HasMorePages = False
            End If

        Catch Excpt As Exception
            ' After an exception HasMorePages keeps its default False, so printing ends with this
            ' page.
            MessageBox.Show("Error on PrintPage : " & Excpt.Message)
        Finally
            ' The bitmap and fonts are created on every page, so they are released on every page,
            ' even after an error.
            Bit_one.Dispose()
            TitleFont.Dispose()
            TitleFont2.Dispose()
            TitleFont3.Dispose()
            HeadFont.Dispose()
        End Try

    End Sub

    Private Sub ToolStripMenuItem_Help_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Help.Click
        ' Opens the help file with whatever program is associated with .chm files.
        System.Diagnostics.Process.Start(Application.StartupPath & "\Help.chm")
    End Sub

#End Region

#Region "Form Main Key Down"
    Private Sub Form_Main_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' F1 is tested first and needs no modifier.
        If e.KeyCode = Keys.F1 Then 'Help function
            ToolStripMenuItem_Help_Click(Me, e)
        ElseIf e.Control And e.KeyCode = Keys.N Then 'Ctrl + N = New Project
            ToolStripMenuItem_New_Click(Me, e)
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
