' Draws an elevation of a bolted cleat connection onto a supplied Graphics: a vertical strip, the
' cleat plate with its bolt row, horizontal beam lines with dashed offsets, and dimension lines
' with text labels. Every size is read from form text boxes through implicit string-to-number
' conversion, which Option Strict Off permits, so non-numeric text raises a conversion exception
' partway through drawing. Fills are drawn first and outlines over them. The method writes the
' form fields Cleat_x and Cleat_y, and it needs Transform_x, Transform_y, Zoom_x, Zoom_y, BPen,
' BPen2, BPen3 and BPenLine to be set before it is called.
Option Strict Off

Imports System.Drawing.Drawing2D

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    Public Sub Panel_Draw_Result(ByVal MyGraphics As Graphics, ByVal xPos As Integer, ByVal yPos As Integer)
        MyGraphics.Clear(System.Drawing.Color.White)
        ' GDI+ prepends each transform by default, so points are scaled first and then shifted.
        ' The Transform_x and Transform_y offsets therefore stay in unscaled units whatever the
        ' zoom is.
        MyGraphics.TranslateTransform(Transform_x, Transform_y)      '平移
        MyGraphics.ScaleTransform(Zoom_x, Zoom_y)

        Dim Beam_x1, Beam_x2 As Integer
        Dim Beam_y1 As Integer
        Dim i, j, k As Integer
        Dim BPenDash As Pen
        Dim OffSet_x As Single
        Dim LabelFont As Font
        Dim DistOfVerticalWelds As Single

        ' xPos and yPos are the top-left of the strip in drawing units. The cleat always starts 20
        ' units to its right, and beam geometry starts 50 units below yPos.
        Beam_x1 = xPos
        Beam_y1 = yPos
        Beam_x2 = 20
        j = TextBox_BOLT2.Text
        i = TextBox_BOLT3.Text

        Dim Beam_Hight As Single = TextBox_BEAM2.Text
        Dim Beam_t1 As Single = TextBox_BEAM4.Text
        DistOfVerticalWelds = TextBox_BEAM6.Text
        Dim First_HoleSpace As Single = TextBox_DIST2.Text
        Dim BoltSpace As Single = TextBox_DIST3.Text
        Dim Cleat_Width As Single = TextBox_CLEAT3.Text
        Dim Bolt_Z As Integer = TextBox_BOLT3.Text
        Dim Bolt_N As Integer = TextBox_BOLT2.Text
        Dim Bolt_Diameter As Single = TextBox_BOLT4.Text

        ' The font and dashed pen are created here and disposed at the end of the method. The
        ' other pens are form fields, and this method does not dispose them.
        BPenDash = New Pen(Color.Black, 1)
        BPenDash.DashStyle = DashStyle.Dash
        LabelFont = New Font("Courier New", 8)

        Cleat_x = Cleat_Width
        ' The cleat height is two edge distances plus the pitches between bolts. For example, 3
        ' bolts at 70 pitch with a 40 edge distance give 2*70 + 2*40 = 220.
        Cleat_y = (j - 1) * BoltSpace + 2 * First_HoleSpace

        ' Beam lines run at least 250 units past the cleat and grow with wide cleats. A width of
        ' 100 gives 150, so 250 is used; a width of 220 gives 270.
        If (Cleat_x + 50) >= 250 Then
            OffSet_x = Cleat_x + 50
        Else
            OffSet_x = 250
        End If

        ' VB's Or evaluates both sides, so both result boxes are converted even when the first
        ' already exceeds 0.9. Red takes priority over yellow, and yellow over lime, by the order
        ' of the tests.
        If TextBox_RESULT7.Text > 0.9 Or TextBox_RESULT8.Text > 0.9 Then
            ' The cleat is centred vertically within the beam height: its top sits (Beam_Hight -
            ' Cleat_y)/2 below the top beam line at yPos+50.
            MyGraphics.FillRectangle(Brushes.Red, (beam_x1 + Beam_x2), (beam_y1 + 50 + (Beam_Hight - cleat_y) / 2), Cleat_Width, Cleat_y)
        ElseIf TextBox_RESULT7.Text >= 0.5 Or TextBox_RESULT8.Text >= 0.5 Then
            MyGraphics.FillRectangle(Brushes.Yellow, (beam_x1 + Beam_x2), (beam_y1 + 50 + (Beam_Hight - cleat_y) / 2), Cleat_Width, Cleat_y)
        Else
            MyGraphics.FillRectangle(Brushes.Lime, (beam_x1 + Beam_x2), (beam_y1 + 50 + (Beam_Hight - cleat_y) / 2), Cleat_Width, Cleat_y)
        End If

        ' The bolt colour is chosen by the same 0.9 and 0.5 thresholds, applied across three
        ' result boxes. The worst of the three decides the colour.
        If TextBox_RESULT6.Text > 0.9 Or TextBox_RESULT1.Text > 0.9 Or TextBox_Result9.Text > 0.9 Then
            For a = 1 To Bolt_N
                ' Each bolt is a 7-unit-wide bar just right of the cleat, centred on its hole
                ' line. With diameter 20, it spans from 5 above to 5 below the hole, because its
                ' height is half the diameter.
                MyGraphics.FillRectangle(Brushes.Red, beam_x1 + Beam_x2 + Cleat_x, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + (a - 1) * BoltSpace - Bolt_Diameter / 4, 7, Bolt_Diameter / 2)
            Next
        ElseIf TextBox_RESULT6.Text >= 0.5 Or TextBox_RESULT1.Text >= 0.5 Or TextBox_Result9.Text >= 0.5 Then
            For a = 1 To Bolt_N
                MyGraphics.FillRectangle(Brushes.Yellow, beam_x1 + Beam_x2 + Cleat_x, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + (a - 1) * BoltSpace - Bolt_Diameter / 4, 7, Bolt_Diameter / 2)
            Next
        Else
            For a = 1 To Bolt_N
                MyGraphics.FillRectangle(Brushes.Lime, beam_x1 + Beam_x2 + Cleat_x, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + (a - 1) * BoltSpace - Bolt_Diameter / 4, 7, Bolt_Diameter / 2)
            Next
        End If

        'Cleat
        MyGraphics.DrawRectangle(BPen, beam_x1, beam_y1, Beam_x2, Beam_Hight + 100)
        ' Outlines are drawn after the fills so that the coloured areas do not cover the edges.
        MyGraphics.DrawRectangle(BPen2, beam_x1 + Beam_x2, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2, cleat_x, cleat_y)

        ' For each bolt, three lines outline its bar: a vertical stroke 5 units out, plus top and
        ' bottom strokes from the cleat face to 7 units out.
        For a = 1 To Bolt_N
            MyGraphics.DrawLine(BPen3, beam_x1 + Beam_x2 + Cleat_Width + 5, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + (a - 1) * BoltSpace - Bolt_Diameter / 4, beam_x1 + Beam_x2 + Cleat_Width + 5, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + (a - 1) * BoltSpace - Bolt_Diameter / 4 + Bolt_Diameter / 2)
            MyGraphics.DrawLine(BPen3, beam_x1 + Beam_x2 + Cleat_Width, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + (a - 1) * BoltSpace - Bolt_Diameter / 4, beam_x1 + Beam_x2 + Cleat_Width + 7, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + (a - 1) * BoltSpace - Bolt_Diameter / 4)
            MyGraphics.DrawLine(BPen3, beam_x1 + Beam_x2 + Cleat_Width, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + (a - 1) * BoltSpace - Bolt_Diameter / 4 + Bolt_Diameter / 2, beam_x1 + Beam_x2 + Cleat_Width + 7, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + (a - 1) * BoltSpace - Bolt_Diameter / 4 + Bolt_Diameter / 2)
        Next

        ' The first two lines are the outer beam lines at yPos+50 and yPos+50+Beam_Hight. The next
        ' two are inset by Beam_t1 from each of them.
        MyGraphics.DrawLine(BPen, beam_x1 + Beam_x2 + Cleat_x, beam_y1 + 50, beam_x1 + Beam_x2 + Cleat_x + OffSet_x, beam_y1 + 50)
        MyGraphics.DrawLine(BPen, beam_x1 + Beam_x2 + Cleat_x, beam_y1 + 50 + Beam_Hight, beam_x1 + Beam_x2 + Cleat_x + OffSet_x, beam_y1 + 50 + Beam_Hight)
        MyGraphics.DrawLine(BPen, beam_x1 + Beam_x2 + Cleat_x, beam_y1 + 50 + Beam_t1, beam_x1 + Beam_x2 + Cleat_x + OffSet_x, beam_y1 + 50 + Beam_t1)
        MyGraphics.DrawLine(BPen, beam_x1 + Beam_x2 + Cleat_x, beam_y1 + 50 + Beam_Hight - Beam_t1, beam_x1 + Beam_x2 + Cleat_x + OffSet_x, beam_y1 + 50 + Beam_Hight - Beam_t1)
        ' Dashed lines sit a further DistOfVerticalWelds inside each inset line. With Beam_t1 = 10
        ' and a distance of 5, the top one lies 15 below the top beam line.
        MyGraphics.DrawLine(BPenDash, beam_x1 + Beam_x2 + Cleat_x, beam_y1 + 50 + Beam_t1 + DistOfVerticalWelds, beam_x1 + Beam_x2 + Cleat_x + OffSet_x, beam_y1 + 50 + Beam_t1 + DistOfVerticalWelds)
        MyGraphics.DrawLine(BPenDash, beam_x1 + Beam_x2 + Cleat_x, beam_y1 + 50 + Beam_Hight - Beam_t1 - DistOfVerticalWelds, beam_x1 + Beam_x2 + Cleat_x + OffSet_x, beam_y1 + 50 + Beam_Hight - Beam_t1 - DistOfVerticalWelds)

        ' This vertical line closes the beam drawing at the far end of the OffSet_x run.
        MyGraphics.DrawLine(BPen, beam_x1 + Beam_x2 + Cleat_x + OffSet_x, beam_y1 + 50, beam_x1 + Beam_x2 + Cleat_x + OffSet_x, beam_y1 + 50 + Beam_Hight)

        ' The dimension chain stands 15 units right of the cleat. Each dimension is a vertical
        ' line with two 2-unit diagonal ticks at each end that form arrowheads. This first one
        ' spans from the cleat top to the first hole.
        MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 15, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2, beam_x1 + Beam_x2 + Cleat_x + 15, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace)
        MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 15, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2, beam_x1 + Beam_x2 + Cleat_x + 15 - 2, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + 2)
        MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 15, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2, beam_x1 + Beam_x2 + Cleat_x + 15 + 2, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + 2)
        MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 15, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace, beam_x1 + Beam_x2 + Cleat_x + 15 - 2, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace - 2)
        MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 15, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace, beam_x1 + Beam_x2 + Cleat_x + 15 + 2, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace - 2)
        ' Each label is placed at the midpoint of its span and lifted 8 units, so the 8-point text
        ' sits roughly centred on that point.
        MyGraphics.DrawString(TextBox_DIST2.Text, LabelFont, Brushes.MidnightBlue, beam_x1 + Beam_x2 + Cleat_x + 20, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace / 2 - 8)

        ' The bottom edge distance mirrors the top one, measured up from the cleat bottom. It
        ' shows the same TextBox_DIST2 value.
        MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 15, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + cleat_y - first_holespace, beam_x1 + Beam_x2 + Cleat_x + 15, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + cleat_y)
        MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 15, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + cleat_y - first_holespace, beam_x1 + Beam_x2 + Cleat_x + 15 - 2, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + cleat_y - first_holespace + 2)
        MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 15, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + cleat_y - first_holespace, beam_x1 + Beam_x2 + Cleat_x + 15 + 2, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + cleat_y - first_holespace + 2)
        MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 15, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + cleat_y, beam_x1 + Beam_x2 + Cleat_x + 15 - 2, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + cleat_y - 2)
        MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 15, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + cleat_y, beam_x1 + Beam_x2 + Cleat_x + 15 + 2, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + cleat_y - 2)
        MyGraphics.DrawString(TextBox_DIST2.Text, LabelFont, Brushes.MidnightBlue, beam_x1 + Beam_x2 + Cleat_x + 20, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + cleat_y - first_holespace / 2 - 8)

        ' One pitch dimension is drawn between each pair of neighbouring holes, which gives bolt
        ' count minus one. With a single bolt the loop body never runs. The bolt count is re-read
        ' from its text box on each test.
        k = 1
        Do While k < CInt(TextBox_BOLT2.Text)
            MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 15, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + (k - 1) * BoltSpace, beam_x1 + Beam_x2 + Cleat_x + 15, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + k * BoltSpace)
            MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 15, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + (k - 1) * BoltSpace, beam_x1 + Beam_x2 + Cleat_x + 15 - 2, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + (k - 1) * BoltSpace + 2)
            MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 15, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + (k - 1) * BoltSpace, beam_x1 + Beam_x2 + Cleat_x + 15 + 2, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + (k - 1) * BoltSpace + 2)
            MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 15, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + k * BoltSpace, beam_x1 + Beam_x2 + Cleat_x + 15 - 2, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + k * BoltSpace - 2)
            MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 15, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + k * BoltSpace, beam_x1 + Beam_x2 + Cleat_x + 15 + 2, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + k * BoltSpace - 2)
            MyGraphics.DrawString(TextBox_DIST3.Text, LabelFont, Brushes.MidnightBlue, beam_x1 + Beam_x2 + Cleat_x + 20, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + first_holespace + (k - 1) * BoltSpace + BoltSpace / 2 - 8)
            k = k + 1
        Loop

        ' The overall cleat height is dimensioned at 40 units out, beside the chain. Its label is
        ' the computed Cleat_y, not a text box value.
        MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 40, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2, beam_x1 + Beam_x2 + Cleat_x + 40, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + cleat_y)
        MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 40, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2, beam_x1 + Beam_x2 + Cleat_x + 40 - 2, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + 2)
        MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 40, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2, beam_x1 + Beam_x2 + Cleat_x + 40 + 2, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + 2)
        MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 40, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + cleat_y, beam_x1 + Beam_x2 + Cleat_x + 40 - 2, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + cleat_y - 2)
        MyGraphics.DrawLine(BPenLine, beam_x1 + Beam_x2 + Cleat_x + 40, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + cleat_y, beam_x1 + Beam_x2 + Cleat_x + 40 + 2, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + cleat_y - 2)
        MyGraphics.DrawString(CStr(cleat_y), LabelFont, Brushes.MidnightBlue, beam_x1 + Beam_x2 + Cleat_x + 45, beam_y1 + 50 + (Beam_Hight - cleat_y) / 2 + cleat_y / 2 - 8)

        ' Only the objects created in this method are disposed. The caller still owns MyGraphics
        ' and the form-level pens.
        LabelFont.Dispose()
        BPenDash.Dispose()
    End Sub

End Class
