Partial Public Class Form_Main
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Draws the joint into MyGraphics with the left-hand rectangle at (xPos, yPos). Check_View 0
  ''' runs the "pianta" block and 1 runs the "aprospetto" block; any other value leaves only the
  ''' white background. All values are read from the text boxes on every call by implicit
  ''' conversion. An empty or non-numeric box therefore throws InvalidCastException after the
  ''' background is cleared, so every caller checks CanDraw or FillAllData first. Cleat_x, Cleat_y
  ''' and the Flange_ values are not local and are overwritten on every call.
  ''' </summary>
  Public Sub Panel_Draw(ByVal MyGraphics As Graphics, ByVal xPos As Integer, ByVal yPos As Integer)
    ' k1, k2 and k3 hold DIST1, DIST2 and DIST3. These are the same boxes that the cleat size and
    ' the bolt positions read again as text further down, so in the plan k1 + k2 + (i - 1) * k3 is
    ' exactly the column of bolt i, measured from the rectangle's right edge.
    Dim k1 As Single
    Dim k2 As Single
    Dim k3 As Single
    ' This dashed pen is created and disposed within each call. BPen, BPen3 and BPenLine are used
    ' here but are not created or disposed here.
    Dim myDrawing As Pen

    ' Clear fills the whole surface, whatever the transform. The two transforms below are added to
    ' whatever transform MyGraphics already carries, and they are not reset at the end. The caller
    ' should therefore hand in a Graphics whose transform is in a known state each time.
    MyGraphics.Clear(Color.White)
    ' TranslateTransform and ScaleTransform both prepend to the matrix, so points are scaled first
    ' and shifted second. Transform_x and Transform_y therefore pan in unscaled units, whatever
    ' the zoom.
    MyGraphics.TranslateTransform(Transform_x, Transform_y)
    ' After this line every coordinate, pen width and string drawn on MyGraphics is scaled by
    ' Zoom_x and Zoom_y. Line widths and label sizes therefore grow with the zoom along with the
    ' geometry.
    MyGraphics.ScaleTransform(Zoom_x, Zoom_y)
    '
    Dim xBase_x As Integer = xPos
    ' In both views the parts start 50 units below yPos, and the left-hand rectangle is 100 taller
    ' than what it backs, leaving 50 above and 50 below. In the plan, d1 = 300 gives a rectangle
    ' 400 tall from yPos, with the beam lines running from yPos + 50 to yPos + 350.
    Dim xBase_y As Integer = yPos
    ' Width of the left-hand rectangle. Every other part is placed from its right edge, xBase_x +
    ' xBase_z.
    Dim xBase_z As Integer = 20

    ' In the plan, d1 is the distance between the outer beam lines, d3 is the inset of the inner
    ' pair from each outer line, and b2 is a further inset for the dashed lines. In the elevation,
    ' b1 and d2 are widths centred on the plate's mid-height.
    Dim d1 As Single
    Dim d2 As Single
    Dim d3 As Single
    Dim b1 As Single
    Dim b2 As Single
    Dim b5 As Single
    ' th1 is the distance from k1 to the first plan hole column, and from the last column to the
    ' plate end. th2, th3, th4 and b5 are used only in the elevation.
    Dim th1 As Single
    Dim th2 As Single
    Dim th3 As Single
    Dim th4 As Single
    ' t1 is the plate thickness in the plan and becomes Flange_y. t3 is the spacing of plan hole
    ' columns, and th4 reads the same box for the bolt spacing in the elevation.
    Dim t1 As Single
    Dim t3 As Single
    ' D5 is the width of each plan hole mark. The circles in both views are sized from BOLT4 / 2,
    ' read directly from the box, so D5 and the circles share a source but not a size.
    Dim D5 As Single
    ' n1 is the number of hole columns in the plan and of bolt columns in the elevation. n2 is
    ' only tested with n2 >= 2, to decide whether the inner pair of plates is drawn, so every
    ' value from 2 up gives the same picture.
    Dim n1 As Integer
    Dim n2 As Integer

    ' Each assignment converts the box text with the current culture's number format, so the
    ' decimal separator typed must match that culture or the conversion fails.
    d1 = TextBox_BEAM2.Text
    d2 = TextBox_BEAM3.Text
    d3 = TextBox_BEAM4.Text
    b1 = TextBox_BEAM5.Text
    b2 = TextBox_BEAM6.Text
    th1 = TextBox_STAG1.Text
    t3 = TextBox_STAG3.Text
    ' n1 and n2 are Integer, so a fractional entry is rounded half to even on conversion ("2.5"
    ' gives 2).
    n1 = TextBox_FSPL3.Text
    t1 = TextBox_FSPL1.Text
    n2 = TextBox_FSPL2.Text
    k1 = TextBox_DIST1.Text
    k2 = TextBox_DIST2.Text
    k3 = TextBox_DIST3.Text
    D5 = TextBox_BOLT4.Text
    '
    Dim fm As Font
    ' t is a separate Graphics taken from the form and used only for MeasureString. Text sizes are
    ' therefore measured without this method's translate and scale.
    Dim t As Graphics

    ' campoR is the length of every beam line measured from k1. In the plan it is also where the
    ' right-hand end line and the overall depth dimension are placed.
    Dim campoR As Integer

    ' th2 reads the same box as th1 (STAG1), and th4 reads the same box as t3 (STAG3). Plan and
    ' elevation rely on each pair being equal, so reading them from different boxes would make the
    ' two views disagree.
    th2 = TextBox_STAG1.Text
    ' th3 is the extra inset of the even-numbered bolts in the elevation. When it is 0, both bolt
    ' rows on each side coincide and the th3 dimensions are skipped.
    th3 = TextBox_STAG2.Text
    th4 = TextBox_STAG3.Text
    ' b5 is the gap between the two inner bolt rows in the elevation, and it is the only term of
    ' Flange_z not doubled.
    b5 = TextBox_STAG4.Text
    '
    fm = New Font("Courier New", 8)
    '
    t = Me.CreateGraphics
    myDrawing = New Pen(Color.Black, 1)
    ' The dashed style marks edges behind other parts: the lines at d3 + b2 and d1 - d3 - b2 in
    ' the plan, and the d2 lines and the covered beam outline in the elevation.
    myDrawing.DashStyle = Drawing2D.DashStyle.Dash
    '
    '
    Cleat_x = TextBox_DIST1.Text + (TextBox_BOLT3.Text - 1) * TextBox_DIST3.Text + 2 * TextBox_DIST2.Text
    ' BOLT2 = 4, DIST3 = 60 and DIST2 = 30 give 180 + 60 = 240. The cleat is drawn centred on the
    ' depth, so (d1 - Cleat_y) / 2 is its top offset throughout.
    Cleat_y = (TextBox_BOLT2.Text - 1) * TextBox_DIST3.Text + 2 * TextBox_DIST2.Text
    '
    Flange_x = k1 + (n1 - 1) * t3 + 2 * th1
    ' Flange_x places the plate end th1 past the last hole column, since the columns sit at k1 +
    ' th1 + t3 * (x - 1). k1 = 100, n1 = 3, t3 = 60 and th1 = 40 give 100 + 120 + 80 = 300.
    ' Flange_y is the thickness t1 used for every plate in the plan.
    Flange_y = t1
    ' Plate width in the elevation is the edge distance th2 and the row offset th3 on each side,
    ' plus b5 between them. th2 = 40, th3 = 30 and b5 = 100 give 240. The right-hand dimension
    ' chain adds up to this value.
    Flange_z = 2 * th2 + 2 * th3 + b5
    '
    Dim i As Integer
    ' j is reused by both elevation loops. i is the plan's inner bolt-loop counter and later the
    ' row counter of the vertical dimension chain, while z counts the k3 spans.
    Dim j As Integer
    Dim z As Integer
    ' campoR is how far the beam lines run past k1: 50 beyond the cleat, but never less than 250.
    ' Cleat_x = 220 gives 270.
    If Cleat_x + 50 >= 250 Then
      ' Each Text + number in Cleat_x adds numerically, because the other side of each + is
      ' numeric. Cleat_x runs from the rectangle past k1 to DIST2 beyond the last bolt column.
      ' DIST1 = 100, BOLT3 = 3, DIST3 = 60 and DIST2 = 30 give 100 + 120 + 60 = 280, so campoR
      ' here is 330.
      campoR = Cleat_x + 50
    Else
      campoR = 250
    End If
    '
    ' ******************** pianta ********************
    '
    If Check_View = 0 Then
      '
      '
      MyGraphics.DrawRectangle(BPen, xBase_x, xBase_y, xBase_z, d1 + 100)
      '
      MyGraphics.DrawRectangle(BPen, xBase_x + xBase_z, xBase_y + 50 + (d1 - Cleat_y) / 2, Cleat_x, Cleat_y)
      '
      For y As Integer = 1 To TextBox_BOLT2.Text
        ' Each circle is BOLT4 / 2 across, with its left edge on the bolt column. It is moved up
        ' BOLT4 / 4 so it is centred on the bolt row. BOLT4 = 20 gives a 10-unit circle reaching 5
        ' above the row.
        For i = 1 To TextBox_BOLT3.Text
          ' The grid is BOLT3 columns by BOLT2 rows, matching Cleat_x and Cleat_y. Each term is
          ' rounded by CInt on its own, while the cleat rectangle uses the unrounded (d1 -
          ' Cleat_y) / 2. d1 = 301 with Cleat_y = 240 gives 30.5 for the cleat but 30 for the
          ' circles and the vertical dimensions.
          MyGraphics.DrawEllipse(BPen3, xBase_x + xBase_z + CInt(TextBox_DIST1.Text) + CInt(TextBox_DIST2.Text) + CInt((i - 1) * TextBox_DIST3.Text), xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + CInt((y - 1) * TextBox_DIST3.Text) - CInt(TextBox_BOLT4.Text / 4), CInt(TextBox_BOLT4.Text / 2), CInt(TextBox_BOLT4.Text / 2))
        Next i
      Next y
      '
      MyGraphics.DrawLine(BPen, xBase_x + xBase_z + k1, xBase_y + 50, xBase_x + xBase_z + k1 + campoR, xBase_y + 50)
      ' Beam lines at 0, d3, d1 - d3 and d1 below the top edge, symmetric about mid-depth.
      MyGraphics.DrawLine(BPen, xBase_x + xBase_z + k1, xBase_y + 50 + d1, xBase_x + xBase_z + k1 + campoR, xBase_y + 50 + d1)
      MyGraphics.DrawLine(BPen, xBase_x + xBase_z + k1, xBase_y + 50 + d3, xBase_x + xBase_z + k1 + campoR, xBase_y + 50 + d3)
      MyGraphics.DrawLine(BPen, xBase_x + xBase_z + k1, xBase_y + 50 + d1 - d3, xBase_x + xBase_z + k1 + campoR, xBase_y + 50 + d1 - d3)
      '
      MyGraphics.DrawLine(myDrawing, xBase_x + xBase_z + k1, xBase_y + 50 + d3 + b2, xBase_x + xBase_z + k1 + campoR, xBase_y + 50 + d3 + b2)
      ' The dashed lines run over the same length as the solid ones, from k1 to k1 + campoR, at d3
      ' + b2 below the top line and the same distance above the bottom line.
      MyGraphics.DrawLine(myDrawing, xBase_x + xBase_z + k1, xBase_y + 50 + d1 - d3 - b2, xBase_x + xBase_z + k1 + campoR, xBase_y + 50 + d1 - d3 - b2)
      '
      If n2 >= 2 Then
        ' With n2 >= 2 the inner plates are drawn just inside d3, so the end line at k1 is broken
        ' where they and the cleat cross it. For any smaller n2, including zero or negative, only
        ' the cleat gap is left.
        MyGraphics.DrawLine(BPen, xBase_x + xBase_z + k1, xBase_y + 50, xBase_x + xBase_z + k1, xBase_y + 50 + d3)
        ' The second segment starts at d3 + t1, leaving the gap where the upper inner plate,
        ' Flange_y = t1 thick, crosses the end line. It stops at the cleat top, (d1 - Cleat_y) /
        ' 2.
        MyGraphics.DrawLine(BPen, xBase_x + xBase_z + k1, xBase_y + 50 + d3 + t1, xBase_x + xBase_z + k1, xBase_y + 50 + (d1 - Cleat_y) / 2)
        ' This mirrors the previous segment, running from the cleat bottom, (d1 + Cleat_y) / 2, to
        ' the top face of the lower inner plate at d1 - d3 - t1.
        MyGraphics.DrawLine(BPen, xBase_x + xBase_z + k1, xBase_y + 50 + (d1 + Cleat_y) / 2, xBase_x + xBase_z + k1, xBase_y + 50 + d1 - d3 - t1)
        MyGraphics.DrawLine(BPen, xBase_x + xBase_z + k1, xBase_y + 50 + d1 - d3, xBase_x + xBase_z + k1, xBase_y + 50 + d1)
        ' The right-hand end line at k1 + campoR closes the beam lines and is drawn the same way
        ' in both branches.
        MyGraphics.DrawLine(BPen, xBase_x + xBase_z + k1 + campoR, xBase_y + 50, xBase_x + xBase_z + k1 + campoR, xBase_y + 50 + d1)
      Else
        ' Without inner plates, only the cleat gap is left open. d1 = 300 and Cleat_y = 240 give
        ' segments from 0 to 30 and from 270 to 300.
        MyGraphics.DrawLine(BPen, xBase_x + xBase_z + k1, xBase_y + 50, xBase_x + xBase_z + k1, xBase_y + 50 + (d1 - Cleat_y) / 2)
        MyGraphics.DrawLine(BPen, xBase_x + xBase_z + k1, xBase_y + 50 + (d1 + Cleat_y) / 2, xBase_x + xBase_z + k1, xBase_y + 50 + d1)
        MyGraphics.DrawLine(BPen, xBase_x + xBase_z + k1 + campoR, xBase_y + 50, xBase_x + xBase_z + k1 + campoR, xBase_y + 50 + d1)
      End If
      '
      MyGraphics.DrawRectangle(BPen, xBase_x + xBase_z, xBase_y + 50 - Flange_y, Flange_x, Flange_y)
      ' The top plate sits above the top beam line, from -Flange_y to 0, and the bottom plate sits
      ' below the bottom line. Both run from the rectangle's right edge for Flange_x.
      MyGraphics.DrawRectangle(BPen, xBase_x + xBase_z, xBase_y + 50 + d1, Flange_x, Flange_y)
      '
      For x As Integer = 1 To n1                                'hole
        ' Hole marks are D5 wide and 3 tall, with the right edge on the bolt column k1 + th1 + t3
        ' * (x - 1), just outside the plate. An n1 of 0 or less draws no holes.
        MyGraphics.DrawRectangle(BPen, xBase_x + xBase_z + k1 + th1 + t3 * (x - 1) - D5, xBase_y + 50 - t1 - 3, D5, 3)
        ' The lower mark runs from d1 + t1 to d1 + t1 + 3, just outside the lower plate's outer
        ' face. This mirrors the upper mark, which ends at the upper plate's outer face.
        MyGraphics.DrawRectangle(BPen, xBase_x + xBase_z + k1 + th1 + t3 * (x - 1) - D5, xBase_y + 50 + d1 + t1, D5, 3)
      Next
      '
      If n2 >= 2 Then
        ' The upper inner plate's top edge lies on the d3 line, and the lower inner plate's bottom
        ' edge lies on the d1 - d3 line. Each is Flange_y thick and lies on the side of its line
        ' facing mid-depth.
        MyGraphics.DrawRectangle(BPen, xBase_x + xBase_z, xBase_y + 50 + d3, Flange_x, Flange_y)
        MyGraphics.DrawRectangle(BPen, xBase_x + xBase_z, xBase_y + 50 + d1 - d3 - Flange_y, Flange_x, Flange_y)
        For x As Integer = 1 To n1
          ' Inner hole marks sit on the inner plates' faces toward mid-depth: the upper mark from
          ' d3 + t1 to d3 + t1 + 3, and the lower mark from d1 - d3 - t1 - 3 to d1 - d3 - t1.
          MyGraphics.DrawRectangle(BPen, xBase_x + xBase_z + k1 + th1 + t3 * (x - 1) - D5, xBase_y + 50 + d3 + t1, D5, 3)                              'hole
          MyGraphics.DrawRectangle(BPen, xBase_x + xBase_z + k1 + th1 + t3 * (x - 1) - D5, xBase_y + 50 + d1 - d3 - t1 - 3, D5, 3)
        Next
      End If
      '
      ' dimensioni
      '
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z, xBase_y + 40 - t1, xBase_x + xBase_z + Cleat_x, xBase_y + 40 - t1)
      ' The top dimension line lies at 40 - t1 below yPos, 10 above the top plate's outer face at
      ' 50 - t1, and spans the cleat length. Each arrowhead is a pair of 2-unit diagonals from one
      ' point.
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z, xBase_y + 40 - t1, xBase_x + xBase_z + 2, xBase_y + 40 - t1 + 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z, xBase_y + 40 - t1, xBase_x + xBase_z + 2, xBase_y + 40 - t1 - 2)
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1, xBase_y + 40 - t1, xBase_x + xBase_z + k1 - 2, xBase_y + 40 - t1 + 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1, xBase_y + 40 - t1, xBase_x + xBase_z + k1 - 2, xBase_y + 40 - t1 - 2)
      ' The Single k1 is turned into text with the current culture, so 12.5 may print with a
      ' comma. It is centred over 0 to k1 by subtracting half its measured width, and drawn 15
      ' above the dimension line.
      MyGraphics.DrawString(k1, fm, System.Drawing.Brushes.MidnightBlue, xBase_x + xBase_z + k1 / 2 - t.MeasureString(k1, fm).Width / 2, xBase_y + 25 - t1)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1, xBase_y + 40 - t1, xBase_x + xBase_z + k1 + 2, xBase_y + 40 - t1 - 2)
      ' Every interior tick gets two pairs: one pointing left that ends the previous span, and one
      ' pointing right that starts the next.
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1, xBase_y + 40 - t1, xBase_x + xBase_z + k1 + 2, xBase_y + 40 - t1 + 2)
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1 + k2, xBase_y + 40 - t1, xBase_x + xBase_z + k1 + k2 - 2, xBase_y + 40 - t1 - 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1 + k2, xBase_y + 40 - t1, xBase_x + xBase_z + k1 + k2 - 2, xBase_y + 40 - t1 + 2)
      ' This k2 span runs from the beam end at k1 to the first bolt column at k1 + k2.
      MyGraphics.DrawString(k2, fm, System.Drawing.Brushes.MidnightBlue, xBase_x + xBase_z + k1 + k2 / 2 - t.MeasureString(k2, fm).Width / 2, xBase_y + 25 - t1)
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x - k2, xBase_y + 40 - t1, xBase_x + xBase_z + Cleat_x - k2 + 2, xBase_y + 40 - t1 - 2)
      ' The last k2 span starts at Cleat_x - k2 because Cleat_x = k1 + (BOLT3 - 1) * k3 + 2 * k2,
      ' which puts the last bolt column exactly k2 before the cleat end.
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x - k2, xBase_y + 40 - t1, xBase_x + xBase_z + Cleat_x - k2 + 2, xBase_y + 40 - t1 + 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x, xBase_y + 40 - t1, xBase_x + xBase_z + Cleat_x - 2, xBase_y + 40 - t1 - 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x, xBase_y + 40 - t1, xBase_x + xBase_z + Cleat_x - 2, xBase_y + 40 - t1 + 2)
      MyGraphics.DrawString(k2, fm, System.Drawing.Brushes.MidnightBlue, xBase_x + xBase_z + Cleat_x - k2 / 2 - t.MeasureString(k2, fm).Width / 2, xBase_y + 25 - t1)
      '
      '
      z = 1
      ' z runs from 1 to BOLT3 - 1, one k3 label per gap. A BOLT3 of 1 or less draws no k3 labels.
      Do While z < CInt(TextBox_BOLT3.Text)
        ' Span z runs from bolt column z at k1 + k2 + (z - 1) * k3 to column z + 1 at k1 + k2 + z
        ' * k3. BOLT3 = 3 gives two k3 spans. The loop condition converts the box text again on
        ' every pass.
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1 + k2 + (z - 1) * k3, xBase_y + 40 - t1, xBase_x + xBase_z + k1 + k2 + (z - 1) * k3 + 2, xBase_y + 40 - t1 - 2)
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1 + k2 + (z - 1) * k3, xBase_y + 40 - t1, xBase_x + xBase_z + k1 + k2 + (z - 1) * k3 + 2, xBase_y + 40 - t1 + 2)
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1 + k2 + (z) * k3, xBase_y + 40 - t1, xBase_x + xBase_z + k1 + k2 + (z) * k3 - 2, xBase_y + 40 - t1 - 2)
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1 + k2 + (z) * k3, xBase_y + 40 - t1, xBase_x + xBase_z + k1 + k2 + (z) * k3 - 2, xBase_y + 40 - t1 + 2)
        MyGraphics.DrawString(k3, fm, System.Drawing.Brushes.MidnightBlue, xBase_x + xBase_z + k1 + k2 + (z - 1) * k3 + k3 / 2 - t.MeasureString(k3, fm).Width / 2, xBase_y + 25 - t1)
        z = z + 1
      Loop
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z, xBase_y + 50 + d1 + 20 + t1, xBase_x + xBase_z + Flange_x, xBase_y + 50 + d1 + 20 + t1)
      ' The bottom dimension line lies 20 below the lower plate's outer face at d1 + t1 and spans
      ' the whole plate length, Flange_x. Only its total is labelled.
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z, xBase_y + 50 + d1 + 20 + t1, xBase_x + xBase_z + 2, xBase_y + 50 + d1 + 20 + t1 + 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z, xBase_y + 50 + d1 + 20 + t1, xBase_x + xBase_z + 2, xBase_y + 50 + d1 + 20 + t1 - 2)
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x, xBase_y + 50 + d1 + 20 + t1, xBase_x + xBase_z + Flange_x - 2, xBase_y + 50 + d1 + 20 + t1 + 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x, xBase_y + 50 + d1 + 20 + t1, xBase_x + xBase_z + Flange_x - 2, xBase_y + 50 + d1 + 20 + t1 - 2)
      MyGraphics.DrawString(Flange_x, fm, System.Drawing.Brushes.MidnightBlue, xBase_x + xBase_z + Flange_x / 2 - t.MeasureString(Flange_x, fm).Width / 2, xBase_y + 50 + d1 + 5 + t1)
      '
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 15, xBase_y + 50 + CInt((d1 - Cleat_y) / 2), xBase_x + xBase_z + Cleat_x + 15, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + CInt(TextBox_DIST2.Text))
      ' The vertical chain stands 15 right of the cleat. Its first span runs from the cleat top to
      ' the first bolt row, built from the same CInt terms as the circle rows so the arrows and
      ' rows share whole-unit positions.
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 15, xBase_y + 50 + CInt((d1 - Cleat_y) / 2), xBase_x + xBase_z + Cleat_x + 15 - 2, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 15, xBase_y + 50 + CInt((d1 - Cleat_y) / 2), xBase_x + xBase_z + Cleat_x + 15 + 2, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + 2)
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 15, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + CInt(TextBox_DIST2.Text), xBase_x + xBase_z + Cleat_x + 15 - 2, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) - 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 15, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + CInt(TextBox_DIST2.Text), xBase_x + xBase_z + Cleat_x + 15 + 2, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) - 2)
      ' The box text is drawn as typed, not as a converted number. It sits 5 right of the chain
      ' and 8 above the span's middle; the 8 is fixed, not measured.
      MyGraphics.DrawString(TextBox_DIST2.Text, fm, Brushes.MidnightBlue, xBase_x + xBase_z + Cleat_x + 20, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + CInt(TextBox_DIST2.Text / 2) - 8)
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 15, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text), xBase_x + xBase_z + Cleat_x + 15, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + Cleat_y)
      ' The bottom DIST2 span runs from Cleat_y - DIST2, which is the last bolt row, to Cleat_y,
      ' the cleat bottom, mirroring the top span.
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 15, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text), xBase_x + xBase_z + Cleat_x + 15 - 2, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text) + 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 15, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text), xBase_x + xBase_z + Cleat_x + 15 + 2, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text) + 2)
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 15, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + Cleat_y, xBase_x + xBase_z + Cleat_x + 15 - 2, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + Cleat_y - 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 15, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + Cleat_y, xBase_x + xBase_z + Cleat_x + 15 + 2, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + Cleat_y - 2)
      MyGraphics.DrawString(TextBox_DIST2.Text, fm, Brushes.MidnightBlue, xBase_x + xBase_z + Cleat_x + 20, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + Cleat_y - CInt(TextBox_DIST2.Text / 2) - 8)
      '
      '
      i = 1
      ' One DIST3 gap per pair of bolt rows. A BOLT2 of 1 or less draws none.
      Do While i < CInt(TextBox_BOLT2.Text)
        ' Span i runs from bolt row i to row i + 1. BOLT2 = 4 gives three DIST3 spans between the
        ' two DIST2 spans, so the chain adds up to Cleat_y.
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 15, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (i - 1) * CInt(TextBox_DIST3.Text), xBase_x + xBase_z + Cleat_x + 15, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + i * CInt(TextBox_DIST3.Text))
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 15, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (i - 1) * CInt(TextBox_DIST3.Text), xBase_x + xBase_z + Cleat_x + 15 - 2, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (i - 1) * CInt(TextBox_DIST3.Text) + 2)
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 15, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (i - 1) * CInt(TextBox_DIST3.Text), xBase_x + xBase_z + Cleat_x + 15 + 2, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (i - 1) * CInt(TextBox_DIST3.Text) + 2)
        '
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 15, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + i * CInt(TextBox_DIST3.Text), xBase_x + xBase_z + Cleat_x + 15 - 2, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + i * CInt(TextBox_DIST3.Text) - 2)
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 15, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + i * CInt(TextBox_DIST3.Text), xBase_x + xBase_z + Cleat_x + 15 + 2, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + i * CInt(TextBox_DIST3.Text) - 2)
        MyGraphics.DrawString(TextBox_DIST3.Text, fm, Brushes.MidnightBlue, xBase_x + xBase_z + Cleat_x + 20, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + CInt(TextBox_DIST2.Text) + (i - 1) * CInt(TextBox_DIST3.Text) + CInt(TextBox_DIST3.Text / 2) - 8)
        i = i + 1
      Loop
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 40, xBase_y + 50 + CInt((d1 - Cleat_y) / 2), xBase_x + xBase_z + Cleat_x + 40, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + Cleat_y)
      ' This outer dimension, 40 right of the cleat and 25 beyond the row chain, gives the cleat's
      ' total height Cleat_y in one span.
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 40, xBase_y + 50 + CInt((d1 - Cleat_y) / 2), xBase_x + xBase_z + Cleat_x + 40 - 2, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 40, xBase_y + 50 + CInt((d1 - Cleat_y) / 2), xBase_x + xBase_z + Cleat_x + 40 + 2, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + 2)
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 40, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + Cleat_y, xBase_x + xBase_z + Cleat_x + 40 - 2, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + Cleat_y - 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Cleat_x + 40, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + Cleat_y, xBase_x + xBase_z + Cleat_x + 40 + 2, xBase_y + 50 + CInt((d1 - Cleat_y) / 2) + Cleat_y - 2)
      ' The label is centred vertically on d1 / 2 using the measured height. That point is also
      ' the cleat's centre, since the cleat is centred on the depth.
      MyGraphics.DrawString(Cleat_y, fm, System.Drawing.Brushes.MidnightBlue, xBase_x + xBase_z + Cleat_x + 45, xBase_y + 50 + d1 / 2 - t.MeasureString(Cleat_y, fm).Height / 2)
      '
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1 + campoR + 10, xBase_y + 50, xBase_x + xBase_z + k1 + campoR + 10, xBase_y + 50 + d1)
      ' The overall depth dimension d1 stands 10 past the beam's right-hand end line at k1 +
      ' campoR, spanning the top to the bottom beam line.
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1 + campoR + 10, xBase_y + 50, xBase_x + xBase_z + k1 + campoR + 10 - 2, xBase_y + 50 + 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1 + campoR + 10, xBase_y + 50, xBase_x + xBase_z + k1 + campoR + 10 + 2, xBase_y + 50 + 2)
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1 + campoR + 10, xBase_y + 50 + d1, xBase_x + xBase_z + k1 + campoR + 10 - 2, xBase_y + 50 + d1 - 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1 + campoR + 10, xBase_y + 50 + d1, xBase_x + xBase_z + k1 + campoR + 10 + 2, xBase_y + 50 + d1 - 2)
      MyGraphics.DrawString(d1, fm, System.Drawing.Brushes.MidnightBlue, xBase_x + xBase_z + k1 + campoR + 15, xBase_y + 50 + d1 / 2 - t.MeasureString(d1, fm).Height / 2)
      '
    End If
    '
    '
    ' ******************** aprospetto *******************
    '
    '
    If Check_View = 1 Then
      '
      '
      MyGraphics.DrawRectangle(BPen, xBase_x, xBase_y, xBase_z, Flange_z + 100)
      '
      '
      MyGraphics.DrawRectangle(BPen, xBase_x + xBase_z, xBase_y + 50, Flange_x, Flange_z)
      '
      MyGraphics.DrawLine(BPen, xBase_x + xBase_z + k1 + campoR, xBase_y + 50 + Flange_z / 2 - b1 / 2, xBase_x + xBase_z + k1 + campoR, xBase_y + 50 + Flange_z / 2 + b1 / 2)
      ' When the plate is at least as wide as b1, the beam edges are drawn dashed from k1 to
      ' Flange_x, where the plate covers them, and solid beyond. Otherwise the edges are solid
      ' from k1, and only the part of the end line behind the plate is dashed.
      If Flange_z >= b1 Then
        ' The beam width b1 is centred on the plate's mid-height. Flange_z = 240 and b1 = 200 put
        ' its edges at 20 and 220 below the plate top, both inside the plate.
        MyGraphics.DrawLine(BPen, xBase_x + xBase_z + Flange_x, xBase_y + 50 + Flange_z / 2 - b1 / 2, xBase_x + xBase_z + k1 + campoR, xBase_y + 50 + Flange_z / 2 - b1 / 2)
        MyGraphics.DrawLine(BPen, xBase_x + xBase_z + Flange_x, xBase_y + 50 + Flange_z / 2 + b1 / 2, xBase_x + xBase_z + k1 + campoR, xBase_y + 50 + Flange_z / 2 + b1 / 2)
        MyGraphics.DrawLine(myDrawing, xBase_x + xBase_z + k1, xBase_y + 50 + Flange_z / 2 - b1 / 2, xBase_x + xBase_z + Flange_x, xBase_y + 50 + Flange_z / 2 - b1 / 2)
        MyGraphics.DrawLine(myDrawing, xBase_x + xBase_z + k1, xBase_y + 50 + Flange_z / 2 + b1 / 2, xBase_x + xBase_z + Flange_x, xBase_y + 50 + Flange_z / 2 + b1 / 2)
        ' Here the dashed end line at k1 spans only b1, because the plate is at least as tall as
        ' the beam.
        MyGraphics.DrawLine(myDrawing, xBase_x + xBase_z + k1, xBase_y + 50 + Flange_z / 2 - b1 / 2, xBase_x + xBase_z + k1, xBase_y + 50 + Flange_z / 2 + b1 / 2)
      Else
        MyGraphics.DrawLine(BPen, xBase_x + xBase_z + k1, xBase_y + 50 + Flange_z / 2 - b1 / 2, xBase_x + xBase_z + k1 + campoR, xBase_y + 50 + Flange_z / 2 - b1 / 2)
        MyGraphics.DrawLine(BPen, xBase_x + xBase_z + k1, xBase_y + 50 + Flange_z / 2 + b1 / 2, xBase_x + xBase_z + k1 + campoR, xBase_y + 50 + Flange_z / 2 + b1 / 2)
        '
        MyGraphics.DrawLine(BPen, xBase_x + xBase_z + k1, xBase_y + 50 + Flange_z / 2 - b1 / 2, xBase_x + xBase_z + k1, xBase_y + 50)
        ' With Flange_z = 200 and b1 = 240, the edges are at -20 and 220. The solid stubs cover
        ' -20 to 0 and 200 to 220, outside the plate, and the dashed line below covers 0 to 200,
        ' behind it.
        MyGraphics.DrawLine(BPen, xBase_x + xBase_z + k1, xBase_y + 50 + Flange_z / 2 + b1 / 2, xBase_x + xBase_z + k1, xBase_y + 50 + Flange_z)
        MyGraphics.DrawLine(myDrawing, xBase_x + xBase_z + k1, xBase_y + 50, xBase_x + xBase_z + k1, xBase_y + 50 + Flange_z)
      End If
      '
      MyGraphics.DrawLine(myDrawing, xBase_x + xBase_z + k1, xBase_y + 50 + Flange_z / 2 - d2 / 2, xBase_x + xBase_z + k1 + campoR, xBase_y + 50 + Flange_z / 2 - d2 / 2)
      ' The d2 lines are always dashed, whatever the plate height, and are centred on the plate
      ' like b1.
      MyGraphics.DrawLine(myDrawing, xBase_x + xBase_z + k1, xBase_y + 50 + Flange_z / 2 + d2 / 2, xBase_x + xBase_z + k1 + campoR, xBase_y + 50 + Flange_z / 2 + d2 / 2)
      '
      For j = 1 To n1
        ' Bolts alternate rows. Odd j, starting with the first, sit th2 in from each edge; even j
        ' sit a further th3 in; successive bolts are th4 apart. th2 = 40 and th3 = 30 put the rows
        ' at 40 and 70 from each edge. Each circle is BOLT4 / 2 across, with its top-left corner
        ' at those points.
        If j Mod 2 = 1 Then
          ' Bolt j's column is k1 + th2 + th4 * (j - 1). Because th2 reads the same box as th1 and
          ' th4 the same box as t3, each column lines up with the matching hole column in the
          ' plan.
          MyGraphics.DrawEllipse(BPen, xBase_x + xBase_z + k1 + th2 + th4 * (j - 1), xBase_y + 50 + th2, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
          MyGraphics.DrawEllipse(BPen, xBase_x + xBase_z + k1 + th2 + th4 * (j - 1), xBase_y + 50 + Flange_z - th2, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
        Else
          MyGraphics.DrawEllipse(BPen, xBase_x + xBase_z + k1 + th2 + th4 * (j - 1), xBase_y + 50 + th2 + th3, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
          MyGraphics.DrawEllipse(BPen, xBase_x + xBase_z + k1 + th2 + th4 * (j - 1), xBase_y + 50 + Flange_z - th2 - th3, CSng(TextBox_BOLT4.Text / 2), CSng(TextBox_BOLT4.Text / 2))
        End If
      Next
      '
      '
      ' misure
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z, xBase_y + 30, xBase_x + xBase_z + Flange_x, xBase_y + 30)
      ' The top chain lies 30 below yPos, 20 above the plate top, and spans the plate length,
      ' Flange_x. Its labels sit at yPos + 10.
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z, xBase_y + 30, xBase_x + xBase_z + 2, xBase_y + 30 - 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z, xBase_y + 30, xBase_x + xBase_z + 2, xBase_y + 30 + 2)
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1, xBase_y + 30, xBase_x + xBase_z + k1 - 2, xBase_y + 30 - 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1, xBase_y + 30, xBase_x + xBase_z + k1 - 2, xBase_y + 30 + 2)
      ' The k1 label is centred over the span from the rectangle's edge to k1, using the unscaled
      ' width measured by t.
      MyGraphics.DrawString(k1, fm, System.Drawing.Brushes.MidnightBlue, xBase_x + xBase_z + k1 / 2 - t.MeasureString(k1, fm).Width / 2, xBase_y + 10)
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1, xBase_y + 30, xBase_x + xBase_z + k1 + 2, xBase_y + 30 - 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1, xBase_y + 30, xBase_x + xBase_z + k1 + 2, xBase_y + 30 + 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1 + th2, xBase_y + 30, xBase_x + xBase_z + k1 + th2 - 2, xBase_y + 30 - 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1 + th2, xBase_y + 30, xBase_x + xBase_z + k1 + th2 - 2, xBase_y + 30 + 2)
      ' The first th2 span runs from the beam end at k1 to the first bolt column at k1 + th2.
      MyGraphics.DrawString(th2, fm, System.Drawing.Brushes.MidnightBlue, xBase_x + xBase_z + k1 + th2 / 2 - t.MeasureString(th2, fm).Width / 2, xBase_y + 10)
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x, xBase_y + 30, xBase_x + xBase_z + Flange_x - 2, xBase_y + 30 - 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x, xBase_y + 30, xBase_x + xBase_z + Flange_x - 2, xBase_y + 30 + 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x - th2, xBase_y + 30, xBase_x + xBase_z + Flange_x - th2 + 2, xBase_y + 30 - 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x - th2, xBase_y + 30, xBase_x + xBase_z + Flange_x - th2 + 2, xBase_y + 30 + 2)
      ' The last th2 span starts at Flange_x - th2, which works out to k1 + th2 + (n1 - 1) * th4,
      ' the last bolt column, because th1 equals th2 and t3 equals th4.
      MyGraphics.DrawString(th2, fm, System.Drawing.Brushes.MidnightBlue, xBase_x + xBase_z + Flange_x - th2 / 2 - t.MeasureString(th2, fm).Width / 2, xBase_y + 10)
      '
      For j = 1 To n1 - 1
        ' There are n1 - 1 spans of th4 between bolt columns; n1 = 3 gives two, and an n1 of 1 or
        ' less gives none.
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1 + th2 + th4 * (j - 1), xBase_y + 30, xBase_x + xBase_z + k1 + th2 + th4 * (j - 1) + 2, xBase_y + 30 - 2)
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1 + th2 + th4 * (j - 1), xBase_y + 30, xBase_x + xBase_z + k1 + th2 + th4 * (j - 1) + 2, xBase_y + 30 + 2)
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1 + th2 + th4 * j, xBase_y + 30, xBase_x + xBase_z + k1 + th2 + th4 * j - 2, xBase_y + 30 - 2)
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + k1 + th2 + th4 * j, xBase_y + 30, xBase_x + xBase_z + k1 + th2 + th4 * j - 2, xBase_y + 30 + 2)
        MyGraphics.DrawString(th4, fm, System.Drawing.Brushes.MidnightBlue, xBase_x + xBase_z + k1 + th2 + th4 * (j - 1) + th4 / 2 - t.MeasureString(th4, fm).Width / 2, xBase_y + 10)
      Next
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50 + Flange_z)
      ' The right-hand chain stands 20 past the plate end. Top to bottom it holds th2, th3, b5,
      ' th3, th2, starting here with the span from the plate top to the first bolt row.
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50, xBase_x + xBase_z + Flange_x + 20 - 2, xBase_y + 50 + 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50, xBase_x + xBase_z + Flange_x + 20 + 2, xBase_y + 50 + 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50 + th2, xBase_x + xBase_z + Flange_x + 20 - 2, xBase_y + 50 + th2 - 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50 + th2, xBase_x + xBase_z + Flange_x + 20 + 2, xBase_y + 50 + th2 - 2)
      ' Labels on this chain sit 10 right of it, centred vertically on their span using the
      ' measured text height.
      MyGraphics.DrawString(th2, fm, System.Drawing.Brushes.MidnightBlue, xBase_x + xBase_z + Flange_x + 30, xBase_y + 50 + th2 / 2 - t.MeasureString(th2, fm).Height / 2)
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50 + Flange_z, xBase_x + xBase_z + Flange_x + 20 - 2, xBase_y + 50 + Flange_z - 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50 + Flange_z, xBase_x + xBase_z + Flange_x + 20 + 2, xBase_y + 50 + Flange_z - 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50 + Flange_z - th2, xBase_x + xBase_z + Flange_x + 20 - 2, xBase_y + 50 + Flange_z - th2 + 2)
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50 + Flange_z - th2, xBase_x + xBase_z + Flange_x + 20 + 2, xBase_y + 50 + Flange_z - th2 + 2)
      ' The bottom th2 span runs from the last bolt row at Flange_z - th2 to the plate bottom,
      ' mirroring the top span.
      MyGraphics.DrawString(th2, fm, System.Drawing.Brushes.MidnightBlue, xBase_x + xBase_z + Flange_x + 30, xBase_y + 50 + Flange_z - th2 / 2 - t.MeasureString(th2, fm).Height / 2)
      '
      If th3 > 0 Then
        ' For a th3 of 0 or less, this whole block is skipped. The b5 span's own arrowheads at th2
        ' + th3 and Flange_z - th2 - th3 then end directly against the th2 spans.
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50 + th2, xBase_x + xBase_z + Flange_x + 20 - 2, xBase_y + 50 + th2 + 2)
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50 + th2, xBase_x + xBase_z + Flange_x + 20 + 2, xBase_y + 50 + th2 + 2)
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50 + th2 + th3, xBase_x + xBase_z + Flange_x + 20 - 2, xBase_y + 50 + th2 + th3 - 2)
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50 + th2 + th3, xBase_x + xBase_z + Flange_x + 20 + 2, xBase_y + 50 + th2 + th3 - 2)
        MyGraphics.DrawString(th3, fm, System.Drawing.Brushes.MidnightBlue, xBase_x + xBase_z + Flange_x + 30, xBase_y + 50 + th2 + th3 / 2 - t.MeasureString(th3, fm).Height / 2)
        '
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50 + Flange_z - th2, xBase_x + xBase_z + Flange_x + 20 - 2, xBase_y + 50 + Flange_z - th2 - 2)
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50 + Flange_z - th2, xBase_x + xBase_z + Flange_x + 20 + 2, xBase_y + 50 + Flange_z - th2 - 2)
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50 + Flange_z - th2 - th3, xBase_x + xBase_z + Flange_x + 20 - 2, xBase_y + 50 + Flange_z - th2 - th3 + 2)
        MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50 + Flange_z - th2 - th3, xBase_x + xBase_z + Flange_x + 20 + 2, xBase_y + 50 + Flange_z - th2 - th3 + 2)
        MyGraphics.DrawString(th3, fm, System.Drawing.Brushes.MidnightBlue, xBase_x + xBase_z + Flange_x + 30, xBase_y + 50 + Flange_z - th2 - th3 / 2 - t.MeasureString(th3, fm).Height / 2)
      End If
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50 + th2 + th3, xBase_x + xBase_z + Flange_x + 20 - 2, xBase_y + 50 + th2 + th3 + 2)
      ' The top arrowhead of the b5 span lies outside the th3 block, so it is drawn even when th3
      ' is skipped.
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50 + th2 + th3, xBase_x + xBase_z + Flange_x + 20 + 2, xBase_y + 50 + th2 + th3 + 2)
      '
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50 + th2 + th3 + b5, xBase_x + xBase_z + Flange_x + 20 - 2, xBase_y + 50 + th2 + th3 + b5 - 2)
      ' The b5 span ends at th2 + th3 + b5, which equals Flange_z - th2 - th3, the row of the
      ' lower even-numbered bolts.
      MyGraphics.DrawLine(BPenLine, xBase_x + xBase_z + Flange_x + 20, xBase_y + 50 + th2 + th3 + b5, xBase_x + xBase_z + Flange_x + 20 + 2, xBase_y + 50 + th2 + th3 + b5 - 2)
      MyGraphics.DrawString(b5, fm, System.Drawing.Brushes.MidnightBlue, xBase_x + xBase_z + Flange_x + 30, xBase_y + 50 + th2 + th3 + b5 / 2 - t.MeasureString(b5, fm).Height / 2)
      '
    End If
    '
    ' ******************** end *******************
    '
    fm.Dispose()
    ' myDrawing and t, like fm just above, are created on every call. Disposing them here keeps
    ' repeated redraws from piling up pens, fonts and Graphics handles.
    myDrawing.Dispose()
    t.Dispose()
  End Sub
  '
End Class
