' Reads the beam, cleat, bolt and distance values typed into the form's text boxes and renders two
' dimensioned drawings as bitmaps: a side view with the cleat beside a narrow strip, and a top
' view with an I-shaped section and one or two cleats beside its web. Draw_Bitmap does everything
' in one pass. It converts the text fields, derives the cleat size into Cleat_x and Cleat_y, sizes
' two square bitmaps, draws each view, and saves each to a file in a "bin" folder under the
' application's startup path. Every coordinate is an offset from the xPos, yPos start point. The
' dimension chains use the same DIST values as the cleat size, so their segments add up to the
' cleat's outer size.
Imports System.Drawing.Drawing2D

Imports System.Net.Sockets

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region "Variables"

    ''' <summary>
    ''' Draws both views and saves them, returning nothing. The Graphics passed in is replaced below
    ''' by one bound to the first bitmap, so nothing is drawn on the caller's surface. xPos and yPos
    ''' shift every shape in both views by the same amount.
    ''' </summary>
    Private Sub Draw_Bitmap(ByVal MyGraphics As Graphics, ByVal xPos As Integer, ByVal yPos As Integer)
        ' MyImage receives the side view and MyImage2 the top view.
        Dim MyImage As Image
        Dim MyImage2 As Image
        Dim MyDrawing As Graphics
        Dim MyDrawing2 As Graphics

        ' t_DIST1 to t_DIST3 hold the same three distance fields that many later lines convert
        ' again straight from the text boxes, so both forms give the same numbers.
        Dim t_DIST1 As Single
        Dim t_DIST2 As Single
        Dim t_DIST3 As Single
        Dim t_DIST4 As Single
        ' Fixed width of the strip at the left of the side view; the cleat rectangle starts right
        ' after it, at xPos + 20.
        Dim p_DIST1 As Integer


        ' Start points
        Dim myStartX = xPos
        ' The side view's material band starts 50 below this point, which leaves room for the
        ' dimension chain at +40 and its labels at +25.
        Dim myStartY = yPos

        ' Get the data from the form
        Dim MATERIALwidth As Single
        ' MATERIALwidth sets the vertical extent of the band in both views, MATERIALheight the web
        ' thickness between the two cleat positions in the top view, and MODULEwidth and
        ' MODULEheight the flange outline.
        Dim MATERIALheight As Single
        Dim MODULEwidth As Single
        Dim MODULEheight As Single
        ' CLEAT1 is the offset of the extra line drawn inside each cleat rectangle, measured from
        ' the cleat's edge next to the strip or web.
        Dim CLEAT1 As Single


        ' Set the gap between the pedestal and the module
        p_DIST1 = 20


        ' Set distances for the distance values from the form
        t_DIST1 = CSng(TextBox_DIST1.Text)
        ' Each CSng and CInt conversion here throws InvalidCastException on empty or non-numeric
        ' text, which stops the method before any bitmap is created or file written. CInt also
        ' rounds fractional text to a whole number.
        t_DIST2 = CSng(TextBox_DIST2.Text)
        t_DIST3 = CSng(TextBox_DIST3.Text)


        ' Sort the Cleat dimensions and layout
        MATERIALwidth = CSng(TextBox_BEAM2.Text)
        MODULEheight = CSng(TextBox_BEAM4.Text)
        CLEAT1 = CSng(TextBox_CLEAT3.Text)

        ' BOLT3 gives the number of hole columns along the cleat length and BOLT2 the number of
        ' rows across its height. BOLT4 is the hole value; half of it is used as the drawn hole
        ' size.
        Dim quantity_x_CLEAT As Integer = CInt(TextBox_BOLT3.Text)
        Dim quantity_x_MODULE As Integer = CInt(TextBox_BOLT2.Text)
        Dim distance_y_CLEAT As Single = CSng(TextBox_BOLT4.Text)

        ' The same two fields are read again with the roles swapped; quantity_y_CLEAT equals BOLT2
        ' and drives the hole-row loops in both views.
        Dim quantity_y_CLEAT As Integer = CInt(TextBox_BOLT2.Text)
        Dim quantity_y_MODULE As Integer = CInt(TextBox_BOLT3.Text)

        MATERIALheight = CSng(TextBox_BEAM3.Text)
        MODULEwidth = CSng(TextBox_BEAM5.Text)

        ' The top view draws a second, mirrored cleat when this is 2 or more; any larger number
        ' still draws exactly two.
        Dim number_CLEATS As Integer = CInt(TextBox_CLEAT2.Text)

        ' Cleat length is DIST1, plus one DIST3 spacing for each gap between adjacent hole
        ' columns, plus a DIST2 margin at both ends. Example: DIST1 30, BOLT3 3, DIST3 50 and
        ' DIST2 25 give 30 + 2*50 + 2*25 = 180. These two values are assigned here rather than
        ' declared locally, so they keep their values after the method returns.
        Cleat_x = CDbl(TextBox_DIST1.Text) + ((CDbl(TextBox_BOLT3.Text) - 1) * CDbl(TextBox_DIST3.Text)) + (2 * CDbl(TextBox_DIST2.Text))
        ' Cleat height uses only the row spacing and the two end margins, with no DIST1. Example:
        ' BOLT2 2, DIST3 50 and DIST2 25 give 50 + 50 = 100. With a single row it reduces to
        ' 2*DIST2.
        Cleat_y = ((CDbl(TextBox_BOLT2.Text) - 1) * CDbl(TextBox_DIST3.Text)) + (2 * CDbl(TextBox_DIST2.Text))

        ' The plate width used for the side view's outline lines is the cleat length plus 50, but
        ' never less than 250. Example: Cleat_x 180 gives 230, so 250 is used; Cleat_x 260 gives
        ' 310.
        Dim CLEAT_Plate_width As Single
        If Cleat_x + 50 >= 250 Then
            CLEAT_Plate_width = Cleat_x + 50
        Else
            CLEAT_Plate_width = 250
        End If

        ' Get the size of thei drawing
        Dim ImageX As Integer = Math.Max(p_DIST1 + t_DIST1 + CLEAT_Plate_width + 50, 150 + MATERIALwidth)

        ' Get the size of the second drawing
        Dim ImageX_2 As Integer = Math.Max(2 * Math.Max((Cleat_x / 2), (MODULEwidth / 2)) + MATERIALheight + 50, 150 + MATERIALwidth)

        ' Both bitmaps are square, with one size used for width and height. The side view size is
        ' the larger of 20 + DIST1 + plate width + 50 and MATERIALwidth + 150; with DIST1 30,
        ' plate 250 and MATERIALwidth 300 that is max(350, 450) = 450. The top view size is the
        ' larger of max(Cleat_x, MODULEwidth) + MATERIALheight + 50 and MATERIALwidth + 150. A
        ' zero or negative size makes the Bitmap constructor throw ArgumentException.
        MyImage = New Bitmap(ImageX, ImageX)
        MyImage2 = New Bitmap(ImageX_2, ImageX_2)

        ' From here on MyGraphics draws only into MyImage (side view) and MyDrawing only into
        ' MyImage2 (top view); the two views share no Graphics object.
        MyGraphics = Graphics.FromImage(MyImage)
        MyDrawing = Graphics.FromImage(MyImage2)

        '######################################################################################################################################################################
        'DRAWING AREA ## DRAWING AREA ## DRAWING AREA ## DRAWING AREA ## DRAWING AREA ## DRAWING AREA ## DRAWING AREA ## DRAWING AREA ## DRAWING AREA ## DRAWING AREA ###
        '######################################################################################################################################################################

        '##############################################################################################
        ' DRAW SIDE VIEW                                                                             ##
        '##############################################################################################
        ' DRAW SCREEN LEFT CROSS BEAM
        MyGraphics.DrawRectangle(BPen, myStartX, myStartY, p_DIST1, (MATERIALwidth + 100))

        ' DRAW THE CLEAT
        MyGraphics.DrawRectangle(BPen2, myStartX + p_DIST1, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2), Cleat_x, Cleat_y)   'Draws the cleat
        ' The cleat rectangle drawn on the previous line is centred vertically in the band from
        ' yPos+50 to yPos+50+MATERIALwidth, with its top at yPos+50+(MATERIALwidth-Cleat_y)/2.
        ' Example: MATERIALwidth 300 and Cleat_y 100 place it from yPos+150 to yPos+250. The strip
        ' drawn before it reaches 50 above and 50 below that band. This line is a vertical mark
        ' CLEAT1 to the right of the cleat's left edge, over the full cleat height.
        MyGraphics.DrawLine(BPen, myStartX + p_DIST1 + CLEAT1, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2), myStartX + p_DIST1 + CLEAT1, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + Cleat_y)

        ' DRAW MODULE FRAME HOLES
        For ModuleCleat_y = 1 To quantity_y_CLEAT
            MyGraphics.DrawLine(BPen3, myStartX + p_DIST1 + CLEAT1 + 5, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2 + ((ModuleCleat_y - 1) * t_DIST3) - (distance_y_CLEAT / 4), myStartX + p_DIST1 + CLEAT1 + 5, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2 + ((ModuleCleat_y - 1) * t_DIST3) - (distance_y_CLEAT / 4) + (distance_y_CLEAT / 2))
            ' Upper tick, starting on the CLEAT1 mark; the next line draws the matching lower
            ' tick.
            MyGraphics.DrawLine(BPen3, myStartX + p_DIST1 + CLEAT1, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2 + ((ModuleCleat_y - 1) * t_DIST3) - (distance_y_CLEAT / 4), myStartX + p_DIST1 + CLEAT1 + 7, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2 + ((ModuleCleat_y - 1) * t_DIST3) - (distance_y_CLEAT / 4))
            MyGraphics.DrawLine(BPen3, myStartX + p_DIST1 + CLEAT1, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2 + ((ModuleCleat_y - 1) * t_DIST3) - (distance_y_CLEAT / 4) + (distance_y_CLEAT / 2), myStartX + p_DIST1 + CLEAT1 + 7, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2 + ((ModuleCleat_y - 1) * t_DIST3) - (distance_y_CLEAT / 4) + (distance_y_CLEAT / 2))
        Next

        ' DRAW CLEAT FRAME HOLES
        For CleatBolt_y2 = 1 To CInt(TextBox_BOLT2.Text)
            ' The holes on the cleat face form a grid of BOLT2 rows by BOLT3 columns. Both loop
            ' bounds and the positions are read again from the text boxes on every pass instead of
            ' from the converted locals.
            For CleatBolt_x = 1 To CInt(TextBox_BOLT3.Text)
                ' Column x is 20 + DIST1 + DIST2 + (col-1)*DIST3 from xPos, which matches the
                ' dimension chain drawn above. The ellipse box is BOLT4/2 square and its top is
                ' BOLT4/2 above the row line, so the circle sits just above that line. Expressions
                ' such as (col-1) * Text and Text / 2 rely on Visual Basic converting the text to
                ' a number at run time, which Option Strict Off allows.
                MyGraphics.DrawEllipse(BPen3, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + CSng((CleatBolt_x - 1) * TextBox_DIST3.Text), myStartY + 50 + CSng((MATERIALwidth - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + CSng((CleatBolt_y2 - 1) * TextBox_DIST3.Text) - CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
            Next
        Next

        ' HORIZONTAL DIMENSION MAIN CROSS BEAM TO CONSTRUCTION BEAM
        MyGraphics.DrawLine(BPen, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text), myStartY + 50, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CLEAT_Plate_width, myStartY + 50)   ' TOP
        MyGraphics.DrawLine(BPen, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text), myStartY + 50 + MATERIALwidth, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CLEAT_Plate_width, myStartY + 50 + MATERIALwidth)   'BOTTOM
        ' These two lines sit MODULEheight in from the band's top and bottom edges. Both start at
        ' the DIST1 position and run the plate width, like the band edges drawn just before them.
        MyGraphics.DrawLine(BPen, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text), myStartY + 50 + MODULEheight, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CLEAT_Plate_width, myStartY + 50 + MODULEheight)   'MODULE HEIGHT BOTTOM
        MyGraphics.DrawLine(BPen, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text), myStartY + 50 + MATERIALwidth - MODULEheight, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CLEAT_Plate_width, myStartY + 50 + MATERIALwidth - MODULEheight)   'MODULE HEIGHT TOP

        ' The left vertical edge at the DIST1 position is split in two: one piece runs from the
        ' band top down to the cleat top, the other from the band bottom up to the cleat bottom.
        ' This leaves a gap where the cleat is. Example: with band 300 and cleat 100, each piece
        ' and the gap are all 100 long.
        MyGraphics.DrawLine(BPen, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text), myStartY + 50, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text), myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2))   ' BOTTOM LEFT
        MyGraphics.DrawLine(BPen, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text), myStartY + 50 + MATERIALwidth, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text), myStartY + 50 + MATERIALwidth - ((MATERIALwidth - Cleat_y) / 2))   ' TOP LEFT
        ' The right edge, at DIST1 + plate width, spans the whole band with no gap.
        MyGraphics.DrawLine(BPen, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CLEAT_Plate_width, myStartY + 50, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CLEAT_Plate_width, myStartY + 50 + MATERIALwidth) ' TOP RIGHT


        ' DISTANCE FIRST COLUM
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1, myStartY + 40, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text), myStartY + 40)             'down line
        ' All dimension chains above the side view share the line at yPos+40. Each segment gets
        ' two 2-pixel diagonal strokes at each end as arrowheads, and a label at yPos+25, 8 pixels
        ' left of the segment's midpoint. This first segment runs from the cleat's left edge to
        ' the DIST1 position.
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1, myStartY + 40, myStartX + p_DIST1 + 2, myStartY + 40 + 2)
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1, myStartY + 40, myStartX + p_DIST1 + 2, myStartY + 40 - 2)
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text), myStartY + 40, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) - 2, myStartY + 40 + 2)
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text), myStartY + 40, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) - 2, myStartY + 40 - 2)

        ' The label is the field's raw text, so it shows exactly what was typed rather than the
        ' converted number.
        MyGraphics.DrawString(TextBox_DIST1.Text, New Font("Courier New", 8), Brushes.MidnightBlue, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text / 2) - 8, myStartY + 25)

        ' DISTANCE SECOND COLUM
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text), myStartY + 40, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text), myStartY + 40)       'down line
        ' Second segment: the DIST2 margin, from the DIST1 position to the first hole column.
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text), myStartY + 40, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + 2, myStartY + 40 + 2)     'down arrow
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text), myStartY + 40, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + 2, myStartY + 40 - 2)   'down arrow
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text), myStartY + 40, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) - 2, myStartY + 40 + 2)    'down arrow
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text), myStartY + 40, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) - 2, myStartY + 40 - 2)    'down arrow

        MyGraphics.DrawString(TextBox_DIST2.Text, New Font("Courier New", 8), Brushes.MidnightBlue, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text / 2) - 8, myStartY + 25)

        'DISTANCE LAST COLUM
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x - CSng(TextBox_DIST2.Text), myStartY + 40, myStartX + p_DIST1 + Cleat_x, myStartY + 40)       'down line
        ' Last segment: the final DIST2 margin, ending at the cleat's right edge at Cleat_x.
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x - CSng(TextBox_DIST2.Text), myStartY + 40, myStartX + p_DIST1 + Cleat_x - CSng(TextBox_DIST2.Text) + 2, myStartY + 40 + 2)       'down arrow left
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x - CSng(TextBox_DIST2.Text), myStartY + 40, myStartX + p_DIST1 + Cleat_x - CSng(TextBox_DIST2.Text) + 2, myStartY + 40 - 2)       'down arrow left
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x, myStartY + 40, myStartX + p_DIST1 + Cleat_x - 2, myStartY + 40 + 2)
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x, myStartY + 40, myStartX + p_DIST1 + Cleat_x - 2, myStartY + 40 - 2)
        MyGraphics.DrawString(TextBox_DIST2.Text, New Font("Courier New", 8), Brushes.MidnightBlue, myStartX + p_DIST1 + Cleat_x - CSng(TextBox_DIST2.Text / 2) - 8, myStartY + 25)

        ' DISTANCE COLUMS IN BETWEEN
        For LUMcnt = 1 To CInt(TextBox_BOLT3.Text) - 1
            ' One DIST3 segment per gap between hole columns, so the loop runs BOLT3 - 1 times and
            ' not at all when BOLT3 is 1 or less. Together with the other three segments the chain
            ' adds up to Cleat_x: for DIST1 30, DIST2 25, DIST3 50 and BOLT3 3, the pieces are 30,
            ' 25, 50, 50 and 25, totalling 180.
            MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + ((LUMcnt - 1) * CSng(TextBox_DIST3.Text)), myStartY + 40, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + (LUMcnt * CSng(TextBox_DIST3.Text)), myStartY + 40)                                 'down line
            MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + ((LUMcnt - 1) * CSng(TextBox_DIST3.Text)), myStartY + 40, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + ((LUMcnt - 1) * CSng(TextBox_DIST3.Text)) + 2, myStartY + 40 + 2)      'down arrow right
            MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + ((LUMcnt - 1) * CSng(TextBox_DIST3.Text)), myStartY + 40, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + ((LUMcnt - 1) * CSng(TextBox_DIST3.Text)) + 2, myStartY + 40 - 2)      'down arrow right
            MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + (LUMcnt * CSng(TextBox_DIST3.Text)), myStartY + 40, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + (LUMcnt * CSng(TextBox_DIST3.Text)) - 2, myStartY + 40 + 2)      'down arrow left
            MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + (LUMcnt * CSng(TextBox_DIST3.Text)), myStartY + 40, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + (LUMcnt * CSng(TextBox_DIST3.Text)) - 2, myStartY + 40 - 2)      'down arrow left
            ' Label for the gap after column LUMcnt, centred on that gap less 8 pixels.
            MyGraphics.DrawString(TextBox_DIST3.Text, New Font("Courier New", 8), Brushes.MidnightBlue, myStartX + p_DIST1 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + ((LUMcnt - 1) * CSng(TextBox_DIST3.Text)) + CSng(TextBox_DIST3.Text / 2) - 8, myStartY + 25)
        Next

        'TOTAL LENGTH CLEAT
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1, myStartY + 50 + MATERIALwidth + 20, myStartX + p_DIST1 + Cleat_x, myStartY + 50 + MATERIALwidth + 20)               'center line
        ' Arrowheads for the overall length line drawn on the previous line, which sits 20 below
        ' the band. Its label is printed 15 pixels above that line.
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1, myStartY + 50 + MATERIALwidth + 20, myStartX + p_DIST1 + 2, myStartY + 50 + MATERIALwidth + 20 + 2)       'arrow left
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1, myStartY + 50 + MATERIALwidth + 20, myStartX + p_DIST1 + 2, myStartY + 50 + MATERIALwidth + 20 - 2)       'arrow left
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x, myStartY + 50 + MATERIALwidth + 20, myStartX + p_DIST1 + Cleat_x - 2, myStartY + 50 + MATERIALwidth + 20 + 2)
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x, myStartY + 50 + MATERIALwidth + 20, myStartX + p_DIST1 + Cleat_x - 2, myStartY + 50 + MATERIALwidth + 20 - 2)
        ' DrawString receives the number Cleat_x, which Visual Basic converts to a string
        ' implicitly, so it prints with default formatting including any decimals.
        MyGraphics.DrawString(Cleat_x, New Font("Courier New", 8), Brushes.MidnightBlue, myStartX + p_DIST1 + (Cleat_x / 2) - 8, myStartY + 50 + MATERIALwidth + 5)

        ' DISTANCE COLUM MODULE HOLES
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2), myStartX + p_DIST1 + Cleat_x + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + CSng(TextBox_DIST2.Text))                                                  'vertical line
        ' Vertical chain 15 pixels right of the cleat. This top segment is the DIST2 margin from
        ' the cleat top to the first hole row; its label sits 20 right of the cleat and 8 above
        ' the segment's midpoint.
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2), myStartX + p_DIST1 + Cleat_x + 15 - 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + 2)                                                                                    'arrow upper left
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2), myStartX + p_DIST1 + Cleat_x + 15 + 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + 2)                                                                                    'arrow upper right
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + CSng(TextBox_DIST2.Text), myStartX + p_DIST1 + Cleat_x + 15 - 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) - 2)                                                     'arrow under left
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + CSng(TextBox_DIST2.Text), myStartX + p_DIST1 + Cleat_x + 15 + 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) - 2)                                                     'arrow under right
        MyGraphics.DrawString(TextBox_DIST2.Text, New Font("Courier New", 8), Brushes.MidnightBlue, myStartX + p_DIST1 + Cleat_x + 20, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + CSng(TextBox_DIST2.Text / 2) - 8)

        ' Bottom DIST2 margin, ending at the cleat's lower edge.
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + Cleat_y - CSng(TextBox_DIST2.Text), myStartX + p_DIST1 + Cleat_x + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + Cleat_y)                                                  'vertical line
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + Cleat_y - CSng(TextBox_DIST2.Text), myStartX + p_DIST1 + Cleat_x + 15 - 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + Cleat_y - CSng(TextBox_DIST2.Text) + 2)                                                                                    'arrow upper left
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + Cleat_y - CSng(TextBox_DIST2.Text), myStartX + p_DIST1 + Cleat_x + 15 + 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + Cleat_y - CSng(TextBox_DIST2.Text) + 2)                                                                                    'arrow upper right
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + Cleat_y, myStartX + p_DIST1 + Cleat_x + 15 - 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + Cleat_y - 2)                                                     'arrow under left
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + Cleat_y, myStartX + p_DIST1 + Cleat_x + 15 + 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + Cleat_y - 2)                                                     'arrow under right
        MyGraphics.DrawString(TextBox_DIST2.Text, New Font("Courier New", 8), Brushes.MidnightBlue, myStartX + p_DIST1 + Cleat_x + 20, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + Cleat_y - CSng(TextBox_DIST2.Text / 2) - 8)

        ' BOLT2 - 1 segments of DIST3 between hole rows fill the space between the two margins, so
        ' the chain totals Cleat_y: 25 + 50 + 25 = 100 for two rows.
        For ModuleCleat_y2 = 1 To CInt(TextBox_BOLT2.Text) - 1
            MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + ((ModuleCleat_y2 - 1) * CSng(TextBox_DIST3.Text)), myStartX + p_DIST1 + Cleat_x + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + (ModuleCleat_y2 * CSng(TextBox_DIST3.Text)))                             'vertikal line
            MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + ((ModuleCleat_y2 - 1) * CSng(TextBox_DIST3.Text)), myStartX + p_DIST1 + Cleat_x + 15 - 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + ((ModuleCleat_y2 - 1) * CSng(TextBox_DIST3.Text)) + 2)                 'arrow upper left
            MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + ((ModuleCleat_y2 - 1) * CSng(TextBox_DIST3.Text)), myStartX + p_DIST1 + Cleat_x + 15 + 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + ((ModuleCleat_y2 - 1) * CSng(TextBox_DIST3.Text)) + 2)                 'arrow upper left
            MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + (ModuleCleat_y2 * CSng(TextBox_DIST3.Text)), myStartX + p_DIST1 + Cleat_x + 15 - 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + (ModuleCleat_y2 * CSng(TextBox_DIST3.Text)) - 2)                     'arrow down left
            MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + (ModuleCleat_y2 * CSng(TextBox_DIST3.Text)), myStartX + p_DIST1 + Cleat_x + 15 + 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + (ModuleCleat_y2 * CSng(TextBox_DIST3.Text)) - 2)                     'arrow down left
            MyGraphics.DrawString(TextBox_DIST3.Text, New Font("Courier New", 8), Brushes.MidnightBlue, myStartX + p_DIST1 + Cleat_x + 20, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + ((ModuleCleat_y2 - 1) * CSng(TextBox_DIST3.Text)) + CSng(TextBox_DIST3.Text / 2) - 8)
        Next

        ' HEIGHT CLEAT
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 40, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2), myStartX + p_DIST1 + Cleat_x + 40, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + Cleat_y)
        ' Arrowheads for the overall cleat height line, which sits 40 right of the cleat; the
        ' Cleat_y value is printed 45 right of the cleat at mid-height.
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 40, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2), myStartX + p_DIST1 + Cleat_x + 40 - 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + 2)
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 40, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2), myStartX + p_DIST1 + Cleat_x + 40 + 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + 2)
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 40, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + Cleat_y, myStartX + p_DIST1 + Cleat_x + 40 - 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + Cleat_y - 2)
        MyGraphics.DrawLine(BPenLine, myStartX + p_DIST1 + Cleat_x + 40, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + Cleat_y, myStartX + p_DIST1 + Cleat_x + 40 + 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + Cleat_y - 2)
        ' After this label the side view is complete. MyImage is then saved as drawing_ZENRARA.jpg
        ' in the bin folder under StartupPath, and the save throws if that folder is missing.
        MyGraphics.DrawString(Cleat_y, New Font("Courier New", 8), Brushes.MidnightBlue, myStartX + p_DIST1 + Cleat_x + 45, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + CSng(Cleat_y / 2) - 8)

        '##############################################################################################
        ' SAVING SIDE VIEW                                                                           ##
        '##############################################################################################
        MyImage.Save(System.Windows.Forms.Application.StartupPath & "/bin/" & "drawing_ZENRARA.jpg")


        '######################################################################################################################################################################
        'DRAWING AREA 2 ## DRAWING AREA 2 ## DRAWING AREA 2 ## DRAWING AREA 2 ## DRAWING AREA 2 ## DRAWING AREA 2 ## DRAWING AREA 2 ## DRAWING AREA 2 ## DRAWING AREA 2 ###
        '######################################################################################################################################################################

        '##############################################################################################
        ' DRAW TOP VIEW                                                                              ##
        '##############################################################################################

        'DRAW MATERIAL
        MyDrawing.DrawLine(BPen, myStartX, myStartY + 50, myStartX + MODULEwidth, myStartY + 50)
        ' The section outline is I-shaped: a flange MODULEwidth wide and MODULEheight thick at the
        ' top of a MATERIALwidth-tall band, a mirrored flange at the bottom, and a web
        ' MATERIALheight thick centred at MODULEwidth/2 joining them.
        MyDrawing.DrawLine(BPen, myStartX, myStartY + 50, myStartX, myStartY + 50 + MODULEheight)                                                                                   'left
        MyDrawing.DrawLine(BPen, myStartX + MODULEwidth, myStartY + 50, myStartX + MODULEwidth, myStartY + 50 + MODULEheight)

        ' The flange's inner edge stops at the web faces, MATERIALheight/2 either side of the
        ' centre, leaving the opening where the web meets it. Example: MODULEwidth 200 and
        ' MATERIALheight 20 give edge pieces from 0 to 90 and from 110 to 200.
        MyDrawing.DrawLine(BPen, myStartX, myStartY + 50 + MODULEheight, myStartX + (MODULEwidth / 2) - (MATERIALheight / 2), myStartY + 50 + MODULEheight)
        MyDrawing.DrawLine(BPen, myStartX + (MODULEwidth / 2) + (MATERIALheight / 2), myStartY + 50 + MODULEheight, myStartX + MODULEwidth, myStartY + 50 + MODULEheight)

        ' Bottom flange, mirrored, measured upward from yPos+50+MATERIALwidth.
        MyDrawing.DrawLine(BPen, myStartX, myStartY + 50 + MATERIALwidth, myStartX + MODULEwidth, myStartY + 50 + MATERIALwidth)
        MyDrawing.DrawLine(BPen, myStartX, myStartY + 50 + MATERIALwidth, myStartX, myStartY + 50 + MATERIALwidth - MODULEheight)                                                  'left
        MyDrawing.DrawLine(BPen, myStartX + MODULEwidth, myStartY + 50 + MATERIALwidth, myStartX + MODULEwidth, myStartY + 50 + MATERIALwidth - MODULEheight)

        MyDrawing.DrawLine(BPen, myStartX, myStartY + 50 + MATERIALwidth - MODULEheight, myStartX + (MODULEwidth / 2) - (MATERIALheight / 2), myStartY + 50 + MATERIALwidth - MODULEheight)
        MyDrawing.DrawLine(BPen, myStartX + (MODULEwidth / 2) + (MATERIALheight / 2), myStartY + 50 + MATERIALwidth - MODULEheight, myStartX + MODULEwidth, myStartY + 50 + MATERIALwidth - MODULEheight)

        ' Web faces, running from the inner edge of the top flange down to the inner edge of the
        ' bottom flange.
        MyDrawing.DrawLine(BPen, myStartX + (MODULEwidth / 2) - (MATERIALheight / 2), myStartY + 50 + MODULEheight, myStartX + (MODULEwidth / 2) - (MATERIALheight / 2), myStartY + 50 + MATERIALwidth - MODULEheight)
        MyDrawing.DrawLine(BPen, myStartX + (MODULEwidth / 2) + (MATERIALheight / 2), myStartY + 50 + MODULEheight, myStartX + (MODULEwidth / 2) + (MATERIALheight / 2), myStartY + 50 + MATERIALwidth - MODULEheight)

        ' DRAW THE CLEAT
        MyDrawing.DrawRectangle(BPen2, myStartX + (MODULEwidth / 2) + (MATERIALheight / 2), myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2), Cleat_x, Cleat_y)   'Draws the cleat
        ' The first cleat, drawn on the previous line, starts at the right web face and extends
        ' Cleat_x to the right. It is centred vertically the same way as in the side view. This
        ' line marks CLEAT1 in from its left edge.
        MyDrawing.DrawLine(BPen, myStartX + (MODULEwidth / 2) + (MATERIALheight / 2) + CLEAT1, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2), myStartX + (MODULEwidth / 2) + (MATERIALheight / 2) + CLEAT1, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + Cleat_y)

        ' DRAW MODULE FRAMEHOLES
        For ModuleCleat_y = 1 To quantity_y_CLEAT
            For ModuleCleat_x = 1 To quantity_x_CLEAT
                ' The hole grid has quantity_y_CLEAT (BOLT2) rows and quantity_x_CLEAT (BOLT3)
                ' columns. Columns sit at web face + DIST1 + DIST2 + (col-1)*DIST3, and rows at
                ' the same positions as in the side view. The box is BOLT4/2 square with its top a
                ' quarter of BOLT4 above the row line, so each circle is centred on its row
                ' vertically and starts at the column position horizontally.
                MyDrawing.DrawEllipse(BPen3, myStartX + (MODULEwidth / 2) + (MATERIALheight / 2) + t_DIST1 + t_DIST2 + ((ModuleCleat_x - 1) * t_DIST3), myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2 + ((ModuleCleat_y - 1) * t_DIST3) - (distance_y_CLEAT / 4), distance_y_CLEAT / 2, distance_y_CLEAT / 2)
            Next
        Next

        ' DRAW CLEAT 2 IF CONDITION IS TRUE
        If number_CLEATS >= 2 Then
            ' Second cleat: the same rectangle, placed with its right edge on the left web face so
            ' it mirrors the first about the web. Its CLEAT1 mark is measured leftward from the
            ' web.
            MyDrawing.DrawRectangle(BPen2, myStartX + (MODULEwidth / 2) - (MATERIALheight / 2) - Cleat_x, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2), Cleat_x, Cleat_y)
            MyDrawing.DrawLine(BPen, myStartX + (MODULEwidth / 2) - (MATERIALheight / 2) - CLEAT1, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2), myStartX + (MODULEwidth / 2) - (MATERIALheight / 2) - CLEAT1, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + Cleat_y)

            For ModuleCleat_y = 1 To quantity_y_CLEAT
                For ModuleCleat_x = 1 To quantity_x_CLEAT
                    ' Hole columns step leftward from the left web face, first by DIST1 + DIST2
                    ' and then by DIST3 per column. The ellipse box still extends to the right of
                    ' each computed x.
                    MyDrawing.DrawEllipse(BPen3, myStartX + (MODULEwidth / 2) - (MATERIALheight / 2) - t_DIST1 - t_DIST2 - ((ModuleCleat_x - 1) * t_DIST3), myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2 + ((ModuleCleat_y - 1) * t_DIST3) - (distance_y_CLEAT / 4), distance_y_CLEAT / 2, distance_y_CLEAT / 2)
                Next
            Next
        End If

        ' HORIZONTAL DIMENSION MAIN CROSS BEAM TO CONSTRUCTION BEAM
        MyDrawing.DrawLine(BPenLine, myStartX, myStartY + 40, myStartX + MODULEwidth, myStartY + 40)             'down line
        ' Arrowheads for the flange width dimension above the section at yPos+40, which is
        ' labelled with the MODULEwidth number.
        MyDrawing.DrawLine(BPenLine, myStartX, myStartY + 40, myStartX + 2, myStartY + 40 + 2)
        MyDrawing.DrawLine(BPenLine, myStartX, myStartY + 40, myStartX + 2, myStartY + 40 - 2)
        MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth, myStartY + 40, myStartX + MODULEwidth - 2, myStartY + 40 - 2)
        MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth, myStartY + 40, myStartX + MODULEwidth - 2, myStartY + 40 + 2)
        MyDrawing.DrawString(MODULEwidth, New Font("Courier New", 8), Brushes.MidnightBlue, myStartX + (MODULEwidth / 2) - 8, myStartY + 25)

        ' VERTICAL DIMENSION MAIN CROSS BEAM TO CONSTRUCTION BEAM
        MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth + 40, myStartY + 50, myStartX + MODULEwidth + 40, myStartY + MATERIALwidth + 50)                                  'center line
        ' Arrowheads for the overall band height dimension 40 right of the flange edge, with
        ' MATERIALwidth printed 10 pixels further right at mid-height.
        MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth + 40, myStartY + 50, myStartX + MODULEwidth + 40 + 2, myStartY + 50 + 2)
        MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth + 40, myStartY + 50, myStartX + MODULEwidth + 40 - 2, myStartY + 50 + 2)
        MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth + 40, myStartY + MATERIALwidth + 50, myStartX + MODULEwidth + 40 + 2, myStartY + MATERIALwidth + 50 - 2)
        MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth + 40, myStartY + MATERIALwidth + 50, myStartX + MODULEwidth + 40 - 2, myStartY + MATERIALwidth + 50 - 2)
        MyDrawing.DrawString(MATERIALwidth, New Font("Courier New", 8), Brushes.MidnightBlue, myStartX + MODULEwidth + 50, myStartY + (MATERIALwidth / 2) + 50 - 6)

        'VERTICAL DIMENSION CLEAT TO FEAM
        MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth + 10, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2), myStartX + MODULEwidth + 10, myStartY + 50 + ((MATERIALwidth + Cleat_y) / 2))
        ' The cleat height line, 10 right of the flange edge, runs from (MATERIALwidth -
        ' Cleat_y)/2 to (MATERIALwidth + Cleat_y)/2 below the band top, for example from 100 to
        ' 200 with band 300 and cleat 100. It has no label of its own; the tick marks that follow
        ' split it into DIST2, DIST3 ... DIST3, DIST2 pieces.
        MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth + 10, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2), myStartX + MODULEwidth + 10 + 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + 2)
        MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth + 10, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2), myStartX + MODULEwidth + 10 - 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + 2)
        MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth + 10, myStartY + 50 + ((MATERIALwidth + Cleat_y) / 2), myStartX + MODULEwidth + 10 + 2, myStartY + 50 + ((MATERIALwidth + Cleat_y) / 2) - 2)
        MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth + 10, myStartY + 50 + ((MATERIALwidth + Cleat_y) / 2), myStartX + MODULEwidth + 10 - 2, myStartY + 50 + ((MATERIALwidth + Cleat_y) / 2) - 2)

        ' VERTICAL DIMENSION CLEAT TO SECNEDARY BEAM
        MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth + 10, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2, myStartX + MODULEwidth + 10 + 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2 - 2)
        ' Ticks at the first and last hole rows, DIST2 in from each cleat end, each with the
        ' t_DIST2 value printed 15 right of the flange edge at the margin's midpoint.
        MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth + 10, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2, myStartX + MODULEwidth + 10 - 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2 - 2)
        MyDrawing.DrawString(t_DIST2, New Font("Courier New", 8), Brushes.MidnightBlue, myStartX + MODULEwidth + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + (t_DIST2 / 2) - 6)
        MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth + 10, myStartY + 50 + ((MATERIALwidth + Cleat_y) / 2) - t_DIST2, myStartX + MODULEwidth + 10 + 2, myStartY + 50 + ((MATERIALwidth + Cleat_y) / 2) - t_DIST2 + 2)
        MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth + 10, myStartY + 50 + ((MATERIALwidth + Cleat_y) / 2) - t_DIST2, myStartX + MODULEwidth + 10 - 2, myStartY + 50 + ((MATERIALwidth + Cleat_y) / 2) - t_DIST2 + 2)
        MyDrawing.DrawString(t_DIST2, New Font("Courier New", 8), Brushes.MidnightBlue, myStartX + MODULEwidth + 15, myStartY + 50 + ((MATERIALwidth + Cleat_y) / 2) - (t_DIST2 / 2) - 6)

        ' DAMIND
        For ModuleCleat_y2 = 1 To quantity_y_CLEAT - 1
            ' One DIST3 piece per gap between hole rows, so the loop runs quantity_y_CLEAT - 1
            ' times and not at all with a single row. Each pass ticks both ends of its piece.
            ' After the loop the top view is complete, and MyImage2 is saved as
            ' drawing_ZENRARA2.jpg in the same bin folder.
            MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth + 10, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2 + ((ModuleCleat_y2 - 1) * t_DIST3), myStartX + MODULEwidth + 10 + 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2 + ((ModuleCleat_y2 - 1) * t_DIST3) + 2)       'arrow upper
            MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth + 10, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2 + ((ModuleCleat_y2 - 1) * t_DIST3), myStartX + MODULEwidth + 10 - 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2 + ((ModuleCleat_y2 - 1) * t_DIST3) + 2)
            MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth + 10, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2 + (ModuleCleat_y2 * t_DIST3), myStartX + MODULEwidth + 10 + 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2 + (ModuleCleat_y2 * t_DIST3) - 2)                 'arrow under
            MyDrawing.DrawLine(BPenLine, myStartX + MODULEwidth + 10, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2 + (ModuleCleat_y2 * t_DIST3), myStartX + MODULEwidth + 10 - 2, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2 + (ModuleCleat_y2 * t_DIST3) - 2)
            ' The spacing value is printed 15 right of the flange edge, 6 above the piece's
            ' midpoint.
            MyDrawing.DrawString(t_DIST3, New Font("Courier New", 8), Brushes.MidnightBlue, myStartX + MODULEwidth + 15, myStartY + 50 + ((MATERIALwidth - Cleat_y) / 2) + t_DIST2 + ((ModuleCleat_y2 - 1) * t_DIST3) + (t_DIST3 / 2) - 6)    'number in between
        Next


        '##############################################################################################
        ' SAVING TOP VIEW                                                                            ##
        '##############################################################################################
        MyImage2.Save(System.Windows.Forms.Application.StartupPath & "/bin/" & "drawing_ZENRARA2.jpg")
    End Sub

#End Region

End Class
