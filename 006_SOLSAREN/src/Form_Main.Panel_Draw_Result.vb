' Draws a colour-coded result diagram onto the supplied Graphics. It shows a web strip, a flange
' band, a plate centred on that band, a grid of bolt holes and chains of dimension lines. Geometry
' comes from the BOLT, BEAM and DIST text boxes. The RESULT text boxes choose the fill colour of
' each part: red above 0.9, yellow from 0.5, otherwise lime. Transform_x, Transform_y, Zoom_x and
' Zoom_y position and scale the whole picture. The computed plate size is stored in the form
' fields Cleat_x and Cleat_y, and the form-level pens BPen, BPen2, BPen3 and BPenLine are used
' without being disposed here.
Imports System.Drawing
Imports System.Drawing.Drawing2D

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    ' =============================================================================================================
    ' --- ПРОЦЕДУРА РИСОВАНИЯ КОСЫНКИ -------------------------------------------------------------------------
    ' =============================================================================================================

    Public Sub Panel_Draw_Result(ByVal MyGraphics As Graphics, ByVal xPos As Integer, ByVal yPos As Integer)

        ' Clear fills the whole drawing area regardless of any transform, so everything drawn
        ' before this call disappears.
        MyGraphics.Clear(Color.White)

        ' Параметры для трансформаций / масштабирования
        MyGraphics.TranslateTransform(Transform_x, Transform_y)
        ' Because ScaleTransform prepends to the translation, points are scaled first and then
        ' shifted in unscaled units. For example, with Zoom_x = 2 and Transform_x = 10, a point at
        ' x = 30 lands at 70. Both transforms stay on MyGraphics after the method returns.
        MyGraphics.ScaleTransform(Zoom_x, Zoom_y)


        ' Here x is the gap from the web strip to the flange band, y is the edge distance from the
        ' plate border to the outer bolt centres, and Width is the flange band height.
        Dim x, y, Width As Single
        Dim i, n_hor, n_vert As Integer
        ' The dashed pen and the font are created on every call and disposed at the end of the
        ' method.
        Dim Pen_dash As New Pen(Color.Black, 1)
        Dim Label_font As New Drawing.Font("Courier New", 8)
        Pen_dash.DashStyle = Drawing2D.DashStyle.Dash

        ' Начальная позиция прямоугольного поля рисования
        Dim BOLT_hole_count_width, BOLT_hole_count_height, Offset_width As Integer
        ' Offset_height is the distance of the solid inner lines from the flange edges, and
        ' Plate_width_y is the further offset of the dashed lines beyond them.
        Dim hole_step, Plate_width_x, Plate_width_y, Offset_height As Single


        ' Every shape is placed relative to (xLoc, yLoc), which is then moved and scaled by the
        ' transform set above.
        Dim xLoc As Integer = xPos    ' сдвиг системы координат по оси x    
        Dim yLoc As Integer = yPos    ' сдвиг системы координат по оси y

        ' Offset_width is the drawn width of the web strip, and the plate starts at its right
        ' edge.
        Offset_width = 20
        ' BOLT2 gives the number of bolt rows (vertical) and BOLT3 the number of columns
        ' (horizontal). CInt throws on non-numeric text, which stops the drawing partway through.
        BOLT_hole_count_height = CInt(TextBox_BOLT2.Text) : BOLT_hole_count_width = CInt(TextBox_BOLT3.Text)
        ' CSng throws on text that is not a number, so every field read here must hold a valid
        ' value before the method is called.
        Width = CSng(TextBox_BEAM2.Text) : Offset_height = CSng(TextBox_BEAM4.Text) : Plate_width_y = CSng(TextBox_BEAM6.Text)
        ' hole_step is the spacing between adjacent bolt centres, used in both directions.
        x = CSng(TextBox_DIST1.Text) : y = CSng(TextBox_DIST2.Text) : hole_step = CSng(TextBox_DIST3.Text)

        ' Габариты косынки
        Cleat_x = CInt(x + (BOLT_hole_count_width - 1) * hole_step + 2 * y)
        ' The plate size covers the bolt pitches plus an edge distance y on each side, and the
        ' width also includes the gap x. For example, x = 10, 3 columns, pitch 60 and y = 40 give
        ' Cleat_x = 10 + 120 + 80 = 210, while 4 rows give Cleat_y = 180 + 80 = 260.
        Cleat_y = CInt((BOLT_hole_count_height - 1) * hole_step + 2 * y)
        ' The flange band is drawn 50 units longer than the plate but never shorter than 250. A
        ' plate 210 wide gives 260, and a plate 150 wide gives 250.
        If Cleat_x + 50 >= 250 Then
            Plate_width_x = Cleat_x + 50
        Else
            Plate_width_x = 250
        End If

        ' Закрашивание полки двутавра
        If CDbl(TextBox_RESULT2.Text) > 0.9 Or CDbl(TextBox_RESULT3.Text) > 0.9 Then
            ' The flange band starts x units to the right of the web strip and 50 units below
            ' yLoc. Because Or is used rather than OrElse, both text boxes are always parsed.
            MyGraphics.FillRectangle(Brushes.Red, xLoc + Offset_width + x, yLoc + 50, Plate_width_x, Width)
        ElseIf CDbl(TextBox_RESULT2.Text) >= 0.5 Or CDbl(TextBox_RESULT3.Text) >= 0.5 Then
            MyGraphics.FillRectangle(Brushes.Yellow, xLoc + Offset_width + x, yLoc + 50, Plate_width_x, Width)
        Else
            MyGraphics.FillRectangle(Brushes.Lime, xLoc + Offset_width + x, yLoc + 50, Plate_width_x, Width)
        End If


        ' Закрашивание косынки
        If CDbl(TextBox_RESULT4.Text) > 0.9 Or CDbl(TextBox_RESULT5.Text) > 0.9 Then
            ' The plate's top edge is offset by (Width - Cleat_y) / 2 so the plate sits centred on
            ' the band; Width 300 and Cleat_y 260 give an offset of 20. A plate taller than the
            ' band gets a negative offset and sticks out above and below it.
            MyGraphics.FillRectangle(Brushes.Red, xLoc + Offset_width, yLoc + 50 + (Width - Cleat_y) / 2, Cleat_x, Cleat_y)
        ElseIf CDbl(TextBox_RESULT4.Text) >= 0.5 Or CDbl(TextBox_RESULT5.Text) >= 0.5 Then
            MyGraphics.FillRectangle(Brushes.Yellow, xLoc + Offset_width, yLoc + 50 + (Width - Cleat_y) / 2, Cleat_x, Cleat_y)
        Else
            MyGraphics.FillRectangle(Brushes.Lime, xLoc + Offset_width, yLoc + 50 + (Width - Cleat_y) / 2, Cleat_x, Cleat_y)
        End If


        ' Закрашивание областей болтированных соединений
        If CDbl(TextBox_RESULT1.Text) > 0.9 Or CDbl(TextBox_RESULT7.Text) > 0.9 Then
            ' Each hole centre lies at x + y + (n_hor - 1) * hole_step across and y + (n_vert - 1)
            ' * hole_step down from the plate corner. The circle's diameter is BOLT4 / 2, and it
            ' is shifted back by BOLT4 / 4 so it stays centred. With a count of zero or less the
            ' loop draws nothing.
            For n_vert = 1 To CInt(TextBox_BOLT2.Text) : For n_hor = 1 To CInt(TextBox_BOLT3.Text)
                    ' CInt rounds halves to even, so BOLT4 = 18 gives a shift of CInt(4.5) = 4 and
                    ' a diameter of 9, which leaves the circle half a unit off centre.
                    MyGraphics.FillEllipse(Brushes.Red, xLoc + Offset_width + x + y + (n_hor - 1) * hole_step - CInt(TextBox_BOLT4.Text / 4), yLoc + 50 + (Width - Cleat_y) / 2 + y + (n_vert - 1) * hole_step - CInt(TextBox_BOLT4.Text / 4), CInt(TextBox_BOLT4.Text / 2), CInt(TextBox_BOLT4.Text / 2))
                Next : Next
        Else
            ' The bolt fill uses RESULT1 and RESULT7 with the same thresholds as the flange and
            ' plate.
            If CDbl(TextBox_RESULT1.Text) >= 0.5 Or CDbl(TextBox_RESULT7.Text) >= 0.5 Then
                For n_vert = 1 To CInt(TextBox_BOLT2.Text) : For n_hor = 1 To CInt(TextBox_BOLT3.Text)
                        MyGraphics.FillEllipse(Brushes.Yellow, xLoc + Offset_width + x + y + (n_hor - 1) * hole_step - CInt(TextBox_BOLT4.Text / 4), yLoc + 50 + (Width - Cleat_y) / 2 + y + (n_vert - 1) * hole_step - CInt(TextBox_BOLT4.Text / 4), CInt(TextBox_BOLT4.Text / 2), CInt(TextBox_BOLT4.Text / 2))
                    Next : Next
            Else
                ' The loop bounds re-read the text boxes each time instead of reusing the parsed
                ' counts.
                For n_vert = 1 To CInt(TextBox_BOLT2.Text) : For n_hor = 1 To CInt(TextBox_BOLT3.Text)
                        MyGraphics.FillEllipse(Brushes.Lime, xLoc + Offset_width + x + y + (n_hor - 1) * hole_step - CInt(TextBox_BOLT4.Text / 4), yLoc + 50 + (Width - Cleat_y) / 2 + y + (n_vert - 1) * hole_step - CInt(TextBox_BOLT4.Text / 4), CInt(TextBox_BOLT4.Text / 2), CInt(TextBox_BOLT4.Text / 2))
                    Next : Next
            End If
        End If

        ' Рисование вспомогательных линий
        ' Стенка двутавра
        MyGraphics.DrawRectangle(BPen, CType(xLoc, Single), CType(yLoc, Single), Offset_width, Width + 100)

        ' Контур косынки
        MyGraphics.DrawRectangle(BPen2, xLoc + Offset_width, yLoc + 50 + (Width - Cleat_y) / 2, Cleat_x, Cleat_y)

        ' Окантовка контура заклепанных соединений

        If CDbl(TextBox_RESULT6.Text) > 0.9 Then
            ' This 5-unit strip covers the plate's left edge and is coloured from RESULT6 alone.
            ' Yellow here needs a value strictly above 0.5, so exactly 0.5 gives lime, unlike the
            ' other parts.
            MyGraphics.FillRectangle(Brushes.Red, xLoc + Offset_width, yLoc + 50 + CSng((Width - Cleat_y) / 2), 5, Cleat_y)
        ElseIf CDbl(TextBox_RESULT6.Text) > 0.5 Then
            MyGraphics.FillRectangle(Brushes.Yellow, xLoc + Offset_width, yLoc + 50 + CSng((Width - Cleat_y) / 2), 5, Cleat_y)
        Else
            MyGraphics.FillRectangle(Brushes.Lime, xLoc + Offset_width, yLoc + 50 + CSng((Width - Cleat_y) / 2), 5, Cleat_y)
        End If

        ' Окантовка заклепанных соединений
        For n_vert = 1 To (CInt(TextBox_BOLT2.Text)) : For n_hor = 1 To (CInt(TextBox_BOLT3.Text))
                ' The outlines repeat the fill geometry but size the circle with CSng instead of
                ' CInt. For BOLT4 = 21 the outline is 10.5 across while the fill is 10.
                MyGraphics.DrawEllipse(BPen3, xLoc + Offset_width + x + y + (n_hor - 1) * hole_step - CInt(TextBox_BOLT4.Text / 4), yLoc + 50 + (Width - Cleat_y) / 2 + y + (n_vert - 1) * hole_step - CInt(TextBox_BOLT4.Text / 4), CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
            Next n_hor : Next n_vert

        ' Контур полки двутавра
        MyGraphics.DrawLine(BPen, xLoc + Offset_width + x, yLoc + 50, xLoc + Offset_width + x + Plate_width_x, yLoc + 50)
        ' Lines at Offset_height inside each flange edge are solid. The dashed lines lie a further
        ' Plate_width_y towards the middle.
        MyGraphics.DrawLine(BPen, xLoc + Offset_width + x, yLoc + 50 + Width, xLoc + Offset_width + x + Plate_width_x, yLoc + 50 + Width)
        MyGraphics.DrawLine(BPen, xLoc + Offset_width + x, yLoc + 50 + Offset_height, xLoc + Offset_width + x + Plate_width_x, yLoc + 50 + Offset_height)
        MyGraphics.DrawLine(BPen, xLoc + Offset_width + x, yLoc + 50 + Width - Offset_height, xLoc + Offset_width + x + Plate_width_x, yLoc + 50 + Width - Offset_height)
        ' The dashed line uses Pen_dash, which is the local 1-unit black pen set to
        ' DashStyle.Dash.
        MyGraphics.DrawLine(Pen_dash, xLoc + Offset_width + x, yLoc + 50 + Offset_height + Plate_width_y, xLoc + Offset_width + x + Plate_width_x, yLoc + 50 + Offset_height + Plate_width_y)
        MyGraphics.DrawLine(Pen_dash, xLoc + Offset_width + x, yLoc + 50 + Width - Offset_height - Plate_width_y, xLoc + Offset_width + x + Plate_width_x, yLoc + 50 + Width - Offset_height - Plate_width_y)
        ' The left end of the flange band is drawn only above and below the plate, so the plate
        ' outline is not overdrawn there.
        MyGraphics.DrawLine(BPen, xLoc + Offset_width + x, yLoc + 50, xLoc + Offset_width + x, yLoc + 50 + (Width - Cleat_y) / 2)
        ' This segment runs upward from the band's bottom edge to the plate's lower edge.
        MyGraphics.DrawLine(BPen, xLoc + Offset_width + x, yLoc + 50 + Width, xLoc + Offset_width + x, yLoc + 50 + Width - (Width - Cleat_y) / 2)
        ' The right end of the band is closed for the full band height at Plate_width_x.
        MyGraphics.DrawLine(BPen, xLoc + Offset_width + x + Plate_width_x, yLoc + 50, xLoc + Offset_width + x + Plate_width_x, yLoc + 50 + Width)


        ' Размерные цепочки

        ' Размеры болтового соединения
        ' -------------------------------------------------------------------------------------------
        ' Цепочка горизонтальных размеров
        ' Первая размерная линия
        MyGraphics.DrawLine(BPenLine, xLoc + Offset_width, yLoc + 40, xLoc + Offset_width + x, yLoc + 40)
        ' Each arrowhead is two 2-unit diagonal strokes drawn from the end point of the dimension
        ' line, which runs at yLoc + 40.
        MyGraphics.DrawLine(BPenLine, xLoc + Offset_width, yLoc + 40, xLoc + Offset_width + 2, yLoc + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xLoc + Offset_width, yLoc + 40, xLoc + Offset_width + 2, yLoc + 40 - 2)
        MyGraphics.DrawLine(BPenLine, xLoc + Offset_width + x, yLoc + 40, xLoc + Offset_width + x - 2, yLoc + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xLoc + Offset_width + x, yLoc + 40, xLoc + Offset_width + x - 2, yLoc + 40 - 2)
        ' Labels sit 15 units above the dimension line and 8 units left of its midpoint, so short
        ' numbers look roughly centred.
        MyGraphics.DrawString(TextBox_DIST1.Text, Label_font, Brushes.MidnightBlue, xLoc + Offset_width + x / 2 - 8, yLoc + 25)

        ' Вторая размерная линия
        MyGraphics.DrawLine(BPenLine, xLoc + Offset_width + x, yLoc + 40, xLoc + Offset_width + x + y, yLoc + 40)
        ' The second segment spans the edge distance y from the flange-side gap to the first bolt
        ' column.
        MyGraphics.DrawLine(BPenLine, xLoc + Offset_width + x, yLoc + 40, xLoc + Offset_width + x + 2, yLoc + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xLoc + Offset_width + x, yLoc + 40, xLoc + Offset_width + x + 2, yLoc + 40 - 2)
        MyGraphics.DrawLine(BPenLine, xLoc + Offset_width + x + y, yLoc + 40, xLoc + Offset_width + x + y - 2, yLoc + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xLoc + Offset_width + x + y, yLoc + 40, xLoc + Offset_width + x + y - 2, yLoc + 40 - 2)
        MyGraphics.DrawString(TextBox_DIST2.Text, Label_font, Brushes.MidnightBlue, xLoc + Offset_width + x + y / 2 - 8, yLoc + 25)

        ' Третья размерная линия
        MyGraphics.DrawLine(BPenLine, xLoc + Offset_width + Cleat_x - y, yLoc + 40, xLoc + Offset_width + Cleat_x, yLoc + 40)
        ' The third segment spans the last edge distance, from Cleat_x - y to the plate's right
        ' edge. The pitch segments between the second and third segments are drawn by the loop
        ' below.
        MyGraphics.DrawLine(BPenLine, xLoc + Offset_width + Cleat_x - y, yLoc + 40, xLoc + Offset_width + Cleat_x - y + 2, yLoc + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xLoc + Offset_width + Cleat_x - y, yLoc + 40, xLoc + Offset_width + Cleat_x - y + 2, yLoc + 40 - 2)
        MyGraphics.DrawLine(BPenLine, xLoc + Offset_width + Cleat_x, yLoc + 40, xLoc + Offset_width + Cleat_x - 2, yLoc + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xLoc + Offset_width + Cleat_x, yLoc + 40, xLoc + Offset_width + Cleat_x - 2, yLoc + 40 - 2)
        MyGraphics.DrawString(TextBox_DIST2.Text, Label_font, Brushes.MidnightBlue, xLoc + Offset_width + Cleat_x - y / 2 - 8, yLoc + 25)
        ' -------------------------------------------------------------------------------------------

        ' Рисование размерных линий захваток болтов
        For i = 1 To CInt(TextBox_BOLT3.Text) - 1
            ' With n columns there are n - 1 pitch segments, and each starts where the previous
            ' one ended; three columns give two segments. A single column draws none, leaving a
            ' gap in the chain.
            MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + x + y + (i - 1) * hole_step), CSng(yLoc + 40), CSng(xLoc + Offset_width + x + y + (i) * hole_step), CSng(yLoc + 40))
            MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + x + y + (i - 1) * hole_step), CSng(yLoc + 40), CSng(xLoc + Offset_width + x + y + (i - 1) * hole_step + 2), CSng(yLoc + 40 + 2))
            MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + x + y + (i - 1) * hole_step), CSng(yLoc + 40), CSng(xLoc + Offset_width + x + y + (i - 1) * hole_step + 2), CSng(yLoc + 40 - 2))
            MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + x + y + (i) * hole_step), CSng(yLoc + 40), CSng(xLoc + Offset_width + x + y + (i) * hole_step - 2), CSng(yLoc + 40 + 2))
            MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + x + y + (i) * hole_step), CSng(yLoc + 40), CSng(xLoc + Offset_width + x + y + (i) * hole_step - 2), CSng(yLoc + 40 - 2))
            MyGraphics.DrawString(TextBox_DIST3.Text, Label_font, Brushes.MidnightBlue, CSng(xLoc + Offset_width + x + y + (i - 1) * hole_step + hole_step / 2 - 8), CSng(yLoc + 25))
        Next i

        ' Конечный размер
        MyGraphics.DrawLine(BPenLine, (CSng(xLoc + Offset_width)), CSng(yLoc + 50 + Width + 20), CSng(xLoc + Offset_width + Cleat_x), CSng(yLoc + 50 + Width + 20))
        ' The overall plate width is dimensioned 20 units below the flange band's bottom edge.
        MyGraphics.DrawLine(BPenLine, (CSng(xLoc + Offset_width)), CSng(yLoc + 50 + Width + 20), CSng(xLoc + Offset_width + 2), CSng(yLoc + 50 + Width + 20 + 2))
        MyGraphics.DrawLine(BPenLine, (CSng(xLoc + Offset_width)), CSng(yLoc + 50 + Width + 20), CSng(xLoc + Offset_width + 2), CSng(yLoc + 50 + Width + 20 - 2))
        MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x), CSng(yLoc + 50 + Width + 20), CSng(xLoc + Offset_width + Cleat_x - 2), CSng(yLoc + 50 + Width + 20 + 2))
        MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x), CSng(yLoc + 50 + Width + 20), CSng(xLoc + Offset_width + Cleat_x - 2), CSng(yLoc + 50 + Width + 20 - 2))
        ' The integer Cleat_x is converted implicitly to text for the label, which is drawn 15
        ' units above its dimension line.
        MyGraphics.DrawString(Cleat_x, Label_font, Brushes.MidnightBlue, CSng(xLoc + Offset_width + Cleat_x / 2 - 8), CSng(yLoc + 50 + Width + 5))

        ' Размеры вдоль оси колонны
        ' -------------------------------------------------------------------------------------------
        ' Верхний и нижний горизонтальные размеры платины косынки
        ' Крайний габаритный размер
        MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 15), CSng(yLoc + 50 + (Width - Cleat_y) / 2), CSng(xLoc + Offset_width + Cleat_x + 15), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + y))
        ' This vertical chain runs 15 units right of the plate. It starts with the top edge
        ' distance y, measured down from the plate's top edge.
        MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 15), CSng(yLoc + 50 + (Width - Cleat_y) / 2), CSng(xLoc + Offset_width + Cleat_x + 15 - 2), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + 2))
        MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 15), CSng(yLoc + 50 + (Width - Cleat_y) / 2), CSng(xLoc + Offset_width + Cleat_x + 15 + 2), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + 2))
        MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 15), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + y), CSng(xLoc + Offset_width + Cleat_x + 15 - 2), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + y - 2))
        MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 15), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + y), CSng(xLoc + Offset_width + Cleat_x + 15 + 2), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + y - 2))
        ' Vertical labels sit 5 units right of the line and 8 units above each segment's midpoint.
        MyGraphics.DrawString(TextBox_DIST2.Text, Label_font, Brushes.MidnightBlue, CSng(xLoc + Offset_width + Cleat_x + 15 + 5), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + y / 2 - 8))

        ' The bottom edge distance runs from Cleat_y - y down to the plate's bottom edge.
        MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 15), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + Cleat_y - y), CSng(xLoc + Offset_width + Cleat_x + 15), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + Cleat_y))
        MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 15), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + Cleat_y - y), CSng(xLoc + Offset_width + Cleat_x + 15 - 2), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + Cleat_y - y + 2))
        MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 15), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + Cleat_y - y), CSng(xLoc + Offset_width + Cleat_x + 15 + 2), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + Cleat_y - y + 2))
        MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 15), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + Cleat_y), CSng(xLoc + Offset_width + Cleat_x + 15 - 2), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + Cleat_y - 2))
        MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 15), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + Cleat_y), CSng(xLoc + Offset_width + Cleat_x + 15 + 2), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + Cleat_y - 2))
        ' This label shows the same edge-distance text (DIST2) as the top segment.
        MyGraphics.DrawString(TextBox_DIST2.Text, Label_font, Brushes.MidnightBlue, CSng(xLoc + Offset_width + Cleat_x + 15 + 5), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + Cleat_y - y / 2 - 8))
        ' -------------------------------------------------------------------------------------------
        For i = 1 To CInt(TextBox_BOLT2.Text) - 1
            ' With m rows there are m - 1 vertical pitch segments between the top and bottom edge
            ' distances. Each is drawn as a line, two arrowheads and the DIST3 label.
            MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 15 + 0), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + y + (i - 1) * hole_step), CSng(xLoc + Offset_width + Cleat_x + 15), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + y + (i) * hole_step))
            MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 15 + 0), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + y + (i - 1) * hole_step), CSng(xLoc + Offset_width + Cleat_x + 15 - 2), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + y + (i - 1) * hole_step + 2))
            MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 15 + 0), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + y + (i - 1) * hole_step), CSng(xLoc + Offset_width + Cleat_x + 15 + 2), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + y + (i - 1) * hole_step + 2))
            MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 15), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + y + (i) * hole_step), CSng(xLoc + Offset_width + Cleat_x + 15 - 2), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + y + (i) * hole_step - 2))
            MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 15), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + y + (i) * hole_step), CSng(xLoc + Offset_width + Cleat_x + 15 + 2), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + y + (i) * hole_step - 2))
            MyGraphics.DrawString(TextBox_DIST3.Text, Label_font, Brushes.MidnightBlue, CSng(xLoc + Offset_width + Cleat_x + 15 + 5), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + y + (i - 1) * hole_step + hole_step / 2 - 8))
        Next i
        ' -------------------------------------------------------------------------------------------

        ' Боковые размеры высоты косынки
        ' -------------------------------------------------------------------------------------------
        MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 40), CSng(yLoc + 50 + (Width - Cleat_y) / 2), CSng(xLoc + Offset_width + Cleat_x + 40), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + Cleat_y))
        ' The overall plate height is dimensioned 40 units right of the plate, outside the
        ' edge-distance chain.
        MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 40), CSng(yLoc + 50 + (Width - Cleat_y) / 2), CSng(xLoc + Offset_width + Cleat_x + 40 - 2), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + 2))
        MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 40), CSng(yLoc + 50 + (Width - Cleat_y) / 2), CSng(xLoc + Offset_width + Cleat_x + 40 + 2), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + 2))
        MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 40), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + Cleat_y), CSng(xLoc + Offset_width + Cleat_x + 40 - 2), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + Cleat_y - 2))
        MyGraphics.DrawLine(BPenLine, CSng(xLoc + Offset_width + Cleat_x + 40), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + Cleat_y), CSng(xLoc + Offset_width + Cleat_x + 40 + 2), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + Cleat_y - 2))
        ' Cleat_y, rounded by CInt when it was computed, is converted implicitly to text for this
        ' label.
        MyGraphics.DrawString(Cleat_y, Label_font, Brushes.MidnightBlue, CSng(xLoc + Offset_width + Cleat_x + 45), CSng(yLoc + 50 + (Width - Cleat_y) / 2 + Cleat_y / 2 - 8))
        ' -------------------------------------------------------------------------------------------

        Label_font.Dispose()
        ' Only the dashed pen and the font created by this method are disposed here.
        Pen_dash.Dispose()

    End Sub

End Class
