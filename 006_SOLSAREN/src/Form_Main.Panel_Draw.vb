' Draws a dimensioned diagram onto a caller-supplied Graphics from the numbers in the form's text
' boxes: a narrow vertical strip, a Cleat_x by Cleat_y rectangle beside it holding a grid of
' circles, horizontal band lines to its right, and arrowed dimension lines with labels. Every
' coordinate is recomputed from the text boxes on each call. The form-level pens BPen, BPen2,
' BPen3 and BPenLine and the fields Transform_x, Transform_y, Zoom_x and Zoom_y must be set before
' the call. The only form state written is Cleat_x and Cleat_y, which keep the last drawn sizes
' afterwards.
Option Explicit On
Imports System.IO.File

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region "Panel_Draw"

    ''' <summary>
    ''' xPos and yPos are the top-left corner of the strip in untransformed units, and everything
    ''' else is placed relative to them. Each text box used must hold a number, because CInt, CSng
    ''' and CDbl throw InvalidCastException on non-numeric text, and the loop bounds are converted
    ''' the same way.
    ''' </summary>
    Public Sub Panel_Draw(ByVal MyGraphics As Graphics, ByVal xPos As Integer, ByVal yPos As Integer)

        'set background
        MyGraphics.Clear(Color.White)

        'zoom
        MyGraphics.TranslateTransform(Transform_x, Transform_y)
        ' Both calls prepend to the existing transform, so points are first scaled by Zoom_x and
        ' Zoom_y about the origin and then shifted by Transform_x and Transform_y. They also
        ' combine with any transform the Graphics already carries.
        MyGraphics.ScaleTransform(Zoom_x, Zoom_y)

        'set elements
        Dim xloc As Integer = xPos
        ' Fixed thickness of the strip; every later x coordinate starts from xloc + width.
        Dim width As Integer = 20
        Dim yloc As Integer = yPos
        ' height is the distance between the top and bottom band lines, which start 50 units below
        ' yloc.
        Dim height As Integer = CInt(TextBox_BEAM2.Text)
        Dim plate_thick As Integer = CInt(TextBox_BEAM4.Text)
        ' Because beam_web is a Single, the dashed-line y coordinates are computed in floating
        ' point and use the Single overload of DrawLine.
        Dim beam_web As Single = CSng(TextBox_BEAM6.Text)
        Dim blue_dash As New Pen(Color.Black, 1)
        blue_dash.DashStyle = Drawing2D.DashStyle.Dash
        Dim label_font As New Font("Courier New", 8)

        ' The width is DIST1, plus a DIST2 margin on each side of the columns, plus BOLT3 - 1
        ' pitches of DIST3. For example, DIST1 = 10, BOLT3 = 3, DIST3 = 70 and DIST2 = 40 give 10
        ' + 140 + 80 = 230.
        Cleat_x = CDbl(TextBox_DIST1.Text) + (CDbl(TextBox_BOLT3.Text) - 1) * CDbl(TextBox_DIST3.Text) + 2 * CDbl(TextBox_DIST2.Text)
        ' Same rule for BOLT2 rows, but without the DIST1 term. For example, BOLT2 = 4, DIST3 = 70
        ' and DIST2 = 40 give 210 + 80 = 290.
        Cleat_y = (CDbl(TextBox_BOLT2.Text) - 1) * CDbl(TextBox_DIST3.Text) + 2 * CDbl(TextBox_DIST2.Text)

        ' width2 is the length of the band lines: Cleat_x + 50, but never below 250. With Cleat_x
        ' = 230 it is 280. With Cleat_x = 160 the sum 210 is too small, so 250 is used.
        Dim width2 As Integer
        If (Cleat_x + 50) >= 250 Then
            width2 = CInt(Cleat_x + 50)
        Else
            width2 = 250
        End If

        ' The strip is 100 units taller than the band, so it sticks out 50 above and 50 below.
        MyGraphics.DrawRectangle(BPen, xloc, yloc, width, height + 100)
        ' The rectangle starts at the strip's right edge and is centred in the band by (height -
        ' Cleat_y) / 2; with height 400 and Cleat_y 290 that offset is 55. CInt rounds halves to
        ' even, so a difference of 111 gives 56. When Cleat_y exceeds height, the offset goes
        ' negative and the rectangle rises above the top band line. The same offset expression is
        ' repeated in every vertical placement below.
        MyGraphics.DrawRectangle(BPen2, xloc + width, yloc + 50 + CInt((height - Cleat_y) / 2), Cleat_x, Cleat_y)

        ' Rows are the outer loop and columns the inner one. A count of 0 or less draws no
        ' circles.
        For i As Integer = 1 To TextBox_BOLT2.Text
            For j As Integer = 1 To TextBox_BOLT3.Text
                ' Each circle has diameter BOLT4 / 2, and its box is pulled back by BOLT4 / 4, so
                ' it is centred on DIST1 + DIST2 + (j - 1) × DIST3 across and DIST2 + (i - 1) ×
                ' DIST3 down from the rectangle's corner. For example, BOLT4 = 20 gives a 10-wide
                ' circle whose box is moved 5 up and 5 left.
                MyGraphics.DrawEllipse(BPen3, xloc + width + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text) + CInt((j - 1) * TextBox_DIST3.Text) - CInt(TextBox_BOLT4.Text / 4), yloc + 50 + CInt((height - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + CInt((i - 1) * TextBox_DIST3.Text) - CInt(TextBox_BOLT4.Text / 4), CInt(TextBox_BOLT4.Text / 2), CInt(TextBox_BOLT4.Text / 2))
            Next
        Next

        ' The solid lines start DIST1 from the strip: the band's top and bottom first, then two
        ' lines inset by plate_thick.
        MyGraphics.DrawLine(BPen, xloc + width + CInt(TextBox_DIST1.Text), yloc + 50, xloc + width + CInt(TextBox_DIST1.Text) + width2, yloc + 50)
        MyGraphics.DrawLine(BPen, xloc + width + CInt(TextBox_DIST1.Text), yloc + 50 + height, xloc + width + CInt(TextBox_DIST1.Text) + width2, yloc + 50 + height)
        MyGraphics.DrawLine(BPen, xloc + width + CInt(TextBox_DIST1.Text), yloc + 50 + plate_thick, xloc + width + CInt(TextBox_DIST1.Text) + width2, yloc + 50 + plate_thick) 'plate upper
        MyGraphics.DrawLine(BPen, xloc + width + CInt(TextBox_DIST1.Text), yloc + 50 + height - plate_thick, xloc + width + CInt(TextBox_DIST1.Text) + width2, yloc + 50 + height - plate_thick) 'plate lower
        ' The dashed lines sit a further beam_web inside the plate_thick lines.
        MyGraphics.DrawLine(blue_dash, xloc + width + CInt(TextBox_DIST1.Text), yloc + 50 + plate_thick + beam_web, xloc + width + CInt(TextBox_DIST1.Text) + width2, yloc + 50 + plate_thick + beam_web) 'beam
        MyGraphics.DrawLine(blue_dash, xloc + width + CInt(TextBox_DIST1.Text), yloc + 50 + height - plate_thick - beam_web, xloc + width + CInt(TextBox_DIST1.Text) + width2, yloc + 50 + height - plate_thick - beam_web)  'beam
        blue_dash.Dispose()

        ' The left edge is drawn in two pieces, leaving the stretch beside the rectangle open. The
        ' right edge at width2 runs the full height.
        MyGraphics.DrawLine(BPen, xloc + width + CInt(TextBox_DIST1.Text), yloc + 50, xloc + width + CInt(TextBox_DIST1.Text), yloc + 50 + CInt((height - Cleat_y) / 2)) 'plate x left
        MyGraphics.DrawLine(BPen, xloc + width + CInt(TextBox_DIST1.Text), yloc + 50 + height, xloc + width + CInt(TextBox_DIST1.Text), yloc + 50 + height - CInt((height - Cleat_y) / 2)) 'plate x left
        MyGraphics.DrawLine(BPen, xloc + width + CInt(TextBox_DIST1.Text) + width2, yloc + 50, xloc + width + CInt(TextBox_DIST1.Text) + width2, yloc + 50 + height) 'plate x right

        'main distances

        'Dist X
        MyGraphics.DrawLine(BPenLine, xloc + width, yloc + 40, xloc + width + CInt(TextBox_DIST1.Text), yloc + 40)
        ' The top dimension row is 10 units above the band. Each arrowhead is two 2-unit diagonal
        ' strokes pointing inward, and each label sits 15 units above its line at the midpoint
        ' less 8.
        MyGraphics.DrawLine(BPenLine, xloc + width, yloc + 40, xloc + width + 2, yloc + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xloc + width, yloc + 40, xloc + width + 2, yloc + 40 - 2)
        MyGraphics.DrawLine(BPenLine, xloc + width + CInt(TextBox_DIST1.Text), yloc + 40, xloc + width + CInt(TextBox_DIST1.Text) - 2, yloc + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xloc + width + CInt(TextBox_DIST1.Text), yloc + 40, xloc + width + CInt(TextBox_DIST1.Text) - 2, yloc + 40 - 2)
        ' Dividing the text by 2 converts it to Double first, and CInt then rounds the result.
        MyGraphics.DrawString(TextBox_DIST1.Text, label_font, System.Drawing.Brushes.MidnightBlue, xloc + width + CInt(TextBox_DIST1.Text / 2) - 8, yloc + 25)

        ' This DIST2 dimension starts exactly where the DIST1 dimension ends.
        MyGraphics.DrawLine(BPenLine, xloc + width + CInt(TextBox_DIST1.Text), yloc + 40, xloc + width + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text), yloc + 40)
        MyGraphics.DrawLine(BPenLine, xloc + width + CInt(TextBox_DIST1.Text), yloc + 40, xloc + width + CInt(TextBox_DIST1.Text) + 2, yloc + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xloc + width + CInt(TextBox_DIST1.Text), yloc + 40, xloc + width + CInt(TextBox_DIST1.Text) + 2, yloc + 40 - 2)

        MyGraphics.DrawLine(BPenLine, xloc + width + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text), yloc + 40, xloc + width + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text) - 2, yloc + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xloc + width + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text), yloc + 40, xloc + width + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text) - 2, yloc + 40 - 2)
        MyGraphics.DrawString(TextBox_DIST2.Text, label_font, System.Drawing.Brushes.MidnightBlue, xloc + width + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text / 2) - 8, yloc + 25)

        ' The right margin is measured back from Cleat_x, a Double, so these coordinates are
        ' narrowed implicitly to Single.
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x - CInt(TextBox_DIST2.Text), yloc + 40, xloc + width + Cleat_x, yloc + 40)
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x - CInt(TextBox_DIST2.Text), yloc + 40, xloc + width + Cleat_x - CInt(TextBox_DIST2.Text) + 2, yloc + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x - CInt(TextBox_DIST2.Text), yloc + 40, xloc + width + Cleat_x - CInt(TextBox_DIST2.Text) + 2, yloc + 40 - 2)
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x, yloc + 40, xloc + width + Cleat_x - 2, yloc + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x, yloc + 40, xloc + width + Cleat_x - 2, yloc + 40 - 2)
        MyGraphics.DrawString(TextBox_DIST2.Text, label_font, System.Drawing.Brushes.MidnightBlue, xloc + width + Cleat_x - CInt(TextBox_DIST2.Text / 2) - 8, yloc + 25)

        ' One pitch dimension is drawn per gap between adjacent columns, so col runs from 1 to
        ' BOLT3 - 1, and a single column draws none. With DIST3 = 70, col = 2 spans offsets DIST1
        ' + DIST2 + 70 to DIST1 + DIST2 + 140.
        Dim col As Integer = 1
        Do While col < CInt(TextBox_BOLT3.Text)
            MyGraphics.DrawLine(BPenLine, xloc + width + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text) + (col - 1) * CInt(TextBox_DIST3.Text), yloc + 40, xloc + width + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text) + col * CInt(TextBox_DIST3.Text), yloc + 40)
            MyGraphics.DrawLine(BPenLine, xloc + width + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text) + (col - 1) * CInt(TextBox_DIST3.Text), yloc + 40, xloc + width + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text) + (col - 1) * CInt(TextBox_DIST3.Text) + 2, yloc + 40 + 2)
            MyGraphics.DrawLine(BPenLine, xloc + width + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text) + (col - 1) * CInt(TextBox_DIST3.Text), yloc + 40, xloc + width + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text) + (col - 1) * CInt(TextBox_DIST3.Text) + 2, yloc + 40 - 2)
            MyGraphics.DrawLine(BPenLine, xloc + width + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text) + col * CInt(TextBox_DIST3.Text), yloc + 40, xloc + width + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text) + col * CInt(TextBox_DIST3.Text) - 2, yloc + 40 + 2)
            MyGraphics.DrawLine(BPenLine, xloc + width + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text) + col * CInt(TextBox_DIST3.Text), yloc + 40, xloc + width + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text) + col * CInt(TextBox_DIST3.Text) - 2, yloc + 40 - 2)
            MyGraphics.DrawString(TextBox_DIST3.Text, label_font, System.Drawing.Brushes.MidnightBlue, xloc + width + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text) + (col - 1) * CInt(TextBox_DIST3.Text) + CInt(TextBox_DIST3.Text / 2) - 8, yloc + 25)
            col += 1
        Loop

        'secondary distances

        'Dist X
        MyGraphics.DrawLine(BPenLine, xloc + width, yloc + 50 + height + 20, xloc + width + Cleat_x, yloc + 50 + height + 20)
        ' The overall width dimension sits 20 units below the band, with its label 15 units above
        ' that line.
        MyGraphics.DrawLine(BPenLine, xloc + width, yloc + 50 + height + 20, xloc + width + 2, yloc + 50 + height + 20 + 2)
        MyGraphics.DrawLine(BPenLine, xloc + width, yloc + 50 + height + 20, xloc + width + 2, yloc + 50 + height + 20 - 2)
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x, yloc + 50 + height + 20, xloc + width + Cleat_x - 2, yloc + 50 + height + 20 + 2)
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x, yloc + 50 + height + 20, xloc + width + Cleat_x - 2, yloc + 50 + height + 20 - 2)
        ' Cleat_x is printed through an implicit Double-to-String conversion, so a fractional
        ' width shows its decimals.
        MyGraphics.DrawString(Cleat_x, label_font, System.Drawing.Brushes.MidnightBlue, xloc + width + Cleat_x / 2 - 8, yloc + 50 + height + 5)

        'Dist y
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 15, yloc + 50 + CInt((height - Cleat_y) / 2), xloc + width + Cleat_x + 15, yloc + 50 + CInt((height - Cleat_y) / 2) + CInt(TextBox_DIST2.Text))
        ' The vertical dimensions sit 15 units right of the rectangle, with labels 5 units further
        ' right and raised 8 from the midpoint. Their arrowheads point along y. This first one
        ' covers the top DIST2 margin.
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 15, yloc + 50 + CInt((height - Cleat_y) / 2), xloc + width + Cleat_x + 15 - 2, yloc + 50 + CInt((height - Cleat_y) / 2) + 2)
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 15, yloc + 50 + CInt((height - Cleat_y) / 2), xloc + width + Cleat_x + 15 + 2, yloc + 50 + CInt((height - Cleat_y) / 2) + 2)
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 15, yloc + 50 + CInt((height - Cleat_y) / 2) + CInt(TextBox_DIST2.Text), xloc + width + Cleat_x + 15 - 2, yloc + 50 + CInt((height - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) - 2)
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 15, yloc + 50 + CInt((height - Cleat_y) / 2) + CInt(TextBox_DIST2.Text), xloc + width + Cleat_x + 15 + 2, yloc + 50 + CInt((height - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) - 2)
        MyGraphics.DrawString(TextBox_DIST2.Text, label_font, System.Drawing.Brushes.MidnightBlue, xloc + width + Cleat_x + 20, yloc + 50 + CInt((height - Cleat_y) / 2) + CInt(TextBox_DIST2.Text / 2) - 8)

        ' The lower margin is measured upward from the rectangle's bottom at offset + Cleat_y.
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 15, yloc + 50 + CInt((height - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text), xloc + width + Cleat_x + 15, yloc + 50 + CInt((height - Cleat_y) / 2) + Cleat_y)
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 15, yloc + 50 + CInt((height - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text), xloc + width + Cleat_x + 15 - 2, yloc + 50 + CInt((height - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text) + 2)
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 15, yloc + 50 + CInt((height - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text), xloc + width + Cleat_x + 15 + 2, yloc + 50 + CInt((height - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text) + 2)
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 15, yloc + 50 + CInt((height - Cleat_y) / 2) + Cleat_y, xloc + width + Cleat_x + 15 - 2, yloc + 50 + CInt((height - Cleat_y) / 2) + Cleat_y - 2)
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 15, yloc + 50 + CInt((height - Cleat_y) / 2) + Cleat_y, xloc + width + Cleat_x + 15 + 2, yloc + 50 + CInt((height - Cleat_y) / 2) + Cleat_y - 2)
        MyGraphics.DrawString(TextBox_DIST2.Text, label_font, System.Drawing.Brushes.MidnightBlue, xloc + width + Cleat_x + 20, yloc + 50 + CInt((height - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text / 2) - 8)

        'Dist y plate bolts
        Dim row As Integer = 1
        ' This loop mirrors the column loop: BOLT2 - 1 pitch dimensions, each DIST3 long, starting
        ' below the top margin.
        Do While row < CInt(TextBox_BOLT2.Text)
            MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 15, yloc + 50 + CInt((height - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (row - 1) * CInt(TextBox_DIST3.Text), xloc + width + Cleat_x + 15, yloc + 50 + CInt((height - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + row * CInt(TextBox_DIST3.Text))
            MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 15, yloc + 50 + CInt((height - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (row - 1) * CInt(TextBox_DIST3.Text), xloc + width + Cleat_x + 15 - 2, yloc + 50 + CInt((height - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (row - 1) * CInt(TextBox_DIST3.Text) + 2)
            MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 15, yloc + 50 + CInt((height - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (row - 1) * CInt(TextBox_DIST3.Text), xloc + width + Cleat_x + 15 + 2, yloc + 50 + CInt((height - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (row - 1) * CInt(TextBox_DIST3.Text) + 2)
            MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 15, yloc + 50 + CInt((height - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + row * CInt(TextBox_DIST3.Text), xloc + width + Cleat_x + 15 - 2, yloc + 50 + CInt((height - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + row * CInt(TextBox_DIST3.Text) - 2)
            MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 15, yloc + 50 + CInt((height - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + row * CInt(TextBox_DIST3.Text), xloc + width + Cleat_x + 15 + 2, yloc + 50 + CInt((height - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + row * CInt(TextBox_DIST3.Text) - 2)
            MyGraphics.DrawString(TextBox_DIST3.Text, label_font, System.Drawing.Brushes.MidnightBlue, xloc + width + Cleat_x + 20, yloc + 50 + CInt((height - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (row - 1) * CInt(TextBox_DIST3.Text) + CInt(TextBox_DIST3.Text / 2) - 8)
            row += 1
        Loop

        'Dist y_total
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 40, yloc + 50 + CInt((height - Cleat_y) / 2), xloc + width + Cleat_x + 40, yloc + 50 + CInt((height - Cleat_y) / 2) + Cleat_y)
        ' The total height goes in a second column 40 units right of the rectangle, clear of the
        ' per-row dimensions at 15.
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 40, yloc + 50 + CInt((height - Cleat_y) / 2), xloc + width + Cleat_x + 40 - 2, yloc + 50 + CInt((height - Cleat_y) / 2) + 2)
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 40, yloc + 50 + CInt((height - Cleat_y) / 2), xloc + width + Cleat_x + 40 + 2, yloc + 50 + CInt((height - Cleat_y) / 2) + 2)
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 40, yloc + 50 + CInt((height - Cleat_y) / 2) + Cleat_y, xloc + width + Cleat_x + 40 - 2, yloc + 50 + CInt((height - Cleat_y) / 2) + Cleat_y - 2)
        MyGraphics.DrawLine(BPenLine, xloc + width + Cleat_x + 40, yloc + 50 + CInt((height - Cleat_y) / 2) + Cleat_y, xloc + width + Cleat_x + 40 + 2, yloc + 50 + CInt((height - Cleat_y) / 2) + Cleat_y - 2)
        MyGraphics.DrawString(Cleat_y, label_font, System.Drawing.Brushes.MidnightBlue, xloc + width + Cleat_x + 45, yloc + 50 + CInt((height - Cleat_y) / 2) + Cleat_y / 2 - 8)
        ' The form-level pens and the passed-in Graphics are not disposed here; only the font
        ' created in this method is.
        label_font.Dispose()

    End Sub

#End Region

End Class
