' Draws a dimensioned, colour-coded sketch onto the caller's Graphics surface. The sketch is a
' rectangle of size Cleat_x by Cleat_y carrying a grid of circles, shown either beside a
' horizontal band (Show_Flag 0) or attached to a cross-section made of two horizontal bands and a
' central vertical band (Show_Flag 1). Every size is parsed from the form's text boxes on each
' call, and each filled part is coloured red, yellow or lime by comparing one or two RESULT text
' boxes with 0.9 and 0.5. The method writes the form fields Cleat_x and Cleat_y and reads
' Transform_x, Transform_y, Zoom_x, Zoom_y, Show_Flag and the form-level pens. Fills are painted
' before outlines and dimension lines so the strokes stay visible on top.
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' xPos and yPos are the drawing origin in the scaled coordinate space; nearly every shape is
    ''' placed relative to x_Start/y_Start plus fixed offsets of 25, 40 and 50 units. The Graphics
    ''' object belongs to the caller and is only drawn on here, never disposed. Because all inputs
    ''' are re-read from the text boxes, calling this again after any edit redraws the whole picture
    ''' from scratch.
    ''' </summary>
    Public Sub Panel_Draw_Result(ByVal MyGraphics As System.Drawing.Graphics, ByVal xPos As Integer, ByVal yPos As Integer)
        ' The surface is cleared first so each call fully replaces the previous picture, including
        ' when Show_Flag is neither 0 nor 1 and nothing else is drawn.
        MyGraphics.Clear(Color.White)
        ' With the default prepend order, the scale set on the next line is applied to points
        ' first and this translation second. The pan offset Transform_x/Transform_y therefore
        ' stays in device units regardless of the zoom factor.
        MyGraphics.TranslateTransform(CSng(Transform_x), CSng(Transform_y))
        MyGraphics.ScaleTransform(CSng(Zoom_x), CSng(Zoom_y))

        Dim ELECTF As Single, StxL As Single, StxR As Single
        Dim StImax As Single, StImin As Single

        ' Length of the horizontal band in view 0, with 250 as its minimum. It grows only when the
        ' rectangle plus a 50-unit margin would not fit inside it.
        Dim myWIDTH As Single = 250
        Dim x_Start As Integer = xPos
        Dim y_Start As Integer = yPos
        ' Width of the narrow strip drawn at x_Start in view 0. The rectangle and all horizontal
        ' dimensions in that view start just right of this strip.
        Dim myOFFSET_x As Integer = 20

        Dim iBOLT_ROW As Integer, iBOLT_COL As Integer, iSTUFFER As Integer
        Dim iBOLT_how_many_ROW As Integer, iBOLT_how_many_ELEC As Integer
        Dim Cleat_backing As Single, ELEC_backing As Single
        Dim iCLEAT_Col As Integer, CLEAT3 As Single
        Dim Lx As Single, BOLT4 As Single

        ' CSng and CInt throw InvalidCastException on empty or non-numeric text. In that case the
        ' call stops after the surface has been cleared and transformed, and nothing else is
        ' drawn.
        ELECTF = CSng(TextBox_BEAM2.Text)
        StImin = CSng(TextBox_BEAM4.Text)
        StImax = CSng(TextBox_BEAM6.Text)
        StxL = CSng(TextBox_DIST1.Text)
        StxR = CSng(TextBox_DIST2.Text)
        Lx = CSng(TextBox_DIST3.Text)
        CLEAT3 = CSng(TextBox_CLEAT3.Text)
        ' This count is used only in the Cleat_x formula. The drawing loops below parse
        ' TextBox_BOLT3 and TextBox_BOLT2 again with CInt, so both readings yield the same count
        ' within one call.
        iBOLT_how_many_ELEC = CInt(TextBox_BOLT3.Text)
        iBOLT_how_many_ROW = CInt(TextBox_BOLT2.Text)
        BOLT4 = CSng(TextBox_BOLT4.Text)
        Cleat_backing = CSng(TextBox_BEAM3.Text)
        ELEC_backing = CSng(TextBox_BEAM5.Text)

        iCLEAT_Col = CInt(TextBox_CLEAT2.Text)
        ' A per-call dashed pen used only for the two inner lines offset by StImin + StImax. It is
        ' disposed, together with LabelFont, at the end of the method.
        Dim pen1 As New Pen(Color.Black, 1)
        pen1.DashStyle = Drawing2D.DashStyle.Dash
        Dim LabelFont As New Font("Courier New", 8)

        ' The rectangle width is an StxL margin, then StxR, then (n - 1) spacings of Lx between
        ' columns, then a closing StxR. For example, StxL = 40, StxR = 30, Lx = 70 and 3 columns
        ' give 40 + 140 + 60 = 240. Cleat_x and Cleat_y are form fields, so their latest values
        ' stay available to the rest of the form after a draw.
        Cleat_x = StxL + (iBOLT_how_many_ELEC - 1) * Lx + 2 * StxR
        ' The height has no StxL term: it is StxR at top and bottom around (rows - 1) spacings.
        ' For example, 2 rows with Lx = 70 and StxR = 30 give 70 + 60 = 130.
        Cleat_y = (iBOLT_how_many_ROW - 1) * Lx + 2 * StxR
        ' Cleat_x = 240 gives 240 + 50 = 290, which is at least 250, so the band is lengthened to
        ' 290. Cleat_x = 150 gives 200, and the band stays at 250.
        If Cleat_x + 50 >= 250 Then
            myWIDTH = Cleat_x + 50
        End If
        ' View 0 is a side view: the band, the rectangle vertically centred in it, a marker per
        ' row, the circle grid, and chained dimensions above and to the right.
        If Show_Flag = 0 Then

            ' Under implicit conversion the text is compared as a Double. A value above 0.9 gives
            ' red, 0.5 to 0.9 inclusive gives yellow, and anything lower gives lime. Or evaluates
            ' both operands, so both text boxes must hold numbers. For example, 0.95 and 0.2 give
            ' red, while 0.9 and 0.4 give yellow because 0.9 is not greater than 0.9.
            If TextBox_RESULT2.Text > 0.9 Or TextBox_RESULT3.Text > 0.9 Then
                ' The band starts StxL right of the strip and is ELECTF tall, 50 units below
                ' y_Start. The 50-unit space above it holds the horizontal dimension chain.
                MyGraphics.FillRectangle(Brushes.Red, x_Start + myOFFSET_x + StxL, CInt(y_Start + 50), myWIDTH, ELECTF)
            Else
                If TextBox_RESULT2.Text >= 0.5 Or TextBox_RESULT3.Text >= 0.5 Then
                    MyGraphics.FillRectangle(Brushes.Yellow, x_Start + myOFFSET_x + StxL, CInt(y_Start + 50), myWIDTH, ELECTF)
                Else
                    MyGraphics.FillRectangle(Brushes.Lime, x_Start + myOFFSET_x + StxL, CInt(y_Start + 50), myWIDTH, ELECTF)
                End If
            End If

            ' (ELECTF - Cleat_y) / 2 centres the rectangle vertically within the band. For
            ' example, ELECTF = 300 and Cleat_y = 130 put its top 85 units below the band's top
            ' edge.
            If TextBox_RESULT4.Text > 0.9 Or TextBox_RESULT5.Text > 0.9 Then
                MyGraphics.FillRectangle(Brushes.Red, x_Start + myOFFSET_x, y_Start + 50 + (ELECTF - Cleat_y) / 2, Cleat_x, Cleat_y)
            Else
                If TextBox_RESULT4.Text >= 0.5 Or TextBox_RESULT5.Text >= 0.5 Then
                    MyGraphics.FillRectangle(Brushes.Yellow, x_Start + myOFFSET_x, y_Start + 50 + (ELECTF - Cleat_y) / 2, Cleat_x, Cleat_y)
                Else
                    MyGraphics.FillRectangle(Brushes.Lime, x_Start + myOFFSET_x, y_Start + 50 + (ELECTF - Cleat_y) / 2, Cleat_x, Cleat_y)
                End If
            End If
            ' This CLEAT3-wide fill is painted after the full rectangle fill, so its colour
            ' replaces the rectangle's colour across the first CLEAT3 units from the left.
            If TextBox_RESULT7.Text > 0.9 Or TextBox_RESULT8.Text > 0.9 Then
                MyGraphics.FillRectangle(Brushes.Red, x_Start + myOFFSET_x, y_Start + 50 + (ELECTF - Cleat_y) / 2, CLEAT3, Cleat_y)
            Else
                If TextBox_RESULT7.Text >= 0.5 Or TextBox_RESULT8.Text >= 0.5 Then
                    MyGraphics.FillRectangle(Brushes.Yellow, x_Start + myOFFSET_x, y_Start + 50 + (ELECTF - Cleat_y) / 2, CLEAT3, Cleat_y)
                Else
                    MyGraphics.FillRectangle(Brushes.Lime, x_Start + myOFFSET_x, y_Start + 50 + (ELECTF - Cleat_y) / 2, CLEAT3, Cleat_y)
                End If
            End If

            ' One 7-wide marker is drawn per row, just right of the CLEAT3 strip. Each marker is
            ' BOLT4 / 2 tall and shifted up by BOLT4 / 4, so it is centred on that row's line at
            ' StxR + (row - 1) * Lx below the rectangle's top.
            If TextBox_RESULT6.Text > 0.9 Then
                For iSTUFFER = 1 To CInt(TextBox_BOLT2.Text)
                    MyGraphics.FillRectangle(Brushes.Red, x_Start + myOFFSET_x + CLEAT3, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iSTUFFER - 1) * Lx - BOLT4 / 4, 7, BOLT4 / 2)
                Next
            Else
                If TextBox_RESULT6.Text >= 0.5 Then
                    For iSTUFFER = 1 To CInt(TextBox_BOLT2.Text)
                        MyGraphics.FillRectangle(Brushes.Yellow, x_Start + myOFFSET_x + CLEAT3, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iSTUFFER - 1) * Lx - BOLT4 / 4, 7, BOLT4 / 2)
                    Next
                Else
                    For iSTUFFER = 1 To CInt(TextBox_BOLT2.Text)
                        MyGraphics.FillRectangle(Brushes.Lime, x_Start + myOFFSET_x + CLEAT3, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iSTUFFER - 1) * Lx - BOLT4 / 4, 7, BOLT4 / 2)
                    Next
                End If
            End If
            '-------------------------------- Bolt
            If TextBox_RESULT1.Text > 0.9 Or TextBox_Result9.Text > 0.9 Then
                ' Circle x is StxL + StxR + (col - 1) * Lx from the strip, and this value is used
                ' as the ellipse's left edge. The y value is raised by a quarter of BOLT4 so the
                ' circle of diameter BOLT4 / 2 sits centred on the row line. CInt rounds halves to
                ' even, so BOLT4 = 18 gives 18 / 4 = 4.5 and a shift of 4.
                For iBOLT_ROW = 1 To CInt(TextBox_BOLT2.Text)
                    For iBOLT_COL = 1 To CInt(TextBox_BOLT3.Text)
                        MyGraphics.FillEllipse(Brushes.Red, x_Start + myOFFSET_x + StxL + StxR + (iBOLT_COL - 1) * Lx, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx - CInt(TextBox_BOLT4.Text / 4), CInt(TextBox_BOLT4.Text / 2), CInt(TextBox_BOLT4.Text / 2))
                    Next
                Next
            Else
                If TextBox_RESULT1.Text >= 0.5 Or TextBox_Result9.Text >= 0.5 Then
                    For iBOLT_ROW = 1 To CInt(TextBox_BOLT2.Text)
                        For iBOLT_COL = 1 To CInt(TextBox_BOLT3.Text)
                            MyGraphics.FillEllipse(Brushes.Yellow, x_Start + myOFFSET_x + StxL + StxR + (iBOLT_COL - 1) * Lx, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx - CInt(TextBox_BOLT4.Text / 4), CInt(TextBox_BOLT4.Text / 2), CInt(TextBox_BOLT4.Text / 2))
                        Next
                    Next
                Else
                    For iBOLT_ROW = 1 To CInt(TextBox_BOLT2.Text)
                        For iBOLT_COL = 1 To CInt(TextBox_BOLT3.Text)
                            MyGraphics.FillEllipse(Brushes.Lime, x_Start + myOFFSET_x + StxL + StxR + (iBOLT_COL - 1) * Lx, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx - CInt(TextBox_BOLT4.Text / 4), CInt(TextBox_BOLT4.Text / 2), CInt(TextBox_BOLT4.Text / 2))
                        Next
                    Next
                End If
            End If

            '--------------------------------
            MyGraphics.DrawRectangle(BPen, x_Start, y_Start, myOFFSET_x, ELECTF + 100)
            ' The outlines are drawn after all the fills, so the rectangle border (BPen2) and the
            ' vertical line at CLEAT3 sit on top of the coloured areas.
            MyGraphics.DrawRectangle(BPen2, x_Start + myOFFSET_x, y_Start + 50 + (ELECTF - Cleat_y) / 2, Cleat_x, Cleat_y)
            MyGraphics.DrawLine(BPen, (x_Start + myOFFSET_x + CLEAT3), y_Start + 50 + (ELECTF - Cleat_y) / 2, (x_Start + myOFFSET_x + CLEAT3), y_Start + 50 + (ELECTF - Cleat_y) / 2 + Cleat_y)
            ' Each row marker is outlined with three strokes: a vertical tick 5 units in, and top
            ' and bottom edges spanning the 7-unit width. The edge y values match the filled
            ' marker above, BOLT4 / 4 above and below the row line.
            For iSTUFFER = 1 To CInt(TextBox_BOLT2.Text)
                MyGraphics.DrawLine(BPen3, x_Start + myOFFSET_x + CLEAT3 + 5, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iSTUFFER - 1) * Lx - BOLT4 / 4, x_Start + myOFFSET_x + CLEAT3 + 5, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iSTUFFER - 1) * Lx - BOLT4 / 4 + BOLT4 / 2)
                MyGraphics.DrawLine(BPen3, x_Start + myOFFSET_x + CLEAT3, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iSTUFFER - 1) * Lx - BOLT4 / 4, x_Start + myOFFSET_x + CLEAT3 + 7, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iSTUFFER - 1) * Lx - BOLT4 / 4)
                MyGraphics.DrawLine(BPen3, x_Start + myOFFSET_x + CLEAT3, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iSTUFFER - 1) * Lx - BOLT4 / 4 + BOLT4 / 2, x_Start + myOFFSET_x + CLEAT3 + 7, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iSTUFFER - 1) * Lx - BOLT4 / 4 + BOLT4 / 2)
            Next
            For iBOLT_ROW = 1 To CInt(TextBox_BOLT2.Text)
                For iBOLT_COL = 1 To CInt(TextBox_BOLT3.Text)
                    ' The y offset is rounded with CInt while the size keeps fractions with CSng.
                    ' For BOLT4 = 18, the circle is 9 units wide but shifted up by only 4.
                    MyGraphics.DrawEllipse(BPen3, x_Start + myOFFSET_x + StxL + StxR + (iBOLT_COL - 1) * Lx, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx - CInt(TextBox_BOLT4.Text / 4), CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
                Next
            Next

            ' The band's top and bottom edges run from StxL to StxL + myWIDTH, so a lengthened
            ' myWIDTH extends them together with the fill.
            MyGraphics.DrawLine(BPen, x_Start + myOFFSET_x + StxL, CInt(y_Start + 50), x_Start + myOFFSET_x + StxL + myWIDTH, CInt(y_Start + 50))
            MyGraphics.DrawLine(BPen, x_Start + myOFFSET_x + StxL, y_Start + 50 + ELECTF, x_Start + myOFFSET_x + StxL + myWIDTH, y_Start + 50 + ELECTF)
            ' BACKING
            MyGraphics.DrawLine(BPen, x_Start + myOFFSET_x + StxL, y_Start + 50 + StImin, x_Start + myOFFSET_x + StxL + myWIDTH, y_Start + 50 + StImin)
            ' The solid lines sit StImin inside each band edge. The dashed pair below lies a
            ' further StImax inward, at StImin + StImax from the top and from the bottom.
            MyGraphics.DrawLine(BPen, x_Start + myOFFSET_x + StxL, y_Start + 50 + ELECTF - StImin, x_Start + myOFFSET_x + StxL + myWIDTH, y_Start + 50 + ELECTF - StImin)
            MyGraphics.DrawLine(pen1, x_Start + myOFFSET_x + StxL, y_Start + 50 + StImin + StImax, x_Start + myOFFSET_x + StxL + myWIDTH, y_Start + 50 + StImin + StImax)
            MyGraphics.DrawLine(pen1, x_Start + myOFFSET_x + StxL, y_Start + 50 + ELECTF - StImin - StImax, x_Start + myOFFSET_x + StxL + myWIDTH, y_Start + 50 + ELECTF - StImin - StImax)
            ' The band's left edge is drawn only from the band top down to the rectangle's top,
            ' and the next line covers the rectangle's bottom down to the band's bottom. This
            ' leaves the edge open where the rectangle overlaps it.
            MyGraphics.DrawLine(BPen, x_Start + myOFFSET_x + StxL, CInt(y_Start + 50), x_Start + myOFFSET_x + StxL, y_Start + 50 + (ELECTF - Cleat_y) / 2)
            MyGraphics.DrawLine(BPen, x_Start + myOFFSET_x + StxL, y_Start + 50 + ELECTF, x_Start + myOFFSET_x + StxL, y_Start + 50 + ELECTF - (ELECTF - Cleat_y) / 2)
            ' The right end of the band is a full-height line at StxL + myWIDTH.
            MyGraphics.DrawLine(BPen, x_Start + myOFFSET_x + StxL + myWIDTH, CInt(y_Start + 50), x_Start + myOFFSET_x + StxL + myWIDTH, y_Start + 50 + ELECTF)

            '---------------Horiz--------------------------
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x, y_Start + 40, x_Start + myOFFSET_x + StxL, y_Start + 40)
            ' Every dimension line gets two 2-unit diagonal strokes at each end to form arrowheads
            ' pointing outward from the span. The same four-stroke pattern repeats for every
            ' dimension below.
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x, y_Start + 40, x_Start + myOFFSET_x + 2, y_Start + 40 + 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x, y_Start + 40, x_Start + myOFFSET_x + 2, y_Start + 40 - 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + StxL, y_Start + 40, x_Start + myOFFSET_x + StxL - 2, y_Start + 40 + 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + StxL, y_Start + 40, x_Start + myOFFSET_x + StxL - 2, y_Start + 40 - 2)
            ' Labels print the raw text box contents, so a value appears exactly as typed. The -8
            ' shift and the y_Start + 25 baseline place the text left of centre, above the line at
            ' y_Start + 40.
            MyGraphics.DrawString(TextBox_DIST1.Text, LabelFont, Brushes.MidnightBlue, x_Start + myOFFSET_x + StxL / 2 - 8, y_Start + 25)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + StxL, y_Start + 40, x_Start + myOFFSET_x + StxL + StxR, y_Start + 40)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + StxL, y_Start + 40, x_Start + myOFFSET_x + StxL + 2, y_Start + 40 + 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + StxL, y_Start + 40, x_Start + myOFFSET_x + StxL + 2, y_Start + 40 - 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + StxL + StxR, y_Start + 40, x_Start + myOFFSET_x + StxL + StxR - 2, y_Start + 40 + 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + StxL + StxR, y_Start + 40, x_Start + myOFFSET_x + StxL + StxR - 2, y_Start + 40 - 2)
            MyGraphics.DrawString(TextBox_DIST2.Text, LabelFont, Brushes.MidnightBlue, x_Start + myOFFSET_x + StxL + StxR / 2 - 8, y_Start + 25)
            ' Cleat distance & bolt distance
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x - StxR, y_Start + 40, x_Start + myOFFSET_x + Cleat_x, y_Start + 40)
            ' The last dimension in the top chain covers the closing StxR at the rectangle's right
            ' end, from Cleat_x - StxR to Cleat_x, and is labelled with the same DIST2 text.
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x - StxR, y_Start + 40, x_Start + myOFFSET_x + Cleat_x - StxR + 2, y_Start + 40 + 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x - StxR, y_Start + 40, x_Start + myOFFSET_x + Cleat_x - StxR + 2, y_Start + 40 - 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x, y_Start + 40, x_Start + myOFFSET_x + Cleat_x - 2, y_Start + 40 + 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x, y_Start + 40, x_Start + myOFFSET_x + Cleat_x - 2, y_Start + 40 - 2)
            MyGraphics.DrawString(TextBox_DIST2.Text, LabelFont, Brushes.MidnightBlue, x_Start + myOFFSET_x + Cleat_x - StxR / 2 - 8, y_Start + 25)
            ' The loop runs over one fewer than the column count, drawing one Lx dimension between
            ' each pair of neighbouring circles. With a single column, or zero, the body never
            ' runs.
            For iBOLT_COL = 1 To CInt(TextBox_BOLT3.Text) - 1
                MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + StxL + StxR + (iBOLT_COL - 1) * Lx, y_Start + 40, x_Start + myOFFSET_x + StxL + StxR + iBOLT_COL * Lx, y_Start + 40)
                MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + StxL + StxR + (iBOLT_COL - 1) * Lx, y_Start + 40, x_Start + myOFFSET_x + StxL + StxR + (iBOLT_COL - 1) * Lx + 2, y_Start + 40 + 2)
                MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + StxL + StxR + (iBOLT_COL - 1) * Lx, y_Start + 40, x_Start + myOFFSET_x + StxL + StxR + (iBOLT_COL - 1) * Lx + 2, y_Start + 40 - 2)
                MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + StxL + StxR + iBOLT_COL * Lx, y_Start + 40, x_Start + myOFFSET_x + StxL + StxR + iBOLT_COL * Lx - 2, y_Start + 40 + 2)
                MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + StxL + StxR + iBOLT_COL * Lx, y_Start + 40, x_Start + myOFFSET_x + StxL + StxR + iBOLT_COL * Lx - 2, y_Start + 40 - 2)
                MyGraphics.DrawString(TextBox_DIST3.Text, LabelFont, Brushes.MidnightBlue, x_Start + myOFFSET_x + StxL + StxR + (iBOLT_COL - 1) * Lx + Lx / 2 - 8, y_Start + 25)
            Next

            '-------------------------------------Vert
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x, y_Start + 50 + ELECTF + 20, x_Start + myOFFSET_x + Cleat_x, y_Start + 50 + ELECTF + 20)
            ' Total-width dimension 20 units below the band. Its label is placed at ELECTF + 55,
            ' above the line at ELECTF + 70.
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x, y_Start + 50 + ELECTF + 20, x_Start + myOFFSET_x + 2, y_Start + 50 + ELECTF + 20 + 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x, y_Start + 50 + ELECTF + 20, x_Start + myOFFSET_x + 2, y_Start + 50 + ELECTF + 20 - 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x, y_Start + 50 + ELECTF + 20, x_Start + myOFFSET_x + Cleat_x - 2, y_Start + 50 + ELECTF + 20 + 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x, y_Start + 50 + ELECTF + 20, x_Start + myOFFSET_x + Cleat_x - 2, y_Start + 50 + ELECTF + 20 - 2)
            ' The Single Cleat_x is converted implicitly to text, so it prints in its numeric form
            ' (240, not 240.0) rather than as any typed input.
            MyGraphics.DrawString(Cleat_x, LabelFont, Brushes.MidnightBlue, x_Start + myOFFSET_x + Cleat_x / 2 - 8, y_Start + 50 + ELECTF + 5)
            ' CLEAT Distance top and bottom
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 15, y_Start + 50 + (ELECTF - Cleat_y) / 2, x_Start + myOFFSET_x + Cleat_x + 15, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR)
            ' The vertical chain 15 units right of the rectangle shows StxR at the top, StxR at
            ' the bottom, and the Lx row spacings between them. Arrowhead strokes point up or down
            ' here instead of sideways.
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 15, y_Start + 50 + (ELECTF - Cleat_y) / 2, x_Start + myOFFSET_x + Cleat_x + 15 - 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 15, y_Start + 50 + (ELECTF - Cleat_y) / 2, x_Start + myOFFSET_x + Cleat_x + 15 + 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 15, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR, x_Start + myOFFSET_x + Cleat_x + 15 - 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR - 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 15, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR, x_Start + myOFFSET_x + Cleat_x + 15 + 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR - 2)
            MyGraphics.DrawString(TextBox_DIST2.Text, LabelFont, Brushes.MidnightBlue, x_Start + myOFFSET_x + Cleat_x + 20, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR / 2 - 8)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 15, y_Start + 50 + (ELECTF - Cleat_y) / 2 + Cleat_y - StxR, x_Start + myOFFSET_x + Cleat_x + 15, y_Start + 50 + (ELECTF - Cleat_y) / 2 + Cleat_y)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 15, y_Start + 50 + (ELECTF - Cleat_y) / 2 + Cleat_y - StxR, x_Start + myOFFSET_x + Cleat_x + 15 - 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + Cleat_y - StxR + 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 15, y_Start + 50 + (ELECTF - Cleat_y) / 2 + Cleat_y - StxR, x_Start + myOFFSET_x + Cleat_x + 15 + 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + Cleat_y - StxR + 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 15, y_Start + 50 + (ELECTF - Cleat_y) / 2 + Cleat_y, x_Start + myOFFSET_x + Cleat_x + 15 - 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + Cleat_y - 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 15, y_Start + 50 + (ELECTF - Cleat_y) / 2 + Cleat_y, x_Start + myOFFSET_x + Cleat_x + 15 + 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + Cleat_y - 2)
            MyGraphics.DrawString(TextBox_DIST2.Text, LabelFont, Brushes.MidnightBlue, x_Start + myOFFSET_x + Cleat_x + 20, y_Start + 50 + (ELECTF - Cleat_y) / 2 + Cleat_y - StxR / 2 - 8)
            ' As with columns, there is one Lx dimension per gap between rows. One row gives no
            ' spacing dimensions, leaving only the two StxR ends.
            For iBOLT_ROW = 1 To CInt(TextBox_BOLT2.Text) - 1
                MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 15, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx, x_Start + myOFFSET_x + Cleat_x + 15, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + iBOLT_ROW * Lx)
                MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 15, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx, x_Start + myOFFSET_x + Cleat_x + 15 - 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx + 2)
                MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 15, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx, x_Start + myOFFSET_x + Cleat_x + 15 + 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx + 2)
                MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 15, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + iBOLT_ROW * Lx, x_Start + myOFFSET_x + Cleat_x + 15 - 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + iBOLT_ROW * Lx - 2)
                MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 15, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + iBOLT_ROW * Lx, x_Start + myOFFSET_x + Cleat_x + 15 + 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + iBOLT_ROW * Lx - 2)
                MyGraphics.DrawString(TextBox_DIST3.Text, LabelFont, Brushes.MidnightBlue, x_Start + myOFFSET_x + Cleat_x + 20, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx + Lx / 2 - 8)
            Next
            ' The overall Cleat_y height is drawn 40 units right of the rectangle, outside the
            ' chain at +15, so the two sets of labels do not overlap.
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 40, y_Start + 50 + (ELECTF - Cleat_y) / 2, x_Start + myOFFSET_x + Cleat_x + 40, y_Start + 50 + (ELECTF - Cleat_y) / 2 + Cleat_y)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 40, y_Start + 50 + (ELECTF - Cleat_y) / 2, x_Start + myOFFSET_x + Cleat_x + 40 - 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 40, y_Start + 50 + (ELECTF - Cleat_y) / 2, x_Start + myOFFSET_x + Cleat_x + 40 + 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 40, y_Start + 50 + (ELECTF - Cleat_y) / 2 + Cleat_y, x_Start + myOFFSET_x + Cleat_x + 40 - 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + Cleat_y - 2)
            MyGraphics.DrawLine(BPenLine, x_Start + myOFFSET_x + Cleat_x + 40, y_Start + 50 + (ELECTF - Cleat_y) / 2 + Cleat_y, x_Start + myOFFSET_x + Cleat_x + 40 + 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + Cleat_y - 2)
            MyGraphics.DrawString(Cleat_y, LabelFont, Brushes.MidnightBlue, x_Start + myOFFSET_x + Cleat_x + 45, y_Start + 50 + (ELECTF - Cleat_y) / 2 + Cleat_y / 2 - 8)
        End If

        ' View 1 is the cross-section. Its width is ELEC_backing, centred on x_Start +
        ' ELEC_backing / 2, with the rectangle attached to the right face of the central band, and
        ' a mirrored copy on the left when the column count is 2 or more.
        If Show_Flag = 1 Then

            ' The top and bottom bands are ELEC_backing wide and StImin thick. The central band is
            ' Cleat_backing wide and fills the ELECTF - 2 * StImin between them; all three share
            ' one colour.
            If TextBox_RESULT2.Text > 0.9 Or TextBox_RESULT3.Text > 0.9 Then
                MyGraphics.FillRectangle(Brushes.Red, x_Start, CInt(y_Start + 50), ELEC_backing, StImin)
                MyGraphics.FillRectangle(Brushes.Red, x_Start, y_Start + ELECTF + 50 - StImin, ELEC_backing, StImin)
                MyGraphics.FillRectangle(Brushes.Red, x_Start + ELEC_backing / 2 - Cleat_backing / 2, CInt(y_Start + 50) + StImin, Cleat_backing, ELECTF - 2 * StImin)
            Else
                If TextBox_RESULT2.Text >= 0.5 Or TextBox_RESULT3.Text >= 0.5 Then
                    MyGraphics.FillRectangle(Brushes.Yellow, x_Start, CInt(y_Start + 50), ELEC_backing, StImin)
                    MyGraphics.FillRectangle(Brushes.Yellow, x_Start, y_Start + ELECTF + 50 - StImin, ELEC_backing, StImin)
                    MyGraphics.FillRectangle(Brushes.Yellow, x_Start + ELEC_backing / 2 - Cleat_backing / 2, CInt(y_Start + 50) + StImin, Cleat_backing, ELECTF - 2 * StImin)
                Else
                    MyGraphics.FillRectangle(Brushes.Lime, x_Start, CInt(y_Start + 50), ELEC_backing, StImin)
                    MyGraphics.FillRectangle(Brushes.Lime, x_Start, y_Start + ELECTF + 50 - StImin, ELEC_backing, StImin)
                    MyGraphics.FillRectangle(Brushes.Lime, x_Start + ELEC_backing / 2 - Cleat_backing / 2, CInt(y_Start + 50) + StImin, Cleat_backing, ELECTF - 2 * StImin)
                End If
            End If

            ' In this view the full rectangle takes its colour from RESULT7/8, and the CLEAT3
            ' strip painted next from RESULT4/5 covers its first CLEAT3 units.
            If TextBox_RESULT7.Text > 0.9 Or TextBox_RESULT8.Text > 0.9 Then
                MyGraphics.FillRectangle(Brushes.Red, x_Start + ELEC_backing / 2 + Cleat_backing / 2, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2, Cleat_x, Cleat_y)
            Else
                If TextBox_RESULT7.Text >= 0.5 Or TextBox_RESULT8.Text >= 0.5 Then
                    MyGraphics.FillRectangle(Brushes.Yellow, x_Start + ELEC_backing / 2 + Cleat_backing / 2, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2, Cleat_x, Cleat_y)
                Else
                    MyGraphics.FillRectangle(Brushes.Lime, x_Start + ELEC_backing / 2 + Cleat_backing / 2, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2, Cleat_x, Cleat_y)
                End If
            End If

            ' The strip starts at the central band's right face, ELEC_backing / 2 + Cleat_backing
            ' / 2, the same x as the rectangle.
            If TextBox_RESULT4.Text > 0.9 Or TextBox_RESULT5.Text > 0.9 Then
                MyGraphics.FillRectangle(Brushes.Red, x_Start + ELEC_backing / 2 + Cleat_backing / 2, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2, CLEAT3, Cleat_y)
            Else
                If TextBox_RESULT4.Text >= 0.5 Or TextBox_RESULT5.Text >= 0.5 Then
                    MyGraphics.FillRectangle(Brushes.Yellow, x_Start + ELEC_backing / 2 + Cleat_backing / 2, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2, CLEAT3, Cleat_y)
                Else
                    MyGraphics.FillRectangle(Brushes.Lime, x_Start + ELEC_backing / 2 + Cleat_backing / 2, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2, CLEAT3, Cleat_y)
                End If
            End If

            ' Circles here use the same spacing as in view 0 but measure from the central band's
            ' right face, and their colour comes from RESULT6.
            If TextBox_RESULT6.Text > 0.9 Then
                For iBOLT_ROW = 1 To CInt(TextBox_BOLT2.Text)
                    For iBOLT_COL = 1 To CInt(TextBox_BOLT3.Text)
                        MyGraphics.FillEllipse(Brushes.Red, x_Start + ELEC_backing / 2 + Cleat_backing / 2 + StxL + StxR + (iBOLT_COL - 1) * Lx, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx - CSng(TextBox_BOLT4.Text / 4), CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
                    Next
                Next
            Else
                If TextBox_RESULT6.Text >= 0.5 Then
                    For iBOLT_ROW = 1 To CInt(TextBox_BOLT2.Text)
                        For iBOLT_COL = 1 To CInt(TextBox_BOLT3.Text)
                            MyGraphics.FillEllipse(Brushes.Yellow, x_Start + ELEC_backing / 2 + Cleat_backing / 2 + StxL + StxR + (iBOLT_COL - 1) * Lx, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx - CSng(TextBox_BOLT4.Text / 4), CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
                        Next
                    Next
                Else
                    For iBOLT_ROW = 1 To CInt(TextBox_BOLT2.Text)
                        For iBOLT_COL = 1 To CInt(TextBox_BOLT3.Text)
                            MyGraphics.FillEllipse(Brushes.Lime, x_Start + ELEC_backing / 2 + Cleat_backing / 2 + StxL + StxR + (iBOLT_COL - 1) * Lx, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx - CSng(TextBox_BOLT4.Text / 4), CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
                        Next
                    Next
                End If
            End If

            ' When iCLEAT_Col is 1 or less, only the right-hand rectangle and its circles are
            ' drawn.
            If iCLEAT_Col >= 2 Then

                If TextBox_RESULT7.Text > 0.9 Or TextBox_RESULT8.Text > 0.9 Then
                    ' The mirrored rectangle ends at the central band's left face: its left edge
                    ' is Cleat_x further left, so both rectangles have equal size.
                    MyGraphics.FillRectangle(Brushes.Red, x_Start + ELEC_backing / 2 - Cleat_backing / 2 - Cleat_x, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2, Cleat_x, Cleat_y)
                Else
                    If TextBox_RESULT7.Text >= 0.5 Or TextBox_RESULT8.Text >= 0.5 Then
                        MyGraphics.FillRectangle(Brushes.Yellow, x_Start + ELEC_backing / 2 - Cleat_backing / 2 - Cleat_x, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2, Cleat_x, Cleat_y)
                    Else
                        MyGraphics.FillRectangle(Brushes.Lime, x_Start + ELEC_backing / 2 - Cleat_backing / 2 - Cleat_x, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2, Cleat_x, Cleat_y)
                    End If
                End If

                If TextBox_RESULT4.Text > 0.9 Or TextBox_RESULT5.Text > 0.9 Then
                    MyGraphics.FillRectangle(Brushes.Red, x_Start + ELEC_backing / 2 - Cleat_backing / 2 - CLEAT3, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2, CLEAT3, Cleat_y)
                Else
                    If TextBox_RESULT4.Text >= 0.5 Or TextBox_RESULT5.Text >= 0.5 Then
                        MyGraphics.FillRectangle(Brushes.Yellow, x_Start + ELEC_backing / 2 - Cleat_backing / 2 - CLEAT3, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2, CLEAT3, Cleat_y)
                    Else
                        MyGraphics.FillRectangle(Brushes.Lime, x_Start + ELEC_backing / 2 - Cleat_backing / 2 - CLEAT3, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2, CLEAT3, Cleat_y)
                    End If
                End If

                If TextBox_RESULT6.Text > 0.9 Then
                    For iBOLT_ROW = 1 To CInt(TextBox_BOLT2.Text)
                        For iBOLT_COL = 1 To CInt(TextBox_BOLT3.Text)
                            ' Positions are subtracted from the left face so columns step
                            ' leftward. The value is still passed as the ellipse's left edge, so
                            ' each circle extends right of its computed position.
                            MyGraphics.FillEllipse(Brushes.Red, x_Start + ELEC_backing / 2 - Cleat_backing / 2 - StxL - StxR - (iBOLT_COL - 1) * Lx, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx - CSng(TextBox_BOLT4.Text / 4), CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
                        Next
                    Next
                Else
                    If TextBox_RESULT6.Text >= 0.5 Then
                        For iBOLT_ROW = 1 To CInt(TextBox_BOLT2.Text)
                            For iBOLT_COL = 1 To CInt(TextBox_BOLT3.Text)
                                MyGraphics.FillEllipse(Brushes.Yellow, x_Start + ELEC_backing / 2 - Cleat_backing / 2 - StxL - StxR - (iBOLT_COL - 1) * Lx, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx - CSng(TextBox_BOLT4.Text / 4), CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
                            Next
                        Next
                    Else
                        For iBOLT_ROW = 1 To CInt(TextBox_BOLT2.Text)
                            For iBOLT_COL = 1 To CInt(TextBox_BOLT3.Text)
                                MyGraphics.FillEllipse(Brushes.Lime, x_Start + ELEC_backing / 2 - Cleat_backing / 2 - StxL - StxR - (iBOLT_COL - 1) * Lx, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx - CSng(TextBox_BOLT4.Text / 4), CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
                            Next
                        Next
                    End If
                End If
            End If
            ' PLOT LATTICE
            MyGraphics.DrawLine(BPen, x_Start, CInt(y_Start + 50), x_Start + ELEC_backing, CInt(y_Start + 50))
            ' The outline traces the section: the top band's outer edges, then its inner edge in
            ' two pieces that stop at the central band's faces so no line crosses the central
            ' band.
            MyGraphics.DrawLine(BPen, x_Start, CInt(y_Start + 50), x_Start, (y_Start + 50) + StImin)
            MyGraphics.DrawLine(BPen, x_Start + ELEC_backing, CInt(y_Start + 50), x_Start + ELEC_backing, (y_Start + 50) + StImin)
            MyGraphics.DrawLine(BPen, x_Start, (y_Start + 50) + StImin, x_Start + ELEC_backing / 2 - Cleat_backing / 2, (y_Start + 50) + StImin)
            MyGraphics.DrawLine(BPen, x_Start + ELEC_backing / 2 + Cleat_backing / 2, (y_Start + 50) + StImin, x_Start + ELEC_backing, (y_Start + 50) + StImin)
            MyGraphics.DrawLine(BPen, x_Start, y_Start + 50 + ELECTF, x_Start + ELEC_backing, y_Start + 50 + ELECTF)
            ' The bottom band is traced the same way, with its inner edge StImin above the bottom.
            MyGraphics.DrawLine(BPen, x_Start, y_Start + 50 + ELECTF, x_Start, y_Start + 50 + ELECTF - StImin)
            MyGraphics.DrawLine(BPen, x_Start + ELEC_backing, y_Start + 50 + ELECTF, x_Start + ELEC_backing, y_Start + 50 + ELECTF - StImin)
            MyGraphics.DrawLine(BPen, x_Start, y_Start + 50 + ELECTF - StImin, x_Start + ELEC_backing / 2 - Cleat_backing / 2, y_Start + 50 + ELECTF - StImin)
            MyGraphics.DrawLine(BPen, x_Start + ELEC_backing / 2 + Cleat_backing / 2, y_Start + 50 + ELECTF - StImin, x_Start + ELEC_backing, y_Start + 50 + ELECTF - StImin)

            ' The central band's two faces run only between the inner edges of the bands.
            MyGraphics.DrawLine(BPen, x_Start + ELEC_backing / 2 - Cleat_backing / 2, (y_Start + 50) + StImin, x_Start + ELEC_backing / 2 - Cleat_backing / 2, y_Start + 50 + ELECTF - StImin)
            MyGraphics.DrawLine(BPen, x_Start + ELEC_backing / 2 + Cleat_backing / 2, (y_Start + 50) + StImin, x_Start + ELEC_backing / 2 + Cleat_backing / 2, y_Start + 50 + ELECTF - StImin)

            ' The right rectangle is outlined with BPen2, plus a line at CLEAT3 marking the strip
            ' drawn in the fill pass.
            MyGraphics.DrawRectangle(BPen2, x_Start + ELEC_backing / 2 + Cleat_backing / 2, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2, Cleat_x, Cleat_y)
            MyGraphics.DrawLine(BPen, x_Start + ELEC_backing / 2 + Cleat_backing / 2 + CLEAT3, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2, x_Start + ELEC_backing / 2 + Cleat_backing / 2 + CLEAT3, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2 + Cleat_y)
            For iBOLT_ROW = 1 To CInt(TextBox_BOLT2.Text)
                For iBOLT_COL = 1 To CInt(TextBox_BOLT3.Text)
                    ' Outline circles here use the BOLT4 value parsed once at the top, not the
                    ' text box again, so fractions are kept in both offset and size.
                    MyGraphics.DrawEllipse(BPen3, x_Start + ELEC_backing / 2 + Cleat_backing / 2 + StxL + StxR + (iBOLT_COL - 1) * Lx, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx - BOLT4 / 4, BOLT4 / 2, BOLT4 / 2)
                Next
            Next

            If iCLEAT_Col >= 2 Then
                ' Mirrored outline at the same coordinates as the mirrored fills, drawn only under
                ' the same iCLEAT_Col check.
                MyGraphics.DrawRectangle(BPen2, x_Start + ELEC_backing / 2 - Cleat_backing / 2 - Cleat_x, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2, Cleat_x, Cleat_y)
                MyGraphics.DrawLine(BPen, x_Start + ELEC_backing / 2 - Cleat_backing / 2 - CLEAT3, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2, x_Start + ELEC_backing / 2 - Cleat_backing / 2 - CLEAT3, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2 + Cleat_y)
                For iBOLT_ROW = 1 To CInt(TextBox_BOLT2.Text)
                    For iBOLT_COL = 1 To CInt(TextBox_BOLT3.Text)
                        MyGraphics.DrawEllipse(BPen3, x_Start + ELEC_backing / 2 - Cleat_backing / 2 - StxL - StxR - (iBOLT_COL - 1) * Lx, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx - BOLT4 / 4, BOLT4 / 2, BOLT4 / 2)
                    Next
                Next
            End If

            ' Width dimension across the full ELEC_backing, 10 units above the section, with a
            ' label printing the parsed Single value.
            MyGraphics.DrawLine(BPenLine, x_Start, CInt(y_Start + 40), x_Start + ELEC_backing, CInt(y_Start + 40))
            MyGraphics.DrawLine(BPenLine, x_Start, y_Start + 40, x_Start + 2, y_Start + 40 + 2)
            MyGraphics.DrawLine(BPenLine, x_Start, y_Start + 40, x_Start + 2, y_Start + 40 - 2)
            MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing, CInt(y_Start + 40), x_Start + ELEC_backing - 2, CInt(y_Start + 40 - 2))
            MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing, CInt(y_Start + 40), x_Start + ELEC_backing - 2, CInt(y_Start + 40 + 2))
            MyGraphics.DrawString(ELEC_backing, LabelFont, Brushes.MidnightBlue, x_Start + ELEC_backing / 2 - 8, CInt(y_Start + 25))

            'end Flange
            MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing + 40, CInt(y_Start + 50), x_Start + ELEC_backing + 40, y_Start + ELECTF + 50)
            ' Height dimension for ELECTF, 40 units right of the section, with its label 10 units
            ' further right at mid-height.
            MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing + 40, CInt(y_Start + 50), x_Start + ELEC_backing + 40 + 2, CInt(y_Start + 50 + 2))
            MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing + 40, CInt(y_Start + 50), x_Start + ELEC_backing + 40 - 2, CInt(y_Start + 50 + 2))
            MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing + 40, y_Start + ELECTF + 50, x_Start + ELEC_backing + 40 + 2, y_Start + ELECTF + 50 - 2)
            MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing + 40, y_Start + ELECTF + 50, x_Start + ELEC_backing + 40 - 2, y_Start + ELECTF + 50 - 2)
            MyGraphics.DrawString(ELECTF, LabelFont, Brushes.MidnightBlue, x_Start + ELEC_backing + 50, y_Start + ELECTF / 2 + 50 - 6)

            ' Rectangle-height dimension 10 units right of the section, spanning from (ELECTF -
            ' Cleat_y) / 2 to (ELECTF + Cleat_y) / 2, i.e. Cleat_y centred on the section.
            MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing + 10, y_Start + 50 + (ELECTF - Cleat_y) / 2, x_Start + ELEC_backing + 10, y_Start + 50 + (ELECTF + Cleat_y) / 2)
            MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing + 10, y_Start + 50 + (ELECTF - Cleat_y) / 2, x_Start + ELEC_backing + 10 + 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + 2)
            MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing + 10, y_Start + 50 + (ELECTF - Cleat_y) / 2, x_Start + ELEC_backing + 10 - 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + 2)
            MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing + 10, y_Start + 50 + (ELECTF + Cleat_y) / 2, x_Start + ELEC_backing + 10 + 2, y_Start + 50 + (ELECTF + Cleat_y) / 2 - 2)
            MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing + 10, y_Start + 50 + (ELECTF + Cleat_y) / 2, x_Start + ELEC_backing + 10 - 2, y_Start + 50 + (ELECTF + Cleat_y) / 2 - 2)
            ' Extra arrowheads at StxR below the rectangle's top and, further down, StxR above its
            ' bottom split the dimension into end and spacing segments on a single line.
            MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing + 10, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR, x_Start + ELEC_backing + 10 + 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR - 2)
            MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing + 10, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR, x_Start + ELEC_backing + 10 - 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + (StxR) - 2)
            MyGraphics.DrawString(StxR, LabelFont, Brushes.MidnightBlue, x_Start + ELEC_backing + 15, CInt(y_Start + 50) + (ELECTF - Cleat_y) / 2 + (StxR) / 2 - 6)
            MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing + 10, y_Start + 50 + (ELECTF + Cleat_y) / 2 - StxR, x_Start + ELEC_backing + 10 + 2, y_Start + 50 + (ELECTF + Cleat_y) / 2 - StxR + 2)
            MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing + 10, y_Start + 50 + (ELECTF + Cleat_y) / 2 - StxR, x_Start + ELEC_backing + 10 - 2, y_Start + 50 + (ELECTF + Cleat_y) / 2 - StxR + 2)
            MyGraphics.DrawString(StxR, LabelFont, Brushes.MidnightBlue, x_Start + ELEC_backing + 15, CInt(y_Start + 50) + (ELECTF + Cleat_y) / 2 - StxR / 2 - 6)

            ' One Lx segment per gap between rows, drawn on the same line at +10; no loop pass
            ' runs for a single row.
            For iBOLT_ROW = 1 To (CInt(TextBox_BOLT2.Text) - 1)
                MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing + 10, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx, x_Start + ELEC_backing + 10 + 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx + 2)
                MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing + 10, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx, x_Start + ELEC_backing + 10 - 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx + 2)
                MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing + 10, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + iBOLT_ROW * Lx, x_Start + ELEC_backing + 10 + 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + iBOLT_ROW * Lx - 2)
                MyGraphics.DrawLine(BPenLine, x_Start + ELEC_backing + 10, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + iBOLT_ROW * Lx, x_Start + ELEC_backing + 10 - 2, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + iBOLT_ROW * Lx - 2)
                MyGraphics.DrawString(Lx, LabelFont, Brushes.MidnightBlue, x_Start + ELEC_backing + 15, y_Start + 50 + (ELECTF - Cleat_y) / 2 + StxR + (iBOLT_ROW - 1) * Lx + Lx / 2 - 6)
            Next

        End If
        ' Only the font and dashed pen created in this call are disposed. The form-level pens and
        ' the caller's Graphics stay alive for later draws.
        LabelFont.Dispose()
        pen1.Dispose()
    End Sub
End Class
