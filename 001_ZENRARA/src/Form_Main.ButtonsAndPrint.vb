' Handles the main form's buttons, mouse dragging and printing. Drawing, zooming, panning and
' changing the view all share the fields Transform_x/y, Zoom_x/y, Moveflag and Show_Flag, and they
' redraw either directly or through Form_Main_Resize. Panning takes three mouse events in order:
' MouseDown records the start point, MouseMove adds the drag while Moveflag is set, and MouseLeave
' ends pan mode. Printing opens ZENRARA.out into FiletoPrint before the job starts and closes it
' after the job ends. PrintPage then continues reading that reader across its calls, one call per
' page.
Imports System.Drawing.Printing

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region " Button "

    ' Each dialog disables Form_Main while open, fills its boxes on OK and redraws on closing.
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
    ''' Handles both the Reset button and the New menu item. The project fields printed in the title
    ''' block are not touched here.
    ''' </summary>
    Private Sub Button_Reset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Reset.Click, ToolStripMenuItem_New.Click
        TextBox_Title.Text = String.Empty
        TextBox_Section.Text = String.Empty
        TextBox_BOLT1.Text = String.Empty
        TextBox_BOLT2.Text = String.Empty
        TextBox_BOLT3.Text = String.Empty
        TextBox_BOLT4.Text = String.Empty
        ' The defaults: hole clearance 2, grades SM400, one load case.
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
        TextBox_SUPP1.Text = String.Empty
        Me.Text = "Angle Cleat Plate"
        ' With Drawflag False the figure stays off until Draw is pressed again.
        Panel_Drawing.Invalidate()
        Drawflag = False
    End Sub

    Private Sub Button_Draw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Draw.Click
        ' When CanDraw rejects the inputs, nothing is drawn and the current zoom and offset stay
        ' as they were.
        If CanDraw() = True Then
            Drawflag = True
            ' A fresh draw resets offset and zoom.
            Transform_x = 0
            Transform_y = 0
            Zoom_x = 1
            Zoom_y = 1
            ' What CreateGraphics draws is not kept, so any later repaint wipes it. That is why
            ' Form_Main_Resize draws again after moves, resizes and focus changes.
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub

    ''' <summary>
    ''' Zoom in and out on either tab: each step multiplies or divides the zoom by 1.2. Zoom and
    ''' offset are shared by the input and result drawings.
    ''' </summary>
    Private Sub ZoomIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_ZoomIn.Click, Button_ZoomIn2.Click, Button_Zoomout.Click, Button_ZoomOut2.Click
        ' The zoom changes only when FillAllData accepts the data of the selected tab.
        If FillAllData(TabControl.SelectedIndex) = True Then
            ' Zooming also ends pan mode.
            Moveflag = False
            ' Either zoom-in button multiplies by 1.2 and either zoom-out button divides by 1.2.
            ' For example, two steps in from 1 give 1.44, and one step out from there gives 1.2.
            Dim factor As Double = If(sender Is Button_ZoomIn Or sender Is Button_ZoomIn2, 1.2, 1 / 1.2)
            Zoom_x *= factor
            Zoom_y *= factor
            Form_Main_Resize(Me, e)
        End If
    End Sub

    ''' <summary>
    ''' Pan mode on the panel that holds the button; the hand cursor marks it until the mouse
    ''' leaves the panel.
    ''' </summary>
    Private Sub Button_Pan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Pan.Click, Button_ZoomPan2.Click
        If FillAllData(TabControl.SelectedIndex) = True Then
            Moveflag = True
            ' sender is typed as Object, so Parent and Cursor are resolved at run time. The hand
            ' cursor goes on whichever panel holds the pressed button.
            sender.Parent.Cursor = Cursors.Hand
        End If
    End Sub

    ''' <summary>
    ''' XY draws the side view (Show_Flag 0), XZ the section (1), on both tabs; the button of the
    ''' other view shows.
    ''' </summary>
    Private Sub Button_XY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_XY.Click, Button_XZ.Click, Button_XY2.Click, Button_XZ2.Click
        ' Button_XY or Button_XY2 gives 0. Either XZ button gives 1.
        Show_Flag = If(sender Is Button_XY Or sender Is Button_XY2, 0, 1)
        ' Only the buttons for the other view stay visible. After XY is pressed, only XZ and XZ2
        ' show.
        Button_XY.Visible = (Show_Flag = 1)
        Button_XY2.Visible = (Show_Flag = 1)
        Button_XZ.Visible = (Show_Flag = 0)
        Button_XZ2.Visible = (Show_Flag = 0)
        ' The buttons switch even when FillAllData fails. Only the redraw waits for valid data.
        If FillAllData(TabControl.SelectedIndex) = True Then
            Moveflag = False
            Form_Main_Resize(Me, e)
        End If
    End Sub

    Private Sub Button_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Print.Click
        ' Page 0 gets the summary and the drawings; PrintPage reads ZENRARA.out page by page.
        Print_Page = 0
        PrintDialog.Document = PrintDocument
        If PrintDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The reader must already be open when Print is called, because every PrintPage call
            ' continues from where the previous page stopped reading.
            FiletoPrint = New IO.StreamReader(Application.StartupPath & "\bin\ZENRARA.out")
            Try
                ' Print raises PrintPage once per page for as long as HasMorePages is True.
                ' Finally closes the reader even when printing throws.
                PrintDocument.Print()
            Finally
                FiletoPrint.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Leaving a box that changes the geometry redraws at once, provided CanDraw accepts the data.
    ''' </summary>
    Private Sub TextBox_BOLT2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_BOLT2.Leave, TextBox_BOLT3.Leave, TextBox_BOLT4.Leave, TextBox_BEAM2.Leave, TextBox_BEAM4.Leave, TextBox_CLEAT2.Leave, TextBox_CLEAT3.Leave, TextBox_DIST1.Leave, TextBox_DIST2.Leave, TextBox_DIST3.Leave
        If CanDraw() = True Then
            Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub

    'Moving Drawing
    Private Sub Panel_Drawing_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Drawing.MouseDown, Panel_Result.MouseDown
        ' The start point and the offset are kept, so a drag moves from the latest position.
        If e.Button = MouseButtons.Left Then
            ' Both panels share these handlers and fields, so a drag on either tab moves the same
            ' offset. The start is recorded even outside pan mode.
            x1 = e.X
            y1 = e.Y
            Ordinate_x = Transform_x
            Ordinate_y = Transform_y
        End If
    End Sub
    Private Sub Panel_Drawing_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Drawing.MouseMove, Panel_Result.MouseMove
        If Moveflag = True Then
            If e.Button = MouseButtons.Left Then
                ' The offset at mouse-down plus the drag so far.
                Transform_x = Ordinate_x + (e.X - x1)
                Transform_y = Ordinate_y + (e.Y - y1)
                Form_Main_Resize(Me, e)
            End If
        End If
    End Sub
    Private Sub Panel_Drawing_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Drawing.MouseLeave, Panel_Result.MouseLeave
        ' Leaving the panel ends pan mode, so Pan must be pressed again before the next drag.
        sender.Cursor = Cursors.Default
        Moveflag = False
    End Sub

#End Region

#Region " Print "

    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage
        ' The fonts are created on every page and disposed in the Finally below.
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

        ' The frame lies 20 outside the left and right margins and 40 outside the top and bottom.
        leftMargin = e.MarginBounds.Left - 20
        rightMargin = e.MarginBounds.Right + 20
        topMargin = e.MarginBounds.Top - 40
        bottomMargin = e.MarginBounds.Bottom + 40
        ' The line height of HeadFont in this page's units. It sets the row pitch of both text
        ' columns.
        Fonthight = HeadFont.GetHeight(e.Graphics)

        ' Any exception goes to the Catch, which shows a message. An example is CInt on an empty
        ' bolt box. HasMorePages is then still False, so the job ends after this page.
        Try
            'Draw Picture
            If Print_Page = 0 Then
                ' Draw_Bitmap runs only on the first page. It runs before page 0 loads the two
                ' drawing files further down.
                Draw_Bitmap(e.Graphics, 0, 0)
            End If

            ' Frame and title block.
            e.Graphics.DrawRectangle(Pens.Black, leftMargin, topMargin, rightMargin - leftMargin, bottomMargin - topMargin)
            ' The title block is 150 high. This divider sets the left 200 apart from the text
            ' rows.
            e.Graphics.DrawLine(Pens.Black, leftMargin + 200, topMargin, leftMargin + 200, topMargin + 150)
            ' The right-hand 100 are boxed only in the top row, which holds the page number, and
            ' the bottom row, which holds the date.
            e.Graphics.DrawLine(Pens.Black, rightMargin - 100, topMargin, rightMargin - 100, topMargin + 30)
            e.Graphics.DrawLine(Pens.Black, rightMargin - 100, topMargin + 120, rightMargin - 100, topMargin + 150)
            ' Lines at 30, 60, 90 and 120 split the block into five rows. Each DrawString below
            ' fills one row, at offsets 0 to 120.
            For row As Integer = 1 To 4
                e.Graphics.DrawLine(Pens.Black, leftMargin + 200, topMargin + 30 * row, rightMargin, topMargin + 30 * row)
            Next
            e.Graphics.DrawLine(Pens.Black, leftMargin, topMargin + 150, rightMargin, topMargin + 150)
            e.Graphics.DrawString("Job No: " & Project_JobNo, TitleFont, Brushes.Black, leftMargin + 220, topMargin, New StringFormat)
            e.Graphics.DrawString("Job Title: " & TextBox_Title.Text, TitleFont, Brushes.Black, leftMargin + 220, topMargin + 30, New StringFormat)
            e.Graphics.DrawString("Revised: " & Project_Revise, TitleFont, Brushes.Black, leftMargin + 220, topMargin + 60, New StringFormat)
            e.Graphics.DrawString("Engineer: " & Project_Engineer, TitleFont, Brushes.Black, leftMargin + 220, topMargin + 90, New StringFormat)
            e.Graphics.DrawString("Checked By: " & Project_Check, TitleFont, Brushes.Black, leftMargin + 220, topMargin + 120, New StringFormat)
            e.Graphics.DrawString("Date: " & Date.Today, TitleFont, Brushes.Black, rightMargin - 100, topMargin + 120, New StringFormat)
            ' Print_Page counts from 0, so the first page prints as page 1.
            e.Graphics.DrawString("Page: " & CStr(Print_Page + 1), TitleFont, Brushes.Black, rightMargin - 100, topMargin, New StringFormat)

            If Print_Page = 0 Then
                e.Graphics.DrawString("Angle Cleat Plate", TitleFont2, Brushes.Black, leftMargin + 350, topMargin + 160, New StringFormat)
                e.Graphics.DrawString("Beam:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 190, New StringFormat)
                e.Graphics.DrawString("Cleat:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 210, New StringFormat)
                e.Graphics.DrawString("Bolt:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 230, New StringFormat)
                e.Graphics.DrawString("Stress Range:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 250, New StringFormat)
                e.Graphics.DrawString("Connection:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 270, New StringFormat)
                e.Graphics.DrawString(TextBox_Section.Text, TitleFont, Brushes.Black, leftMargin + 450, topMargin + 190, New StringFormat)
                ' Grade, then the number of angles, leg thickness, height and length.
                e.Graphics.DrawString(TextBox_CLEAT1.Text & " " & TextBox_CLEAT2.Text & " L-" & TextBox_CLEAT3.Text & "X" & Cleat_y & "X" & Cleat_x, TitleFont, _
                                      Brushes.Black, leftMargin + 450, topMargin + 210, New StringFormat)
                ' Bolt count is rows times columns.
                e.Graphics.DrawString(CInt(TextBox_BOLT2.Text) * CInt(TextBox_BOLT3.Text) & " - M" & TextBox_BOLT4.Text & "(" & TextBox_BOLT1.Text & ")", _
                                      TitleFont, Brushes.Black, leftMargin + 450, topMargin + 230, New StringFormat)
                ' These are the smallest and largest ratios from the last design run, already
                ' formatted to two decimals.
                e.Graphics.DrawString(temp_min & " / " & temp_max, TitleFont, Brushes.Black, leftMargin + 450, topMargin + 250, New StringFormat)
                ' check is 0 only when no ratio from the last design run was above 1.
                e.Graphics.DrawString(If(check = 0, "Accept", "Reject"), TitleFont, Brushes.Black, leftMargin + 450, topMargin + 270, New StringFormat)

                ' The text starts at 700, just under the drawings, which span 340 to 690 below the
                ' top margin.
                mark = topMargin + 700
                e.Graphics.DrawString("Side View", TitleFont3, Brushes.Black, leftMargin + 10, topMargin + 320, New StringFormat)
                e.Graphics.DrawString("Top View", TitleFont3, Brushes.Black, leftMargin + 350, topMargin + 320, New StringFormat)
                ' GDI+ gets the path as it is, which MONO_IOMAP does not map, so it takes slashes.
                Using Bit_one As New Bitmap(Application.StartupPath & "/bin/drawing_ZENRARA.jpg"), Bit_two As New Bitmap(Application.StartupPath & "/bin/drawing_ZENRARA2.jpg")
                    ' Both images are scaled into 350 by 350 boxes side by side, at 10 and at 350
                    ' from the left edge.
                    e.Graphics.DrawImage(Bit_one, leftMargin + 10, topMargin + 340, 350, 350)
                    e.Graphics.DrawImage(Bit_two, leftMargin + 350, topMargin + 340, 350, 350)
                End Using
                e.Graphics.DrawLine(Pens.Black, leftMargin, mark, rightMargin, mark)
            Else
                ' Pages after the first have no summary, so their text starts right under the
                ' 150-high title block.
                mark = topMargin + 150
            End If
            ' This centre line divides the two text columns, from mark down to the bottom of the
            ' frame.
            e.Graphics.DrawLine(Pens.Black, CInt((leftMargin + rightMargin) / 2), mark, CInt((leftMargin + rightMargin) / 2), bottomMargin)

            ' ZENRARA.out fills a left and then a right column below mark.
            max_line = (bottomMargin - mark) / Fonthight - 3
            ' One line is always read ahead. A line left over when a column or page fills is drawn
            ' first in the next one, so no line is skipped.
            strings = FiletoPrint.ReadLine()
            ' The columns start 20 in from the frame's left edge and 20 right of the centre line.
            For Each column As Single In New Single() {leftMargin + 20, CInt((leftMargin + rightMargin) / 2) + 20}
                counter = 0
                ' counter is raised before drawing, so the first line sits one row below mark and
                ' does not overlap the line drawn there.
                Do While (strings IsNot Nothing) And counter <= max_line
                    counter += 1
                    e.Graphics.DrawString(strings, HeadFont, Brushes.Black, column, mark + Fonthight * counter, New StringFormat)
                    strings = FiletoPrint.ReadLine()
                Loop
            Next

            ' A line still held means another page, on which Print_Page moves on.
            e.HasMorePages = strings IsNot Nothing
            If e.HasMorePages Then
                Print_Page = Print_Page + 1
            End If

        Catch Excpt As Exception
            MessageBox.Show("Error on PrintPage : " & Excpt.Message)
        Finally
            TitleFont.Dispose()
            TitleFont2.Dispose()
            TitleFont3.Dispose()
            HeadFont.Dispose()
        End Try

    End Sub

#End Region

End Class
