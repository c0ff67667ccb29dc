Imports System.IO

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region "DXF and Print"

    ''' <summary>
    ''' Writes the input drawing of Panel_Draw as a DXF file, in the same units and places, each
    ''' part on its layer.
    ''' </summary>
    Private Sub WriteDXF(ByVal FileName As String, ByVal xPos As Integer, ByVal yPos As Integer)

        Try
            Dim Delta_x As Single = 20
            ' The boxes are read before the file opens, so bad text leaves no file behind.
            Dim BEAM2 As Single = CSng(TextBox_BEAM2.Text)
            Dim BEAM4 As Single = CSng(TextBox_BEAM4.Text)
            Dim BEAM6 As Single = CSng(TextBox_BEAM6.Text)
            Dim DIST1 As Single = CSng(TextBox_DIST1.Text)
            Dim DIST2 As Single = CSng(TextBox_DIST2.Text)
            Dim Weld_T As Single = 5
            Dim TextHeight As Single = New Font("Courier New", 8).Size

            Cleat_x = DIST1 + DIST2
            Cleat_y = CSng(TextBox_DIST3.Text)
            ' Beam length, plate top and bottom, and the weld mark's corner, as Panel_Draw has them.
            Dim x2 As Single = If((Cleat_x + 50 >= 250), Cleat_x + 50, 250)
            Dim Top As Single = yPos + 50 + (BEAM2 - Cleat_y) / 2
            Dim Bottom As Single = yPos + 50 + (BEAM2 + Cleat_y) / 2
            Dim Mark_x As Single = xPos + Delta_x + Cleat_x / 2
            Dim Mark_y As Single = Top - Weld_T

            Dim DXF_File As New StreamWriter(FileName)

            ' The builders keep their text between exports, so they start empty.
            DXF_BodyText = String.Empty
            DXF_BlockBody = String.Empty
            BlockIndex = 0

            DXF_Rectangle("Column", xPos, yPos, 0, xPos + Delta_x, yPos + BEAM2 + 100, 0)
            DXF_Rectangle("Cleat", xPos + Delta_x, Top, 0, xPos + Delta_x + Cleat_x, Bottom, 0)

            DXF_Line("Beam", xPos + Delta_x + DIST1, yPos + 50, 0, xPos + Delta_x + DIST1 + x2, yPos + 50, 0)
            DXF_Line("Beam", xPos + Delta_x + DIST1, yPos + 50 + BEAM2, 0, xPos + Delta_x + DIST1 + x2, yPos + 50 + BEAM2, 0)
            DXF_Line("Beam", xPos + Delta_x + DIST1, yPos + 50 + BEAM4, 0, xPos + Delta_x + DIST1 + x2, yPos + 50 + BEAM4, 0)
            DXF_Line("Beam", xPos + Delta_x + DIST1, yPos + 50 + BEAM2 - BEAM4, 0, xPos + Delta_x + DIST1 + x2, yPos + 50 + BEAM2 - BEAM4, 0)
            DXF_Line("Hidden", xPos + Delta_x + DIST1, yPos + 50 + BEAM4 + BEAM6, 0, xPos + Delta_x + DIST1 + x2, yPos + 50 + BEAM4 + BEAM6, 0)
            DXF_Line("Hidden", xPos + Delta_x + DIST1, yPos + 50 + BEAM2 - BEAM4 - BEAM6, 0, xPos + Delta_x + DIST1 + x2, yPos + 50 + BEAM2 - BEAM4 - BEAM6, 0)
            ' The beam end stops at the plate's edges.
            DXF_Line("Beam", xPos + Delta_x + DIST1, yPos + 50, 0, xPos + Delta_x + DIST1, Top, 0)
            DXF_Line("Beam", xPos + Delta_x + DIST1, Bottom, 0, xPos + Delta_x + DIST1, yPos + 50 + BEAM2, 0)
            DXF_Line("Beam", xPos + Delta_x + DIST1 + x2, yPos + 50, 0, xPos + Delta_x + DIST1 + x2, yPos + 50 + BEAM2, 0)

            ' Welds: at the support, along the top and bottom of the plate, and at its end.
            DXF_Rectangle("Weld", xPos + Delta_x, Top, 0, xPos + Delta_x + Weld_T, Bottom, 0)
            DXF_Rectangle("Weld", xPos + Delta_x + DIST1, Top - Weld_T, 0, xPos + Delta_x + Cleat_x, Top, 0)
            DXF_Rectangle("Weld", xPos + Delta_x + DIST1, Bottom, 0, xPos + Delta_x + Cleat_x, Bottom + Weld_T, 0)
            DXF_Rectangle("Weld", xPos + Delta_x + Cleat_x, Top - Weld_T, 0, xPos + Delta_x + Cleat_x + Weld_T, Bottom + Weld_T, 0)

            ' Weld mark: leader, reference line and the fillet triangle; FILLET adds the all-round
            ' circle and the weld size, any other type shows the plate thickness.
            DXF_Line("Weld", Mark_x, Mark_y, 0, Mark_x + 25, Mark_y - 25, 0)
            DXF_Line("Weld", Mark_x + 25, Mark_y - 25, 0, Mark_x + 60, Mark_y - 25, 0)
            DXF_Line("Weld", Mark_x + 45, Mark_y - 25, 0, Mark_x + 45, Mark_y - 15, 0)
            If TextBox_WELD1.Text = "FILLET" Then
                DXF_Line("Weld", Mark_x + 45, Mark_y - 15, 0, Mark_x + 55, Mark_y - 25, 0)
                DXF_Circle("Weld", Mark_x + 25, Mark_y - 25, 0, 3)
                DXF_Text("Weld", Mark_x + 25, Mark_y - 25, 0, TextHeight, TextBox_WELD4.Text)
            Else
                DXF_Line("Weld", Mark_x + 45, Mark_y - 25, 0, Mark_x + 55, Mark_y - 15, 0)
                DXF_Text("Weld", Mark_x + 25, Mark_y - 25, 0, TextHeight, TextBox_CLEAT3.Text)
            End If

            ' Dimensions: a, b above the beam; c beside the plate; the beam depth beside the beam.
            DXF_Line("Dimension", xPos + Delta_x, yPos + 40, 0, xPos + Delta_x + Cleat_x, yPos + 40, 0)
            DXF_Line("Dimension", xPos + Delta_x + DIST1, yPos + 37, 0, xPos + Delta_x + DIST1, yPos + 43, 0)
            DXF_Text("Dimension", xPos + Delta_x + DIST1 / 2, yPos + 25, 0, TextHeight, TextBox_DIST1.Text)
            DXF_Text("Dimension", xPos + Delta_x + DIST1 + DIST2 / 2, yPos + 25, 0, TextHeight, TextBox_DIST2.Text)
            DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 20, Top, 0, xPos + Delta_x + Cleat_x + 20, Bottom, 0)
            DXF_Text("Dimension", xPos + Delta_x + Cleat_x + 25, yPos + 50 + BEAM2 / 2, 0, TextHeight, TextBox_DIST3.Text)
            DXF_Line("Dimension", xPos + Delta_x + DIST1 + x2 + 20, yPos + 50, 0, xPos + Delta_x + DIST1 + x2 + 20, yPos + 50 + BEAM2, 0)
            DXF_Text("Dimension", xPos + Delta_x + DIST1 + x2 + 25, yPos + 50 + BEAM2 / 2, 0, TextHeight, TextBox_BEAM2.Text)

            ' Each "|" in the joined text becomes a line of the file.
            Dim S() As String = {DXF_Header(), DXF_BlockHeader(), DXF_BlockBody, DXF_BlockFooter(), DXF_BodyHeader(), DXF_BodyText, DXF_BodyFooter(), DXF_Footer()}
            For Each Text_Buffer As String In Split(String.Concat(S), "|")
                DXF_File.WriteLine(Text_Buffer)
            Next
            DXF_File.Close()

        Catch ex As Exception
            MessageBox.Show("Error on WriteDXF : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the input drawing on a square bitmap big enough for it and saves it as
    ''' bin\drawing_ZENNOREN.jpg for the printout. The path takes a slash: GDI+ gets it as it is,
    ''' which MONO_IOMAP does not map.
    ''' </summary>
    Private Sub Draw_Bitmap(ByVal MyGraphics As Graphics, ByVal xPos As Integer, ByVal yPos As Integer)

        ' Width: column, set back, the beam drawn at least 250 long, and its depth label. Height:
        ' the column, 50 above and below the beam.
        Dim BaseMaxXY As Integer = Math.Max(20 + CSng(TextBox_DIST1.Text) + Math.Max(CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + 50, 250) + 80, CSng(TextBox_BEAM2.Text) + 120)
        Dim Bitmap1 As New Bitmap(BaseMaxXY, BaseMaxXY)

        MyGraphics = Graphics.FromImage(Bitmap1)
        Panel_Draw(MyGraphics, xPos, yPos)
        Bitmap1.Save(Application.StartupPath & "/bin/drawing_ZENNOREN.jpg")

    End Sub

    ''' <summary>
    ''' Page 1: title block, the summary, the drawing and the report; later pages go on with the
    ''' report, two columns a page.
    ''' </summary>
    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage
        Dim TitleFont As New Font("Cordia New", 14)
        Dim TitleFont2 As New Font("Cordia New", 18, FontStyle.Bold)
        Dim TitleFont3 As New Font("Cordia New", 14, FontStyle.Underline)
        Dim HeadFont As New Font("Courier New", 6)

        Dim leftMargin As Single = e.MarginBounds.Left - 20
        Dim rightMargin As Single = e.MarginBounds.Right + 20
        Dim topMargin As Single = e.MarginBounds.Top - 40
        Dim bottomMargin As Single = e.MarginBounds.Bottom + 40
        Dim Fonthight As Single = HeadFont.GetHeight(e.Graphics)
        Dim counter As Integer
        Dim max_line As Integer
        Dim mark As Single

        Try
            'Draw Picture
            If Print_Page = 0 Then
                Draw_Bitmap(e.Graphics, 0, 0)
            End If

            e.Graphics.DrawRectangle(Pens.Black, leftMargin, topMargin, rightMargin - leftMargin, bottomMargin - topMargin)
            ' Title block: a 200-wide box on the left, 30-high rows to the right, page and date
            ' on the far right.
            e.Graphics.DrawLine(Pens.Black, leftMargin + 200, topMargin, leftMargin + 200, topMargin + 150)
            e.Graphics.DrawLine(Pens.Black, rightMargin - 100, topMargin, rightMargin - 100, topMargin + 30)
            e.Graphics.DrawLine(Pens.Black, rightMargin - 100, topMargin + 120, rightMargin - 100, topMargin + 150)
            e.Graphics.DrawLine(Pens.Black, leftMargin + 200, topMargin + 30, rightMargin, topMargin + 30)
            e.Graphics.DrawLine(Pens.Black, leftMargin + 200, topMargin + 60, rightMargin, topMargin + 60)
            e.Graphics.DrawLine(Pens.Black, leftMargin + 200, topMargin + 90, rightMargin, topMargin + 90)
            e.Graphics.DrawLine(Pens.Black, leftMargin + 200, topMargin + 120, rightMargin, topMargin + 120)
            e.Graphics.DrawLine(Pens.Black, leftMargin, topMargin + 150, rightMargin, topMargin + 150)
            e.Graphics.DrawString("Job No: " & Project_JobNo, TitleFont, Brushes.Black, leftMargin + 220, topMargin)
            e.Graphics.DrawString("Job Title: " & TextBox_Title.Text, TitleFont, Brushes.Black, leftMargin + 220, topMargin + 30)
            e.Graphics.DrawString("Revised: " & Project_Revise, TitleFont, Brushes.Black, leftMargin + 220, topMargin + 60)
            e.Graphics.DrawString("Engineer: " & Project_Engineer, TitleFont, Brushes.Black, leftMargin + 220, topMargin + 90)
            e.Graphics.DrawString("Checked By: " & Project_Check, TitleFont, Brushes.Black, leftMargin + 220, topMargin + 120)
            e.Graphics.DrawString("Date: " & Date.Today, TitleFont, Brushes.Black, rightMargin - 100, topMargin + 120)
            e.Graphics.DrawString("Page: " & CStr(Print_Page + 1), TitleFont, Brushes.Black, rightMargin - 100, topMargin)

            If Print_Page = 0 Then
                e.Graphics.DrawString("Welded Shear Plate (Weld)", TitleFont2, Brushes.Black, leftMargin + 350, topMargin + 160)
                e.Graphics.DrawString("Beam:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 190)
                e.Graphics.DrawString("Cleat:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 210)
                e.Graphics.DrawString("Weld:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 230)
                e.Graphics.DrawString("Stress Range:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 250)
                e.Graphics.DrawString("Connection:", TitleFont, Brushes.Black, leftMargin + 350, topMargin + 270)
                e.Graphics.DrawString(TextBox_Section.Text, TitleFont, Brushes.Black, leftMargin + 450, topMargin + 190)
                ' Plates, then PL-thickness X height X length.
                e.Graphics.DrawString(TextBox_CLEAT2.Text & " PL-" & TextBox_CLEAT3.Text & "X" & Cleat_y & "X" & Cleat_x, TitleFont, Brushes.Black, leftMargin + 450, topMargin + 210)
                e.Graphics.DrawString(TextBox_WELD3.Text & " - " & TextBox_WELD1.Text & " " & TextBox_WELD4.Text & " mm (" & TextBox_WELD2.Text & ")", TitleFont, Brushes.Black, leftMargin + 450, topMargin + 230)
                e.Graphics.DrawString(temp_min & " / " & temp_max, TitleFont, Brushes.Black, leftMargin + 450, topMargin + 250)
                If check = 0 Then
                    e.Graphics.DrawString("Accept", TitleFont, Brushes.Black, leftMargin + 450, topMargin + 270)
                Else
                    e.Graphics.DrawString("Reject", TitleFont, Brushes.Black, leftMargin + 450, topMargin + 270)
                End If

                e.Graphics.DrawString("Side View", TitleFont3, Brushes.Black, leftMargin + 10, topMargin + 320)
                Dim Bit_one As New Bitmap(Application.StartupPath & "/bin/drawing_ZENNOREN.jpg")
                e.Graphics.DrawImage(Bit_one, leftMargin + 10, topMargin + 340, 350, 350)
                Bit_one.Dispose()

                ' The report starts below the picture on page 1.
                mark = topMargin + 700
                e.Graphics.DrawLine(Pens.Black, leftMargin, mark, rightMargin, mark)
            Else
                mark = topMargin + 150
            End If
            e.Graphics.DrawLine(Pens.Black, CInt((leftMargin + rightMargin) / 2), mark, CInt((leftMargin + rightMargin) / 2), bottomMargin)

            ' Lines that fit below mark, less three as spare, in each of two columns.
            max_line = (bottomMargin - mark) / Fonthight - 3
            counter = 0
            Do While FiletoPrint.Peek() >= 0 And counter <= max_line
                mark += Fonthight
                counter += 1
                e.Graphics.DrawString(FiletoPrint.ReadLine(), HeadFont, Brushes.Black, leftMargin + 20, mark)
            Loop

            ' Back up to the top of the left column for the right one.
            mark -= Fonthight * counter
            counter = 0
            Do While FiletoPrint.Peek() >= 0 And counter <= max_line
                mark += Fonthight
                counter += 1
                e.Graphics.DrawString(FiletoPrint.ReadLine(), HeadFont, Brushes.Black, CInt((leftMargin + rightMargin) / 2) + 20, mark)
            Loop

            ' What is left of the report goes on over the page.
            e.HasMorePages = FiletoPrint.Peek() >= 0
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
