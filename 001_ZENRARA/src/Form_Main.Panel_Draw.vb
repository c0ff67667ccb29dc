' Draws a preview of a bolted cleat connection onto a supplied Graphics, taking every size from
' the form's text boxes. Show_Flag selects the view. A value of 0 gives an elevation: a support
' strip, the cleat with its bolts, the beam running off to the right, and dimension chains above
' and beside the cleat. A value of 1 gives an I-shaped cross section with a cleat on the right web
' face, plus a mirrored cleat on the left when the cleat count is 2 or more. The method also
' stores the computed cleat size in the form-level fields Cleat_x and Cleat_y. It reads the form's
' pens BPen, BPen2, BPen3 and BPenLine and the Transform and Zoom fields, so these must already
' hold values when it is called.
Imports System.Drawing.Drawing2D
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws with xPos as the left edge and yPos as the top reference, in units that are then
    ''' zoomed. In both views the top face of the beam sits 50 below yPos. After the clear, nothing
    ''' is drawn unless Show_Flag is exactly 0 or 1.
    ''' </summary>
    Sub Panel_Draw(ByVal MyGraphics As Graphics, ByVal xPos As Integer, ByVal yPos As Integer)
        MyGraphics.Clear(Color.White)
        ' GDI+ prepends each new transform by default, so points are scaled first and translated
        ' after; the offset is not multiplied by the zoom. With Zoom 2 and Transform 10, the point
        ' (5, 5) lands at (20, 20). The calls multiply onto any transform the Graphics already
        ' holds, so a second call on the same object compounds them.
        MyGraphics.TranslateTransform(Transform_x, Transform_y)
        MyGraphics.ScaleTransform(Zoom_x, Zoom_y)
        ' Despite its name, Beam_y is a fixed horizontal distance in view 0. It is both the width
        ' of the support strip and the gap between xPos and the cleat's left edge.
        Dim Beam_x As Single = xPos
        Dim Beam_y As Single = 20
        Dim Beam_y2 As Single = yPos
        Dim Beam_length, Beam_height, Beam_web, Beam_height2, Beam_width, Beam_distance2 As Single
        Dim Cleat_number As Integer
        Dim Cleat_height As Single
        ' Each box is converted to a number implicitly, so every box read here must hold numeric
        ' text; otherwise the conversion throws after the clear, before any shape is drawn.
        ' Beam_height2 acts as the flange thickness in both views, and Beam_distance2 is how far
        ' inside each flange the dashed lines of view 0 sit.
        Beam_height = TextBox_BEAM2.Text
        Beam_web = TextBox_BEAM3.Text
        Beam_height2 = TextBox_BEAM4.Text
        Beam_width = TextBox_BEAM5.Text
        Beam_distance2 = TextBox_BEAM6.Text
        Dim Dis1, Dis2, Dis3 As Single
        Dim Bolt_x, Bolt_y As Integer
        Dim Bolt_a As Single
        ' Cleat_number is tested only in view 1, where 2 or more adds the second cleat.
        Cleat_number = TextBox_CLEAT2.Text
        Cleat_height = TextBox_CLEAT3.Text

        Dis1 = TextBox_DIST1.Text
        Dis2 = TextBox_DIST2.Text
        Dis3 = TextBox_DIST3.Text
        ' Bolt_x is the number of bolt columns and Bolt_y the number of rows. Both are Integer
        ' because they drive loop counts; half of Bolt_a is the drawn bolt diameter.
        Bolt_x = TextBox_BOLT3.Text
        Bolt_y = TextBox_BOLT2.Text
        Bolt_a = TextBox_BOLT4.Text
        Dim DashPen As Pen
        DashPen = New Pen(Color.Black, 1)
        DashPen.DashStyle = Drawing2D.DashStyle.Dash
        ' Labels are drawn under the same transform as the geometry, so they grow and shrink with
        ' the zoom.
        Dim LabelFont As New Font("Courier New", 8)

        ' The width is Dis1, plus the column spacings, plus an edge distance Dis2 on each side.
        ' With Dis1 10, Dis2 30, Dis3 60 and two columns: 10 + 60 + 60 = 130. Because Cleat_x and
        ' Cleat_y are form fields, their values remain after the call returns.
        Cleat_x = Dis1 + (Bolt_x - 1) * Dis3 + 2 * Dis2
        ' The height has no Dis1 term: Dis2 above the first row, Dis3 between rows, and Dis2 below
        ' the last. Three rows with Dis2 30 and Dis3 60 give 120 + 60 = 180.
        Cleat_y = (Bolt_y - 1) * Dis3 + 2 * Dis2


        ' The beam is drawn 250 long, or 50 past the cleat width if that is more. A Cleat_x of 130
        ' gives 180, so 250 is used; a Cleat_x of 240 gives 290.
        If Cleat_x + 50 >= 250 Then Beam_length = Cleat_x + 50 Else Beam_length = 250
        '當cleat長度大於250時  梁長以此為基準    當cleat長度小於250時  梁長250 

        If Show_Flag = 0 Then
            ' The strip is 20 wide and Beam_height + 100 tall, reaching 50 above the beam's top
            ' face at yPos + 50 and 50 below its bottom face.
            MyGraphics.DrawRectangle(BPen, Beam_x, Beam_y2, Beam_y, Beam_height + 100)
            ' Every cleat y in both views starts at yPos + 50 + (Beam_height - Cleat_y) / 2, which
            ' centres the cleat on the beam depth. With Beam_height 300 and Cleat_y 180, the cleat
            ' top sits 60 below the beam top and its bottom 60 above the beam bottom.
            MyGraphics.DrawRectangle(BPen2, Beam_x + Beam_y, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2, Cleat_x, Cleat_y)
            '繪製cleat
            MyGraphics.DrawLine(BPen, Beam_x + Beam_y + Cleat_height, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2, Beam_x + Beam_y + Cleat_height, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y)
            '繪製板厚 5 6 7
            For Row As Integer = 1 To Bolt_y
                ' For each row, this draws a short vertical mark 5 past the plate line, with
                ' 7-long horizontals from the plate line at both of its ends. The row centre is
                ' the cleat top + Dis2 + (Row - 1) * Dis3. Starting Bolt_a / 4 above that centre
                ' and spanning Bolt_a / 2 centres the mark on it, so Bolt_a 20 runs from 5 above
                ' to 5 below. A Bolt_y of 0 draws no rows.
                MyGraphics.DrawLine(BPen3, Beam_x + Beam_y + Cleat_height + 5, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Row - 1) * Dis3 - Bolt_a / 4, Beam_x + Beam_y + Cleat_height + 5, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Row - 1) * Dis3 - Bolt_a / 4 + Bolt_a / 2)
                MyGraphics.DrawLine(BPen3, Beam_x + Beam_y + Cleat_height, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Row - 1) * Dis3 - Bolt_a / 4, Beam_x + Beam_y + Cleat_height + 7, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Row - 1) * Dis3 - Bolt_a / 4)
                MyGraphics.DrawLine(BPen3, Beam_x + Beam_y + Cleat_height, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Row - 1) * Dis3 - Bolt_a / 4 + Bolt_a / 2, Beam_x + Beam_y + Cleat_height + 7, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Row - 1) * Dis3 - Bolt_a / 4 + Bolt_a / 2)
            Next
            '繪製螺栓

            For Row As Integer = 1 To Bolt_y
                For Col As Integer = 1 To Bolt_x
                    ' The circle's bounding box starts at cleat left + Dis1 + Dis2 + (Col - 1) *
                    ' Dis3. It is raised by Bolt_a / 4 so that the circle of diameter Bolt_a / 2
                    ' straddles the same row line as the marks above.
                    MyGraphics.DrawEllipse(BPen3, Beam_x + Beam_y + Dis1 + Dis2 + (Col - 1) * Dis3, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Row - 1) * Dis3 - Bolt_a / 4, Bolt_a / 2, Bolt_a / 2)
                    '繪製虛線圓 表螺栓
                Next
            Next

            ' The beam starts Dis1 to the right of the cleat's left edge and runs Beam_length from
            ' there. These first two lines are its top and bottom faces, Beam_height apart.
            MyGraphics.DrawLine(BPen, Beam_x + Beam_y + Dis1, Beam_y2 + 50, Beam_x + Beam_y + Dis1 + Beam_length, Beam_y2 + 50)
            MyGraphics.DrawLine(BPen, Beam_x + Beam_y + Dis1, Beam_y2 + 50 + Beam_height, Beam_x + Beam_y + Dis1 + Beam_length, Beam_y2 + 50 + Beam_height)
            '繪製梁 實線
            MyGraphics.DrawLine(BPen, Beam_x + Beam_y + Dis1, Beam_y2 + 50 + Beam_height2, Beam_x + Beam_y + Dis1 + Beam_length, Beam_y2 + 50 + Beam_height2)
            ' The flange inner faces sit Beam_height2 in from the top and bottom faces.
            MyGraphics.DrawLine(BPen, Beam_x + Beam_y + Dis1, Beam_y2 + 50 + Beam_height - Beam_height2, Beam_x + Beam_y + Dis1 + Beam_length, Beam_y2 + 50 + Beam_height - Beam_height2)
            '繪製兩條虛線
            MyGraphics.DrawLine(DashPen, Beam_x + Beam_y + Dis1, Beam_y2 + 50 + Beam_height2 + Beam_distance2, Beam_x + Beam_y + Dis1 + Beam_length, Beam_y2 + 50 + Beam_height2 + Beam_distance2)
            ' The dashed lines sit a further Beam_distance2 inside each flange face and use the
            ' pen created at the start of this call.
            MyGraphics.DrawLine(DashPen, Beam_x + Beam_y + Dis1, Beam_y2 + 50 + Beam_height - Beam_height2 - Beam_distance2, Beam_x + Beam_y + Dis1 + Beam_length, Beam_y2 + 50 + Beam_height - Beam_height2 - Beam_distance2)
            '繪製梁兩線
            MyGraphics.DrawLine(BPen, Beam_x + Beam_y + Dis1, Beam_y2 + 50, Beam_x + Beam_y + Dis1, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2)
            ' The beam's left end is drawn only outside the cleat. The first piece runs from the
            ' beam top down to the cleat top, and this one from the beam bottom up to the cleat
            ' bottom; the cleat's own outline fills the span between them.
            MyGraphics.DrawLine(BPen, Beam_x + Beam_y + Dis1, Beam_y2 + 50 + Beam_height, Beam_x + Beam_y + Dis1, Beam_y2 + 50 + Beam_height - (Beam_height - Cleat_y) / 2)
            '繪製梁與cleat相連兩短線
            MyGraphics.DrawLine(BPen, Beam_x + Beam_y + Dis1 + Beam_length, Beam_y2 + 50, Beam_x + Beam_y + Dis1 + Beam_length, Beam_y2 + 50 + Beam_height)
            '繪製端面長短線 
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y, Beam_y2 + 40, Beam_x + Beam_y + Dis1, Beam_y2 + 40)
            ' Each arrowhead is two 2-unit strokes leaving the end point, one angled down and one
            ' up, so its tip sits on the end point. The top dimension row lies at yPos + 40, 10
            ' above the beam. Its labels sit at yPos + 25, shifted 8 left of each segment's
            ' midpoint.
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y, Beam_y2 + 40, Beam_x + Beam_y + 2, Beam_y2 + 40 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y, Beam_y2 + 40, Beam_x + Beam_y + 2, Beam_y2 + 40 - 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Dis1, Beam_y2 + 40, Beam_x + Beam_y + Dis1 - 2, Beam_y2 + 40 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Dis1, Beam_y2 + 40, Beam_x + Beam_y + Dis1 - 2, Beam_y2 + 40 - 2)
            '繪製距離 dis1
            MyGraphics.DrawString(TextBox_DIST1.Text, LabelFont, Brushes.MidnightBlue, Beam_x + Beam_y + Dis1 / 2 - 8, Beam_y2 + 25)

            ' The first edge distance runs from the Dis1 mark to the first bolt column. Its label
            ' is the DIST2 box's own text, not the converted number.
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Dis1, Beam_y2 + 40, Beam_x + Beam_y + Dis1 + Dis2, Beam_y2 + 40)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Dis1, Beam_y2 + 40, Beam_x + Beam_y + Dis1 + 2, Beam_y2 + 40 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Dis1, Beam_y2 + 40, Beam_x + Beam_y + Dis1 + 2, Beam_y2 + 40 - 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Dis1 + Dis2, Beam_y2 + 40, Beam_x + Beam_y + Dis1 + Dis2 - 2, Beam_y2 + 40 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Dis1 + Dis2, Beam_y2 + 40, Beam_x + Beam_y + Dis1 + Dis2 - 2, Beam_y2 + 40 - 2)
            MyGraphics.DrawString(TextBox_DIST2.Text, LabelFont, Brushes.MidnightBlue, Beam_x + Beam_y + Dis1 + Dis2 / 2 - 8, Beam_y2 + 25)


            ' This last edge distance is measured back Dis2 from the cleat's right edge. Since
            ' Cleat_x was built from the same distances, its left end falls on the last bolt
            ' column.
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x - Dis2, Beam_y2 + 40, Beam_x + Beam_y + Cleat_x, Beam_y2 + 40)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x - Dis2, Beam_y2 + 40, Beam_x + Beam_y + Cleat_x - Dis2 + 2, Beam_y2 + 40 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x - Dis2, Beam_y2 + 40, Beam_x + Beam_y + Cleat_x - Dis2 + 2, Beam_y2 + 40 - 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x, Beam_y2 + 40, Beam_x + Beam_y + Cleat_x - 2, Beam_y2 + 40 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x, Beam_y2 + 40, Beam_x + Beam_y + Cleat_x - 2, Beam_y2 + 40 - 2)
            MyGraphics.DrawString(TextBox_DIST2.Text, LabelFont, Brushes.MidnightBlue, Beam_x + Beam_y + Cleat_x - Dis2 / 2 - 8, Beam_y2 + 25)

            ' This loop draws one segment per gap between neighbouring columns. With a single
            ' column the range 1 To 0 is empty, leaving only the Dis1 and two Dis2 segments. With
            ' Bolt_x 2, Dis1 10, Dis2 30 and Dis3 60, the chain reads 10, 30, 60, 30, which adds
            ' up to the 130 cleat width.
            For Gap As Integer = 1 To Bolt_x - 1
                MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Dis1 + Dis2 + (Gap - 1) * Dis3, Beam_y2 + 40, Beam_x + Beam_y + Dis1 + Dis2 + Gap * Dis3, Beam_y2 + 40)
                MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Dis1 + Dis2 + (Gap - 1) * Dis3, Beam_y2 + 40, Beam_x + Beam_y + Dis1 + Dis2 + (Gap - 1) * Dis3 + 2, Beam_y2 + 40 + 2)
                MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Dis1 + Dis2 + (Gap - 1) * Dis3, Beam_y2 + 40, Beam_x + Beam_y + Dis1 + Dis2 + (Gap - 1) * Dis3 + 2, Beam_y2 + 40 - 2)
                MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Dis1 + Dis2 + Gap * Dis3, Beam_y2 + 40, Beam_x + Beam_y + Dis1 + Dis2 + Gap * Dis3 - 2, Beam_y2 + 40 + 2)
                MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Dis1 + Dis2 + Gap * Dis3, Beam_y2 + 40, Beam_x + Beam_y + Dis1 + Dis2 + Gap * Dis3 - 2, Beam_y2 + 40 - 2)
                MyGraphics.DrawString(Dis3, LabelFont, Brushes.MidnightBlue, Beam_x + Beam_y + Dis1 + Dis2 + (Gap - 1) * Dis3 + Dis3 / 2 - 8, Beam_y2 + 25)
            Next Gap
            '繪製螺栓距離dis2

            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y, Beam_y2 + 50 + Beam_height + 20, Beam_x + Beam_y + Cleat_x, Beam_y2 + 50 + Beam_height + 20)
            ' The cleat width dimension lies 20 below the beam bottom and spans the whole cleat
            ' from its left edge. Its label, the computed Cleat_x, goes 15 above that line.
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y, Beam_y2 + 50 + Beam_height + 20, Beam_x + Beam_y + 2, Beam_y2 + 50 + Beam_height + 20 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y, Beam_y2 + 50 + Beam_height + 20, Beam_x + Beam_y + 2, Beam_y2 + 50 + Beam_height + 20 - 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x, Beam_y2 + 50 + Beam_height + 20, Beam_x + Beam_y + Cleat_x - 2, Beam_y2 + 50 + Beam_height + 20 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x, Beam_y2 + 50 + Beam_height + 20, Beam_x + Beam_y + Cleat_x - 2, Beam_y2 + 50 + Beam_height + 20 - 2)
            MyGraphics.DrawString(Cleat_x, LabelFont, Brushes.MidnightBlue, Beam_x + Beam_y + Cleat_x / 2 - 8, Beam_y2 + 50 + Beam_height + 5)
            '繪製cleat寬度
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2, Beam_x + Beam_y + Cleat_x + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2, Beam_x + Beam_y + Cleat_x + 15 - 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2, Beam_x + Beam_y + Cleat_x + 15 + 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2, Beam_x + Beam_y + Cleat_x + 15 - 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 - 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2, Beam_x + Beam_y + Cleat_x + 15 + 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 - 2)
            ' The vertical chain sits 15 right of the cleat, with labels 20 right. The label y
            ' divides the box text by 2 after implicit numeric conversion, and CInt then rounds,
            ' taking halves to the even number: 30 gives 15 and 25 gives 12.
            MyGraphics.DrawString(TextBox_DIST2.Text, LabelFont, Brushes.MidnightBlue, Beam_x + Beam_y + Cleat_x + 20, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + CInt(TextBox_DIST2.Text / 2) - 8)

            ' The bottom edge distance is measured up Dis2 from the cleat's bottom edge, mirroring
            ' the top one.
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y - Dis2, Beam_x + Beam_y + Cleat_x + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y - Dis2, Beam_x + Beam_y + Cleat_x + 15 - 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y - Dis2 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y - Dis2, Beam_x + Beam_y + Cleat_x + 15 + 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y - Dis2 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y, Beam_x + Beam_y + Cleat_x + 15 - 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y - 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y, Beam_x + Beam_y + Cleat_x + 15 + 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y - 2)
            MyGraphics.DrawString(TextBox_DIST2.Text, LabelFont, Brushes.MidnightBlue, Beam_x + Beam_y + Cleat_x + 20, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y - CInt(TextBox_DIST2.Text / 2) - 8)

            ' This loop draws one Dis3-tall segment per gap between rows, starting Dis2 below the
            ' cleat top; a single row draws none.
            For Gap As Integer = 1 To Bolt_y - 1
                MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Gap - 1) * Dis3, Beam_x + Beam_y + Cleat_x + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + Gap * Dis3)
                MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Gap - 1) * Dis3, Beam_x + Beam_y + Cleat_x + 15 - 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Gap - 1) * Dis3 + 2)
                MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Gap - 1) * Dis3, Beam_x + Beam_y + Cleat_x + 15 + 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Gap - 1) * Dis3 + 2)
                MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + Gap * Dis3, Beam_x + Beam_y + Cleat_x + 15 - 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + Gap * Dis3 - 2)
                MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + Gap * Dis3, Beam_x + Beam_y + Cleat_x + 15 + 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + Gap * Dis3 - 2)
                MyGraphics.DrawString(TextBox_DIST3.Text, LabelFont, Brushes.MidnightBlue, Beam_x + Beam_y + Cleat_x + 20, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Gap - 1) * Dis3 + CInt(TextBox_DIST3.Text / 2) - 8)
            Next Gap
            '繪製螺栓間距dis3
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 40, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2, Beam_x + Beam_y + Cleat_x + 40, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y)
            ' The overall height dimension lies 40 right of the cleat and is labelled with the
            ' computed Cleat_y. Three rows with Dis2 30 and Dis3 60 read 180, the sum of the chain
            ' beside it: 30, 60, 60, 30.
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 40, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2, Beam_x + Beam_y + Cleat_x + 40 - 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 40, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2, Beam_x + Beam_y + Cleat_x + 40 + 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 40, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y, Beam_x + Beam_y + Cleat_x + 40 - 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y - 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_y + Cleat_x + 40, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y, Beam_x + Beam_y + Cleat_x + 40 + 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y - 2)
            MyGraphics.DrawString(Cleat_y, LabelFont, Brushes.MidnightBlue, Beam_x + Beam_y + Cleat_x + 45, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y / 2 - 8)
            '繪製cleat高度
        End If


        ' The section is built from twelve lines. The flanges are Beam_width wide and Beam_height2
        ' thick, and the web is Beam_web wide, centred at Beam_width / 2. As in view 0, the top
        ' face sits at yPos + 50.
        If Show_Flag = 1 Then
            MyGraphics.DrawLine(BPen, Beam_x, Beam_y2 + 50, Beam_x + Beam_width, Beam_y2 + 50)
            MyGraphics.DrawLine(BPen, Beam_x, Beam_y2 + 50, Beam_x, Beam_y2 + 50 + Beam_height2)
            MyGraphics.DrawLine(BPen, Beam_x + Beam_width, Beam_y2 + 50, Beam_x + Beam_width, Beam_y2 + 50 + Beam_height2)
            ' Each flange inner face is split into two lines that stop at the web faces,
            ' Beam_width / 2 ± Beam_web / 2 from the left edge. With Beam_width 200 and Beam_web
            ' 10, the gap runs from 95 to 105.
            MyGraphics.DrawLine(BPen, Beam_x, Beam_y2 + 50 + Beam_height2, Beam_x + Beam_width / 2 - Beam_web / 2, Beam_y2 + 50 + Beam_height2)
            MyGraphics.DrawLine(BPen, Beam_x + Beam_width / 2 + Beam_web / 2, Beam_y2 + 50 + Beam_height2, Beam_x + Beam_width, Beam_y2 + 50 + Beam_height2)
            MyGraphics.DrawLine(BPen, Beam_x, Beam_y2 + 50 + Beam_height, Beam_x + Beam_width, Beam_y2 + 50 + Beam_height)
            MyGraphics.DrawLine(BPen, Beam_x, Beam_y2 + 50 + Beam_height, Beam_x, Beam_y2 + 50 + Beam_height - Beam_height2)
            MyGraphics.DrawLine(BPen, Beam_x + Beam_width, Beam_y2 + 50 + Beam_height, Beam_x + Beam_width, Beam_y2 + 50 + Beam_height - Beam_height2)
            MyGraphics.DrawLine(BPen, Beam_x, Beam_y2 + 50 + Beam_height - Beam_height2, Beam_x + Beam_width / 2 - Beam_web / 2, Beam_y2 + 50 + Beam_height - Beam_height2)
            MyGraphics.DrawLine(BPen, Beam_x + Beam_width / 2 + Beam_web / 2, Beam_y2 + 50 + Beam_height - Beam_height2, Beam_x + Beam_width, Beam_y2 + 50 + Beam_height - Beam_height2)
            ' The web faces run between the two flange inner faces, a length of Beam_height - 2 *
            ' Beam_height2.
            MyGraphics.DrawLine(BPen, Beam_x + Beam_width / 2 - Beam_web / 2, Beam_y2 + 50 + Beam_height2, Beam_x + Beam_width / 2 - Beam_web / 2, Beam_y2 + 50 + Beam_height - Beam_height2)
            MyGraphics.DrawLine(BPen, Beam_x + Beam_width / 2 + Beam_web / 2, Beam_y2 + 50 + Beam_height2, Beam_x + Beam_width / 2 + Beam_web / 2, Beam_y2 + 50 + Beam_height - Beam_height2)
            ' The first cleat sits against the right web face and extends Cleat_x to the right.
            ' Its plate line is Cleat_height from the web, and its bolt columns start Dis1 + Dis2
            ' from the web, stepping right by Dis3.
            MyGraphics.DrawRectangle(BPen2, Beam_x + Beam_width / 2 + Beam_web / 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2, Cleat_x, Cleat_y)
            MyGraphics.DrawLine(BPen, Beam_x + Beam_width / 2 + Beam_web / 2 + Cleat_height, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2, Beam_x + Beam_width / 2 + Beam_web / 2 + Cleat_height, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y)
            For Row As Integer = 1 To Bolt_y
                For Col As Integer = 1 To Bolt_x
                    MyGraphics.DrawEllipse(BPen3, Beam_x + Beam_width / 2 + Beam_web / 2 + Dis1 + Dis2 + (Col - 1) * Dis3, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Row - 1) * Dis3 - Bolt_a / 4, Bolt_a / 2, Bolt_a / 2)
                Next Col
            Next Row
            ' Any count of 2 or more adds exactly one mirrored cleat on the left web face; larger
            ' counts draw nothing further. Its positions are subtracted from the left face instead
            ' of added, so its rectangle starts Cleat_x to the left of that face.
            If Cleat_number >= 2 Then
                MyGraphics.DrawRectangle(BPen2, Beam_x + Beam_width / 2 - Beam_web / 2 - Cleat_x, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2, Cleat_x, Cleat_y)
                MyGraphics.DrawLine(BPen, Beam_x + Beam_width / 2 - Beam_web / 2 - Cleat_height, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2, Beam_x + Beam_width / 2 - Beam_web / 2 - Cleat_height, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Cleat_y)
                For Row As Integer = 1 To Bolt_y
                    For Col As Integer = 1 To Bolt_x
                        MyGraphics.DrawEllipse(BPen3, Beam_x + Beam_width / 2 - Beam_web / 2 - Dis1 - Dis2 - (Col - 1) * Dis3, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Row - 1) * Dis3 - Bolt_a / 4, Bolt_a / 2, Bolt_a / 2)
                    Next Col
                Next Row
            End If

            ' The flange width dimension runs above the section at yPos + 40 and is labelled with
            ' the converted Beam_width.
            MyGraphics.DrawLine(BPenLine, Beam_x, Beam_y2 + 40, Beam_x + Beam_width, Beam_y2 + 40)
            MyGraphics.DrawLine(BPenLine, Beam_x, Beam_y2 + 40, Beam_x + 2, Beam_y2 + 40 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x, Beam_y2 + 40, Beam_x + 2, Beam_y2 + 40 - 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width, Beam_y2 + 40, Beam_x + Beam_width - 2, Beam_y2 + 40 - 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width, Beam_y2 + 40, Beam_x + Beam_width - 2, Beam_y2 + 40 + 2)
            MyGraphics.DrawString(Beam_width, LabelFont, Brushes.MidnightBlue, Beam_x + Beam_width / 2 - 8, Beam_y2 + 25)

            ' The overall depth dimension lies 40 right of the section, with its label 10 further
            ' right and 6 above mid-depth.
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width + 40, Beam_y2 + 50, Beam_x + Beam_width + 40, Beam_y2 + Beam_height + 50)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width + 40, Beam_y2 + 50, Beam_x + Beam_width + 40 + 2, Beam_y2 + 50 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width + 40, Beam_y2 + 50, Beam_x + Beam_width + 40 - 2, Beam_y2 + 50 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width + 40, Beam_y2 + Beam_height + 50, Beam_x + Beam_width + 40 + 2, Beam_y2 + Beam_height + 50 - 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width + 40, Beam_y2 + Beam_height + 50, Beam_x + Beam_width + 40 - 2, Beam_y2 + Beam_height + 50 - 2)
            MyGraphics.DrawString(Beam_height, LabelFont, Brushes.MidnightBlue, Beam_x + Beam_width + 50, Beam_y2 + Beam_height / 2 + 50 - 6)

            ' The cleat dimension lies 10 right of the section. Unlike view 0, it is one
            ' continuous line from the cleat top to its bottom, and the arrowheads drawn next
            ' split it into the Dis2 and Dis3 parts.
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width + 10, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2, Beam_x + Beam_width + 10, Beam_y2 + 50 + (Beam_height + Cleat_y) / 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width + 10, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2, Beam_x + Beam_width + 10 + 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width + 10, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2, Beam_x + Beam_width + 10 - 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width + 10, Beam_y2 + 50 + (Beam_height + Cleat_y) / 2, Beam_x + Beam_width + 10 + 2, Beam_y2 + 50 + (Beam_height + Cleat_y) / 2 - 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width + 10, Beam_y2 + 50 + (Beam_height + Cleat_y) / 2, Beam_x + Beam_width + 10 - 2, Beam_y2 + 50 + (Beam_height + Cleat_y) / 2 - 2)

            ' These are arrowheads at the first row, Dis2 below the cleat top, and then at the
            ' last row, Dis2 above the cleat bottom. Each is followed by a Dis2 label centred
            ' between that row and the nearer cleat edge.
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width + 10, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2, Beam_x + Beam_width + 10 + 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 - 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width + 10, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2, Beam_x + Beam_width + 10 - 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 - 2)
            MyGraphics.DrawString(Dis2, LabelFont, Brushes.MidnightBlue, Beam_x + Beam_width + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 / 2 - 6)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width + 10, Beam_y2 + 50 + (Beam_height + Cleat_y) / 2 - Dis2, Beam_x + Beam_width + 10 + 2, Beam_y2 + 50 + (Beam_height + Cleat_y) / 2 - Dis2 + 2)
            MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width + 10, Beam_y2 + 50 + (Beam_height + Cleat_y) / 2 - Dis2, Beam_x + Beam_width + 10 - 2, Beam_y2 + 50 + (Beam_height + Cleat_y) / 2 - Dis2 + 2)
            MyGraphics.DrawString(Dis2, LabelFont, Brushes.MidnightBlue, Beam_x + Beam_width + 15, Beam_y2 + 50 + (Beam_height + Cleat_y) / 2 - Dis2 / 2 - 6)

            ' Each gap between rows gets an arrowhead at both ends, so each inner row carries one
            ' facing up and one facing down. With one row the loop is empty and only the two Dis2
            ' parts are labelled.
            For Gap As Integer = 1 To Bolt_y - 1
                MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width + 10, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Gap - 1) * Dis3, Beam_x + Beam_width + 10 + 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Gap - 1) * Dis3 + 2)
                MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width + 10, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Gap - 1) * Dis3, Beam_x + Beam_width + 10 - 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Gap - 1) * Dis3 + 2)
                MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width + 10, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Gap) * Dis3, Beam_x + Beam_width + 10 + 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Gap) * Dis3 - 2)
                MyGraphics.DrawLine(BPenLine, Beam_x + Beam_width + 10, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Gap) * Dis3, Beam_x + Beam_width + 10 - 2, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Gap) * Dis3 - 2)
                MyGraphics.DrawString(Dis3, LabelFont, Brushes.MidnightBlue, Beam_x + Beam_width + 15, Beam_y2 + 50 + (Beam_height - Cleat_y) / 2 + Dis2 + (Gap - 1) * Dis3 + Dis3 / 2 - 6)
            Next
        End If
        ' Only the pen and font created in this call are released; the form-level pens are not
        ' disposed here.
        DashPen.Dispose()
        LabelFont.Dispose()
        '預覽一二道樑 
    End Sub

End Class
