' Renders a colour-coded drawing of a bolted cleat-and-plate connection onto a supplied Graphics,
' as a side view when Check_View is 0 or a view from above when it is 1. Panel_Draw_Result reads
' every dimension from the form's text boxes and derives the overall sizes into the form fields
' Cleat_x, Cleat_y, Flange_x, Flange_y and Flange_z. It then paints each part in three passes. The
' first is a fill coloured by thresholds on the numbers in the RESULT boxes, the second an outline
' with the shared pens, and the third dimension chains with arrowheads and centred labels. Those
' five fields keep their values after the call returns.
Imports System.Drawing.Drawing2D
Imports System.Convert


Partial Public Class Form_Main
  Inherits Form

  ''' <summary>
  ''' Everything is drawn relative to (xPos, yPos) in world units. Parts start sx = 20 units right
  ''' of xPos, and the beam band starts 50 units below yPos, which leaves room for the left strip
  ''' and for the plates and dimension lines above. Text-box values are converted implicitly, so an
  ''' empty or non-numeric entry in any box read below throws after the clear and transform but
  ''' before any part is drawn.
  ''' </summary>
  Public Sub Panel_Draw_Result(ByVal MyGraphics As Graphics, ByVal xPos As Integer, ByVal yPos As Integer)
    ' Clearing first makes each call a full redraw; nothing from an earlier call survives on this
    ' surface.
    MyGraphics.Clear(Color.White)
    'Maßstab und Ansicht
    MyGraphics.TranslateTransform(Transform_x, Transform_y)
    ' Both calls use the default prepend order, so the scale acts on points before the
    ' translation. Transform_x and Transform_y are therefore in device units and are not
    ' multiplied by the zoom: with Zoom_x = 2 and Transform_x = 10, a world x of 100 lands at 210.
    MyGraphics.ScaleTransform(Zoom_x, Zoom_y)
    'Variablen
    Dim x0, dx1, dy1, dx3, Flange_Width, Flange_Height, b, a1, a2, a3, dx2, dy2, w, Bolt_d As Single
    ' Working copies of the origin; the parameters themselves are not read again below.
    Dim xPosi, yPosi As Integer
    Dim myfont As Font
    Dim GraphicsX As Graphics
    ' n counts bolts down the cleat and i counts them across it, as the Cleat_y and Cleat_x
    ' formulas show.
    Dim i, n As Integer
    ' Distance from the top and from the bottom of the band at which the inner plates and the
    ' inner front-plate lines are placed.
    Dim Gap As Single
    ' rows selects between one pair of plates (outer only) and, at 2 or more, an additional inner
    ' pair. sx is both the width of the left strip and the horizontal offset of every part.
    Dim rows, sx As Integer
    ' Extra distance beyond Gap at which the two dashed lines of the side view are drawn.
    Dim Transf_To_Strut As Single
    ' req is the number of bolt positions along the plates; it sets the plate length Flange_x and
    ' the number of stag passes.
    Dim req As Integer
    ' Counters for the pitch dimension loops, one dimension per gap between neighbouring bolts.
    Dim Count_x, Count_y As Integer
    xPosi = xPos
    sx = 20
    yPosi = yPos
    'Parameter
    n = TextBox_BOLT2.Text
    i = TextBox_BOLT3.Text
    ' Flange_Width is the height of the beam band in the side view. It sizes the front plate fill,
    ' places the lower plates and centres the cleat.
    Flange_Width = TextBox_BEAM2.Text 'Höhe des Trägers überhaupt
    Flange_Height = TextBox_BEAM3.Text
    Gap = TextBox_BEAM4.Text
    ' w is the width of the front-plate strip in the top view, centred on Flange_z / 2.
    w = TextBox_BEAM5.Text
    ' Read as Single, so a fractional offset moves the dashed lines by the same fraction.
    Transf_To_Strut = TextBox_BEAM6.Text
    a1 = TextBox_DIST1.Text
    b = TextBox_DIST2.Text
    dx2 = TextBox_DIST3.Text
    ' a2 and dx1 both come from TextBox_STAG1, and x0 and dx3 both come from TextBox_STAG3. The
    ' side-view stag positions and the top-view bolt positions therefore use the same numbers
    ' under different names.
    a2 = TextBox_STAG1.Text
    x0 = TextBox_STAG3.Text
    ' req is read as Integer and so is rounded; a value below 1 skips every stag and top-view bolt
    ' loop.
    req = TextBox_FSPL3.Text
    ' dy2 also becomes the plate height Flange_y below, so plate rectangles and the stag strips
    ' offset by dy2 meet edge to edge.
    dy2 = TextBox_FSPL1.Text
    rows = TextBox_FSPL2.Text
    ' Bolt_d sets the stag strip width. The bolt circles re-read TextBox_BOLT4 directly and use
    ' half of it as their diameter.
    Bolt_d = TextBox_BOLT4.Text
    dx1 = TextBox_STAG1.Text
    dy1 = TextBox_STAG2.Text
    dx3 = TextBox_STAG3.Text
    a3 = TextBox_STAG4.Text

    ' Size 8 in points; on the transformed MyGraphics the text is scaled along with the geometry.
    myfont = New Font("Courier New", 8)
    ' A second Graphics on the form, used only for MeasureString so labels can be centred on their
    ' segments. It is disposed at the end together with the pen and font.
    GraphicsX = Me.CreateGraphics


    Dim Thicker_Line As Pen
    ' One unit wide and dashed; this pen marks every dashed line in both views.
    Thicker_Line = New Pen(Color.Black, 1)
    Thicker_Line.DashStyle = DashStyle.Dash

    ' These five are form-level fields rather than locals, so other members of Form_Main see the
    ' values from the latest call. Cleat length is a1 + b + (i - 1) pitches + b. With a1 = 10, i =
    ' 3, dx2 = 70 and b = 35 that is 10 + 140 + 70 = 220.
    Cleat_x = a1 + (i - 1) * dx2 + 2 * b
    ' Cleat height is (n - 1) pitches plus an edge distance b at top and bottom: n = 2, dx2 = 70
    ' and b = 35 give 140.
    Cleat_y = (n - 1) * dx2 + 2 * b
    ' Plate length is a1 + a2 + (req - 1) × x0 + a2. With a1 = 10, req = 3, x0 = 100 and a2 = 40
    ' it is 10 + 200 + 80 = 290.
    Flange_x = a1 + (req - 1) * x0 + 2 * a2
    ' Plate height in the side view equals dy2.
    Flange_y = dy2
    ' Plate width in the top view is two edge distances dx1, two stagger offsets dy1 and the
    ' middle spacing a3: dx1 = 40, dy1 = 0 and a3 = 100 give 180.
    Flange_z = 2 * dx1 + 2 * dy1 + a3

    'Berechnung der Länge des Cleat-Frontsteges

    Dim L_cleat_frontplate As Single
    ' The front plate is Cleat_x + 50 long but never shorter than 250: Cleat_x = 220 gives 270,
    ' and Cleat_x = 150 gives 250.
    If Cleat_x + 50 >= 250 Then
      L_cleat_frontplate = Cleat_x + 50
    Else
      L_cleat_frontplate = 250
    End If


    ' Side view. Each part is filled by threshold (red above 0.9, yellow from 0.5, lime otherwise)
    ' before any outline is drawn, so the outlines stay visible on top. Any Check_View value other
    ' than 0 or 1 leaves only the cleared, transformed surface.
    If Check_View = 0 Then
      'Frontstege cleat
      If TextBox_RESULT2.Text > 0.9 Or TextBox_RESULT3.Text > 0.9 Or TextBox_RESULT7.Text > 0.9 Or TextBox_RESULT8.Text > 0.9 Then
        ' Or does not short-circuit, so every result box in the test is parsed and any empty or
        ' non-numeric one throws. Red wins over yellow.
        MyGraphics.FillRectangle(Brushes.Red, xPosi + sx + a1, yPosi + 50, L_cleat_frontplate, Flange_Width)
      ElseIf TextBox_RESULT2.Text >= 0.5 Or TextBox_RESULT3.Text >= 0.5 Or TextBox_RESULT7.Text >= 0.5 Or TextBox_RESULT8.Text >= 0.5 Then
        ' Exactly 0.5 already counts as yellow here.
        MyGraphics.FillRectangle(Brushes.Yellow, xPosi + sx + a1, yPosi + 50, L_cleat_frontplate, Flange_Width)
      Else : MyGraphics.FillRectangle(Brushes.Lime, xPosi + sx + a1, yPosi + 50, L_cleat_frontplate, Flange_Width)
      End If

      'Körper cleat
      If TextBox_RESULT4.Text > 0.9 Or TextBox_RESULT5.Text > 0.9 Then
        ' The cleat body is drawn after the front plate, so where they overlap (from a1 to
        ' Cleat_x) the cleat's colour wins. It is centred in the band: Flange_Width = 300 and
        ' Cleat_y = 140 put its top 80 below the band top.
        MyGraphics.FillRectangle(Brushes.Red, xPosi + sx, yPosi + 50 + (Flange_Width - Cleat_y) / 2, Cleat_x, Cleat_y)
      ElseIf TextBox_RESULT4.Text >= 0.5 Or TextBox_RESULT5.Text >= 0.5 Then
        MyGraphics.FillRectangle(Brushes.Yellow, xPosi + sx, yPosi + 50 + (Flange_Width - Cleat_y) / 2, Cleat_x, Cleat_y)
      Else : MyGraphics.FillRectangle(Brushes.Lime, xPosi + sx, yPosi + 50 + (Flange_Width - Cleat_y) / 2, Cleat_x, Cleat_y)
      End If
      'Bolts
      If TextBox_RESULT1.Text > 0.9 Or TextBox_RESULT11.Text > 0.9 Then
        ' The loop bounds convert the text on entry, so a count of zero in either direction draws
        ' nothing. All three colour branches share the same placement.
        For k As Integer = 1 To TextBox_BOLT2.Text
          For j As Integer = 1 To TextBox_BOLT3.Text
            ' Each circle has diameter CInt(Bolt_d / 2), and its top is raised by CInt(Bolt_d /
            ' 4), half that diameter. Its left edge is at a1 + b + (j - 1) × dx2. CInt rounds
            ' halves to even: Bolt_d = 20 gives 10 and 5, while Bolt_d = 18 gives 9 and 4.
            MyGraphics.FillEllipse(Brushes.Red, xPosi + sx + a1 + b + (j - 1) * dx2, yPosi + 50 + (Flange_Width - Cleat_y) / 2 + b + (k - 1) * dx2 - CInt(TextBox_BOLT4.Text / 4), CInt(TextBox_BOLT4.Text / 2), CInt(TextBox_BOLT4.Text / 2))

          Next
        Next
      ElseIf TextBox_RESULT1.Text >= 0.5 Or TextBox_RESULT11.Text >= 0.5 Then
        For k As Integer = 1 To TextBox_BOLT2.Text
          For j As Integer = 1 To TextBox_BOLT3.Text
            MyGraphics.FillEllipse(Brushes.Yellow, xPosi + sx + a1 + b + (j - 1) * dx2, yPosi + 50 + (Flange_Width - Cleat_y) / 2 + b + (k - 1) * dx2 - CInt(TextBox_BOLT4.Text / 4), CInt(TextBox_BOLT4.Text / 2), CInt(TextBox_BOLT4.Text / 2))

          Next
        Next
      Else
        For k As Integer = 1 To TextBox_BOLT2.Text
          For j As Integer = 1 To TextBox_BOLT3.Text
            MyGraphics.FillEllipse(Brushes.Lime, xPosi + sx + a1 + b + (j - 1) * dx2, yPosi + 50 + (Flange_Width - Cleat_y) / 2 + b + (k - 1) * dx2 - CInt(TextBox_BOLT4.Text / 4), CInt(TextBox_BOLT4.Text / 2), CInt(TextBox_BOLT4.Text / 2))

          Next
        Next
      End If

      'Frontplatten Beam gap
      If TextBox_RESULT9.Text > 0.9 Or TextBox_RESULT10.Text > 0.9 Then
        ' One plate sits just above the band top and one just below the band bottom. Each is
        ' Flange_x long and Flange_y high and starts at the left strip.
        MyGraphics.FillRectangle(Brushes.Red, xPosi + sx, yPosi + 50 - Flange_y, Flange_x, Flange_y)
        MyGraphics.FillRectangle(Brushes.Red, xPosi + sx, yPosi + 50 + Flange_Width, Flange_x, Flange_y)
        ' With two or more rows, a second pair sits inside the band at Gap from its top and from
        ' its bottom. The lower one is shifted up by its own height so that it ends at
        ' Flange_Width - Gap.
        If rows >= 2 Then
          MyGraphics.FillRectangle(Brushes.Red, xPosi + sx, yPosi + 50 + Gap, Flange_x, Flange_y)
          MyGraphics.FillRectangle(Brushes.Red, xPosi + sx, yPosi + 50 + Flange_Width - Gap - Flange_y, Flange_x, Flange_y)
        End If

      ElseIf TextBox_RESULT9.Text >= 0.5 Or TextBox_RESULT10.Text >= 0.5 Then
        MyGraphics.FillRectangle(Brushes.Yellow, xPosi + sx, yPosi + 50 - Flange_y, Flange_x, Flange_y)
        MyGraphics.FillRectangle(Brushes.Yellow, xPosi + sx, yPosi + 50 + Flange_Width, Flange_x, Flange_y)
        If rows >= 2 Then
          MyGraphics.FillRectangle(Brushes.Yellow, xPosi + sx, yPosi + 50 + Gap, Flange_x, Flange_y)
          MyGraphics.FillRectangle(Brushes.Yellow, xPosi + sx, yPosi + 50 + Flange_Width - Gap - Flange_y, Flange_x, Flange_y)
        End If

      Else
        MyGraphics.FillRectangle(Brushes.Lime, xPosi + sx, yPosi + 50 - Flange_y, Flange_x, Flange_y)
        MyGraphics.FillRectangle(Brushes.Lime, xPosi + sx, yPosi + 50 + Flange_Width, Flange_x, Flange_y)
        If rows >= 2 Then
          MyGraphics.FillRectangle(Brushes.Lime, xPosi + sx, yPosi + 50 + Gap, Flange_x, Flange_y)
          MyGraphics.FillRectangle(Brushes.Lime, xPosi + sx, yPosi + 50 + Flange_Width - Gap - Flange_y, Flange_x, Flange_y)
        End If

      End If

      ' One stag strip per bolt position. The colour test is re-evaluated on every pass,
      ' re-parsing each box in it, and gives the same outcome each time.
      For j As Integer = 1 To req 'Stag Bemessung
        If TextBox_RESULT6.Text > 0.9 Or TextBox_RESULT12.Text > 0.9 Then
          ' Each strip is Bolt_d wide and 3 high and ends at a1 + a2 + (j - 1) × x0; with a1 = 10,
          ' a2 = 40 and x0 = 100 the right ends are at 50, 150 and 250. The outer strips lie
          ' against the outside face of the outer plates.
          MyGraphics.FillRectangle(Brushes.Red, xPosi + sx + a1 + a2 + x0 * (j - 1) - Bolt_d, yPosi + 50 - dy2 - 3, Bolt_d, 3)
          MyGraphics.FillRectangle(Brushes.Red, xPosi + sx + a1 + a2 + x0 * (j - 1) - Bolt_d, yPosi + 50 + Flange_Width + dy2, Bolt_d, 3)
          If rows >= 2 Then
            ' Inner strips lie against the face of each inner plate that points to the band
            ' centre. Gap + dy2 is just below the upper inner plate, and Flange_Width - Gap - dy2
            ' - 3 is just above the lower one.
            MyGraphics.FillRectangle(Brushes.Red, xPosi + sx + a1 + a2 + x0 * (j - 1) - Bolt_d, yPosi + 50 + Gap + dy2, Bolt_d, 3)
            MyGraphics.FillRectangle(Brushes.Red, xPosi + sx + a1 + a2 + x0 * (j - 1) - Bolt_d, yPosi + 50 + Flange_Width - Gap - dy2 - 3, Bolt_d, 3)
          End If

        ElseIf TextBox_RESULT6.Text >= 0.5 Or TextBox_RESULT12.Text >= 0.5 Then
          MyGraphics.FillRectangle(Brushes.Yellow, xPosi + sx + a1 + a2 + x0 * (j - 1) - Bolt_d, yPosi + 50 - dy2 - 3, Bolt_d, 3)
          MyGraphics.FillRectangle(Brushes.Yellow, xPosi + sx + a1 + a2 + x0 * (j - 1) - Bolt_d, yPosi + 50 + Flange_Width + dy2, Bolt_d, 3)
          If rows >= 2 Then
            MyGraphics.FillRectangle(Brushes.Yellow, xPosi + sx + a1 + a2 + x0 * (j - 1) - Bolt_d, yPosi + 50 + Gap + dy2, Bolt_d, 3)
            MyGraphics.FillRectangle(Brushes.Yellow, xPosi + sx + a1 + a2 + x0 * (j - 1) - Bolt_d, yPosi + 50 + Flange_Width - Gap - dy2 - 3, Bolt_d, 3)
          End If
        Else
          MyGraphics.FillRectangle(Brushes.Lime, xPosi + sx + a1 + a2 + x0 * (j - 1) - Bolt_d, yPosi + 50 - dy2 - 3, Bolt_d, 3)
          MyGraphics.FillRectangle(Brushes.Lime, xPosi + sx + a1 + a2 + x0 * (j - 1) - Bolt_d, yPosi + 50 + Flange_Width + dy2, Bolt_d, 3)
          If rows >= 2 Then
            MyGraphics.FillRectangle(Brushes.Lime, xPosi + sx + a1 + a2 + x0 * (j - 1) - Bolt_d, yPosi + 50 + Gap + dy2, Bolt_d, 3)
            MyGraphics.FillRectangle(Brushes.Lime, xPosi + sx + a1 + a2 + x0 * (j - 1) - Bolt_d, yPosi + 50 + Flange_Width - Gap - dy2 - 3, Bolt_d, 3)
          End If
        End If


      Next j
      'Geometrie
      'Frontstege Cleat
      MyGraphics.DrawRectangle(BPen, xPosi, yPosi, sx, Flange_Width + 100)
      'Cleat
      MyGraphics.DrawRectangle(BPen, xPosi + sx, yPosi + 50 + (Flange_Width - Cleat_y) / 2, Cleat_x, Cleat_y)
      ' Outline pass for the cleat bolts. Unlike the fills, each term is rounded with CInt on its
      ' own, so with fractional inputs an outline can sit slightly off its filled circle.
      For k As Integer = 1 To TextBox_BOLT2.Text
        For j As Integer = 1 To TextBox_BOLT3.Text
          MyGraphics.DrawEllipse(BPen3, xPosi + sx + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text) + CInt((j - 1) * TextBox_DIST3.Text), yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + CInt((k - 1) * TextBox_DIST3.Text) - CInt(TextBox_BOLT4.Text / 4), CInt(TextBox_BOLT4.Text / 2), CInt(TextBox_BOLT4.Text / 2))
        Next
      Next
      'Frontplatten
      MyGraphics.DrawLine(Bpen, xPosi + sx + a1, yPosi + 50, xPosi + sx + a1 + L_cleat_frontplate, yPosi + 50) 'Front oben
      ' Bpen and BPen name the same member, because Visual Basic identifiers ignore case. The
      ' horizontal edges and both Gap lines are drawn whatever rows is; only the left edge below
      ' depends on it.
      MyGraphics.DrawLine(Bpen, xPosi + sx + a1, yPosi + 50 + Flange_Width, xPosi + sx + a1 + L_cleat_frontplate, yPosi + 50 + Flange_Width)
      MyGraphics.DrawLine(Bpen, xPosi + sx + a1, yPosi + 50 + Gap, xPosi + sx + a1 + L_cleat_frontplate, yPosi + 50 + Gap)
      MyGraphics.DrawLine(Bpen, xPosi + sx + a1, yPosi + 50 + Flange_Width - Gap, xPosi + sx + a1 + L_cleat_frontplate, yPosi + 50 + Flange_Width - Gap)
      ' Dashed lines lying Transf_To_Strut further inside the band than the Gap lines.
      MyGraphics.DrawLine(Thicker_Line, xPosi + sx + a1, yPosi + 50 + Gap + Transf_To_Strut, xPosi + sx + a1 + L_cleat_frontplate, yPosi + 50 + Gap + Transf_To_Strut)
      MyGraphics.DrawLine(Thicker_Line, xPosi + sx + a1, yPosi + 50 + Flange_Width - Gap - Transf_To_Strut, xPosi + sx + a1 + L_cleat_frontplate, yPosi + 50 + Flange_Width - Gap - Transf_To_Strut)

      ' The left edge of the front plate is drawn in pieces. It skips the span of the cleat body
      ' and, with two or more rows, the height of each inner plate (Gap to Gap + dy2 and its
      ' mirror). The right edge always runs the full band.
      If rows >= 2 Then
        MyGraphics.DrawLine(Bpen, xPosi + sx + a1, yPosi + 50, xPosi + sx + a1, yPosi + 50 + Gap)
        MyGraphics.DrawLine(Bpen, xPosi + sx + a1, yPosi + 50 + Gap + dy2, xPosi + sx + a1, yPosi + 50 + (Flange_Width - Cleat_y) / 2)
        MyGraphics.DrawLine(Bpen, xPosi + sx + a1, yPosi + 50 + (Flange_Width + Cleat_y) / 2, xPosi + sx + a1, yPosi + 50 + Flange_Width - Gap - dy2)
        MyGraphics.DrawLine(Bpen, xPosi + sx + a1, yPosi + 50 + Flange_Width - Gap, xPosi + sx + a1, yPosi + 50 + Flange_Width)
        MyGraphics.DrawLine(Bpen, xPosi + sx + a1 + L_cleat_frontplate, yPosi + 50, xPosi + sx + a1 + L_cleat_frontplate, yPosi + 50 + Flange_Width)
      Else : MyGraphics.DrawLine(Bpen, xPosi + sx + a1, yPosi + 50, xPosi + sx + a1, yPosi + 50 + (Flange_Width - Cleat_y) / 2)
        MyGraphics.DrawLine(Bpen, xPosi + sx + a1, yPosi + 50 + (Flange_Width + Cleat_y) / 2, xPosi + sx + a1, yPosi + 50 + Flange_Width)
        MyGraphics.DrawLine(Bpen, xPosi + sx + a1 + L_cleat_frontplate, yPosi + 50, xPosi + sx + a1 + L_cleat_frontplate, yPosi + 50 + Flange_Width)
      End If
      'Beam Gap
      MyGraphics.DrawRectangle(Bpen, xPosi + sx, yPosi + 50 - Flange_y, Flange_x, Flange_y)
      ' The outer plates and their stag strips are outlined every time; the inner pair is added
      ' only for two or more rows, matching the fill pass.
      MyGraphics.DrawRectangle(Bpen, xPosi + sx, yPosi + 50 + Flange_Width, Flange_x, Flange_y)
      For k As Integer = 1 To req
        MyGraphics.DrawRectangle(Bpen, xPosi + sx + a1 + a2 + x0 * (k - 1) - Bolt_d, yPosi + 50 - dy2 - 3, Bolt_d, 3)
        MyGraphics.DrawRectangle(Bpen, xPosi + sx + a1 + a2 + x0 * (k - 1) - Bolt_d, yPosi + 50 + Flange_Width + dy2, Bolt_d, 3)
      Next
      If rows >= 2 Then
        MyGraphics.DrawRectangle(Bpen, xPosi + sx, yPosi + 50 + Gap, Flange_x, Flange_y)
        MyGraphics.DrawRectangle(Bpen, xPosi + sx, yPosi + 50 + Flange_Width - Gap - Flange_y, Flange_x, Flange_y)
        For k As Integer = 1 To req
          MyGraphics.DrawRectangle(Bpen, xPosi + sx + a1 + a2 + x0 * (k - 1) - Bolt_d, yPosi + 50 + Gap + dy2, Bolt_d, 3)
          MyGraphics.DrawRectangle(Bpen, xPosi + sx + a1 + a2 + x0 * (k - 1) - Bolt_d, yPosi + 50 + Flange_Width - Gap - dy2 - 3, Bolt_d, 3)
        Next
      End If

      'Bemaßung
      MyGraphics.DrawLine(BPenLine, xPosi + sx, yPosi + 40 - dy2, xPosi + sx + Cleat_x, yPosi + 40 - dy2)
      ' The dimension line sits 10 units above the upper outer plate, which starts at 50 - dy2.
      ' Each arrowhead is two 2-unit diagonals: the tip points left at the origin end and right at
      ' the a1 end.
      MyGraphics.DrawLine(BPenLine, xPosi + sx, yPosi + 40 - dy2, xPosi + sx + 2, yPosi + 40 - dy2 + 2) 'NULLPUNKT
      MyGraphics.DrawLine(BPenLine, xPosi + sx, yPosi + 40 - dy2, xPosi + sx + 2, yPosi + 40 - dy2 - 2) 'NULLPUNKT
      MyGraphics.DrawLine(BPenLine, xPosi + sx + a1, yPosi + 40 - dy2, xPosi + sx + a1 - 2, yPosi + 40 - dy2 + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + a1, yPosi + 40 - dy2, xPosi + sx + a1 - 2, yPosi + 40 - dy2 - 2)
      ' Labels sit 15 units above the line. Subtracting half the measured text width centres each
      ' label on its segment.
      MyGraphics.DrawString(a1, myfont, Brushes.MidnightBlue, (xPosi + sx) + (a1 / 2) - GraphicsX.MeasureString(a1, myfont).Width / 2, yPosi + 25 - dy2)


      ' Segment from a1 to a1 + b: the edge distance up to the first bolt column.
      MyGraphics.DrawLine(BPenLine, xPosi + sx + a1, yPosi + 40 - dy2, xPosi + sx + a1 + 2, yPosi + 40 - dy2 - 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + a1, yPosi + 40 - dy2, xPosi + sx + a1 + 2, yPosi + 40 - dy2 + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + a1 + b, yPosi + 40 - dy2, xPosi + sx + a1 + b - 2, yPosi + 40 - dy2 - 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + a1 + b, yPosi + 40 - dy2, xPosi + sx + a1 + b - 2, yPosi + 40 - dy2 + 2)
      MyGraphics.DrawString(b, myfont, Brushes.MidnightBlue, (xPosi + sx + a1) + (b / 2) - GraphicsX.MeasureString(b, myfont).Width / 2, yPosi + 25 - dy2)


      ' Last segment, from Cleat_x - b to Cleat_x. With a1, the first b and the pitches, the chain
      ' sums to Cleat_x: 10 + 35 + 140 + 35 = 220 in the earlier example.
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x - b, yPosi + 40 - dy2, xPosi + sx + Cleat_x - b + 2, yPosi + 40 - dy2 - 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x - b, yPosi + 40 - dy2, xPosi + sx + Cleat_x - b + 2, yPosi + 40 - dy2 + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x, yPosi + 40 - dy2, xPosi + sx + Cleat_x - 2, yPosi + 40 - dy2 - 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x, yPosi + 40 - dy2, xPosi + sx + Cleat_x - 2, yPosi + 40 - dy2 + 2)
      MyGraphics.DrawString(b, myfont, Brushes.MidnightBlue, (xPosi + sx + Cleat_x) - (b / 2) - GraphicsX.MeasureString(b, myfont).Width / 2, yPosi + 25 - dy2)

      ' Count_x runs from 1 to i - 1, giving one pitch dimension per gap between bolt columns: i =
      ' 3 draws two, and i = 1 draws none.
      Count_x = 1
      While Count_x < CInt(TextBox_BOLT3.Text)
        MyGraphics.DrawLine(BPenLine, xPosi + sx + a1 + b + (Count_x - 1) * dx2, yPosi + 40 - dy2, xPosi + sx + a1 + b + (Count_x - 1) * dx2 + 2, yPosi + 40 - dy2 - 2)
        MyGraphics.DrawLine(BPenLine, xPosi + sx + a1 + b + (Count_x - 1) * dx2, yPosi + 40 - dy2, xPosi + sx + a1 + b + (Count_x - 1) * dx2 + 2, yPosi + 40 - dy2 + 2)
        MyGraphics.DrawLine(BPenLine, xPosi + sx + a1 + b + Count_x * dx2, yPosi + 40 - dy2, xPosi + sx + a1 + b + Count_x * dx2 - 2, yPosi + 40 - dy2 - 2)
        MyGraphics.DrawLine(BPenLine, xPosi + sx + a1 + b + Count_x * dx2, yPosi + 40 - dy2, xPosi + sx + a1 + b + Count_x * dx2 - 2, yPosi + 40 - dy2 + 2)
        ' The label is centred on the pitch between column Count_x and column Count_x + 1.
        MyGraphics.DrawString(dx2, myfont, Brushes.MidnightBlue, (xPosi + sx + a1 + b + (Count_x - 1) * dx2) + dx2 / 2 - GraphicsX.MeasureString(dx2, myfont).Width / 2, yPosi + 25 - dy2)
        Count_x = Count_x + 1
      End While
      'Bereich mit Bolts
      MyGraphics.DrawLine(BPenLine, xPosi + sx, yPosi + 50 + Flange_Width + 20 + dy2, xPosi + sx + Flange_x, yPosi + 50 + Flange_Width + 20 + dy2)
      ' Overall plate length, drawn 20 units below the lower outer plate; its label starts 5 below
      ' that plate, between the plate and the line.
      MyGraphics.DrawLine(BPenLine, xPosi + sx, yPosi + 50 + Flange_Width + 20 + dy2, xPosi + sx + 2, yPosi + 50 + Flange_Width + 20 + dy2 + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx, yPosi + 50 + Flange_Width + 20 + dy2, xPosi + sx + 2, yPosi + 50 + Flange_Width + 20 + dy2 - 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x, yPosi + 50 + Flange_Width + 20 + dy2, xPosi + sx + Flange_x - 2, yPosi + 50 + Flange_Width + 20 + dy2 + 2)

      MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x, yPosi + 50 + Flange_Width + 20 + dy2, xPosi + sx + Flange_x - 2, yPosi + 50 + Flange_Width + 20 + dy2 - 2)
      MyGraphics.DrawString(Flange_x, myfont, Brushes.MidnightBlue, (xPosi + sx) + (Flange_x / 2) - GraphicsX.MeasureString(Flange_x, myfont).Width / 2, yPosi + 50 + Flange_Width + 5 + dy2)

      'Loch Zu Stegabstand
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 15, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2), xPosi + sx + Cleat_x + 15, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + CInt(TextBox_DIST2.Text))
      ' Vertical chain 15 units right of the cleat. It runs edge distance b from the cleat top to
      ' the first bolt row, then the row pitches, then b up from the cleat bottom.
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 15, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2), xPosi + sx + Cleat_x + 15 - 2, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 15, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2), xPosi + sx + Cleat_x + 15 + 2, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 15, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + CInt(TextBox_DIST2.Text), xPosi + sx + Cleat_x + 15 - 2, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) - 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 15, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + CInt(TextBox_DIST2.Text), xPosi + sx + Cleat_x + 15 + 2, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) - 2)
      ' Vertical labels start 5 right of the line and are raised 8 from the segment middle to sit
      ' beside it.
      MyGraphics.DrawString(TextBox_DIST2.Text, myfont, Brushes.MidnightBlue, xPosi + sx + Cleat_x + 20, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + CInt(TextBox_DIST2.Text / 2) - 8)

      ' Bottom edge distance, measured up from the cleat's lower edge at Cleat_y.
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 15, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text), xPosi + sx + Cleat_x + 15, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + Cleat_y)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 15, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text), xPosi + sx + Cleat_x + 15 - 2, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text) + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 15, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text), xPosi + sx + Cleat_x + 15 + 2, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text) + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 15, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + Cleat_y, xPosi + sx + Cleat_x + 15 - 2, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + Cleat_y - 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 15, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + Cleat_y, xPosi + sx + Cleat_x + 15 + 2, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + Cleat_y - 2)
      MyGraphics.DrawString(TextBox_DIST2.Text, myfont, Brushes.MidnightBlue, xPosi + sx + Cleat_x + 20, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text / 2) - 8)

      ' n - 1 pitch dimensions down the cleat; n = 1 draws none.
      Count_y = 1
      While Count_y < CInt(TextBox_BOLT2.Text)
        MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 15, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (Count_y - 1) * CInt(TextBox_DIST3.Text), xPosi + sx + Cleat_x + 15, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + Count_y * CInt(TextBox_DIST3.Text))
        MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 15, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (Count_y - 1) * CInt(TextBox_DIST3.Text), xPosi + sx + Cleat_x + 15 - 2, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (Count_y - 1) * CInt(TextBox_DIST3.Text) + 2)
        MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 15, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (Count_y - 1) * CInt(TextBox_DIST3.Text), xPosi + sx + Cleat_x + 15 + 2, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (Count_y - 1) * CInt(TextBox_DIST3.Text) + 2)
        MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 15, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + Count_y * CInt(TextBox_DIST3.Text), xPosi + sx + Cleat_x + 15 - 2, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + Count_y * CInt(TextBox_DIST3.Text) - 2)
        MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 15, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + Count_y * CInt(TextBox_DIST3.Text), xPosi + sx + Cleat_x + 15 + 2, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + Count_y * CInt(TextBox_DIST3.Text) - 2)
        MyGraphics.DrawString(TextBox_DIST3.Text, myfont, Brushes.MidnightBlue, xPosi + sx + Cleat_x + 20, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (Count_y - 1) * CInt(TextBox_DIST3.Text) + CInt(TextBox_DIST3.Text / 2) - 8)
        Count_y = Count_y + 1
      End While


      ' Overall cleat height, 40 right of the cleat. Its label is centred on Flange_Width / 2,
      ' which is also the cleat centre because the cleat is centred in the band.
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 40, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2), xPosi + sx + Cleat_x + 40, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + Cleat_y)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 40, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2), xPosi + sx + Cleat_x + 40 - 2, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 40, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2), xPosi + sx + Cleat_x + 40 + 2, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 40, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + Cleat_y, xPosi + sx + Cleat_x + 40 - 2, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + Cleat_y - 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Cleat_x + 40, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + Cleat_y, xPosi + sx + Cleat_x + 40 + 2, yPosi + 50 + CInt((Flange_Width - Cleat_y) / 2) + Cleat_y - 2)
      MyGraphics.DrawString(Cleat_y, myfont, Brushes.MidnightBlue, xPosi + sx + Cleat_x + 45, yPosi + 50 + (Flange_Width / 2) - GraphicsX.MeasureString(Cleat_y, myfont).Height / 2)

      ' Band height, drawn 10 right of the front plate's end.
      MyGraphics.DrawLine(BPenLine, xPosi + sx + a1 + L_cleat_frontplate + 10, yPosi + 50, xPosi + sx + a1 + L_cleat_frontplate + 10, yPosi + 50 + Flange_Width)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + a1 + L_cleat_frontplate + 10, yPosi + 50, xPosi + sx + a1 + L_cleat_frontplate + 10 - 2, yPosi + 50 + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + a1 + L_cleat_frontplate + 10, yPosi + 50, xPosi + sx + a1 + L_cleat_frontplate + 10 + 2, yPosi + 50 + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + a1 + L_cleat_frontplate + 10, yPosi + 50 + Flange_Width, xPosi + sx + a1 + L_cleat_frontplate + 10 - 2, yPosi + 50 + Flange_Width - 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + a1 + L_cleat_frontplate + 10, yPosi + 50 + Flange_Width, xPosi + sx + a1 + L_cleat_frontplate + 10 + 2, yPosi + 50 + Flange_Width - 2)

      ' The Single is passed straight to DrawString, so its text comes from implicit conversion to
      ' String.
      MyGraphics.DrawString(Flange_Width, myfont, Brushes.MidnightBlue, xPosi + sx + a1 + L_cleat_frontplate + 15, yPosi + 50 + (Flange_Width / 2) - GraphicsX.MeasureString(Flange_Width, myfont).Height / 2)


    End If
    'Ansicht von oben
    If Check_View = 1 Then
      'Frontplatten

      'Frontstege cleat
      If TextBox_RESULT2.Text > 0.9 Or TextBox_RESULT3.Text > 0.9 Or TextBox_RESULT7.Text > 0.9 Or TextBox_RESULT8.Text > 0.9 Then
        ' Top view. The front plate is a strip w wide, centred on Flange_z / 2 and
        ' L_cleat_frontplate long, the same length as in the side view. It uses the same colour
        ' tests as the side view's front plate.
        MyGraphics.FillRectangle(Brushes.Red, xPosi + sx + a1, yPosi + 50 + Flange_z / 2 - w / 2, L_cleat_frontplate, w)
      ElseIf TextBox_RESULT2.Text >= 0.5 Or TextBox_RESULT3.Text >= 0.5 Or TextBox_RESULT7.Text >= 0.5 Or TextBox_RESULT8.Text >= 0.5 Then
        MyGraphics.FillRectangle(Brushes.Yellow, xPosi + sx + a1, yPosi + 50 + Flange_z / 2 - w / 2, L_cleat_frontplate, w)

      Else : MyGraphics.FillRectangle(Brushes.Lime, xPosi + sx + a1, yPosi + 50 + Flange_z / 2 - w / 2, L_cleat_frontplate, w)
      End If

      'Innensteg beam
      If TextBox_RESULT9.Text > 0.9 Or TextBox_RESULT10.Text > 0.9 Then
        ' The beam plate seen from above, Flange_x by Flange_z. It is painted after the strip, so
        ' it covers the strip from a1 to Flange_x.
        MyGraphics.FillRectangle(Brushes.Red, xPosi + sx, yPosi + 50, Flange_x, Flange_z)
      ElseIf TextBox_RESULT9.Text >= 0.5 Or TextBox_RESULT10.Text >= 0.5 Then
        MyGraphics.FillRectangle(Brushes.Yellow, xPosi + sx, yPosi + 50, Flange_x, Flange_z)
      Else : MyGraphics.FillRectangle(Brushes.Lime, xPosi + sx, yPosi + 50, Flange_x, Flange_z)
      End If

      'Stag Bemessung
      If TextBox_RESULT6.Text > 0.9 Or TextBox_RESULT12.Text > 0.9 Then
        ' The bolts are staggered. Odd positions j sit dx1 in from each long edge, and even
        ' positions sit a further dy1 inward; for example dx1 = 40 and dy1 = 30 give 40 and 70
        ' from the top, with the lower bolts placed the same way up from the bottom edge.
        For j As Integer = 1 To req
          If j Mod 2 = 1 Then
            ' The ellipse's top-left corner is the bolt point itself, and its diameter is half of
            ' TextBox_BOLT4. CSng keeps any fraction, whereas the side view's CInt rounds it.
            MyGraphics.FillEllipse(Brushes.Red, xPosi + sx + a1 + dx1 + dx3 * (j - 1), yPosi + 50 + dx1, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
            MyGraphics.FillEllipse(Brushes.Red, xPosi + sx + a1 + dx1 + dx3 * (j - 1), yPosi + 50 + Flange_z - dx1, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))

          Else
            MyGraphics.FillEllipse(Brushes.Red, xPosi + sx + a1 + dx1 + dx3 * (j - 1), yPosi + 50 + dx1 + dy1, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
            MyGraphics.FillEllipse(Brushes.Red, xPosi + sx + a1 + dx1 + dx3 * (j - 1), yPosi + 50 + Flange_z - dx1 - dy1, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))

          End If


        Next
      ElseIf TextBox_RESULT6.Text > 0.5 Or TextBox_RESULT12.Text > 0.5 Then
        ' Here the yellow test is > 0.5, so a value of exactly 0.5 stays lime for these bolts,
        ' unlike the >= 0.5 tests used elsewhere.
        For j As Integer = 1 To req
          If j Mod 2 = 1 Then
            MyGraphics.FillEllipse(Brushes.Yellow, xPosi + sx + a1 + dx1 + dx3 * (j - 1), yPosi + 50 + dx1, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
            MyGraphics.FillEllipse(Brushes.Yellow, xPosi + sx + a1 + dx1 + dx3 * (j - 1), yPosi + 50 + Flange_z - dx1, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))

          Else
            MyGraphics.FillEllipse(Brushes.Yellow, xPosi + sx + a1 + dx1 + dx3 * (j - 1), yPosi + 50 + dx1 + dy1, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
            MyGraphics.FillEllipse(Brushes.Yellow, xPosi + sx + a1 + dx1 + dx3 * (j - 1), yPosi + 50 + Flange_z - dx1 - dy1, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))

          End If


        Next
      Else
        For j As Integer = 1 To req
          If j Mod 2 = 1 Then
            MyGraphics.FillEllipse(Brushes.Lime, xPosi + sx + a1 + dx1 + dx3 * (j - 1), yPosi + 50 + dx1, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
            MyGraphics.FillEllipse(Brushes.Lime, xPosi + sx + a1 + dx1 + dx3 * (j - 1), yPosi + 50 + Flange_z - dx1, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))

          Else
            MyGraphics.FillEllipse(Brushes.Lime, xPosi + sx + a1 + dx1 + dx3 * (j - 1), yPosi + 50 + dx1 + dy1, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
            MyGraphics.FillEllipse(Brushes.Lime, xPosi + sx + a1 + dx1 + dx3 * (j - 1), yPosi + 50 + Flange_z - dx1 - dy1, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))

          End If

        Next

      End If


      'Geometrie
      'Frontstege Cleat
      MyGraphics.DrawRectangle(BPen, xPosi, yPosi, sx, Flange_z + 100)
      'Flange-Frontplates
      MyGraphics.DrawRectangle(BPen, xPosi + sx, yPosi + 50, Flange_x, Flange_z)
      ' Outline of the front plate strip: the right end, the long edges at w / 2 either side of
      ' the centre, and the left end carried out to both plate edges at a1.
      MyGraphics.DrawLine(BPen, xPosi + sx + a1 + L_cleat_frontplate, yPosi + 50 + Flange_z / 2 - w / 2, xPosi + sx + a1 + L_cleat_frontplate, yPosi + 50 + Flange_z / 2 + w / 2)
      MyGraphics.DrawLine(BPen, xPosi + sx + a1, yPosi + 50 + Flange_z / 2 - w / 2, xPosi + sx + a1 + L_cleat_frontplate, yPosi + 50 + Flange_z / 2 - w / 2)
      MyGraphics.DrawLine(BPen, xPosi + sx + a1, yPosi + 50 + Flange_z / 2 + w / 2, xPosi + sx + a1 + L_cleat_frontplate, yPosi + 50 + Flange_z / 2 + w / 2)
      MyGraphics.DrawLine(BPen, xPosi + sx + a1, yPosi + 50 + Flange_z / 2 - w / 2, xPosi + sx + a1, yPosi + 50) 'Nach Hinten Kante
      MyGraphics.DrawLine(BPen, xPosi + sx + a1, yPosi + 50 + Flange_z / 2 + w / 2, xPosi + sx + a1, yPosi + 50 + Flange_z)
      ' Dashed lines Flange_Height apart, centred on Flange_z / 2.
      MyGraphics.DrawLine(Thicker_Line, xPosi + sx + a1, yPosi + 50 + Flange_z / 2 - Flange_Height / 2, xPosi + sx + a1 + L_cleat_frontplate, yPosi + 50 + Flange_z / 2 - Flange_Height / 2)
      MyGraphics.DrawLine(Thicker_Line, xPosi + sx + a1, yPosi + 50 + Flange_z / 2 + Flange_Height / 2, xPosi + sx + a1 + L_cleat_frontplate, yPosi + 50 + Flange_z / 2 + Flange_Height / 2)
      ' Dashed line across the whole plate width at a1, where the front plate begins.
      MyGraphics.DrawLine(Thicker_Line, xPosi + sx + a1, yPosi + 50, xPosi + sx + a1, yPosi + 50 + Flange_z)
      'Bolts
      For j As Integer = 1 To req
        ' The outline pass repeats the fill placement exactly, so each outline matches its filled
        ' circle.
        If j Mod 2 = 1 Then
          MyGraphics.DrawEllipse(BPen, xPosi + sx + a1 + dx1 + dx3 * (j - 1), yPosi + 50 + dx1, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
          MyGraphics.DrawEllipse(BPen, xPosi + sx + a1 + dx1 + dx3 * (j - 1), yPosi + 50 + Flange_z - dx1, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))

        Else
          MyGraphics.DrawEllipse(BPen, xPosi + sx + a1 + dx1 + dx3 * (j - 1), yPosi + 50 + dx1 + dy1, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
          MyGraphics.DrawEllipse(BPen, xPosi + sx + a1 + dx1 + dx3 * (j - 1), yPosi + 50 + Flange_z - dx1 - dy1, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))

        End If
      Next
      'Bemaßung
      MyGraphics.DrawLine(BPenLine, xPosi + sx, yPosi + 30, xPosi + sx + Flange_x, yPosi + 30)
      ' Horizontal chain 20 above the plate: a1, dx1, (req - 1) pitches of dx3, then dx1. Because
      ' a2 equals dx1 and x0 equals dx3, it sums to Flange_x: 10 + 40 + 200 + 40 = 290.
      MyGraphics.DrawLine(BPenLine, xPosi + sx, yPosi + 30, xPosi + sx + 2, yPosi + 30 - 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx, yPosi + 30, xPosi + sx + 2, yPosi + 30 + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + a1, yPosi + 30, xPosi + sx + a1 - 2, yPosi + 30 - 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + a1, yPosi + 30, xPosi + sx + a1 - 2, yPosi + 30 + 2)
      ' Labels sit 20 above the line, centred by half their measured width.
      MyGraphics.DrawString(a1, myfont, Brushes.MidnightBlue, (xPosi + sx) + (a1 / 2) - GraphicsX.MeasureString(a1, myfont).Width / 2, yPosi + 10)

      MyGraphics.DrawLine(BPenLine, xPosi + sx + a1, yPosi + 30, xPosi + sx + a1 + 2, yPosi + 30 - 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + a1, yPosi + 30, xPosi + sx + a1 + 2, yPosi + 30 + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + a1 + dx1, yPosi + 30, xPosi + sx + a1 + dx1 - 2, yPosi + 30 - 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + a1 + dx1, yPosi + 30, xPosi + sx + a1 + dx1 - 2, yPosi + 30 + 2)
      MyGraphics.DrawString(dx1, myfont, Brushes.MidnightBlue, (xPosi + sx) + a1 + (dx1 / 2) - GraphicsX.MeasureString(dx1, myfont).Width / 2, yPosi + 10)


      ' Trailing edge distance dx1, measured back from the plate end.
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x, yPosi + 30, xPosi + sx + Flange_x - 2, yPosi + 30 - 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x, yPosi + 30, xPosi + sx + Flange_x - 2, yPosi + 30 + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x - dx1, yPosi + 30, xPosi + sx + Flange_x - dx1 + 2, yPosi + 30 - 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x - dx1, yPosi + 30, xPosi + sx + Flange_x - dx1 + 2, yPosi + 30 + 2)
      MyGraphics.DrawString(dx1, myfont, Brushes.MidnightBlue, (xPosi + sx) + Flange_x - (dx1 / 2) - GraphicsX.MeasureString(dx1, myfont).Width / 2, yPosi + 10)

      ' req - 1 pitch dimensions; the loop is empty for req = 1.
      For j As Integer = 1 To req - 1
        MyGraphics.DrawLine(BPenLine, xPosi + sx + a1 + dx1 + dx3 * (j - 1), yPosi + 30, xPosi + sx + a1 + dx1 + dx3 * (j - 1) + 2, yPosi + 30 - 2)
        MyGraphics.DrawLine(BPenLine, xPosi + sx + a1 + dx1 + dx3 * (j - 1), yPosi + 30, xPosi + sx + a1 + dx1 + dx3 * (j - 1) + 2, yPosi + 30 + 2)
        MyGraphics.DrawLine(BPenLine, xPosi + sx + a1 + dx1 + dx3 * j, yPosi + 30, xPosi + sx + a1 + dx1 + dx3 * j - 2, yPosi + 30 - 2)
        MyGraphics.DrawLine(BPenLine, xPosi + sx + a1 + dx1 + dx3 * j, yPosi + 30, xPosi + sx + a1 + dx1 + dx3 * j - 2, yPosi + 30 + 2)
        MyGraphics.DrawString(dx3, myfont, Brushes.MidnightBlue, (xPosi + sx + a1 + dx1 + dx3 * (j - 1)) + (dx3 / 2) - GraphicsX.MeasureString(dx3, myfont).Width / 2, yPosi + 10)

      Next

      ' Vertical chain 20 right of the plate. It shows dx1 from the top and from the bottom, dy1
      ' on both sides when it is positive, and a3 in the middle, summing to Flange_z (40 + 30 + a3
      ' + 30 + 40).
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50, xPosi + sx + Flange_x + 20, yPosi + 50 + Flange_z)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50, xPosi + sx + Flange_x + 20 - 2, yPosi + 50 + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50, xPosi + sx + Flange_x + 20 + 2, yPosi + 50 + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50 + dx1, xPosi + sx + Flange_x + 20 - 2, yPosi + 50 + dx1 - 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50 + dx1, xPosi + sx + Flange_x + 20 + 2, yPosi + 50 + dx1 - 2)
      ' Vertical labels start 10 right of the line and are centred by half their measured height.
      MyGraphics.DrawString(dx1, myfont, Brushes.MidnightBlue, xPosi + sx + Flange_x + 30, yPosi + 50 + (dx1 / 2) - GraphicsX.MeasureString(dx1, myfont).Height / 2)

      MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50 + Flange_z, xPosi + sx + Flange_x + 20 - 2, yPosi + 50 + Flange_z - 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50 + Flange_z, xPosi + sx + Flange_x + 20 + 2, yPosi + 50 + Flange_z - 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50 + Flange_z - dx1, xPosi + sx + Flange_x + 20 - 2, yPosi + 50 + Flange_z - dx1 + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50 + Flange_z - dx1, xPosi + sx + Flange_x + 20 + 2, yPosi + 50 + Flange_z - dx1 + 2)
      MyGraphics.DrawString(dx1, myfont, Brushes.MidnightBlue, xPosi + sx + Flange_x + 30, yPosi + 50 + Flange_z - (dx1 / 2) - GraphicsX.MeasureString(dx1, myfont).Height / 2)

      ' With dy1 = 0 the stagger segments would have no length, so they are drawn only for
      ' positive dy1; the odd and even bolts then lie on the same line.
      If dy1 > 0 Then
        MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50 + dx1, xPosi + sx + Flange_x + 20 - 2, yPosi + 50 + dx1 + 2)
        MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50 + dx1, xPosi + sx + Flange_x + 20 + 2, yPosi + 50 + dx1 + 2)
        MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50 + dx1 + dy1, xPosi + sx + Flange_x + 20 - 2, yPosi + 50 + dx1 + dy1 - 2)
        MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50 + dx1 + dy1, xPosi + sx + Flange_x + 20 + 2, yPosi + 50 + dx1 + dy1 - 2)
        MyGraphics.DrawString(dy1, myfont, Brushes.MidnightBlue, xPosi + sx + Flange_x + 30, yPosi + 50 + dx1 + (dy1 / 2) - GraphicsX.MeasureString(dy1, myfont).Height / 2)

        MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50 + Flange_z - dx1, xPosi + sx + Flange_x + 20 - 2, yPosi + 50 + Flange_z - dx1 - 2)
        MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50 + Flange_z - dx1, xPosi + sx + Flange_x + 20 + 2, yPosi + 50 + Flange_z - dx1 - 2)
        MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50 + Flange_z - dx1 - dy1, xPosi + sx + Flange_x + 20 - 2, yPosi + 50 + Flange_z - dx1 - dy1 + 2)
        MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50 + Flange_z - dx1 - dy1, xPosi + sx + Flange_x + 20 + 2, yPosi + 50 + Flange_z - dx1 - dy1 + 2)
        MyGraphics.DrawString(dy1, myfont, Brushes.MidnightBlue, xPosi + sx + Flange_x + 30, yPosi + 50 + Flange_z - dx1 - (dy1 / 2) - GraphicsX.MeasureString(dy1, myfont).Height / 2)

      End If

      ' a3 spans from dx1 + dy1 to dx1 + dy1 + a3; with dy1 = 0 it starts right at the dx1 mark.
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50 + dx1 + dy1, xPosi + sx + Flange_x + 20 - 2, yPosi + 50 + dx1 + dy1 + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50 + dx1 + dy1, xPosi + sx + Flange_x + 20 + 2, yPosi + 50 + dx1 + dy1 + 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50 + dx1 + dy1 + a3, xPosi + sx + Flange_x + 20 - 2, yPosi + 50 + dx1 + dy1 + a3 - 2)
      MyGraphics.DrawLine(BPenLine, xPosi + sx + Flange_x + 20, yPosi + 50 + dx1 + dy1 + a3, xPosi + sx + Flange_x + 20 + 2, yPosi + 50 + dx1 + dy1 + a3 - 2)
      MyGraphics.DrawString(a3, myfont, Brushes.MidnightBlue, xPosi + sx + Flange_x + 30, yPosi + 50 + dx1 + dy1 + (a3 / 2) - GraphicsX.MeasureString(a3, myfont).Height / 2)

    End If
    'Ende Ansicht Oben

    Thicker_Line.Dispose()
    ' Only the objects created in this call are disposed. The shared pens BPen, BPen3 and BPenLine
    ' and the system Brushes are not disposed here.
    GraphicsX.Dispose()
    myfont.Dispose()
  End Sub
End Class
