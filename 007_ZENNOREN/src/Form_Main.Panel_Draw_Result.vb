' Draws a result diagram of a plate connection: a beam at the left, a plate against its face, the
' outline of the connection band, a weld symbol and dimension lines. The strips along the plate
' edges are coloured by the ratios in the result text boxes. Panel_Draw_Result reads its sizes
' from the form's input text boxes and writes the plate size into the class fields Cleat_x and
' Cleat_y. It relies on form-level pens and on the Transform and Zoom fields set elsewhere in the
' class. The caller supplies the Graphics, so the same drawing can go to any surface that provides
' one.
Imports System.Runtime.InteropServices

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form


#Region "Declarations"

#End Region


#Region "Draw Result"

    ''' <summary>
    ''' xPos and yPos set the top-left corner of the beam rectangle in world units. Every later
    ''' coordinate is an offset from them. The beam is 20 wide, and the connection band of height
    ''' Beam_d starts 50 below yStart, leaving 50 above and below it inside the beam rectangle of
    ''' height Beam_d + 100.
    ''' </summary>
    Public Sub Panel_Draw_Result(ByVal MyGraphics As Graphics, ByVal xPos As Integer, ByVal yPos As Integer)

        ' Each call clears and redraws everything from scratch.
        MyGraphics.Clear(Color.White)
        ' The translate is set before the scale, and both prepend by default, so points are scaled
        ' first and then shifted: Transform_x and Transform_y act as unzoomed pixel offsets.
        MyGraphics.TranslateTransform(Transform_x, Transform_y)
        MyGraphics.ScaleTransform(Zoom_x, Zoom_y)

        Dim Dist1, Dist2, PlateLen, PlateCapacity, DimrLen As Single
        Dim JunctionPen As Pen
        Dim xStart, BasePos, DimrPos, Beam_c As Integer
        Dim yStart As Integer
        Dim yPos0, Beam_d, Beam_b1, Beam_tw, Beam_tw2, Dim_y As Single
        Dim MsgFont As Font
        Dim BoltDia As Integer

        xStart = xPos
        Beam_c = 20
        yStart = yPos

        ' Text is converted implicitly to Single, so each of these boxes must hold a number. Empty
        ' or non-numeric text raises a cast exception after only the white background has been
        ' drawn.
        Beam_d = TextBox_BEAM2.Text
        Dim_y = TextBox_CLEAT3.Text
        Beam_b1 = TextBox_BEAM4.Text
        Beam_tw2 = TextBox_BEAM6.Text
        Dist1 = TextBox_DIST1.Text
        Dist2 = TextBox_DIST2.Text
        DimrLen = TextBox_DIST3.Text
        PlateCapacity = TextBox_WELD4.Text

        Dim g As Graphics
        ' g is used only by MeasureString to centre labels; it is created from the form and
        ' disposed at the end, separately from the caller's MyGraphics.
        g = Me.CreateGraphics
        Dim Vpos, Tpos, H, myfontSize, Varea As Integer
        Dim ArrowPen, ArrowPen2 As Pen

        MsgFont = New Font("Courier New", 8)
        ' Vpos is the thickness of the coloured strips and also how far above the plate the weld
        ' leader starts.
        Vpos = 5
        ArrowPen = New Pen(Color.Black, 1)
        ArrowPen.DashStyle = Drawing2D.DashStyle.Dash

        ' Cleat_x and Cleat_y are class fields, so the plate size computed here stays visible to
        ' other code after the call. The plate spans both distances horizontally, and its height
        ' is the DIST3 value.
        Cleat_x = Dist1 + Dist2
        Cleat_y = DimrLen

        ' PlateLen is the drawn length of the band measured from Dist1: at least 250, otherwise 50
        ' beyond the plate end. Dist1 40 and Dist2 60 give Cleat_x 100 and PlateLen 250; Dist1 150
        ' and Dist2 120 give 270 and PlateLen 320.
        If (Cleat_x + 50) >= 250 Then
            PlateLen = Cleat_x + 50
        Else
            PlateLen = 250
        End If

        ' The ratio text is compared as a number: above 0.9 is red, above 0.5 up to 0.9 is yellow,
        ' and 0.5 or below is lime. The strip is Vpos wide on the beam face, centred in the band
        ' like the plate; with Beam_d 300 and Cleat_y 200 it runs from yStart + 100 to yStart +
        ' 300.
        If TextBox_RESULT1.Text > 0.9 Then
            MyGraphics.FillRectangle(Brushes.Red, _
                                     xStart + Beam_c, yStart + 50 + (Beam_d - Cleat_y) / 2, Vpos, Cleat_y)

        ElseIf TextBox_RESULT1.Text > 0.5 Then
            MyGraphics.FillRectangle(Brushes.Yellow, _
                                     xStart + Beam_c, yStart + 50 + (Beam_d - Cleat_y) / 2, Vpos, Cleat_y)
        Else
            MyGraphics.FillRectangle(Brushes.Lime, _
                                     xStart + Beam_c, yStart + 50 + (Beam_d - Cleat_y) / 2, Vpos, Cleat_y)
        End If

        ' The worse of RESULT2 and RESULT3 picks one colour for three strips: one above and one
        ' below the plate from Dist1 to the plate end, and one on the right edge. The right-edge
        ' strip is 2 * Vpos taller than the plate, so it covers the corners of the other two.
        If TextBox_RESULT2.Text > 0.9 Or TextBox_RESULT3.Text > 0.9 Then
            MyGraphics.FillRectangle(Brushes.Red, _
                                     xStart + Beam_c + Dist1, yStart + 50 + (Beam_d - Cleat_y) / 2 - Vpos, Cleat_x - Dist1, Vpos)
            MyGraphics.FillRectangle(Brushes.Red, _
                                     xStart + Beam_c + Dist1, yStart + 50 + (Beam_d + Cleat_y) / 2, Cleat_x - Dist1, Vpos)
            MyGraphics.FillRectangle(Brushes.Red, _
                                     xStart + Beam_c + Cleat_x, yStart + 50 + (Beam_d - Cleat_y) / 2 - Vpos, Vpos, Cleat_y + 2 * Vpos)

        ElseIf TextBox_RESULT2.Text > 0.5 Or TextBox_RESULT3.Text > 0.5 Then
            MyGraphics.FillRectangle(Brushes.Yellow, _
                                     xStart + Beam_c + Dist1, yStart + 50 + (Beam_d - Cleat_y) / 2 - Vpos, Cleat_x - Dist1, Vpos)
            MyGraphics.FillRectangle(Brushes.Yellow, _
                                     xStart + Beam_c + Dist1, yStart + 50 + (Beam_d + Cleat_y) / 2, Cleat_x - Dist1, Vpos)
            MyGraphics.FillRectangle(Brushes.Yellow, _
                                     xStart + Beam_c + Cleat_x, yStart + 50 + (Beam_d - Cleat_y) / 2 - Vpos, Vpos, Cleat_y + 2 * Vpos)
        Else
            MyGraphics.FillRectangle(Brushes.Lime, _
                                     xStart + Beam_c + Dist1, yStart + 50 + (Beam_d - Cleat_y) / 2 - Vpos, Cleat_x - Dist1, Vpos)
            MyGraphics.FillRectangle(Brushes.Lime, _
                                     xStart + Beam_c + Dist1, yStart + 50 + (Beam_d + Cleat_y) / 2, Cleat_x - Dist1, Vpos)
            MyGraphics.FillRectangle(Brushes.Lime, _
                                     xStart + Beam_c + Cleat_x, yStart + 50 + (Beam_d - Cleat_y) / 2 - Vpos, Vpos, Cleat_y + 2 * Vpos)
        End If

        ' Draw Exisiting Beam
        MyGraphics.DrawRectangle(BPen, xStart, yStart, Beam_c, Beam_d + 100)

        ' Draw Plate
        MyGraphics.DrawRectangle(BPen2, xStart + Beam_c, yStart + 50 + (Beam_d - Cleat_y) / 2, Cleat_x, Cleat_y)

        ' Draw Connection
        MyGraphics.DrawLine(BPen, xStart + Beam_c + Dist1, yStart + 50, xStart + Beam_c + Dist1 + PlateLen, yStart + 50)                      ' top of connection
        ' The band starts at Dist1, not at the beam face, so it lines up with the start of the
        ' coloured top and bottom strips; the top line and this bottom line are Beam_d apart.
        MyGraphics.DrawLine(BPen, xStart + Beam_c + Dist1, yStart + 50 + Beam_d, xStart + Beam_c + Dist1 + PlateLen, yStart + 50 + Beam_d)      ' bottom of connection
        ' Solid lines sit Beam_b1 inside the top and bottom edges, and the dashed lines that
        ' follow sit a further Beam_tw2 inward, taking their dash style from ArrowPen.
        MyGraphics.DrawLine(BPen, xStart + Beam_c + Dist1, yStart + 50 + Beam_b1, xStart + Beam_c + Dist1 + PlateLen, yStart + 50 + Beam_b1)
        MyGraphics.DrawLine(BPen, xStart + Beam_c + Dist1, yStart + 50 + Beam_d - Beam_b1, xStart + Beam_c + Dist1 + PlateLen, yStart + 50 + Beam_d - Beam_b1)
        MyGraphics.DrawLine(ArrowPen, xStart + Beam_c + Dist1, yStart + 50 + Beam_b1 + Beam_tw2, xStart + Beam_c + Dist1 + PlateLen, yStart + 50 + Beam_b1 + Beam_tw2)
        MyGraphics.DrawLine(ArrowPen, xStart + Beam_c + Dist1, yStart + 50 + Beam_d - Beam_b1 - Beam_tw2, xStart + Beam_c + Dist1 + PlateLen, yStart + 50 + Beam_d - Beam_b1 - Beam_tw2)

        ' Dimension
        MyGraphics.DrawLine(BPen, xStart + Beam_c + Dist1, yStart + 50, xStart + Beam_c + Dist1, _
                            yStart + 50 + CInt((Beam_d - Cleat_y) / 2))                                                                         ' Dimension
        ' These vertical lines at Dist1 join the band edges to the plate edges and use CInt on the
        ' half gap. With Beam_d 301 and Cleat_y 200, the half gap 50.5 rounds to 50 under banker's
        ' rounding, while the plate itself is drawn at 50.5.
        MyGraphics.DrawLine(BPen, xStart + Beam_c + Dist1, yStart + 50 + Beam_d, xStart + Beam_c + Dist1, _
                            yStart + 50 + Beam_d - CInt((Beam_d - Cleat_y) / 2))
        ' This line closes the band's right end at Dist1 + PlateLen.
        MyGraphics.DrawLine(BPen, xStart + Beam_c + Dist1 + PlateLen, yStart + 50, xStart + Beam_c + Dist1 + PlateLen, yStart + 50 + Beam_d)

        ' Dimension of cleat
        ' Weld1 string for fillet
        If TextBox_WELD1.Text = "FILLET" Then
            ' fillet size
            MyGraphics.DrawLine(BPen, xStart + Beam_c + CSng(Cleat_x / 2), yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2, xStart + Beam_c + CSng(Cleat_x / 2) + 25, yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2 - 25)
            ' Both branches draw the same leader. It starts at the midpoint of the plate top,
            ' raised by Vpos to the top of the upper strip, and runs 25 up and right to a knee,
            ' with two 3-unit ticks at its start as an arrowhead.
            MyGraphics.DrawLine(BPen, xStart + Beam_c + CSng(Cleat_x / 2), yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2, xStart + Beam_c + CSng(Cleat_x / 2) + 3, yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2)
            MyGraphics.DrawLine(BPen, xStart + Beam_c + CSng(Cleat_x / 2), yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2, xStart + Beam_c + CSng(Cleat_x / 2), yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2 - 3)
            ' The reference line runs 35 from the knee, and the triangle mark hangs below it
            ' between offsets 45 and 55.
            MyGraphics.DrawLine(BPen, xStart + Beam_c + CSng(Cleat_x / 2) + 25, yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2 - 25, xStart + Beam_c + CSng(Cleat_x / 2) + 60, yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2 - 25)
            MyGraphics.DrawLine(BPen, xStart + Beam_c + CSng(Cleat_x / 2) + 45, yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2 - 25, xStart + Beam_c + CSng(Cleat_x / 2) + 45, yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2 - 15)
            ' Here the sloped side rises from the bottom of the vertical tick back to the
            ' reference line; the other branch slopes it down from the top, so the two marks
            ' mirror each other.
            MyGraphics.DrawLine(BPen, xStart + Beam_c + CSng(Cleat_x / 2) + 45, yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2 - 15, xStart + Beam_c + CSng(Cleat_x / 2) + 55, yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2 - 25)
            ' A 6-unit circle centred on the knee, drawn only in the FILLET branch.
            MyGraphics.DrawEllipse(BPen, xStart + Beam_c + CSng(Cleat_x / 2) + 22, yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2 - 28, 6, 6)
            ' DrawString puts the text's top-left corner at the knee, so the label hangs below the
            ' reference line; this branch shows the WELD4 value.
            MyGraphics.DrawString(PlateCapacity, MsgFont, Brushes.Black, xStart + Beam_c + CSng(Cleat_x / 2) + 25, yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2 - 25)
        Else
            ' welding
            MyGraphics.DrawLine(BPen, xStart + Beam_c + CSng(Cleat_x / 2), yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2, xStart + Beam_c + CSng(Cleat_x / 2) + 25, yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2 - 25)
            MyGraphics.DrawLine(BPen, xStart + Beam_c + CSng(Cleat_x / 2), yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2, xStart + Beam_c + CSng(Cleat_x / 2) + 3, yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2)
            MyGraphics.DrawLine(BPen, xStart + Beam_c + CSng(Cleat_x / 2), yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2, xStart + Beam_c + CSng(Cleat_x / 2), yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2 - 3)
            MyGraphics.DrawLine(BPen, xStart + Beam_c + CSng(Cleat_x / 2) + 25, yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2 - 25, xStart + Beam_c + CSng(Cleat_x / 2) + 60, yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2 - 25)
            MyGraphics.DrawLine(BPen, xStart + Beam_c + CSng(Cleat_x / 2) + 45, yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2 - 25, xStart + Beam_c + CSng(Cleat_x / 2) + 45, yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2 - 15)
            MyGraphics.DrawLine(BPen, xStart + Beam_c + CSng(Cleat_x / 2) + 45, yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2 - 25, xStart + Beam_c + CSng(Cleat_x / 2) + 55, yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2 - 15)
            ' This branch labels the symbol with the CLEAT3 value read into Dim_y.
            MyGraphics.DrawString(Dim_y, MsgFont, Brushes.Black, xStart + Beam_c + CSng(Cleat_x / 2) + 25, yStart + 50 - Vpos + (Beam_d - Cleat_y) / 2 - 25)
        End If

        ' Dimension
        MyGraphics.DrawLine(BPenLine, xStart + Beam_c, yStart + 40, xStart + Beam_c + Dist1 + Dist2, yStart + 40)
        ' The horizontal dimension runs 10 above the band at yStart + 40 across the full plate
        ' width and is split at Dist1. Each pair of 2-unit lines forms an arrowhead pointing at a
        ' boundary.
        MyGraphics.DrawLine(BPenLine, xStart + Beam_c, yStart + 40, xStart + Beam_c + 2, yStart + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xStart + Beam_c, yStart + 40, xStart + Beam_c + 2, yStart + 40 - 2)
        MyGraphics.DrawLine(BPenLine, xStart + Beam_c + Dist1, yStart + 40, xStart + Beam_c + Dist1 - 2, yStart + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xStart + Beam_c + Dist1, yStart + 40, xStart + Beam_c + Dist1 - 2, yStart + 40 - 2)
        ' The label is centred over its segment by subtracting half the measured text width, and
        ' sits 15 above the dimension line.
        MyGraphics.DrawString(CStr(Dist1), _
                     MsgFont, Brushes.MidnightBlue, xStart + Beam_c + Dist1 / 2 - g.MeasureString(CStr(Dist1), MsgFont).Width / 2, yStart + 25)

        MyGraphics.DrawLine(BPenLine, xStart + Beam_c + Dist1, yStart + 40, xStart + Beam_c + Dist1 + 2, yStart + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xStart + Beam_c + Dist1, yStart + 40, xStart + Beam_c + Dist1 + 2, yStart + 40 - 2)
        MyGraphics.DrawLine(BPenLine, xStart + Beam_c + Dist1 + Dist2, yStart + 40, xStart + Beam_c + Dist1 + Dist2 - 2, yStart + 40 + 2)
        MyGraphics.DrawLine(BPenLine, xStart + Beam_c + Dist1 + Dist2, yStart + 40, xStart + Beam_c + Dist1 + Dist2 - 2, yStart + 40 - 2)
        ' The same centring is used for the second segment, about its midpoint at Dist1 + Dist2 /
        ' 2.
        MyGraphics.DrawString(CStr(Dist2), _
                     MsgFont, Brushes.MidnightBlue, xStart + Beam_c + Dist1 + Dist2 / 2 - g.MeasureString(CStr(Dist2), MsgFont).Width / 2, yStart + 25)

        ' Dimension
        MyGraphics.DrawLine(BPenLine, xStart + Beam_c + Cleat_x + 20, yStart + 50 + (Beam_d - Cleat_y) / 2, xStart + Beam_c + Cleat_x + 20, yStart + 50 + (Beam_d + Cleat_y) / 2)
        ' The plate height dimension sits 20 to the right of the plate end and spans the plate's
        ' top and bottom edges.
        MyGraphics.DrawLine(BPenLine, xStart + Beam_c + Cleat_x + 20, yStart + 50 + (Beam_d - Cleat_y) / 2, xStart + Beam_c + Cleat_x + 20 - 2, yStart + 50 + (Beam_d - Cleat_y) / 2 + 2)
        MyGraphics.DrawLine(BPenLine, xStart + Beam_c + Cleat_x + 20, yStart + 50 + (Beam_d - Cleat_y) / 2, xStart + Beam_c + Cleat_x + 20 + 2, yStart + 50 + (Beam_d - Cleat_y) / 2 + 2)
        MyGraphics.DrawLine(BPenLine, xStart + Beam_c + Cleat_x + 20, yStart + 50 + (Beam_d + Cleat_y) / 2, xStart + Beam_c + Cleat_x + 20 - 2, yStart + 50 + (Beam_d + Cleat_y) / 2 - 2)
        MyGraphics.DrawLine(BPenLine, xStart + Beam_c + Cleat_x + 20, yStart + 50 + (Beam_d + Cleat_y) / 2, xStart + Beam_c + Cleat_x + 20 + 2, yStart + 50 + (Beam_d + Cleat_y) / 2 - 2)
        ' The label's y works out to the band's middle, because (Beam_d - Cleat_y) / 2 + Cleat_y /
        ' 2 equals Beam_d / 2. With Beam_d 300 it is centred on yStart + 200 whatever the plate
        ' height.
        MyGraphics.DrawString(CStr(DimrLen), _
                     MsgFont, Brushes.MidnightBlue, xStart + Beam_c + Cleat_x + 25, yStart + 50 + (Beam_d - Cleat_y) / 2 + Cleat_y / 2 - g.MeasureString(CStr(DimrLen), MsgFont).Height / 2)

        ' Dimension
        MyGraphics.DrawLine(BPenLine, xStart + Beam_c + Dist1 + PlateLen + 20, yStart + 50, xStart + Beam_c + Dist1 + PlateLen + 20, yStart + 50 + Beam_d)
        ' The overall band depth dimension sits 20 beyond the band's right end.
        MyGraphics.DrawLine(BPenLine, xStart + Beam_c + Dist1 + PlateLen + 20, yStart + 50, xStart + Beam_c + Dist1 + PlateLen + 20 - 2, yStart + 50 + 2)
        MyGraphics.DrawLine(BPenLine, xStart + Beam_c + Dist1 + PlateLen + 20, yStart + 50, xStart + Beam_c + Dist1 + PlateLen + 20 + 2, yStart + 50 + 2)
        MyGraphics.DrawLine(BPenLine, xStart + Beam_c + Dist1 + PlateLen + 20, yStart + 50 + Beam_d, xStart + Beam_c + Dist1 + PlateLen + 20 - 2, yStart + 50 + Beam_d - 2)
        MyGraphics.DrawLine(BPenLine, xStart + Beam_c + Dist1 + PlateLen + 20, yStart + 50 + Beam_d, xStart + Beam_c + Dist1 + PlateLen + 20 + 2, yStart + 50 + Beam_d - 2)
        ' The label is Beam_d, the TextBox_BEAM2 value, centred vertically on the band's middle.
        MyGraphics.DrawString(CStr(Beam_d), MsgFont, Brushes.MidnightBlue, xStart + Beam_c + Dist1 + PlateLen + 25, yStart + 50 + Beam_d / 2 - g.MeasureString(CStr(Beam_d), MsgFont).Height / 2)

        ' Only objects created in this method are disposed; BPen, BPen2 and BPenLine are
        ' class-level and stay usable for the next draw.
        ArrowPen.Dispose()
        MsgFont.Dispose()
        g.Dispose()

    End Sub


#End Region

End Class
