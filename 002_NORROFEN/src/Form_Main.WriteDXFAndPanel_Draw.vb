' Produces a side-view drawing of a bolted beam-to-post connection from the form's text boxes.
' WriteDXF writes it to a DXF file and Panel_Draw paints it onto a Graphics surface. Both methods
' parse the same inputs and recompute the shared form fields Cleat_x and Cleat_y. Both lay out the
' same geometry: a post on the left, a cleat centred on the beam height, a row of bolts down the
' cleat, the beam outline to the right, and two columns of dimension arrows with labels. WriteDXF
' sends each shape to the DXF_Rectangle, DXF_Line and DXF_Text helpers, then joins the header,
' block and body strings and writes them out line by line; Panel_Draw draws straight onto the
' Graphics it is given, under the form's pan and zoom transform.
Imports System.IO

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the connection drawing to FileName with its origin at (xPos, yPos), in drawing units.
    ''' Every input comes from a text box, so a non-numeric entry makes CSng or CInt throw; the
    ''' Catch at the end reports it in a message box instead of raising it to the caller.
    ''' </summary>
    Private Sub WriteDXF(ByVal FileName As String, ByVal xPos As Integer, ByVal yPos As Integer)

        Try
            Dim x1 As Single = xPos
            Dim x2 As Single
            Dim Delta_x As Single = 20
            Dim y1 As Single = yPos
            Dim BEAM2 As Single = CSng(TextBox_BEAM2.Text)
            Dim BEAM4 As Single = CSng(TextBox_BEAM4.Text)
            Dim CLEAT3 As Single = CSng(TextBox_CLEAT3.Text)
            Dim DIST2 As Single = CSng(TextBox_DIST2.Text)
            Dim DIST3 As Single = CSng(TextBox_DIST3.Text)

            Dim BOLT3 As Integer = CInt(TextBox_BOLT3.Text)
            Dim BOLT2 As Integer = CInt(TextBox_BOLT2.Text)
            Dim BOLT4 As Single = CSng(TextBox_BOLT4.Text)

            ' Used only to measure label heights with MeasureString, and disposed once the last
            ' label is placed.
            Dim My_Graphics As Graphics = CreateGraphics()
            Dim Label_Font As New Font("Courier New", 8)

            Cleat_x = CLEAT3
            ' Cleat height covers the bolt pitches plus an end distance DIST2 above the first bolt
            ' and below the last. For BOLT2 = 3, DIST3 = 70, DIST2 = 40: 2 * 70 + 2 * 40 = 220,
            ' with bolt centres 40, 110 and 180 below the cleat top, leaving 40 below the last.
            Cleat_y = (BOLT2 - 1) * DIST3 + 2 * DIST2

            ' Beam length is Cleat_x + 50 but never below 250: Cleat_x = 100 gives 250, Cleat_x =
            ' 300 gives 350.
            x2 = If((Cleat_x + 50 >= 250), Cleat_x + 50, 250)

            Dim DXF_File As New StreamWriter(FileName)

            ' Clears the form-level strings that are concatenated into the file at the end, so
            ' content from an earlier export does not carry into this one.
            DXF_BodyText = String.Empty
            DXF_BlockBody = String.Empty
            BlockIndex = 0

            ' The post is a strip Delta_x wide at the origin. The beam top sits at yPos + 50, so a
            ' height of BEAM2 + 100 makes the post stand 50 beyond the beam at top and bottom.
            DXF_Rectangle("Post", xPos, yPos, 0, xPos + Delta_x, yPos + BEAM2 + 100, 0)

            ' The cleat sits against the post's right face and is centred on the beam height: its
            ' top is (BEAM2 - Cleat_y) / 2 below the beam top.
            DXF_Rectangle("Cleat", xPos + Delta_x, y1 + 50 + (BEAM2 - Cleat_y) / 2, 0, xPos + Delta_x + Cleat_x, y1 + 50 + (BEAM2 + Cleat_y) / 2, 0)

            ' Each nut is a rectangle 5 wide on the cleat's right face, BOLT4 high and centred on
            ' its bolt. The bolt lies DIST2 below the cleat top plus one DIST3 for each earlier
            ' bolt.
            For Bolt_Index As Integer = 1 To BOLT2
                DXF_Rectangle("Nut", xPos + Delta_x + Cleat_x, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (Bolt_Index - 1) * DIST3 - BOLT4 / 2, 0, xPos + Delta_x + Cleat_x + 5, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (Bolt_Index - 1) * DIST3 + BOLT4 / 2, 0)
            Next

            ' Beam outer edges come first, then two inner lines BEAM4 in from the top and bottom
            ' edges, all running x2 to the right of the cleat.
            DXF_Line("Beam", xPos + Delta_x + Cleat_x, yPos + 50, 0, xPos + Delta_x + Cleat_x + x2, yPos + 50, 0)
            DXF_Line("Beam", xPos + Delta_x + Cleat_x, yPos + 50 + BEAM2, 0, xPos + Delta_x + Cleat_x + x2, yPos + 50 + BEAM2, 0)
            DXF_Line("Beam", xPos + Delta_x + Cleat_x, yPos + 50 + BEAM4, 0, xPos + Delta_x + Cleat_x + x2, yPos + 50 + BEAM4, 0)
            DXF_Line("Beam", xPos + Delta_x + Cleat_x, yPos + 50 + BEAM2 - BEAM4, 0, xPos + Delta_x + Cleat_x + x2, yPos + 50 + BEAM2 - BEAM4, 0)
            ' Closes the right end of the beam.
            DXF_Line("Beam", xPos + Delta_x + Cleat_x + x2, yPos + 50, 0, xPos + Delta_x + Cleat_x + x2, yPos + 50 + BEAM2, 0)

            ' The left end of the beam is drawn only above and below the cleat, leaving a gap
            ' where the cleat face meets it.
            DXF_Line("Beam", xPos + Delta_x + Cleat_x, yPos + 50, 0, xPos + Delta_x + Cleat_x, yPos + 50 + (BEAM2 - Cleat_y) / 2, 0)
            DXF_Line("Beam", xPos + Delta_x + Cleat_x, yPos + 50 + (BEAM2 + Cleat_y) / 2, 0, xPos + Delta_x + Cleat_x, yPos + 50 + BEAM2, 0)

            ' Line
            DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2, 0, xPos + Delta_x + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2, 0)
            ' Arrow
            DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2, 0, xPos + Delta_x + Cleat_x + 15 - 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + 2, 0)
            ' Each arrowhead is a pair of 2-unit strokes leaving the end point on either side.
            ' This is the top end of the first DIST2 dimension, in the column 15 to the right of
            ' the cleat.
            DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2, 0, xPos + Delta_x + Cleat_x + 15 + 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + 2, 0)
            ' Arrow
            DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2, 0, xPos + Delta_x + Cleat_x + 15 - 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 - 2, 0)
            DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2, 0, xPos + Delta_x + Cleat_x + 15 + 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 - 2, 0)
            ' MeasureString receives DIST2 converted to text. A quarter of the measured height is
            ' subtracted to lift the label toward the dimension's midpoint, and the font's point
            ' size becomes the DXF text height.
            Dim My_String_Size As SizeF = My_Graphics.MeasureString(DIST2, Label_Font)
            ' Text
            DXF_Text("Dimension", xPos + Delta_x + Cleat_x + 20, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 / 2 - My_String_Size.Height / 4, 0, Label_Font.Size, DIST2)

            ' Line
            DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 15, yPos + 50 + (BEAM2 + Cleat_y) / 2 - DIST2, 0, xPos + Delta_x + Cleat_x + 15, yPos + 50 + (BEAM2 + Cleat_y) / 2, 0)
            ' Arrow
            DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 15, yPos + 50 + (BEAM2 + Cleat_y) / 2 - DIST2, 0, xPos + Delta_x + Cleat_x + 15 - 2, yPos + 50 + (BEAM2 + Cleat_y) / 2 - DIST2 + 2, 0)
            ' The bottom DIST2 dimension mirrors the top one, measured up from the cleat's lower
            ' edge at (BEAM2 + Cleat_y) / 2.
            DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 15, yPos + 50 + (BEAM2 + Cleat_y) / 2 - DIST2, 0, xPos + Delta_x + Cleat_x + 15 + 2, yPos + 50 + (BEAM2 + Cleat_y) / 2 - DIST2 + 2, 0)
            ' Arrow
            DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 15, yPos + 50 + (BEAM2 + Cleat_y) / 2, 0, xPos + Delta_x + Cleat_x + 15 + 2, yPos + 50 + (BEAM2 + Cleat_y) / 2 - 2, 0)
            DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 15, yPos + 50 + (BEAM2 + Cleat_y) / 2, 0, xPos + Delta_x + Cleat_x + 15 - 2, yPos + 50 + (BEAM2 + Cleat_y) / 2 - 2, 0)
            My_String_Size = My_Graphics.MeasureString(DIST2, Label_Font)
            ' Text
            DXF_Text("Dimension", xPos + Delta_x + Cleat_x + 20, yPos + 50 + (BEAM2 + Cleat_y) / 2 - DIST2 / 2 - My_String_Size.Height / 4, 0, Label_Font.Size, DIST2)

            ' Chain of pitch dimensions, one per gap between adjacent bolts, so BOLT2 - 1 of them.
            ' Dimension i runs from bolt i to bolt i + 1, and with one bolt the loop does not run.
            Dim i As Integer = 1
            While i < BOLT2
                ' Line
                DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i - 1) * DIST3, 0, xPos + Delta_x + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i) * DIST3, 0)
                ' Arrow
                DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i - 1) * DIST3, 0, xPos + Delta_x + Cleat_x + 15 - 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i - 1) * DIST3 + 2, 0)
                DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i - 1) * DIST3, 0, xPos + Delta_x + Cleat_x + 15 + 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i - 1) * DIST3 + 2, 0)
                ' Arrow
                DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i) * DIST3, 0, xPos + Delta_x + Cleat_x + 15 - 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i) * DIST3 - 2, 0)
                DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i) * DIST3, 0, xPos + Delta_x + Cleat_x + 15 + 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i) * DIST3 - 2, 0)
                My_String_Size = My_Graphics.MeasureString(DIST3, Label_Font)
                ' Text
                DXF_Text("Dimension", xPos + Delta_x + Cleat_x + 20, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i - 1) * DIST3 + DIST3 / 2 - My_String_Size.Height / 4, 0, Label_Font.Size, DIST3)
                i = i + 1
            End While

            ' Line
            DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 40, yPos + 50 + (BEAM2 - Cleat_y) / 2, 0, xPos + Delta_x + Cleat_x + 40, yPos + 50 + (BEAM2 + Cleat_y) / 2, 0)
            ' Arrow
            DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 40, yPos + 50 + (BEAM2 - Cleat_y) / 2, 0, xPos + Delta_x + Cleat_x + 40 - 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + 2, 0)
            ' Overall cleat height goes in a second column 40 right of the cleat. Its label sits
            ' at the beam's mid-height, which is also the cleat's centre.
            DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 40, yPos + 50 + (BEAM2 - Cleat_y) / 2, 0, xPos + Delta_x + Cleat_x + 40 + 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + 2, 0)
            ' Arrow
            DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 40, yPos + 50 + (BEAM2 + Cleat_y) / 2, 0, xPos + Delta_x + Cleat_x + 40 - 2, yPos + 50 + (BEAM2 + Cleat_y) / 2 - 2, 0)
            DXF_Line("Dimension", xPos + Delta_x + Cleat_x + 40, yPos + 50 + (BEAM2 + Cleat_y) / 2, 0, xPos + Delta_x + Cleat_x + 40 + 2, yPos + 50 + (BEAM2 + Cleat_y) / 2 - 2, 0)
            My_String_Size = My_Graphics.MeasureString(Cleat_y, Label_Font)
            ' Text
            DXF_Text("Dimension", xPos + Delta_x + Cleat_x + 45, yPos + 50 + (BEAM2) / 2 - My_String_Size.Height / 4, 0, Label_Font.Size, Cleat_y)
            ' None of the remaining steps measure text, so the measuring objects are released
            ' here.
            My_Graphics.Dispose()
            Label_Font.Dispose()

            ' The order of this array fixes the section order in the file: header, then block
            ' header, body and footer, then body header, text and footer, then the closing footer.
            Dim S() As String = {DXF_Header(), DXF_BlockHeader(), DXF_BlockBody, DXF_BlockFooter(), DXF_BodyHeader(), DXF_BodyText, DXF_BodyFooter(), DXF_Footer()}
            Dim DXF_All As String = String.Concat(S)

            Dim Delimiter As String = "|"
            Dim Tag() As String
            ' The assembled text uses | as its line separator, so each piece between separators
            ' becomes one line of the file.
            Tag = Split(DXF_All, Delimiter)

            Dim Text_Buffer As String
            For Each Text_Buffer In Tag
                DXF_File.WriteLine(Text_Buffer)
            Next Text_Buffer

            ' Close flushes the writer's buffer, so the file is complete only after this call.
            DXF_File.Close()

        Catch ex As Exception
            ' Any failure lands here, whether from parsing the text boxes or from opening or
            ' writing the file, and is shown to the user instead of propagating.
            MessageBox.Show("Error on WriteDXF : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Paints the same connection as WriteDXF onto MyGraphics, with its origin at (xPos, yPos).
    ''' There is no Try here, so a non-numeric text box makes CSng or CInt throw out to the caller.
    ''' </summary>
    Public Sub Panel_Draw(ByVal MyGraphics As Graphics, ByVal xPos As Integer, ByVal yPos As Integer)

        MyGraphics.Clear(Color.White)
        ' Translate is applied before Scale with the default prepend order, so points are scaled
        ' first and shifted after. The pan offsets therefore stay in device pixels at any zoom:
        ' with Zoom 2 and Transform (10, 0), drawing point (5, 0) lands at (20, 0).
        MyGraphics.TranslateTransform(Transform_x, Transform_y)
        MyGraphics.ScaleTransform(Zoom_x, Zoom_y)

        Dim x1 As Single = xPos
        Dim x2 As Single
        Dim Delta_x As Single = 20
        Dim y1 As Single = yPos
        Dim BEAM2 As Single = CSng(TextBox_BEAM2.Text)
        Dim BEAM4 As Single = CSng(TextBox_BEAM4.Text)
        ' Only this method reads BEAM6; it places the two dashed lines below.
        Dim BEAM6 As Single = CSng(TextBox_BEAM6.Text)
        Dim CLEAT3 As Single = CSng(TextBox_CLEAT3.Text)
        Dim DIST2 As Single = CSng(TextBox_DIST2.Text)
        Dim DIST3 As Single = CSng(TextBox_DIST3.Text)

        Dim BOLT3 As Integer = CInt(TextBox_BOLT3.Text)
        Dim BOLT2 As Integer = CInt(TextBox_BOLT2.Text)
        Dim BOLT4 As Single = CSng(TextBox_BOLT4.Text)

        Dim BPen_Dash As System.Drawing.Pen = New System.Drawing.Pen(System.Drawing.Color.Black, 1)
        BPen_Dash.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Dim Label_Font As New Font("Courier New", 8)

        ' Recomputed as in WriteDXF; both methods write the same form-level Cleat_x and Cleat_y.
        Cleat_x = CLEAT3
        Cleat_y = (BOLT2 - 1) * DIST3 + 2 * DIST2

        x2 = If((Cleat_x + 50 >= 250), Cleat_x + 50, 250)

        MyGraphics.DrawRectangle(BPen, x1, y1, Delta_x, BEAM2 + 100)

        MyGraphics.DrawRectangle(BPen2, x1 + Delta_x, y1 + 50 + (BEAM2 - Cleat_y) / 2, Cleat_x, Cleat_y)

        ' On screen each bolt is a vertical stroke 5 right of the cleat face, BOLT4 / 2 long and
        ' centred on the bolt line. Horizontal ticks 7 wide, starting at the cleat face, mark its
        ' ends. This differs from the BOLT4-high rectangle written to the DXF file.
        For Bolt_Index As Integer = 1 To BOLT2
            MyGraphics.DrawLine(BPen3, x1 + Delta_x + CLEAT3 + 5, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (Bolt_Index - 1) * DIST3 - BOLT4 / 4, x1 + Delta_x + CLEAT3 + 5, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (Bolt_Index - 1) * DIST3 - BOLT4 / 4 + (BOLT4 / 2))
            MyGraphics.DrawLine(BPen3, x1 + Delta_x + CLEAT3, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (Bolt_Index - 1) * DIST3 - BOLT4 / 4, x1 + Delta_x + CLEAT3 + 7, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (Bolt_Index - 1) * DIST3 - BOLT4 / 4)
            MyGraphics.DrawLine(BPen3, x1 + Delta_x + CLEAT3, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (Bolt_Index - 1) * DIST3 - BOLT4 / 4 + (BOLT4 / 2), x1 + Delta_x + CLEAT3 + 7, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (Bolt_Index - 1) * DIST3 - BOLT4 / 4 + (BOLT4 / 2))
        Next

        ' Beam outline and inner lines match the DXF, but no left-end segments are drawn beside
        ' the cleat.
        MyGraphics.DrawLine(BPen, x1 + Delta_x + Cleat_x, y1 + 50, x1 + Delta_x + Cleat_x + x2, y1 + 50)
        MyGraphics.DrawLine(BPen, x1 + Delta_x + Cleat_x, y1 + 50 + BEAM2, x1 + Delta_x + Cleat_x + x2, y1 + 50 + BEAM2)
        MyGraphics.DrawLine(BPen, x1 + Delta_x + Cleat_x, y1 + 50 + BEAM4, x1 + Delta_x + Cleat_x + x2, y1 + 50 + BEAM4)
        MyGraphics.DrawLine(BPen, x1 + Delta_x + Cleat_x, y1 + 50 + BEAM2 - BEAM4, x1 + Delta_x + Cleat_x + x2, y1 + 50 + BEAM2 - BEAM4)

        ' Dashed lines BEAM4 + BEAM6 in from the top and bottom edges appear only on screen, not
        ' in the DXF output.
        MyGraphics.DrawLine(BPen_Dash, x1 + Delta_x + Cleat_x, y1 + 50 + BEAM4 + BEAM6, x1 + Delta_x + Cleat_x + x2, y1 + 50 + BEAM4 + BEAM6)
        MyGraphics.DrawLine(BPen_Dash, x1 + Delta_x + Cleat_x, y1 + 50 + BEAM2 - BEAM4 - BEAM6, x1 + Delta_x + Cleat_x + x2, y1 + 50 + BEAM2 - BEAM4 - BEAM6)

        MyGraphics.DrawLine(BPen, x1 + Delta_x + Cleat_x + x2, y1 + 50, x1 + Delta_x + Cleat_x + x2, y1 + 50 + BEAM2)
        MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 15, y1 + 50 + (BEAM2 - Cleat_y) / 2, x1 + Delta_x + Cleat_x + 15, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2)
        ' Arrow
        MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 15, y1 + 50 + (BEAM2 - Cleat_y) / 2, x1 + Delta_x + Cleat_x + 15 - 2, y1 + 50 + (BEAM2 - Cleat_y) / 2 + 2)
        MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 15, y1 + 50 + (BEAM2 - Cleat_y) / 2, x1 + Delta_x + Cleat_x + 15 + 2, y1 + 50 + (BEAM2 - Cleat_y) / 2 + 2)
        ' Arrow
        MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 15, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2, x1 + Delta_x + Cleat_x + 15 - 2, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 - 2)
        ' The label that follows halves the text box value and rounds it with CInt's
        ' round-half-to-even rule, so "45" gives 22 and "47" gives 24. The fixed 8 then lifts the
        ' label.
        MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 15, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2, x1 + Delta_x + Cleat_x + 15 + 2, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 - 2)
        ' Text
        MyGraphics.DrawString(TextBox_DIST2.Text, Label_Font, Brushes.MidnightBlue, x1 + Delta_x + Cleat_x + 20, y1 + 50 + (BEAM2 - Cleat_y) / 2 + CInt(TextBox_DIST2.Text / 2) - 8)

        ' Line
        MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 15, y1 + 50 + (BEAM2 - Cleat_y) / 2 + Cleat_y - DIST2, x1 + Delta_x + Cleat_x + 15, y1 + 50 + (BEAM2 - Cleat_y) / 2 + Cleat_y)
        ' Arrow
        MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 15, y1 + 50 + (BEAM2 - Cleat_y) / 2 + Cleat_y - DIST2, x1 + Delta_x + Cleat_x + 15 - 2, y1 + 50 + (BEAM2 - Cleat_y) / 2 + Cleat_y - DIST2 + 2)
        ' (BEAM2 - Cleat_y) / 2 + Cleat_y is the cleat's lower edge, the same point WriteDXF
        ' reaches as (BEAM2 + Cleat_y) / 2.
        MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 15, y1 + 50 + (BEAM2 - Cleat_y) / 2 + Cleat_y - DIST2, x1 + Delta_x + Cleat_x + 15 + 2, y1 + 50 + (BEAM2 - Cleat_y) / 2 + Cleat_y - DIST2 + 2)
        ' Arrow
        MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 15, y1 + 50 + (BEAM2 - Cleat_y) / 2 + Cleat_y, x1 + Delta_x + Cleat_x + 15 - 2, y1 + 50 + (BEAM2 - Cleat_y) / 2 + Cleat_y - 2)
        MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 15, y1 + 50 + (BEAM2 - Cleat_y) / 2 + Cleat_y, x1 + Delta_x + Cleat_x + 15 + 2, y1 + 50 + (BEAM2 - Cleat_y) / 2 + Cleat_y - 2)
        ' Text
        MyGraphics.DrawString(TextBox_DIST2.Text, Label_Font, Brushes.MidnightBlue, x1 + Delta_x + Cleat_x + 20, y1 + 50 + (BEAM2 - Cleat_y) / 2 + Cleat_y - CInt(TextBox_DIST2.Text / 2) - 8)

        Dim i As Integer = 1
        ' The bound re-parses the text box on each pass rather than using BOLT2. The value is the
        ' same, giving BOLT2 - 1 pitch dimensions.
        While i < CInt(TextBox_BOLT2.Text)
            ' Line
            MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 15, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i - 1) * DIST3, x1 + Delta_x + Cleat_x + 15, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i) * DIST3)
            ' Arrow
            MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 15, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i - 1) * DIST3, x1 + Delta_x + Cleat_x + 15 - 2, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i - 1) * DIST3 + 2)
            MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 15, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i - 1) * DIST3, x1 + Delta_x + Cleat_x + 15 + 2, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i - 1) * DIST3 + 2)
            ' Arrow
            MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 15, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i) * DIST3, x1 + Delta_x + Cleat_x + 15 - 2, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i) * DIST3 - 2)
            MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 15, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i) * DIST3, x1 + Delta_x + Cleat_x + 15 + 2, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i) * DIST3 - 2)
            ' Text
            MyGraphics.DrawString(TextBox_DIST3.Text, Label_Font, Brushes.MidnightBlue, x1 + Delta_x + Cleat_x + 20, y1 + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (i - 1) * DIST3 + CInt(TextBox_DIST3.Text / 2) - 8)
            i = i + 1
        End While

        ' Line
        MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 40, y1 + 50 + (BEAM2 - Cleat_y) / 2, x1 + Delta_x + Cleat_x + 40, y1 + 50 + (BEAM2 - Cleat_y) / 2 + Cleat_y)
        ' Arrow
        MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 40, y1 + 50 + (BEAM2 - Cleat_y) / 2, x1 + Delta_x + Cleat_x + 40 - 2, y1 + 50 + (BEAM2 - Cleat_y) / 2 + 2)
        ' The overall cleat height dimension sits in the column 40 right of the cleat, as in the
        ' DXF output.
        MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 40, y1 + 50 + (BEAM2 - Cleat_y) / 2, x1 + Delta_x + Cleat_x + 40 + 2, y1 + 50 + (BEAM2 - Cleat_y) / 2 + 2)
        ' Arrow
        MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 40, y1 + 50 + (BEAM2 - Cleat_y) / 2 + Cleat_y, x1 + Delta_x + Cleat_x + 40 - 2, y1 + 50 + (BEAM2 - Cleat_y) / 2 + Cleat_y - 2)
        MyGraphics.DrawLine(BPenLine, x1 + Delta_x + Cleat_x + 40, y1 + 50 + (BEAM2 - Cleat_y) / 2 + Cleat_y, x1 + Delta_x + Cleat_x + 40 + 2, y1 + 50 + (BEAM2 - Cleat_y) / 2 + Cleat_y - 2)
        ' Text
        MyGraphics.DrawString(Cleat_y, Label_Font, Brushes.MidnightBlue, x1 + Delta_x + Cleat_x + 45, y1 + 50 + (BEAM2 - Cleat_y) / 2 + Cleat_y / 2 - 8)
        ' Only the font and the dashed pen are created in this method. BPen, BPen2, BPen3 and
        ' BPenLine come from elsewhere and are not disposed here.
        Label_Font.Dispose()
        BPen_Dash.Dispose()

    End Sub

End Class
