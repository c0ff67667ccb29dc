' Draws a scaled elevation of a beam-to-column cleat connection, with dimensions, onto a supplied
' Graphics surface, taking the connection sizes from the form's text boxes. Panel_Draw clears the
' surface and applies the form's pan and zoom fields. It then draws the column, cleat, beam edges,
' filled weld strips, a weld symbol whose shape and label depend on TextBox_WELD1, and three
' dimension lines with text. It writes the form-level fields Cleat_x and Cleat_y before drawing,
' so other code reading them sees the values from the last call. BPen, BPen2 and BPenLine come
' from the form, and only the dash pen, font and measuring Graphics created here are disposed at
' the end.
Imports System.Drawing.Drawing2D

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' xPos and yPos are the column's top-left corner before zoom. The beam's top edge is drawn 50
    ''' units below yPos, and the column runs 50 units above and below the beam.
    ''' </summary>
    Public Sub Panel_Draw(MyGraphics As Graphics, xPos As Integer, yPos As Integer)

        Dim dist1 As Single, dist2 As Single, dist3 As Single
        Dim BEAM_TF As Single

        ' Figure Scale
        '---------------------------------------------------------------------------------------------------------------------------------

        MyGraphics.Clear(Color.White)

        ' ScaleTransform prepends by default, so points are scaled by the zoom first and then
        ' shifted by Transform_x and Transform_y, which keeps the pan offset unaffected by zoom.
        MyGraphics.TranslateTransform(Transform_x, Transform_y)
        MyGraphics.ScaleTransform(Zoom_x, Zoom_y)

        Dim myGraphics1 As Graphics
        Dim myFont1 As Font
        Dim eCont_w As Integer
        Dim myPen2 As Pen

        Dim distSize As SizeF

        Dim xStart As Integer = xPos
        Dim xWidth As Integer = 20
        Dim yStart As Integer = yPos

        Dim BEAM_H As Single
        Dim CLEAT_W As Single
        Dim BEAM_TW As Single
        Dim WELD_SIZES As Single
        Dim WELD_T As Integer

        '---------------------------------------------------------------------------------------------------------------------------------

        BEAM_H = TextBox_BEAM2.Text
        ' Each text box value converts implicitly to Single, so an empty or non-numeric entry
        ' throws during these assignments and leaves the surface only cleared.
        CLEAT_W = TextBox_CLEAT3.Text
        BEAM_TW = TextBox_BEAM4.Text
        BEAM_TF = TextBox_BEAM6.Text


        dist1 = TextBox_DIST1.Text
        dist2 = TextBox_DIST2.Text
        dist3 = TextBox_DIST3.Text

        WELD_SIZES = TextBox_WELD4.Text

        ' This second Graphics from the form is used only for MeasureString, so label sizes are
        ' measured without the translate and zoom applied to MyGraphics.
        myGraphics1 = Me.CreateGraphics()
        myFont1 = New Font("Courier New", 8)
        ' Fixed thickness of the filled weld strips, and how far the weld symbol's anchor sits
        ' above the cleat.
        WELD_T = 5

        myPen2 = New Pen(Color.Black, 1)
        myPen2.DashStyle = DashStyle.Dash

        ' The cleat length runs from the column face across the gap dist1 and then dist2 along the
        ' beam, and the cleat depth is dist3.
        Cleat_x = dist1 + dist2
        Cleat_y = dist3

        ' The beam is drawn at least 250 long, or 50 past the cleat end if that is longer: Cleat_x
        ' 70 gives 250, and Cleat_x 250 gives 300.
        If Cleat_x + 50 >= 250 Then
            eCont_w = Cleat_x + 50
        Else
            eCont_w = 250
        End If

        MyGraphics.DrawRectangle(BPen, xStart, yStart, xWidth, BEAM_H + 100)                                                            ' leftside column
        ' The cleat is centred on the beam depth: with BEAM_H 200 and dist3 120, its top is at
        ' yStart+90 and its bottom at yStart+210.
        MyGraphics.DrawRectangle(BPen2, xStart + xWidth, yStart + 50 + (BEAM_H - Cleat_y) / 2, Cleat_x, Cleat_y)                    ' Cleat
        ' Every beam line starts dist1 right of the column face and runs eCont_w long. Solid lines
        ' mark the top, the bottom and BEAM_TW in from each, and the dashed lines below sit a
        ' further BEAM_TF in.
        MyGraphics.DrawLine(BPen, xStart + xWidth + dist1, yStart + 50, xStart + xWidth + dist1 + eCont_w, yStart + 50)                 ' upper flange
        MyGraphics.DrawLine(BPen, xStart + xWidth + dist1, yStart + 50 + BEAM_H, xStart + xWidth + dist1 + eCont_w, yStart + 50 + BEAM_H)
        MyGraphics.DrawLine(BPen, xStart + xWidth + dist1, yStart + 50 + BEAM_TW, xStart + xWidth + dist1 + eCont_w, yStart + 50 + BEAM_TW)
        MyGraphics.DrawLine(BPen, xStart + xWidth + dist1, yStart + 50 + BEAM_H - BEAM_TW, xStart + xWidth + dist1 + eCont_w, yStart + 50 + BEAM_H - BEAM_TW)

        MyGraphics.DrawLine(myPen2, xStart + xWidth + dist1, yStart + 50 + BEAM_TW + BEAM_TF, xStart + xWidth + dist1 + eCont_w, yStart + 50 + BEAM_TW + BEAM_TF)
        MyGraphics.DrawLine(myPen2, xStart + xWidth + dist1, yStart + 50 + BEAM_H - BEAM_TW - BEAM_TF, xStart + xWidth + dist1 + eCont_w, yStart + 50 + BEAM_H - BEAM_TW - BEAM_TF)
        ' The beam end edge is drawn only above and below the cleat, which leaves the cleat
        ' visible across it, and CInt rounds the half-depth difference to whole units.
        MyGraphics.DrawLine(BPen, xStart + xWidth + dist1, yStart + 50, xStart + xWidth + dist1, yStart + 50 + CInt((BEAM_H - Cleat_y) / 2))                   ' beam web vertical from inner flange
        MyGraphics.DrawLine(BPen, xStart + xWidth + dist1, yStart + 50 + BEAM_H, xStart + xWidth + dist1, yStart + 50 + BEAM_H - CInt((BEAM_H - Cleat_y) / 2)) ' beam web vertical from inner flange
        MyGraphics.DrawLine(BPen, xStart + xWidth + dist1 + eCont_w, yStart + 50, xStart + xWidth + dist1 + eCont_w, yStart + 50 + BEAM_H)      ' outer flange vertical edge


        ' Fill Cleat part--------------------------------------------------------------------------------------------
        MyGraphics.FillRectangle(Brushes.Black, xStart + xWidth, yStart + 50 + (BEAM_H - Cleat_y) / 2, WELD_T, Cleat_y) ' Cleat
        ' The top and bottom strips cover only the part of the cleat that lies over the beam, with
        ' width Cleat_x - dist1, which equals dist2, and they sit just outside the cleat edges.
        MyGraphics.FillRectangle(Brushes.Black, xStart + xWidth + dist1, yStart + 50 + (BEAM_H - Cleat_y) / 2 - WELD_T, Cleat_x - dist1, WELD_T)
        MyGraphics.FillRectangle(Brushes.Black, xStart + xWidth + dist1, yStart + 50 + (BEAM_H + Cleat_y) / 2, Cleat_x - dist1, WELD_T)
        ' The end strip extends WELD_T past the cleat's top and bottom, so it closes the corners
        ' with the two horizontal strips.
        MyGraphics.FillRectangle(Brushes.Black, xStart + xWidth + Cleat_x, yStart + 50 + (BEAM_H - Cleat_y) / 2 - WELD_T, WELD_T, Cleat_y + 2 * WELD_T)
        ' --------------------------------------------------------------------------------------------------------------

        ' WELD symbol --------------------------------------------------------------------------------------------------

        If (TextBox_WELD1.Text = "FILLET") Then
            ' The anchor is the top of the upper weld strip at the cleat's mid-length. The leader
            ' rises 25 up and right, the two 3-unit ticks form the arrowhead, and a 35-long
            ' reference line runs from the leader's end.
            MyGraphics.DrawLine(BPen, xStart + xWidth + CSng(Cleat_x / 2), yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2, xStart + xWidth + CSng(Cleat_x / 2) + 25, yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2 - 25)
            MyGraphics.DrawLine(BPen, xStart + xWidth + CSng(Cleat_x / 2), yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2, xStart + xWidth + CSng(Cleat_x / 2) + 3, yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2)
            MyGraphics.DrawLine(BPen, xStart + xWidth + CSng(Cleat_x / 2), yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2, xStart + xWidth + CSng(Cleat_x / 2), yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2 - 3)
            MyGraphics.DrawLine(BPen, xStart + xWidth + CSng(Cleat_x / 2) + 25, yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2 - 25, xStart + xWidth + CSng(Cleat_x / 2) + 60, yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2 - 25)
            ' The vertical stroke and the diagonal back up to the reference line together form a
            ' closed triangle on it.
            MyGraphics.DrawLine(BPen, xStart + xWidth + CSng(Cleat_x / 2) + 45, yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2 - 25, xStart + xWidth + CSng(Cleat_x / 2) + 45, yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2 - 15)
            MyGraphics.DrawLine(BPen, xStart + xWidth + CSng(Cleat_x / 2) + 45, yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2 - 15, xStart + xWidth + CSng(Cleat_x / 2) + 55, yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2 - 25)
            ' The bounding box at offset (22, 28) with size 6 centres this circle on the joint of
            ' the leader and the reference line.
            MyGraphics.DrawEllipse(BPen, xStart + xWidth + CSng(Cleat_x / 2) + 22, yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2 - 28, 6, 6) ' CircleWELD
            MyGraphics.DrawString(WELD_SIZES, myFont1, Brushes.Black, xStart + xWidth + CSng(Cleat_x / 2) + 25, yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2 - 25)
        Else
            ' Any text other than exactly "FILLET" draws the same leader and reference line, but
            ' no circle appears and CLEAT_W is the label. Both of this branch's strokes below also
            ' start from the reference line, so the mark stays open rather than forming a
            ' triangle.
            MyGraphics.DrawLine(BPen, xStart + xWidth + CSng(Cleat_x / 2), yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2, xStart + xWidth + CSng(Cleat_x / 2) + 25, yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2 - 25)
            MyGraphics.DrawLine(BPen, xStart + xWidth + CSng(Cleat_x / 2), yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2, xStart + xWidth + CSng(Cleat_x / 2) + 3, yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2)
            MyGraphics.DrawLine(BPen, xStart + xWidth + CSng(Cleat_x / 2), yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2, xStart + xWidth + CSng(Cleat_x / 2), yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2 - 3)
            MyGraphics.DrawLine(BPen, xStart + xWidth + CSng(Cleat_x / 2) + 25, yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2 - 25, xStart + xWidth + CSng(Cleat_x / 2) + 60, yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2 - 25)
            MyGraphics.DrawLine(BPen, xStart + xWidth + CSng(Cleat_x / 2) + 45, yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2 - 25, xStart + xWidth + CSng(Cleat_x / 2) + 45, yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2 - 15)
            MyGraphics.DrawLine(BPen, xStart + xWidth + CSng(Cleat_x / 2) + 45, yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2 - 25, xStart + xWidth + CSng(Cleat_x / 2) + 55, yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2 - 15)
            MyGraphics.DrawString(CLEAT_W, myFont1, Brushes.Black, xStart + xWidth + CSng(Cleat_x / 2) + 25, yStart + 50 - WELD_T + (BEAM_H - Cleat_y) / 2 - 25)
        End If

        'dimension 1 line
        MyGraphics.DrawLine(BPenLine, xStart + xWidth, yStart + 40, xStart + xWidth + dist1 + dist2, yStart + 40)
        ' The dimension line sits 10 above the beam top and spans the cleat. Pairs of 2-unit
        ' strokes form arrowheads at the column face, on both sides of the dist1 mark and at the
        ' cleat end.
        MyGraphics.DrawLine(BPenLine, xStart + xWidth, yStart + 40, xStart + xWidth + 2, yStart + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xStart + xWidth, yStart + 40, xStart + xWidth + 2, yStart + 40 - 2)
        MyGraphics.DrawLine(BPenLine, xStart + xWidth + dist1, yStart + 40, xStart + xWidth + dist1 - 2, yStart + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xStart + xWidth + dist1, yStart + 40, xStart + xWidth + dist1 - 2, yStart + 40 - 2)
        ' Each label is centred over its segment by subtracting half its measured width. The
        ' Single values are converted to text for both MeasureString and DrawString.
        distSize = myGraphics1.MeasureString(dist1, myFont1)
        MyGraphics.DrawString(dist1, myFont1, Brushes.MidnightBlue, xStart + xWidth + dist1 / 2 - distSize.Width / 2, yStart + 25)
        MyGraphics.DrawLine(BPenLine, xStart + xWidth + dist1, yStart + 40, xStart + xWidth + dist1 + 2, yStart + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xStart + xWidth + dist1, yStart + 40, xStart + xWidth + dist1 + 2, yStart + 40 - 2)
        MyGraphics.DrawLine(BPenLine, xStart + xWidth + dist1 + dist2, yStart + 40, xStart + xWidth + dist1 + dist2 - 2, yStart + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xStart + xWidth + dist1 + dist2, yStart + 40, xStart + xWidth + dist1 + dist2 - 2, yStart + 40 - 2)
        distSize = myGraphics1.MeasureString(dist2, myFont1)
        MyGraphics.DrawString(dist2, myFont1, Brushes.MidnightBlue, xStart + xWidth + dist1 + dist2 / 2 - distSize.Width / 2, yStart + 25)


        'dimension 2 line
        MyGraphics.DrawLine(BPenLine, xStart + xWidth + Cleat_x + 20, yStart + 50 + (BEAM_H - Cleat_y) / 2, xStart + xWidth + Cleat_x + 20, yStart + 50 + (BEAM_H + Cleat_y) / 2)
        ' This vertical dimension stands 20 right of the cleat end and spans the cleat depth, with
        ' arrowhead tips at both ends.
        MyGraphics.DrawLine(BPenLine, xStart + xWidth + Cleat_x + 20, yStart + 50 + (BEAM_H - Cleat_y) / 2, xStart + xWidth + Cleat_x + 20 - 2, yStart + 50 + (BEAM_H - Cleat_y) / 2 + 2)
        MyGraphics.DrawLine(BPenLine, xStart + xWidth + Cleat_x + 20, yStart + 50 + (BEAM_H - Cleat_y) / 2, xStart + xWidth + Cleat_x + 20 + 2, yStart + 50 + (BEAM_H - Cleat_y) / 2 + 2)
        MyGraphics.DrawLine(BPenLine, xStart + xWidth + Cleat_x + 20, yStart + 50 + (BEAM_H + Cleat_y) / 2, xStart + xWidth + Cleat_x + 20 - 2, yStart + 50 + (BEAM_H + Cleat_y) / 2 - 2)
        MyGraphics.DrawLine(BPenLine, xStart + xWidth + Cleat_x + 20, yStart + 50 + (BEAM_H + Cleat_y) / 2, xStart + xWidth + Cleat_x + 20 + 2, yStart + 50 + (BEAM_H + Cleat_y) / 2 - 2)
        distSize = myGraphics1.MeasureString(dist3, myFont1)
        ' The term (BEAM_H - Cleat_y)/2 + Cleat_y/2 reduces to BEAM_H/2, so the dist3 label is
        ' centred at the beam's mid-depth, which is also the cleat's centre.
        MyGraphics.DrawString(dist3, myFont1, Brushes.MidnightBlue, xStart + xWidth + Cleat_x + 25, yStart + 50 + (BEAM_H - Cleat_y) / 2 + Cleat_y / 2 - distSize.Height / 2)


        'dimension 3 line
        MyGraphics.DrawLine(BPenLine, xStart + xWidth + dist1 + eCont_w + 20, yStart + 50, xStart + xWidth + dist1 + eCont_w + 20, yStart + 50 + BEAM_H)
        ' The overall depth dimension stands 20 beyond the beam's far edge, so its position moves
        ' with eCont_w.
        MyGraphics.DrawLine(BPenLine, xStart + xWidth + dist1 + eCont_w + 20, yStart + 50, xStart + xWidth + dist1 + eCont_w + 20 - 2, yStart + 50 + 2)
        MyGraphics.DrawLine(BPenLine, xStart + xWidth + dist1 + eCont_w + 20, yStart + 50, xStart + xWidth + dist1 + eCont_w + 20 + 2, yStart + 50 + 2)
        MyGraphics.DrawLine(BPenLine, xStart + xWidth + dist1 + eCont_w + 20, yStart + 50 + BEAM_H, xStart + xWidth + dist1 + eCont_w + 20 - 2, yStart + 50 + BEAM_H - 2)
        MyGraphics.DrawLine(BPenLine, xStart + xWidth + dist1 + eCont_w + 20, yStart + 50 + BEAM_H, xStart + xWidth + dist1 + eCont_w + 20 + 2, yStart + 50 + BEAM_H - 2)
        distSize = myGraphics1.MeasureString(BEAM_H, myFont1)
        MyGraphics.DrawString(BEAM_H, myFont1, Brushes.MidnightBlue, xStart + xWidth + dist1 + eCont_w + 25, yStart + 50 + BEAM_H / 2 - distSize.Height / 2)

        ' Only objects created in this call are disposed here. The shared pens and the MyGraphics
        ' passed in are not disposed by this method.
        myPen2.Dispose()
        myFont1.Dispose()
        myGraphics1.Dispose()

    End Sub

End Class
