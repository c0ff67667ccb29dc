' Renders a bolted connection as two images from the numbers typed into the form's text boxes, and
' writes both as JPEG-named files in the bin folder under the startup path. The first image is an
' elevation: the support strip, the cleat with its grid of holes, the beam web and flange plates,
' and chained dimension lines with 2-pixel arrowheads and centred labels. The second image is a
' plan of the flange with its staggered holes and their spacing chains. The method also stores the
' derived sizes Cleat_x, Cleat_y and Flange_x/y/z in form-level fields, so other form code reading
' them sees the latest call's values. Every box read here must hold a number, because CSng, CInt
' and CDbl throw on empty or non-numeric text.
Imports System.Math

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region " Class Methods "

    ''' <summary>
    ''' The incoming MyGraphics is replaced by a Graphics over a new bitmap before anything is
    ''' drawn, so all output goes to the two saved files and none to the caller's surface. xPos and
    ''' yPos offset every shape inside both bitmaps. No scale factor is applied anywhere, so an
    ''' input value of 60 becomes 60 pixels.
    ''' </summary>
    Private Sub Draw_Bitmap(ByVal MyGraphics As Graphics, _
                            ByVal xPos As Integer, _
                            ByVal yPos As Integer)

        Dim xpos_ini As Integer = xPos
        ' PBean is the fixed pixel width of the support strip. Every shape to its right starts at
        ' xPos + PBean.
        Dim PBean As Integer = 20
        Dim ypos_ini As Integer = yPos

        ' HBeam_conn is the beam depth. It sets the vertical span of the elevation and, through
        ' Cropped_image_x, the minimum size of the first bitmap.
        Dim HBeam_conn As Single = CSng(TextBox_BEAM2.Text)

        Dim WBeam_off As Single = CSng(TextBox_BEAM3.Text)
        Dim TBeam As Single = CSng(TextBox_BEAM4.Text)
        Dim EBeam As Single = CSng(TextBox_BEAM5.Text)

        Dim xint As Integer
        ' dim_e2 and dim_e3 read the same boxes as stag1 and stag3, so they always hold equal
        ' values. Flange_x is built from the first pair and the plan's hole positions from the
        ' second, which is why the plan's dimension chain closes on Flange_x.
        Dim dim_e2 As Single = CSng(TextBox_STAG1.Text)
        Dim dim_e3 As Single = CSng(TextBox_STAG3.Text)
        ' n_bolt1 is the number of bolts along the flange. It drives the bolt-strip loops in the
        ' elevation and the hole and spacing loops in the plan.
        Dim n_bolt1 As Integer = CInt(TextBox_FSPL3.Text)

        Dim yint1 As Integer
        Dim TFl As Single
        Dim TFl_conn As Single = CSng(TextBox_FSPL1.Text)
        ' n_bolt2 is only compared against 2, to choose between the two web and plate layouts
        ' below.
        Dim n_bolt2 As Integer = CInt(TextBox_FSPL2.Text)

        Dim i As Integer
        Dim dim_g1 As Single = CSng(TextBox_DIST1.Text)
        Dim dim_g2 As Single = CSng(TextBox_DIST2.Text)
        Dim dim_g3 As Single = CSng(TextBox_DIST3.Text)

        ' PBolt is the pixel width of each bolt strip on the flange plates. Its right edge sits on
        ' the bolt line.
        Dim PBolt As Single = CSng(TextBox_BOLT4.Text)

        Dim stag1 As Single = CSng(TextBox_STAG1.Text)
        Dim stag2 As Single = CSng(TextBox_STAG2.Text)
        Dim stag3 As Single = CSng(TextBox_STAG3.Text)
        Dim stag4 As Single = CSng(TextBox_STAG4.Text)

        Dim n_p1, n_p2 As Integer
        Dim PBolt1 As Single

        Dim i1 As Integer
        Dim i2 As Integer
        Dim i3 As Integer
        Dim i4 As Integer

        Const Font_label_size As Integer = 8

        Dim Font_label As New Font("Courier New", Font_label_size)
        ' This Graphics comes from the form itself and is used only for MeasureString, to centre
        ' each label over or beside its dimension line.
        Dim MyGraphics_measure As Graphics = Me.CreateGraphics()

        Dim BPen_Beam As New Pen(Color.Black, 1)
        ' The dashed pen is used only on the plan, for the offset lines at ±WBeam_off/2 about the
        ' flange centre.
        BPen_Beam.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash

        'variable = text into textbox
#Region " BM "

        ' n_p1 is the number of cleat hole columns and n_p2 the number of rows. These match the
        ' counts that Cleat_x and Cleat_y are built from, so the hole grid fits the cleat outline.
        TFl = CSng(TextBox_CLEAT3.Text)
        n_p1 = CInt(TextBox_BOLT3.Text)
        n_p2 = CInt(TextBox_BOLT2.Text)

        PBolt1 = CSng(TextBox_BOLT4.Text)

        i3 = CInt(TextBox_BOLT2.Text)
        i4 = CInt(TextBox_BOLT3.Text)

        yint1 = CInt(TextBox_CLEAT2.Text)

#End Region

        'variable of scaling
        Cleat_x = CDbl(TextBox_DIST1.Text) _
        + (CDbl(TextBox_BOLT3.Text) - 1) * CDbl(TextBox_DIST3.Text) _
        + 2 * CDbl(TextBox_DIST2.Text)

        ' Cleat_x = DIST1 + (BOLT3-1)*DIST3 + 2*DIST2 and Cleat_y = (BOLT2-1)*DIST3 + 2*DIST2. For
        ' example, DIST1=10, BOLT3=3, BOLT2=4, DIST3=60 and DIST2=40 give Cleat_x = 10+120+80 =
        ' 210 and Cleat_y = 180+80 = 260.
        Cleat_y = (CDbl(TextBox_BOLT2.Text) - 1) * CDbl(TextBox_DIST3.Text) _
        + 2 * CDbl(TextBox_DIST2.Text)

        ' Flange_x = g1 + (n-1)*e3 + 2*e2. For example, g1=10, n_bolt1=3, e3=70 and e2=30 give
        ' 10+140+60 = 210, so the outer holes sit e2 in from each end of the span after g1.
        Flange_x = dim_g1 + (n_bolt1 - 1) * dim_e3 + 2 * dim_e2
        Flange_y = TFl_conn
        ' Flange_z = 2*stag1 + 2*stag2 + stag4 is the plan width. For example, stag1=30, stag2=20
        ' and stag4=60 give 160, which the vertical chain in the plan splits back into those five
        ' parts.
        Flange_z = 2 * stag1 + 2 * stag2 + stag4

        'Image
        Dim myimage As Image
        Dim myimage2 As Image

        ' xint is the drawn beam length, and it is at least 250 pixels. For example, Cleat_x=210
        ' gives 260, while Cleat_x=150 gives 250. Assigning the sum to an Integer rounds any
        ' fraction.
        If Cleat_x + 50 >= 250 Then xint = Cleat_x + 50 Else xint = 250        ' xint = width of distance between beam and the spliced part
        ' The first bitmap is wide enough for the strip, the gap, the beam and a 50 px margin, or
        ' tall enough for the beam depth plus 150, whichever is larger. For example, 20+10+260+50
        ' = 340 against 150+300 = 450 gives 450.
        Dim Cropped_image_x As Integer = CInt(Max(PBean + dim_g1 + xint + 50, 150 + HBeam_conn))

        ' The bitmap is square, using that one size for both width and height.
        myimage = New Bitmap(Cropped_image_x, Cropped_image_x)
        ' The plan bitmap is fixed at 350 by 350 whatever the inputs. GDI+ clips shapes drawn past
        ' its edges.
        myimage2 = New Bitmap(350, 350)

        MyGraphics = Graphics.FromImage(myimage)

        Dim MyGraphics_hole As Graphics
        MyGraphics_hole = Graphics.FromImage(myimage2)

        ' Connection drawing
        MyGraphics.DrawRectangle(BPen, xPos, yPos, PBean, HBeam_conn + 100)
        ' The cleat is centred on the beam depth. Its top is at 50 + (HBeam_conn - Cleat_y)/2, so
        ' HBeam_conn=300 and Cleat_y=260 put it 20 px below the beam top line.
        MyGraphics.DrawRectangle(BPen, xPos + PBean, yPos + 50 + (HBeam_conn - Cleat_y) / 2, Cleat_x, Cleat_y)

        ' Holes are drawn row by row (n_p2 rows) and then column by column (n_p1 columns). Each
        ' circle has a diameter of BOLT4/2, is shifted up by BOLT4/4 so it is centred on its row
        ' line, and has its left edge on its column line.
        For i1 = 1 To n_p2
            For i2 = 1 To n_p1
                ' CInt on the DIST1 and DIST2 text rounds to the nearest even integer on a half,
                ' so "12.5" places at 12. Cleat_x itself is computed with CDbl and keeps the
                ' fraction.
                MyGraphics.DrawEllipse(BPen3, xPos + PBean + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text) + CInt((i2 - 1) * CDbl(TextBox_DIST3.Text)), yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + CInt((i1 - 1) * CDbl(TextBox_DIST3.Text)) - CInt(CDbl(TextBox_BOLT4.Text) / 4), CInt(CDbl(TextBox_BOLT4.Text) / 2), CInt(CDbl(TextBox_BOLT4.Text) / 2))
            Next i2
        Next i1

        'Connection beam's web
        MyGraphics.DrawLine(BPen, xPos + PBean + dim_g1, yPos + 50, xPos + PBean + dim_g1 + xint, yPos + 50)
        ' The two horizontal lines at the beam top and bottom run from x = g1 to g1 + xint. They
        ' leave the gap of width g1 next to the support open.
        MyGraphics.DrawLine(BPen, xPos + PBean + dim_g1, yPos + 50 + HBeam_conn, xPos + PBean + dim_g1 + xint, yPos + 50 + HBeam_conn)

        'Connection cleat's web
        MyGraphics.DrawLine(BPen, xPos + PBean + dim_g1, yPos + 50 + TBeam, xPos + PBean + dim_g1 + xint, yPos + 50 + TBeam)
        ' These inner lines sit TBeam inside the top and bottom lines.
        MyGraphics.DrawLine(BPen, xPos + PBean + dim_g1, yPos + 50 + HBeam_conn - TBeam, xPos + PBean + dim_g1 + xint, yPos + 50 + HBeam_conn - TBeam)

        ' With two or more bolt columns, the vertical line at x = g1 is broken wherever a plate or
        ' the cleat crosses it. Otherwise it is broken only where the cleat crosses it.
        If n_bolt2 >= 2 Then
            'i.e. connection beam's web is cut because flanges are discontinued
            MyGraphics.DrawLine(BPen, xPos + PBean + dim_g1, yPos + 50, xPos + PBean + dim_g1, yPos + 50 + TBeam)
            ' The gaps left in this line are TBeam to TBeam+TFl_conn at the top, the cleat's own
            ' span, and the mirror of the top gap at the bottom. These are exactly where the inner
            ' plate rectangles and the cleat are drawn.
            MyGraphics.DrawLine(BPen, xPos + PBean + dim_g1, yPos + 50 + TBeam + TFl_conn, xPos + PBean + dim_g1, yPos + 50 + (HBeam_conn - Cleat_y) / 2)
            MyGraphics.DrawLine(BPen, xPos + PBean + dim_g1, yPos + 50 + (HBeam_conn + Cleat_y) / 2, xPos + PBean + dim_g1, yPos + 50 + HBeam_conn - TBeam - TFl_conn)
            MyGraphics.DrawLine(BPen, xPos + PBean + dim_g1, yPos + 50 + HBeam_conn - TBeam, xPos + PBean + dim_g1, yPos + 50 + HBeam_conn)

            MyGraphics.DrawLine(BPen, xPos + PBean + dim_g1 + xint, yPos + 50, xPos + PBean + dim_g1 + xint, yPos + 50 + HBeam_conn)
        Else
            'i.e. flanges are continued
            MyGraphics.DrawLine(BPen, xPos + PBean + dim_g1, yPos + 50, xPos + PBean + dim_g1, yPos + 50 + (HBeam_conn - Cleat_y) / 2)
            ' Only the cleat's span is left open here, because no inner plates are drawn in this
            ' case.
            MyGraphics.DrawLine(BPen, xPos + PBean + dim_g1, yPos + 50 + (HBeam_conn + Cleat_y) / 2, xPos + PBean + dim_g1, yPos + 50 + HBeam_conn)

            ' The far end of the beam is always closed, along its full depth.
            MyGraphics.DrawLine(BPen, xPos + PBean + dim_g1 + xint, yPos + 50, xPos + PBean + dim_g1 + xint, yPos + 50 + HBeam_conn)
        End If

        'Connection beam's bottom flange (cut)
        MyGraphics.DrawRectangle(BPen, xPos + PBean, yPos + 50 - Flange_y, Flange_x, Flange_y)

        'Connection cleat's top flange
        MyGraphics.DrawRectangle(BPen, xPos + PBean, yPos + 50 + HBeam_conn, Flange_x, Flange_y)

        ' Each bolt is drawn as a strip PBolt wide and 3 px high, with its right edge on the line
        ' at g1 + e2 + e3*(i-1). One strip sits on the outer face of the plate above the beam, and
        ' one on the outer face of the plate below it.
        For i = 1 To n_bolt1
            MyGraphics.DrawRectangle(BPen, xPos + PBean + dim_g1 + dim_e2 + (dim_e3 * (i - 1)) - PBolt, yPos + 50 - TFl_conn - 3, PBolt, 3) 'bottom flange's bolts
            MyGraphics.DrawRectangle(BPen, xPos + PBean + dim_g1 + dim_e2 + (dim_e3 * (i - 1)) - PBolt, yPos + 50 + HBeam_conn + TFl_conn, PBolt, 3)   'top flange's bolts
        Next i

        ' The two inner plates and their bolt strips are added only in the same case that left
        ' gaps in the web line above.
        If n_bolt2 >= 2 Then
            'Connection cleat's bottom flange
            MyGraphics.DrawRectangle(BPen, xPos + PBean, yPos + 50 + TBeam, Flange_x, Flange_y)

            'Connection beam's bottom flange (continued)
            MyGraphics.DrawRectangle(BPen, xPos + PBean, yPos + 50 + HBeam_conn - TBeam - Flange_y, Flange_x, Flange_y)

            For i = 1 To n_bolt1
                MyGraphics.DrawRectangle(BPen, xPos + PBean + dim_g1 + dim_e2 + (dim_e3 * (i - 1)) - PBolt, yPos + 50 + TBeam + TFl_conn, PBolt, 3)  'connection cleat's top flange's bolts
                MyGraphics.DrawRectangle(BPen, xPos + PBean + dim_g1 + dim_e2 + (dim_e3 * (i - 1)) - PBolt, yPos + 50 + HBeam_conn - TBeam - TFl_conn - 3, PBolt, 3)   'connection beam's bottom flange's bolts
            Next i
        End If

        'CLEAT Dim
        MyGraphics.DrawLine(BPenLine, xPos + PBean, yPos + 40 - TFl_conn, xPos + PBean + Cleat_x, yPos + 40 - TFl_conn)
        ' Each arrowhead is a pair of 2 px diagonals from the end point. For left ends they open
        ' to the right, and for right ends to the left.
        MyGraphics.DrawLine(BPenLine, xPos + PBean, yPos + 40 - TFl_conn, xPos + PBean + 2, yPos + 40 - TFl_conn + 2)
        MyGraphics.DrawLine(BPenLine, xPos + PBean, yPos + 40 - TFl_conn, xPos + PBean + 2, yPos + 40 - TFl_conn - 2)

        'BOLT2 Dim
        MyGraphics.DrawLine(BPenLine, xPos + PBean + dim_g1, yPos + 40 - TFl_conn, xPos + PBean + dim_g1 - 2, yPos + 40 - TFl_conn + 2)
        MyGraphics.DrawLine(BPenLine, xPos + PBean + dim_g1, yPos + 40 - TFl_conn, xPos + PBean + dim_g1 - 2, yPos + 40 - TFl_conn - 2)
        ' Labels sit 15 px above the chain line, at yPos+25-TFl_conn. Each is centred by
        ' subtracting half its measured width from the midpoint of its segment.
        MyGraphics.DrawString(dim_g1, Font_label, Brushes.MidnightBlue, xPos + PBean + dim_g1 / 2 - MyGraphics_measure.MeasureString(dim_g1, Font_label).Width / 2, yPos + 25 - TFl_conn)

        MyGraphics.DrawLine(BPenLine, xPos + PBean + dim_g1, yPos + 40 - TFl_conn, xPos + PBean + dim_g1 + 2, yPos + 40 - TFl_conn - 2)
        MyGraphics.DrawLine(BPenLine, xPos + PBean + dim_g1, yPos + 40 - TFl_conn, xPos + PBean + dim_g1 + 2, yPos + 40 - TFl_conn + 2)

        'BOLT1 Dim
        MyGraphics.DrawLine(BPenLine, xPos + PBean + dim_g1 + dim_g2, yPos + 40 - TFl_conn, xPos + PBean + dim_g1 + dim_g2 - 2, yPos + 40 - TFl_conn - 2)
        MyGraphics.DrawLine(BPenLine, xPos + PBean + dim_g1 + dim_g2, yPos + 40 - TFl_conn, xPos + PBean + dim_g1 + dim_g2 - 2, yPos + 40 - TFl_conn + 2)
        MyGraphics.DrawString(dim_g2, Font_label, Brushes.MidnightBlue, xPos + PBean + dim_g1 + (dim_g2 / 2) - MyGraphics_measure.MeasureString(dim_g2, Font_label).Width / 2, yPos + 25 - TFl_conn)

        'NEXT BOLT1 Dim
        MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x - dim_g2, yPos + 40 - TFl_conn, xPos + PBean + Cleat_x - dim_g2 + 2, yPos + 40 - TFl_conn - 2)
        MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x - dim_g2, yPos + 40 - TFl_conn, xPos + PBean + Cleat_x - dim_g2 + 2, yPos + 40 - TFl_conn + 2)
        MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x, yPos + 40 - TFl_conn, xPos + PBean + Cleat_x - 2, yPos + 40 - TFl_conn - 2)
        MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x, yPos + 40 - TFl_conn, xPos + PBean + Cleat_x - 2, yPos + 40 - TFl_conn + 2)
        ' The top chain closes on the cleat width: g1 + g2 + (BOLT3-1)*g3 + g2 equals Cleat_x. For
        ' example, 10 + 40 + 2*60 + 40 = 210.
        MyGraphics.DrawString(dim_g2, Font_label, Brushes.MidnightBlue, xPos + PBean + Cleat_x - (dim_g2 / 2) - MyGraphics_measure.MeasureString(dim_g2, Font_label).Width / 2, yPos + 25 - TFl_conn)

        'BOLT3 Dim
        i3 = 1
        ' The loop draws one DIST3 segment per gap between hole columns. BOLT3=3 runs for i3 = 1
        ' and 2, and BOLT3=1 draws none.
        Do While i3 < CInt(TextBox_BOLT3.Text)
            MyGraphics.DrawLine(BPenLine, xPos + PBean + dim_g1 + dim_g2 + ((i3 - 1) * dim_g3), yPos + 40 - TFl_conn, xPos + PBean + dim_g1 + dim_g2 + ((i3 - 1) * dim_g3) + 2, yPos + 40 - TFl_conn - 2)
            MyGraphics.DrawLine(BPenLine, xPos + PBean + dim_g1 + dim_g2 + ((i3 - 1) * dim_g3), yPos + 40 - TFl_conn, xPos + PBean + dim_g1 + dim_g2 + ((i3 - 1) * dim_g3) + 2, yPos + 40 - TFl_conn + 2)

            MyGraphics.DrawLine(BPenLine, xPos + PBean + dim_g1 + dim_g2 + (i3 * dim_g3), yPos + 40 - TFl_conn, xPos + PBean + dim_g1 + dim_g2 + (i3 * dim_g3) - 2, yPos + 40 - TFl_conn - 2)
            MyGraphics.DrawLine(BPenLine, xPos + PBean + dim_g1 + dim_g2 + (i3 * dim_g3), yPos + 40 - TFl_conn, xPos + PBean + dim_g1 + dim_g2 + (i3 * dim_g3) - 2, yPos + 40 - TFl_conn + 2)

            MyGraphics.DrawString(dim_g3, Font_label, Brushes.MidnightBlue, xPos + PBean + dim_g1 + dim_g2 + ((i3 - 1) * dim_g3) + (dim_g3 / 2) - MyGraphics_measure.MeasureString(dim_g3, Font_label).Width / 2, yPos + 25 - TFl_conn)
            i3 = i3 + 1
        Loop

        'FLANGE Dim
        MyGraphics.DrawLine(BPenLine, xPos + PBean, yPos + 50 + HBeam_conn + 20 + TFl_conn, xPos + PBean + Flange_x, yPos + 50 + HBeam_conn + 20 + TFl_conn)
        ' The flange length dimension runs the full Flange_x, 20 px below the lower plate. Its
        ' label goes 15 px above that line.
        MyGraphics.DrawLine(BPenLine, xPos + PBean, yPos + 50 + HBeam_conn + 20 + TFl_conn, xPos + PBean + 2, yPos + 50 + HBeam_conn + 20 + TFl_conn + 2)
        MyGraphics.DrawLine(BPenLine, xPos + PBean, yPos + 50 + HBeam_conn + 20 + TFl_conn, xPos + PBean + 2, yPos + 50 + HBeam_conn + 20 + TFl_conn - 2)

        MyGraphics.DrawLine(BPenLine, xPos + PBean + Flange_x, yPos + 50 + HBeam_conn + 20 + TFl_conn, xPos + PBean + Flange_x - 2, yPos + 50 + HBeam_conn + 20 + TFl_conn + 2)
        MyGraphics.DrawLine(BPenLine, xPos + PBean + Flange_x, yPos + 50 + HBeam_conn + 20 + TFl_conn, xPos + PBean + Flange_x - 2, yPos + 50 + HBeam_conn + 20 + TFl_conn - 2)
        MyGraphics.DrawString(Flange_x, Font_label, Brushes.MidnightBlue, xPos + PBean + (Flange_x / 2) - MyGraphics_measure.MeasureString(Flange_x, Font_label).Width / 2, yPos + 50 + HBeam_conn + 5 + TFl_conn)

        'BOLT2 Dim
        MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 15, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2), xPos + PBean + Cleat_x + 15, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + CInt(TextBox_DIST2.Text))
        ' The vertical chain 15 px right of the cleat has three parts: DIST2 from the cleat top,
        ' DIST3 steps between rows, and DIST2 up from the cleat bottom.
        MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 15, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2), xPos + PBean + Cleat_x + 15 - 2, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + 2)
        MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 15, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2), xPos + PBean + Cleat_x + 15 + 2, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + 2)

        MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 15, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + CInt(TextBox_DIST2.Text), xPos + PBean + Cleat_x + 15 - 2, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) - 2)
        MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 15, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + CInt(TextBox_DIST2.Text), xPos + PBean + Cleat_x + 15 + 2, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) - 2)
        ' The label goes 5 px right of the chain, at the segment midpoint raised by 8 px.
        MyGraphics.DrawString(TextBox_DIST2.Text, New Font("Courier New", Font_label_size), Brushes.MidnightBlue, xPos + PBean + Cleat_x + 20, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + CInt(CDbl(TextBox_DIST2.Text) / 2) - 8)

        MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 15, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text), xPos + PBean + Cleat_x + 15, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + Cleat_y)
        MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 15, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text), xPos + PBean + Cleat_x + 15 - 2, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text) + 2)
        MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 15, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text), xPos + PBean + Cleat_x + 15 + 2, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text) + 2)

        MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 15, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + Cleat_y, xPos + PBean + Cleat_x + 15 - 2, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + Cleat_y - 2)
        MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 15, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + Cleat_y, xPos + PBean + Cleat_x + 15 + 2, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + Cleat_y - 2)
        MyGraphics.DrawString(TextBox_DIST2.Text, New Font("Courier New", Font_label_size), Brushes.MidnightBlue, xPos + PBean + Cleat_x + 20, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + Cleat_y - CInt(CDbl(TextBox_DIST2.Text) / 2) - 8)

        'BOLT1 Dim
        i4 = 1
        ' The loop draws one DIST3 segment per gap between hole rows. BOLT2=4 gives three
        ' segments, and BOLT2=1 gives none.
        Do While i4 < CInt(TextBox_BOLT2.Text)
            MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 15, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (i4 - 1) * CInt(TextBox_DIST3.Text), xPos + PBean + Cleat_x + 15, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + i4 * CInt(TextBox_DIST3.Text))
            MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 15, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (i4 - 1) * CInt(TextBox_DIST3.Text), xPos + PBean + Cleat_x + 15 - 2, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (i4 - 1) * CInt(TextBox_DIST3.Text) + 2)
            MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 15, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (i4 - 1) * CInt(TextBox_DIST3.Text), xPos + PBean + Cleat_x + 15 + 2, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (i4 - 1) * CInt(TextBox_DIST3.Text) + 2)

            MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 15, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + i4 * CInt(TextBox_DIST3.Text), xPos + PBean + Cleat_x + 15 - 2, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + i4 * CInt(TextBox_DIST3.Text) - 2)
            MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 15, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + i4 * CInt(TextBox_DIST3.Text), xPos + PBean + Cleat_x + 15 + 2, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + i4 * CInt(TextBox_DIST3.Text) - 2)
            MyGraphics.DrawString(TextBox_DIST3.Text, New Font("Courier New", Font_label_size), Brushes.MidnightBlue, xPos + PBean + Cleat_x + 20, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (i4 - 1) * CInt(TextBox_DIST3.Text) + CInt(CDbl(TextBox_DIST3.Text) / 2) - 8)
            i4 = i4 + 1
        Loop

        'Cleat_y height
        MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 40, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2), xPos + PBean + Cleat_x + 40, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + Cleat_y)
        ' The overall cleat height is dimensioned 40 px right of the cleat, outside the spacing
        ' chain.
        MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 40, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2), xPos + PBean + Cleat_x + 40 - 2, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + 2)
        MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 40, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2), xPos + PBean + Cleat_x + 40 + 2, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + 2)

        MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 40, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + Cleat_y, xPos + PBean + Cleat_x + 40 - 2, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + Cleat_y - 2)
        MyGraphics.DrawLine(BPenLine, xPos + PBean + Cleat_x + 40, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + Cleat_y, xPos + PBean + Cleat_x + 40 + 2, yPos + 50 + CInt((HBeam_conn - Cleat_y) / 2) + Cleat_y - 2)
        ' The label is centred on HBeam_conn/2. Because the cleat is centred on the beam depth,
        ' this is also the cleat's mid-height.
        MyGraphics.DrawString(Cleat_y, Font_label, Brushes.MidnightBlue, xPos + PBean + Cleat_x + 45, yPos + 50 + (HBeam_conn / 2) - MyGraphics_measure.MeasureString(Cleat_y, Font_label).Height / 2)

        'Beam height
        MyGraphics.DrawLine(BPenLine, xPos + PBean + dim_g1 + xint + 10, yPos + 50, xPos + PBean + dim_g1 + xint + 10, yPos + 50 + HBeam_conn)
        ' The beam depth dimension sits 10 px past the far end of the beam, at g1 + xint.
        MyGraphics.DrawLine(BPenLine, xPos + PBean + dim_g1 + xint + 10, yPos + 50, xPos + PBean + dim_g1 + xint + 10 - 2, yPos + 50 + 2)
        MyGraphics.DrawLine(BPenLine, xPos + PBean + dim_g1 + xint + 10, yPos + 50, xPos + PBean + dim_g1 + xint + 10 + 2, yPos + 50 + 2)
        MyGraphics.DrawLine(BPenLine, xPos + PBean + dim_g1 + xint + 10, yPos + 50 + HBeam_conn, xPos + PBean + dim_g1 + xint + 10 - 2, yPos + 50 + HBeam_conn - 2)
        MyGraphics.DrawLine(BPenLine, xPos + PBean + dim_g1 + xint + 10, yPos + 50 + HBeam_conn, xPos + PBean + dim_g1 + xint + 10 + 2, yPos + 50 + HBeam_conn - 2)
        MyGraphics.DrawString(HBeam_conn, Font_label, Brushes.MidnightBlue, xPos + PBean + dim_g1 + xint + 15, yPos + 50 + HBeam_conn / 2 - MyGraphics_measure.MeasureString(HBeam_conn, Font_label).Height / 2)

        ' The bin folder must already exist, or GDI+ throws ExternalException. The elevation is
        ' saved before the plan is drawn, so a failure here leaves no plan file. The path takes a
        ' slash: GDI+ gets the path as it is, which MONO_IOMAP does not map.
        myimage.Save(Application.StartupPath & "/bin/drawing_FENRATRO.jpg")

        'bitmap for hole distances
        MyGraphics_hole.DrawRectangle(BPen, xPos, yPos, PBean, Flange_z + 100)

        ' The flange plate is Flange_x by Flange_z, with its top 50 px below yPos as in the
        ' elevation.
        MyGraphics_hole.DrawRectangle(BPen, xPos + PBean, yPos + 50, Flange_x, Flange_z)

        'BEAM TOP FLANGE
        'HLine
        MyGraphics_hole.DrawLine(BPen, xPos + PBean + dim_g1 + xint, yPos + 50 + Flange_z / 2 - EBeam / 2, xPos + PBean + dim_g1 + xint, yPos + 50 + Flange_z / 2 + EBeam / 2)

        MyGraphics_hole.DrawLine(BPen, xPos + PBean + dim_g1, yPos + 50 + Flange_z / 2 - EBeam / 2, xPos + PBean + dim_g1 + xint, yPos + 50 + Flange_z / 2 - EBeam / 2)
        MyGraphics_hole.DrawLine(BPen, xPos + PBean + dim_g1, yPos + 50 + Flange_z / 2 + EBeam / 2, xPos + PBean + dim_g1 + xint, yPos + 50 + Flange_z / 2 + EBeam / 2)
        ' At x = g1, the lines from the web edges out to the plate edges show the end of the beam
        ' across the full plate width.
        MyGraphics_hole.DrawLine(BPen, xPos + PBean + dim_g1, yPos + 50 + Flange_z / 2 - EBeam / 2, xPos + PBean + dim_g1, yPos + 50)
        MyGraphics_hole.DrawLine(BPen, xPos + PBean + dim_g1, yPos + 50 + Flange_z / 2 + EBeam / 2, xPos + PBean + dim_g1, yPos + 50 + Flange_z)

        'FLANGE's LINE
        MyGraphics_hole.DrawLine(BPen_Beam, xPos + PBean + dim_g1, yPos + 50 + Flange_z / 2 - WBeam_off / 2, xPos + PBean + dim_g1 + xint, yPos + 50 + Flange_z / 2 - WBeam_off / 2)
        ' The dashed lines sit WBeam_off/2 above and below the centre. The dashed vertical line
        ' marks x = g1 across the full width.
        MyGraphics_hole.DrawLine(BPen_Beam, xPos + PBean + dim_g1, yPos + 50 + Flange_z / 2 + WBeam_off / 2, xPos + PBean + dim_g1 + xint, yPos + 50 + Flange_z / 2 + WBeam_off / 2)
        MyGraphics_hole.DrawLine(BPen_Beam, xPos + PBean + dim_g1, yPos + 50, xPos + PBean + dim_g1, yPos + 50 + Flange_z)

        '  BEAM BOLT HOLES
        For i = 1 To n_bolt1
            ' Holes alternate rows along the flange. Odd i sit stag1 from each edge, and even i
            ' sit stag1+stag2 from each edge. With stag1=30, stag2=20 and Flange_z=160, i=1 uses
            ' rows 30 and 130, and i=2 uses rows 50 and 110.
            If i Mod 2 = 1 Then
                MyGraphics_hole.DrawEllipse(BPen, xPos + PBean + dim_g1 + stag1 + (stag3 * (i - 1)), yPos + 50 + stag1, CSng(CDbl(TextBox_BOLT4.Text) / 2), CSng(CDbl(TextBox_BOLT4.Text) / 2))
                MyGraphics_hole.DrawEllipse(BPen, xPos + PBean + dim_g1 + stag1 + (stag3 * (i - 1)), yPos + 50 + Flange_z - stag1, CSng(CDbl(TextBox_BOLT4.Text) / 2), CSng(CDbl(TextBox_BOLT4.Text) / 2))
            Else
                MyGraphics_hole.DrawEllipse(BPen, xPos + PBean + dim_g1 + stag1 + (stag3 * (i - 1)), yPos + 50 + stag1 + stag2, CSng(CDbl(TextBox_BOLT4.Text) / 2), CSng(CDbl(TextBox_BOLT4.Text) / 2))
                MyGraphics_hole.DrawEllipse(BPen, xPos + PBean + dim_g1 + stag1 + (stag3 * (i - 1)), yPos + 50 + Flange_z - stag1 - stag2, CSng(CDbl(TextBox_BOLT4.Text) / 2), CSng(CDbl(TextBox_BOLT4.Text) / 2))
            End If
        Next i

        'B2 dim
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean, yPos + 30, xPos + PBean + Flange_x, yPos + 30)
        ' The plan's horizontal chain runs 20 px above the plate, at yPos+30, with labels at
        ' yPos+10. It starts with g1 from the plate's left end.
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean, yPos + 30, xPos + PBean + 2, yPos + 30 - 2)
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean, yPos + 30, xPos + PBean + 2, yPos + 30 + 2)

        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + dim_g1, yPos + 30, xPos + PBean + dim_g1 - 2, yPos + 30 - 2)
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + dim_g1, yPos + 30, xPos + PBean + dim_g1 - 2, yPos + 30 + 2)
        MyGraphics_hole.DrawString(dim_g1, Font_label, Brushes.MidnightBlue, xPos + PBean + dim_g1 / 2 - MyGraphics_measure.MeasureString(dim_g1, Font_label).Width / 2, yPos + 10)

        'B1 dim
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + dim_g1, yPos + 30, xPos + PBean + dim_g1 + 2, yPos + 30 - 2)
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + dim_g1, yPos + 30, xPos + PBean + dim_g1 + 2, yPos + 30 + 2)

        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + dim_g1 + stag1, yPos + 30, xPos + PBean + dim_g1 + stag1 - 2, yPos + 30 - 2)
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + dim_g1 + stag1, yPos + 30, xPos + PBean + dim_g1 + stag1 - 2, yPos + 30 + 2)
        ' The first stag1 runs from g1 to the first hole's x, matching the x used in the hole
        ' loop.
        MyGraphics_hole.DrawString(stag1, Font_label, Brushes.MidnightBlue, xPos + PBean + dim_g1 + (stag1 / 2) - MyGraphics_measure.MeasureString(stag1, Font_label).Width / 2, yPos + 10)

        'NEXT B1
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x, yPos + 30, xPos + PBean + Flange_x - 2, yPos + 30 - 2)
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x, yPos + 30, xPos + PBean + Flange_x - 2, yPos + 30 + 2)

        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x - stag1, yPos + 30, xPos + PBean + Flange_x - stag1 + 2, yPos + 30 - 2)
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x - stag1, yPos + 30, xPos + PBean + Flange_x - stag1 + 2, yPos + 30 + 2)
        ' The last stag1 runs back from the plate's right end. Since e2 equals stag1, it reaches
        ' the last hole's x.
        MyGraphics_hole.DrawString(stag1, Font_label, Brushes.MidnightBlue, xPos + PBean + Flange_x - (stag1 / 2) - MyGraphics_measure.MeasureString(stag1, Font_label).Width / 2, yPos + 10)

        'B3 dim
        For i = 1 To n_bolt1 - 1

            ' One stag3 segment is drawn per gap between holes. n_bolt1 = 1 draws none, and the
            ' chain then has g1 and two stag1 parts only.
            MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + dim_g1 + stag1 + (stag3 * (i - 1)), yPos + 30, xPos + PBean + dim_g1 + stag1 + (stag3 * (i - 1)) + 2, yPos + 30 - 2)
            MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + dim_g1 + stag1 + (stag3 * (i - 1)), yPos + 30, xPos + PBean + dim_g1 + stag1 + (stag3 * (i - 1)) + 2, yPos + 30 + 2)

            MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + dim_g1 + stag1 + (stag3 * i), yPos + 30, xPos + PBean + dim_g1 + stag1 + (stag3 * i) - 2, yPos + 30 - 2)
            MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + dim_g1 + stag1 + (stag3 * i), yPos + 30, xPos + PBean + dim_g1 + stag1 + (stag3 * i) - 2, yPos + 30 + 2)

            MyGraphics_hole.DrawString(stag3, Font_label, Brushes.MidnightBlue, xPos + PBean + dim_g1 + stag1 + ((stag3 * (i - 1))) + (stag3 / 2) - MyGraphics_measure.MeasureString(stag3, Font_label).Width / 2, yPos + 10)
        Next i

        'BEAM height
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50, xPos + PBean + Flange_x + 20, yPos + 50 + Flange_z)
        ' The vertical chain 20 px right of the plate has the overall Flange_z line, with
        ' arrowheads at each stag1 boundary from the top and bottom edges.
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50, xPos + PBean + Flange_x + 20 - 2, yPos + 50 + 2)
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50, xPos + PBean + Flange_x + 20 + 2, yPos + 50 + 2)
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50 + stag1, xPos + PBean + Flange_x + 20 - 2, yPos + 50 + stag1 - 2)
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50 + stag1, xPos + PBean + Flange_x + 20 + 2, yPos + 50 + stag1 - 2)
        MyGraphics_hole.DrawString(stag1, Font_label, Brushes.MidnightBlue, xPos + PBean + Flange_x + 30, yPos + 50 + (stag1 / 2) - MyGraphics_measure.MeasureString(stag1, Font_label).Height / 2)
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50 + Flange_z, xPos + PBean + Flange_x + 20 - 2, yPos + 50 + Flange_z - 2)
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50 + Flange_z, xPos + PBean + Flange_x + 20 + 2, yPos + 50 + Flange_z - 2)
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50 + Flange_z - stag1, xPos + PBean + Flange_x + 20 - 2, yPos + 50 + Flange_z - stag1 + 2)
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50 + Flange_z - stag1, xPos + PBean + Flange_x + 20 + 2, yPos + 50 + Flange_z - stag1 + 2)
        MyGraphics_hole.DrawString(stag1, Font_label, Brushes.MidnightBlue, xPos + PBean + Flange_x + 30, yPos + 50 + Flange_z - (stag1 / 2) - MyGraphics_measure.MeasureString(stag1, Font_label).Height / 2)

        ' The stag2 segments are drawn only when stag2 is positive. At zero they would have no
        ' length, and the holes of even and odd i would share rows.
        If stag2 > 0 Then
            MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50 + stag1, xPos + PBean + Flange_x + 20 - 2, yPos + 50 + stag1 + 2)
            MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50 + stag1, xPos + PBean + Flange_x + 20 + 2, yPos + 50 + stag1 + 2)
            MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50 + stag1 + stag2, xPos + PBean + Flange_x + 20 - 2, yPos + 50 + stag1 + stag2 - 2)
            MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50 + stag1 + stag2, xPos + PBean + Flange_x + 20 + 2, yPos + 50 + stag1 + stag2 - 2)
            MyGraphics_hole.DrawString(stag2, Font_label, Brushes.MidnightBlue, xPos + PBean + Flange_x + 30, yPos + 50 + stag1 + (stag2 / 2) - MyGraphics_measure.MeasureString(stag2, Font_label).Height / 2)

            MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50 + Flange_z - stag1, xPos + PBean + Flange_x + 20 - 2, yPos + 50 + Flange_z - stag1 - 2)
            MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50 + Flange_z - stag1, xPos + PBean + Flange_x + 20 + 2, yPos + 50 + Flange_z - stag1 - 2)
            MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50 + Flange_z - stag1 - stag2, xPos + PBean + Flange_x + 20 - 2, yPos + 50 + Flange_z - stag1 - stag2 + 2)
            MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50 + Flange_z - stag1 - stag2, xPos + PBean + Flange_x + 20 + 2, yPos + 50 + Flange_z - stag1 - stag2 + 2)
            MyGraphics_hole.DrawString(stag2, Font_label, Brushes.MidnightBlue, xPos + PBean + Flange_x + 30, yPos + 50 + Flange_z - stag1 - stag2 / 2 - MyGraphics_measure.MeasureString(stag2, Font_label).Height / 2)
        End If

        ' stag4 is the middle part, measured from stag1+stag2. Together with both stag1 and both
        ' stag2 parts, it adds back up to Flange_z.
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50 + stag1 + stag2, xPos + PBean + Flange_x + 20 - 2, yPos + 50 + stag1 + stag2 + 2)
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50 + stag1 + stag2, xPos + PBean + Flange_x + 20 + 2, yPos + 50 + stag1 + stag2 + 2)
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50 + stag1 + stag2 + stag4, xPos + PBean + Flange_x + 20 - 2, yPos + 50 + stag1 + stag2 + stag4 - 2)
        MyGraphics_hole.DrawLine(BPenLine, xPos + PBean + Flange_x + 20, yPos + 50 + stag1 + stag2 + stag4, xPos + PBean + Flange_x + 20 + 2, yPos + 50 + stag1 + stag2 + stag4 - 2)
        MyGraphics_hole.DrawString(stag4, Font_label, Brushes.MidnightBlue, xPos + PBean + Flange_x + 30, yPos + 50 + stag1 + stag2 + stag4 / 2 - MyGraphics_measure.MeasureString(stag4, Font_label).Height / 2)

        ' The plan goes to its own file name, so the two images are separate outputs of each call.
        myimage2.Save(Application.StartupPath & "/bin/drawing_FENRATRO2.jpg")

    End Sub

#End Region

End Class
