' Renders a dimensioned side view of a bolted plate joined to a beam onto a new square bitmap,
' then saves it as a file under the application's startup folder. The drawing's sizes come from
' the form's text boxes. DIST1, DIST2 and DIST3 give the gap, edge and pitch distances, BOLT2 and
' BOLT3 the bolt rows and columns, BOLT4 the hole size, and BEAM2 and BEAM4 the beam depth and
' inner line offset. The method first derives the plate size into the non-local Cleat_x and
' Cleat_y, then the beam length and image size. Only then does it draw the support, plate, holes,
' beam outline and the dimension chains above, below and to the right, using the form's pens BPen,
' BPen2, BPen3 and BPenLine.
Option Explicit On
Imports System.Math

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region " DRAWING BRIDGE SECTION"
    ''' <summary>
    ''' The Graphics passed in is never drawn on, because the parameter is replaced by a Graphics
    ''' over a new bitmap. Callers see the result only through the saved file.
    ''' </summary>
    Private Sub Draw_Bitmap(ByVal MyGraphics As Graphics, ByVal xPos As Integer, ByVal yPos As Integer)

        ' x1 and x2 are the drawing origin; every coordinate below is x1 or x2 plus fixed margins
        ' and values read from the text boxes.
        Dim x1 As Integer = xPos
        Dim x2 As Integer = yPos

        Dim Counter_x As Integer
        Dim Counter_y As Integer

        ' Fixed width in pixels of the support drawn at the left; the plate and the horizontal
        ' dimension chains start at x1 + x3.
        Dim x3 As Integer = 20 'wspornica

        Dim Dist_1 As Single
        Dim Dist_2 As Single
        Dim Dist_3 As Single
        ' Beam length along x, chosen below from the plate width.
        Dim Beam_x As Single

        ' Visual Basic's implicit conversion turns the text into Single, so an empty or
        ' non-numeric box throws an InvalidCastException before anything is drawn.
        Dist_1 = TextBox_DIST1.Text
        Dist_2 = TextBox_DIST2.Text
        Dist_3 = TextBox_DIST3.Text

        ' BEAM2 is the beam depth, used for the outer beam lines and the image height; BEAM4 is
        ' the distance of the two inner lines from the top and bottom edges.
        Dim Beam_x2 As Single = TextBox_BEAM2.Text
        Dim Beam_x4 As Single = TextBox_BEAM4.Text

        ' Plate width is the DIST1 gap, plus BOLT3 - 1 pitches of DIST3, plus a DIST2 edge
        ' distance on each side. With DIST1 = 10, BOLT3 = 3, DIST3 = 70 and DIST2 = 30 this is 10
        ' + 140 + 60 = 210. The variable is not local, so the value remains after the call.
        Cleat_x = TextBox_DIST1.Text + ((TextBox_BOLT3.Text - 1) * TextBox_DIST3.Text) + (2 * TextBox_DIST2.Text)
        ' Plate height counts rows instead of columns and has no DIST1 term; with BOLT2 = 2 and
        ' the same distances it is 70 + 60 = 130.
        Cleat_y = (TextBox_BOLT2.Text - 1) * TextBox_DIST3.Text + (2 * TextBox_DIST2.Text)

        ' Beam length is the plate width plus 50, but never less than 250. The 210-wide plate
        ' gives 260, while a 150-wide plate would give 250.
        If Cleat_x + 50 >= 250 Then
            Beam_x = Cleat_x + 50
        Else
            Beam_x = 250
        End If

        ' The square side is the larger of two values: the horizontal extent (support, DIST1,
        ' beam, 50 margin) and the beam depth plus 150 for margins and dimension rows. With the
        ' example values and BEAM2 = 300 this is max(340, 450) = 450.
        Dim BaseMaxXY As Integer = Max(x3 + Dist_1 + Beam_x + 50, 150 + Beam_x2)
        Dim Bitmap1 As Drawing.Image = New Bitmap(BaseMaxXY, BaseMaxXY)

        ' From here every draw call targets Bitmap1.
        MyGraphics = Graphics.FromImage(Bitmap1)

        'Rysowanie wsporniki

        MyGraphics.DrawRectangle(BPen, x1, x2, x3, Beam_x2 + 100)

        'Drawing fish plate
        MyGraphics.DrawRectangle(BPen2, x1 + x3, x2 + 50 + ((Beam_x2 - Cleat_y) / 2), Cleat_x, Cleat_y)

        Dim DistX As Integer
        Dim DistY As Integer

        ' Draws one hole per row and column; a count below 1 makes the For loop run zero times, so
        ' no holes are drawn.
        For DistY = 1 To TextBox_BOLT2.Text
            For DistX = 1 To TextBox_BOLT3.Text
                ' Column DistX sits at x1 + x3 + DIST1 + DIST2 + (DistX - 1) * DIST3, matching the
                ' top dimension chain. Row DistY starts DIST2 below the plate top, which is
                ' centered in the beam depth at x2 + 50 + (BEAM2 - Cleat_y) / 2. With BEAM2 = 300
                ' and Cleat_y = 130, the plate top is 85 below x2 + 50. Each hole's box is BOLT4 /
                ' 2 on a side and raised by BOLT4 / 2.
                MyGraphics.DrawEllipse(BPen3, x1 + x3 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + CSng((DistX - 1) * TextBox_DIST3.Text), x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + CSng((DistY - 1) * TextBox_DIST3.Text) - CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
            Next

        Next

        'Drawing beam net 

        'góra
        MyGraphics.DrawLine(BPen, x1 + x3 + CSng(TextBox_DIST1.Text), x2 + 50, x1 + x3 + CSng(TextBox_DIST1.Text) + Beam_x, x2 + 50)
        'dół
        MyGraphics.DrawLine(BPen, x1 + x3 + CSng(TextBox_DIST1.Text), x2 + 50 + Beam_x2, x1 + x3 + CSng(TextBox_DIST1.Text) + Beam_x, x2 + 50 + Beam_x2)
        'góra przekątna 1
        MyGraphics.DrawLine(BPen, x1 + x3 + CSng(TextBox_DIST1.Text), x2 + 50 + Beam_x4, x1 + x3 + CSng(TextBox_DIST1.Text) + Beam_x, x2 + 50 + Beam_x4)
        'dół przekątna 2
        MyGraphics.DrawLine(BPen, x1 + x3 + CSng(TextBox_DIST1.Text), x2 + 50 + Beam_x2 - Beam_x4, x1 + x3 + CSng(TextBox_DIST1.Text) + Beam_x, x2 + 50 + Beam_x2 - Beam_x4)
        'prawo-lewo
        MyGraphics.DrawLine(BPen, x1 + x3 + CSng(TextBox_DIST1.Text), x2 + 50, x1 + x3 + CSng(TextBox_DIST1.Text), x2 + 50 + ((Beam_x2 - Cleat_y) / 2))
        ' The beam's left end is drawn as two pieces, top down to the plate and bottom up to it,
        ' which leaves a gap where the plate passes the beam end.
        MyGraphics.DrawLine(BPen, x1 + x3 + CSng(TextBox_DIST1.Text), x2 + 50 + Beam_x2, x1 + x3 + CSng(TextBox_DIST1.Text), x2 + 50 + Beam_x2 - ((Beam_x2 - Cleat_y) / 2))
        ' The right end is one full-depth line at x1 + x3 + DIST1 + Beam_x.
        MyGraphics.DrawLine(BPen, x1 + x3 + CSng(TextBox_DIST1.Text) + Beam_x, x2 + 50, x1 + x3 + CSng(TextBox_DIST1.Text) + Beam_x, x2 + 50 + Beam_x2)

        'Dimension ((

        'dim rząd 1 - prawo lewo
        MyGraphics.DrawLine(BPenLine, x1 + x3, x2 + 40, x1 + x3 + CSng(TextBox_DIST1.Text), x2 + 40)
        'dół 1 - góra rząd 1
        'strzałka dolna 1 rząd 1
        MyGraphics.DrawLine(BPenLine, x1 + x3, x2 + 40, x1 + x3 + 2, x2 + 40 + 2)
        ' Each arrowhead is a pair of 2-pixel diagonals with its tip on the end point, opening
        ' toward the inside of the dimension.
        MyGraphics.DrawLine(BPenLine, x1 + x3, x2 + 40, x1 + x3 + 2, x2 + 40 - 2)
        'gorna strzałka prawa dim rząd 1
        MyGraphics.DrawLine(BPenLine, x1 + x3 + CSng(TextBox_DIST1.Text), x2 + 40, x1 + x3 + CSng(TextBox_DIST1.Text) - 2, x2 + 40 + 2)
        MyGraphics.DrawLine(BPenLine, x1 + x3 + CSng(TextBox_DIST1.Text), x2 + 40, x1 + x3 + CSng(TextBox_DIST1.Text) - 2, x2 + 40 - 2)
        'dim tekst rządu 1

        MyGraphics.DrawString(TextBox_DIST1.Text, New Font("Courier New", 8), Brushes.MidnightBlue, x1 + x3 + CSng(TextBox_DIST1.Text / 2) - 8, x2 + 25)

        'dim rząd 2 - góra
        MyGraphics.DrawLine(BPenLine, x1 + x3 + CSng(TextBox_DIST1.Text), x2 + 40, x1 + x3 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text), x2 + 40)
        'dół 2 - góra rząd 2
        'strzalka góra rząd 2
        MyGraphics.DrawLine(BPenLine, x1 + x3 + CSng(TextBox_DIST1.Text), x2 + 40, x1 + x3 + CSng(TextBox_DIST1.Text) + 2, x2 + 40 + 2)
        ' The second segment starts where the first ends, so the top chain reads DIST1, DIST2, the
        ' pitches, then DIST2 along one line at x2 + 40.
        MyGraphics.DrawLine(BPenLine, x1 + x3 + CSng(TextBox_DIST1.Text), x2 + 40, x1 + x3 + CSng(TextBox_DIST1.Text) + 2, x2 + 40 - 2)
        'strzałka dołź rząd 2
        MyGraphics.DrawLine(BPenLine, x1 + x3 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text), x2 + 40, x1 + x3 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) - 2, x2 + 40 + 2)
        MyGraphics.DrawLine(BPenLine, x1 + x3 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text), x2 + 40, x1 + x3 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) - 2, x2 + 40 - 2)
        'dim tekst rzadu 2
        MyGraphics.DrawString(TextBox_DIST2.Text, New Font("Courier New", 8), Brushes.MidnightBlue, x1 + x3 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text / 2) - 8, x2 + 25)

        'dim rząd 3 - lewo prawo prawy cleat x
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x - CSng(TextBox_DIST2.Text), x2 + 40, x1 + x3 + Cleat_x, x2 + 40)
        'strzałka lewa rząd 3
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x - CSng(TextBox_DIST2.Text), x2 + 40, x1 + x3 + Cleat_x - CSng(TextBox_DIST2.Text) + 2, x2 + 40 + 2)
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x - CSng(TextBox_DIST2.Text), x2 + 40, x1 + x3 + Cleat_x - CSng(TextBox_DIST2.Text) + 2, x2 + 40 - 2)
        'strzałka prawa rząd 3
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x, x2 + 40, x1 + x3 + Cleat_x - 2, x2 + 40 + 2)
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x, x2 + 40, x1 + x3 + Cleat_x - 2, x2 + 40 - 2)
        'dim tekst rzad 3
        MyGraphics.DrawString(TextBox_DIST2.Text, New Font("Courier New", 8), Brushes.MidnightBlue, x1 + x3 + Cleat_x - CSng(TextBox_DIST2.Text / 2) - 8, x2 + 25)

        Counter_x = 1
        ' Draws BOLT3 - 1 pitch segments, one between each pair of neighboring columns; with a
        ' single column the loop does not run. With BOLT3 = 3 and DIST3 = 70, the segments run 0
        ' to 70 and 70 to 140 past the first column.
        Do While Counter_x < CInt(TextBox_BOLT3.Text)

            MyGraphics.DrawLine(BPenLine, x1 + x3 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + ((Counter_x - 1) * CSng(TextBox_DIST3.Text)), x2 + 40, x1 + x3 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + (Counter_x * CSng(TextBox_DIST3.Text)), x2 + 40)
            'strzalka lewa
            MyGraphics.DrawLine(BPenLine, x1 + x3 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + ((Counter_x - 1) * CSng(TextBox_DIST3.Text)), x2 + 40, x1 + x3 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + ((Counter_x - 1) * CSng(TextBox_DIST3.Text)) + 2, x2 + 40 + 2)
            MyGraphics.DrawLine(BPenLine, x1 + x3 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + ((Counter_x - 1) * CSng(TextBox_DIST3.Text)), x2 + 40, x1 + x3 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + ((Counter_x - 1) * CSng(TextBox_DIST3.Text)) + 2, x2 + 40 - 2)
            'strzałka prawa
            MyGraphics.DrawLine(BPenLine, x1 + x3 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + (Counter_x * CSng(TextBox_DIST3.Text)), x2 + 40, x1 + x3 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + (Counter_x * CSng(TextBox_DIST3.Text)) - 2, x2 + 40 + 2)
            MyGraphics.DrawLine(BPenLine, x1 + x3 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + (Counter_x * CSng(TextBox_DIST3.Text)), x2 + 40, x1 + x3 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + (Counter_x * CSng(TextBox_DIST3.Text)) - 2, x2 + 40 - 2)
            ' Every pitch carries the same DIST3 text, centered on its own segment.
            MyGraphics.DrawString(TextBox_DIST3.Text, New Font("Courier New", 8), Brushes.MidnightBlue, x1 + x3 + CSng(TextBox_DIST1.Text) + CSng(TextBox_DIST2.Text) + ((Counter_x - 1) * CSng(TextBox_DIST3.Text)) + CSng(TextBox_DIST3.Text / 2) - 8, x2 + 25)

            Counter_x = Counter_x + 1
        Loop

        '))

        'Dimension ((

        'dim dół lewo-prawo 1 rząd
        MyGraphics.DrawLine(BPenLine, x1 + x3, x2 + 50 + Beam_x2 + 20, x1 + x3 + Cleat_x, x2 + 50 + Beam_x2 + 20)
        'strzałki rząd 1
        MyGraphics.DrawLine(BPenLine, x1 + x3, x2 + 50 + Beam_x2 + 20, x1 + x3 + 2, x2 + 50 + Beam_x2 + 20 + 2)
        ' The bottom dimension spans the whole plate width Cleat_x, 20 pixels below the beam's
        ' lower edge. Cleat_x is passed to DrawString as a number and converted to text, and its
        ' label sits 15 pixels above that line.
        MyGraphics.DrawLine(BPenLine, x1 + x3, x2 + 50 + Beam_x2 + 20, x1 + x3 + 2, x2 + 50 + Beam_x2 + 20 - 2)
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x, x2 + 50 + Beam_x2 + 20, x1 + x3 + Cleat_x - 2, x2 + 50 + Beam_x2 + 20 + 2)
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x, x2 + 50 + Beam_x2 + 20, x1 + x3 + Cleat_x - 2, x2 + 50 + Beam_x2 + 20 - 2)
        'tekst rząd 1
        MyGraphics.DrawString(Cleat_x, New Font("Courier New", 8), Brushes.MidnightBlue, x1 + x3 + (Cleat_x / 2) - 8, x2 + 50 + Beam_x2 + 5)

        'dim rząd 2 - góra
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 15, x2 + 50 + ((Beam_x2 - Cleat_y) / 2), x1 + x3 + Cleat_x + 15, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + CSng(TextBox_DIST2.Text))
        'strzałka gorna
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 15, x2 + 50 + ((Beam_x2 - Cleat_y) / 2), x1 + x3 + Cleat_x + 15 - 2, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + 2)
        ' The right-hand vertical chain runs at x1 + x3 + Cleat_x + 15, just past the plate edge.
        ' It starts with the DIST2 edge distance from the plate top to the first row, and its
        ' arrowheads are the same 2-pixel diagonals turned vertically.
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 15, x2 + 50 + ((Beam_x2 - Cleat_y) / 2), x1 + x3 + Cleat_x + 15 + 2, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + 2)
        'strzałka dolna
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 15, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + CSng(TextBox_DIST2.Text), x1 + x3 + Cleat_x + 15 - 2, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) - 2)
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 15, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + CSng(TextBox_DIST2.Text), x1 + x3 + Cleat_x + 15 + 2, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) - 2)
        'tekst rząd 2
        MyGraphics.DrawString(TextBox_DIST2.Text, New Font("Courier New", 8), Brushes.MidnightBlue, x1 + x3 + Cleat_x + 20, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + CSng(TextBox_DIST2.Text / 2) - 8)

        'dim rząd 3 - dół
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 15, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + Cleat_y - CSng(TextBox_DIST2.Text), x1 + x3 + Cleat_x + 15, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + Cleat_y)
        'strzałki
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 15, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + Cleat_y - CSng(TextBox_DIST2.Text), x1 + x3 + Cleat_x + 15 - 2, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + Cleat_y - CSng(TextBox_DIST2.Text) + 2)
        ' The bottom DIST2 segment is measured up from the plate's lower edge, the plate top plus
        ' Cleat_y, mirroring the top one.
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 15, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + Cleat_y - CSng(TextBox_DIST2.Text), x1 + x3 + Cleat_x + 15 + 2, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + Cleat_y - CSng(TextBox_DIST2.Text) + 2)
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 15, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + Cleat_y, x1 + x3 + Cleat_x + 15 - 2, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + Cleat_y - 2)
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 15, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + Cleat_y, x1 + x3 + Cleat_x + 15 + 2, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + Cleat_y - 2)
        'tekst rząd 3
        MyGraphics.DrawString(TextBox_DIST2.Text, New Font("Courier New", 8), Brushes.MidnightBlue, x1 + x3 + Cleat_x + 20, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + Cleat_y - CSng(TextBox_DIST2.Text / 2) - 8)

        'strzałki pionowe(
        Counter_y = 1
        ' Draws BOLT2 - 1 row pitches between the two edge segments; with one row no pitch
        ' dimension is drawn.
        Do While Counter_y < CInt(TextBox_BOLT2.Text)

            MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 15, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + ((Counter_y - 1) * CSng(TextBox_DIST3.Text)), x1 + x3 + Cleat_x + 15, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + (Counter_y * CSng(TextBox_DIST3.Text)))

            MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 15, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + ((Counter_y - 1) * CSng(TextBox_DIST3.Text)), x1 + x3 + Cleat_x + 15 - 2, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + ((Counter_y - 1) * CSng(TextBox_DIST3.Text)) + 2)
            MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 15, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + ((Counter_y - 1) * CSng(TextBox_DIST3.Text)), x1 + x3 + Cleat_x + 15 + 2, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + ((Counter_y - 1) * CSng(TextBox_DIST3.Text)) + 2)

            MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 15, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + (Counter_y * CSng(TextBox_DIST3.Text)), x1 + x3 + Cleat_x + 15 - 2, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + (Counter_y * CSng(TextBox_DIST3.Text)) - 2)
            MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 15, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + (Counter_y * CSng(TextBox_DIST3.Text)), x1 + x3 + Cleat_x + 15 + 2, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + (Counter_y * CSng(TextBox_DIST3.Text)) - 2)
            'dim tekst rzad 
            MyGraphics.DrawString(TextBox_DIST3.Text, New Font("Courier New", 8), Brushes.MidnightBlue, x1 + x3 + Cleat_x + 20, x2 + 50 + CInt((Beam_x2 - Cleat_y) / 2) + CSng(TextBox_DIST2.Text) + ((Counter_y - 1) * CSng(TextBox_DIST3.Text)) + CSng(TextBox_DIST3.Text / 2) - 8)

            Counter_y = Counter_y + 1
        Loop

        'figure
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 40, x2 + 50 + ((Beam_x2 - Cleat_y) / 2), x1 + x3 + Cleat_x + 40, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + Cleat_y)

        ' An outer vertical dimension 40 pixels right of the plate gives the whole plate height
        ' Cleat_y, with arrowheads at both ends.
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 40, x2 + 50 + ((Beam_x2 - Cleat_y) / 2), x1 + x3 + Cleat_x + 40 - 2, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + 2)
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 40, x2 + 50 + ((Beam_x2 - Cleat_y) / 2), x1 + x3 + Cleat_x + 40 + 2, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + 2)
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 40, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + Cleat_y, x1 + x3 + Cleat_x + 40 - 2, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + Cleat_y - 2)
        MyGraphics.DrawLine(BPenLine, x1 + x3 + Cleat_x + 40, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + Cleat_y, x1 + x3 + Cleat_x + 40 + 2, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + Cleat_y - 2)
        ' Cleat_y is converted to text for its label, 5 pixels right of the line and about
        ' centered on the plate height. This is the last draw call before the bitmap is written to
        ' disk.
        MyGraphics.DrawString(Cleat_y, New Font("Courier New", 8), Brushes.MidnightBlue, x1 + x3 + Cleat_x + 45, x2 + 50 + ((Beam_x2 - Cleat_y) / 2) + (Cleat_y / 2) - 8)


        'Save picture 
        ' The path takes a slash: GDI+ gets it as it is, which MONO_IOMAP does not map.
        Bitmap1.Save(Application.StartupPath & "/bin/drawing_SOLSAREN.jpg")

    End Sub
#End Region


End Class
