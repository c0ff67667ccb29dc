' Exports a two-view DXF drawing of a post, a bolted cleat and a beam, sized from values typed
' into the form's text boxes. WriteDXF reads and converts those values and works out the cleat
' size into the form fields Cleat_x and Cleat_y. It then clears the shared DXF_BlockBody and
' DXF_BodyText strings and emits every entity through the DXF_Rectangle, DXF_Line, DXF_Circle and
' DXF_Text helpers: first a front view with its dimension chains, then a side section view. At the
' end it wraps the two strings in the header and footer functions, splits the result on "|" and
' writes each piece as one line of the file. A form Graphics object is used only to measure label
' widths.
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' FileName is created or overwritten. xPos and yPos set the lower-left corner of the post in
    ''' the front view. Any failure is reported in a message box rather than passed back to the
    ''' caller.
    ''' </summary>
    Private Sub WriteDXF(ByVal FileName As String, ByVal xPos As Integer, ByVal yPos As Integer)
        Dim Dist_Post As Single, Dist_Cleat_Center As Single, Dist_Cleat_CleatCenter As Single
        Dim Dist_BoltLinesX As Integer, Dist_BoltLinesY As Integer, Dist_BoltSpacing As Single, Dist_BoltEdge As Single
        Dim No_of_CleatRows As Integer
        Dim ix As Integer, iy As Integer
        Dim nxPos As Single, nyPos As Single, ncellHigh As Single
        Dim Dim_Trailer As Single, Dim_PostToCleat As Single, Dim_BeamWidth As Single, Dim_BeamLength As Single
        Dim Dim_OffSet As Single

        Dim Sz As SizeF

        Dim g As System.Drawing.Graphics = Nothing
        Dim LabelFont As Font = Nothing
        Dim DXF_CellText As String
        Dim DXF_CellValues() As String
        Dim DXF_DrawFile As System.IO.StreamWriter

        Try
            nxPos = xPos
            ' ncellHigh is the post's width. Every front-view x coordinate that lies past the post
            ' face adds it to xPos.
            ncellHigh = 20
            nyPos = yPos

            ' These assignments rely on implicit String-to-number conversion. A blank or
            ' non-numeric box throws here, before the StreamWriter is opened, so bad input creates
            ' or truncates no file.
            Dim_PostToCleat = TextBox_BEAM2.Text
            Dim_BeamWidth = TextBox_BEAM3.Text
            Dim_Trailer = TextBox_BEAM4.Text
            Dim_OffSet = TextBox_BEAM5.Text
            No_of_CleatRows = TextBox_CLEAT2.Text
            Dist_Cleat_CleatCenter = TextBox_CLEAT3.Text
            Dist_Post = TextBox_DIST1.Text
            Dist_Cleat_Center = TextBox_DIST2.Text
            Dist_BoltSpacing = TextBox_DIST3.Text
            ' Bolt counts are Integer, so a decimal entry is rounded to a whole number. A count
            ' below 1 makes the bolt loops and the spacing dimensions draw nothing.
            Dist_BoltLinesX = TextBox_BOLT3.Text
            Dist_BoltLinesY = TextBox_BOLT2.Text
            Dist_BoltEdge = TextBox_BOLT4.Text

            ' The form's Graphics is needed only for MeasureString when placing labels. It is
            ' disposed in the Finally block.
            g = CreateGraphics()
            LabelFont = New Font("Courier New", 8)

            ' The cleat width is the post gap, plus the bolt pitch times the gaps between bolt
            ' columns, plus one edge distance on each side. Example: Dist_Post 30, 2 columns,
            ' spacing 40, edge 25 gives 30 + 40 + 50 = 120.
            Cleat_x = Dist_Post + (Dist_BoltLinesX - 1) * Dist_BoltSpacing + 2 * Dist_Cleat_Center
            ' The cleat height is the pitch times the gaps between rows, plus two edge distances.
            ' Example: 3 rows, spacing 40, edge 25 gives 80 + 50 = 130.
            Cleat_y = (Dist_BoltLinesY - 1) * Dist_BoltSpacing + 2 * Dist_Cleat_Center
            ' The beam is drawn at least 250 long, or 50 past the cleat when the cleat is wider.
            ' Example: Cleat_x 120 gives 250, and Cleat_x 230 gives 280.
            If Cleat_x + 50 >= 250 Then
                Dim_BeamLength = Cleat_x + 50
            Else
                Dim_BeamLength = 250
            End If
            ' Opened only after all inputs have converted successfully.
            DXF_DrawFile = New System.IO.StreamWriter(FileName)
            ' The text assembled at the end uses DXF_BlockBody and DXF_BodyText as they stand
            ' after the drawing calls. They and BlockIndex start fresh here so an earlier export
            ' does not carry into this file.
            DXF_BodyText = ""
            DXF_BlockBody = ""
            BlockIndex = 0

            'Post and cleats view
            Call DXF_Rectangle("Post", xPos, yPos, 0, xPos + ncellHigh, yPos + Dim_PostToCleat + 100, 0)
            ' The cleat starts at the post face and is centred vertically in the band from yPos+50
            ' to yPos+50+Dim_PostToCleat. Example: band 300 and Cleat_y 130 put it from yPos+135
            ' to yPos+265.
            Call DXF_Rectangle("Cleat", xPos + ncellHigh, nyPos + 50 + (Dim_PostToCleat - Cleat_y) / 2, 0, xPos + ncellHigh + Cleat_x, nyPos + 50 + (Dim_PostToCleat + Cleat_y) / 2, 0)
            ' The support shares the cleat's vertical extent but is only Dist_Cleat_CleatCenter
            ' wide, measured from the post face.
            Call DXF_Rectangle("Support", xPos + ncellHigh, nyPos + 50 + (Dim_PostToCleat - Cleat_y) / 2, 0, xPos + ncellHigh + Dist_Cleat_CleatCenter, nyPos + 50 + (Dim_PostToCleat + Cleat_y) / 2, 0)
            For i = 1 To Dist_BoltLinesY
                ' One nut per bolt row sits 5 wide just past the support. It is Dist_BoltEdge tall
                ' and centred on that row's y, which is the cleat bottom plus the edge distance
                ' plus (i-1) pitches.
                Call DXF_Rectangle("Nut", xPos + ncellHigh + Dist_Cleat_CleatCenter, nyPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + (i - 1) * Dist_BoltSpacing - Dist_BoltEdge / 2, 0, xPos + ncellHigh + Dist_Cleat_CleatCenter + 5, nyPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + (i - 1) * Dist_BoltSpacing + Dist_BoltEdge / 2, 0)
            Next

            'Beam view 1
            Call DXF_Line("Beam", xPos + ncellHigh + Dist_Post, yPos + 50, 0, xPos + ncellHigh + Dist_Post + Dim_BeamLength, yPos + 50, 0)
            ' The beam's top and bottom edges, and its inner lines Dim_Trailer in from each, run
            ' Dim_BeamLength from Dist_Post past the post face.
            Call DXF_Line("Beam", xPos + ncellHigh + Dist_Post, yPos + 50 + Dim_PostToCleat, 0, xPos + ncellHigh + Dist_Post + Dim_BeamLength, yPos + 50 + Dim_PostToCleat, 0)
            Call DXF_Line("Beam", xPos + ncellHigh + Dist_Post, yPos + 50 + Dim_Trailer, 0, xPos + ncellHigh + Dist_Post + Dim_BeamLength, yPos + 50 + Dim_Trailer, 0)
            Call DXF_Line("Beam", xPos + ncellHigh + Dist_Post, yPos + 50 + Dim_PostToCleat - Dim_Trailer, 0, xPos + ncellHigh + Dist_Post + Dim_BeamLength, yPos + 50 + Dim_PostToCleat - Dim_Trailer, 0)
            ' Closes the far end of the beam across its full depth.
            Call DXF_Line("Beam", xPos + ncellHigh + Dist_Post + Dim_BeamLength, yPos + 50, 0, xPos + ncellHigh + Dist_Post + Dim_BeamLength, yPos + 50 + Dim_PostToCleat, 0)
            ' The near end is drawn as two pieces that stop at the cleat's bottom and top, leaving
            ' a gap where the cleat passes.
            Call DXF_Line("Beam", xPos + ncellHigh + Dist_Post, yPos + 50, 0, xPos + ncellHigh + Dist_Post, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2, 0)
            Call DXF_Line("Beam", xPos + ncellHigh + Dist_Post, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2, 0, xPos + ncellHigh + Dist_Post, yPos + 50 + Dim_PostToCleat, 0)
            For i = 1 To Dist_BoltLinesY
                For j = 1 To Dist_BoltLinesX
                    ' Bolt circles have radius Dist_BoltEdge/2. Column j sits at Dist_Post + edge
                    ' + (j-1)·pitch from the post face, and row i uses the same y as the nut rows.
                    Call DXF_Circle("BOLT", xPos + ncellHigh + Dist_Post + Dist_Cleat_Center + (j - 1) * Dist_BoltSpacing, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + (i - 1) * Dist_BoltSpacing, 0, Dist_BoltEdge / 2)
                Next
            Next

            'DIMENSIONS
            'Dist. post to bolt Left
            Call DXF_Line("Dimension", xPos + ncellHigh, yPos + 40, 0, xPos + ncellHigh + Dist_Post, yPos + 40, 0)
            ' Each dimension is one line plus two 2-unit diagonal ticks at each end, forming
            ' arrowheads that point outward to the ends.
            Call DXF_Line("Dimension", xPos + ncellHigh, yPos + 40, 0, xPos + ncellHigh + 2, yPos + 40 + 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh, yPos + 40, 0, xPos + ncellHigh + 2, yPos + 40 - 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Dist_Post, yPos + 40, 0, xPos + ncellHigh + Dist_Post - 2, yPos + 40 + 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Dist_Post, yPos + 40, 0, xPos + ncellHigh + Dist_Post - 2, yPos + 40 - 2, 0)
            ' MeasureString converts the number to text and measures it in screen units. A quarter
            ' of that width is subtracted from the span's midpoint to roughly centre the label,
            ' which is LabelFont.Size (8) high.
            Sz = g.MeasureString(Dist_Post, LabelFont)
            Call DXF_Text("Dimension", xPos + ncellHigh + Dist_Post / 2 - Sz.Width / 4, yPos + 25, 0, LabelFont.Size, Dist_Post)
            'Dist. post to bolt Right
            Call DXF_Line("Dimension", xPos + ncellHigh + Dist_Post, yPos + 40, 0, xPos + ncellHigh + Dist_Post + Dist_Cleat_Center, yPos + 40, 0)
            ' This segment continues the chain from the Dist_Post arrow to the first bolt column.
            Call DXF_Line("Dimension", xPos + ncellHigh + Dist_Post, yPos + 40, 0, xPos + ncellHigh + Dist_Post + 2, yPos + 40 + 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Dist_Post, yPos + 40, 0, xPos + ncellHigh + Dist_Post + 2, yPos + 40 - 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Dist_Post + Dist_Cleat_Center, yPos + 40, 0, xPos + ncellHigh + Dist_Post + Dist_Cleat_Center - 2, yPos + 40 + 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Dist_Post + Dist_Cleat_Center, yPos + 40, 0, xPos + ncellHigh + Dist_Post + Dist_Cleat_Center - 2, yPos + 40 - 2, 0)
            Sz = g.MeasureString(Dist_Cleat_Center, LabelFont)
            Call DXF_Text("Dimension", xPos + ncellHigh + Dist_Post + Dist_Cleat_Center / 2 - Sz.Width / 4, yPos + 25, 0, LabelFont.Size, Dist_Cleat_Center)
            'Dist. between Cleats (x direction)
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x - Dist_Cleat_Center, yPos + 40, 0, xPos + ncellHigh + Cleat_x, yPos + 40, 0)
            ' Dimensions the edge distance between the last bolt column and the cleat's far end.
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x - Dist_Cleat_Center, yPos + 40, 0, xPos + ncellHigh + Cleat_x - Dist_Cleat_Center + 2, yPos + 40 + 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x - Dist_Cleat_Center, yPos + 40, 0, xPos + ncellHigh + Cleat_x - Dist_Cleat_Center + 2, yPos + 40 - 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x, yPos + 40, 0, xPos + ncellHigh + Cleat_x - 2, yPos + 40 + 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x, yPos + 40, 0, xPos + ncellHigh + Cleat_x - 2, yPos + 40 - 2, 0)
            Sz = g.MeasureString(Dist_Cleat_Center, LabelFont)
            ' Like its line above, this label's x is measured from the post face.
            Call DXF_Text("Dimension", xPos + ncellHigh + Cleat_x - Dist_Cleat_Center / 2 - Sz.Width / 4, yPos + 25, 0, LabelFont.Size, Dist_Cleat_Center)
            'Dist. between Bolts (x direction)
            ix = 1
            ' Draws one pitch dimension per gap between bolt columns. Example: 3 columns give ix =
            ' 1 and 2, so 2 dimensions; 1 column gives none.
            Do While ix < Dist_BoltLinesX
                Call DXF_Line("Dimension", xPos + ncellHigh + Dist_Post + Dist_Cleat_Center + (ix - 1) * Dist_BoltSpacing, yPos + 40, 0, xPos + ncellHigh + Dist_Post + Dist_Cleat_Center + ix * Dist_BoltSpacing, yPos + 40, 0)
                Call DXF_Line("Dimension", xPos + ncellHigh + Dist_Post + Dist_Cleat_Center + (ix - 1) * Dist_BoltSpacing, yPos + 40, 0, xPos + ncellHigh + Dist_Post + Dist_Cleat_Center + (ix - 1) * Dist_BoltSpacing + 2, yPos + 40 + 2, 0)
                Call DXF_Line("Dimension", xPos + ncellHigh + Dist_Post + Dist_Cleat_Center + (ix - 1) * Dist_BoltSpacing, yPos + 40, 0, xPos + ncellHigh + Dist_Post + Dist_Cleat_Center + (ix - 1) * Dist_BoltSpacing + 2, yPos + 40 - 2, 0)
                Call DXF_Line("Dimension", xPos + ncellHigh + Dist_Post + Dist_Cleat_Center + ix * Dist_BoltSpacing, yPos + 40, 0, xPos + ncellHigh + Dist_Post + Dist_Cleat_Center + ix * Dist_BoltSpacing - 2, yPos + 40 + 2, 0)
                Call DXF_Line("Dimension", xPos + ncellHigh + Dist_Post + Dist_Cleat_Center + ix * Dist_BoltSpacing, yPos + 40, 0, xPos + ncellHigh + Dist_Post + Dist_Cleat_Center + ix * Dist_BoltSpacing - 2, yPos + 40 - 2, 0)
                Sz = g.MeasureString(Dist_BoltSpacing, LabelFont)
                Call DXF_Text("Dimension", xPos + ncellHigh + Dist_Post + Dist_Cleat_Center + (ix - 1) * Dist_BoltSpacing + Dist_BoltSpacing / 2 - Sz.Width / 4, yPos + 25, 0, LabelFont.Size, Dist_BoltSpacing)
                ix = ix + 1
            Loop
            'Dist. between Cleats (y direction)
            Call DXF_Line("Dimension", xPos + ncellHigh, yPos + 50 + Dim_PostToCleat + 20, 0, xPos + ncellHigh + Cleat_x, yPos + 50 + Dim_PostToCleat + 20, 0)
            ' The overall cleat width is dimensioned 20 beyond the beam's upper edge line, from
            ' the post face to the cleat's far end.
            Call DXF_Line("Dimension", xPos + ncellHigh, yPos + 50 + Dim_PostToCleat + 20, 0, xPos + ncellHigh + 2, yPos + 50 + Dim_PostToCleat + 20 + 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh, yPos + 50 + Dim_PostToCleat + 20, 0, xPos + ncellHigh + 2, yPos + 50 + Dim_PostToCleat + 20 - 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x, yPos + 50 + Dim_PostToCleat + 20, 0, xPos + ncellHigh + Cleat_x - 2, yPos + 50 + Dim_PostToCleat + 20 + 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x, yPos + 50 + Dim_PostToCleat + 20, 0, xPos + ncellHigh + Cleat_x - 2, yPos + 50 + Dim_PostToCleat + 20 - 2, 0)
            Sz = g.MeasureString(Cleat_x, LabelFont)
            ' The label for the line above sits 5 past the beam edge, between the beam and the
            ' dimension line.
            Call DXF_Text("Dimension", xPos + ncellHigh + Cleat_x / 2 - Sz.Width / 4, yPos + 50 + Dim_PostToCleat + 5, 0, LabelFont.Size, Cleat_x)
            ' The vertical chain 15 right of the cleat starts with the edge distance from the
            ' cleat bottom to the first bolt row.
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 15, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2, 0, xPos + ncellHigh + Cleat_x + 15, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 15, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2, 0, xPos + ncellHigh + Cleat_x + 15 - 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 15, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2, 0, xPos + ncellHigh + Cleat_x + 15 + 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 15, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center, 0, xPos + ncellHigh + Cleat_x + 15 - 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center - 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 15, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center, 0, xPos + ncellHigh + Cleat_x + 15 + 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center - 2, 0)
            Sz = g.MeasureString(Dist_Cleat_Center, LabelFont)
            ' The label's y offset uses the measured width, not the height, in the same
            ' quarter-width way as the horizontal labels.
            Call DXF_Text("Dimension", xPos + ncellHigh + Cleat_x + 20, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center / 2 - Sz.Width / 4, 0, LabelFont.Size, Dist_Cleat_Center)
            ' The matching edge distance from the last bolt row up to the cleat top.
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 15, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2 - Dist_Cleat_Center, 0, xPos + ncellHigh + Cleat_x + 15, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 15, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2 - Dist_Cleat_Center, 0, xPos + ncellHigh + Cleat_x + 15 - 2, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2 - Dist_Cleat_Center + 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 15, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2 - Dist_Cleat_Center, 0, xPos + ncellHigh + Cleat_x + 15 + 2, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2 - Dist_Cleat_Center + 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 15, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2, 0, xPos + ncellHigh + Cleat_x + 15 - 2, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2 - 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 15, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2, 0, xPos + ncellHigh + Cleat_x + 15 + 2, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2 - 2, 0)
            Sz = g.MeasureString(Dist_Cleat_Center, LabelFont)
            Call DXF_Text("Dimension", xPos + ncellHigh + Cleat_x + 20, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2 - Dist_Cleat_Center / 2 - Sz.Width / 4, 0, LabelFont.Size, Dist_Cleat_Center)
            iy = 1
            ' Draws one pitch dimension per gap between bolt rows, so 3 rows give 2 segments and 1
            ' row gives none.
            Do While iy < Dist_BoltLinesY
                Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 15, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + (iy - 1) * Dist_BoltSpacing, 0, xPos + ncellHigh + Cleat_x + 15, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + iy * Dist_BoltSpacing, 0)
                Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 15, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + (iy - 1) * Dist_BoltSpacing, 0, xPos + ncellHigh + Cleat_x + 15 - 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + (iy - 1) * Dist_BoltSpacing + 2, 0)
                Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 15, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + (iy - 1) * Dist_BoltSpacing, 0, xPos + ncellHigh + Cleat_x + 15 + 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + (iy - 1) * Dist_BoltSpacing + 2, 0)
                Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 15, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + iy * Dist_BoltSpacing, 0, xPos + ncellHigh + Cleat_x + 15 - 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + iy * Dist_BoltSpacing - 2, 0)
                Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 15, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + iy * Dist_BoltSpacing, 0, xPos + ncellHigh + Cleat_x + 15 + 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + iy * Dist_BoltSpacing - 2, 0)
                Sz = g.MeasureString(Dist_BoltSpacing, LabelFont)
                Call DXF_Text("Dimension", xPos + ncellHigh + Cleat_x + 20, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + (iy - 1) * Dist_BoltSpacing + Dist_BoltSpacing / 2 - Sz.Width / 4, 0, LabelFont.Size, Dist_BoltSpacing)
                iy = iy + 1
            Loop
            'Cleat thickness
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 40, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2, 0, xPos + ncellHigh + Cleat_x + 40, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 40, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2, 0, xPos + ncellHigh + Cleat_x + 40 - 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 40, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2, 0, xPos + ncellHigh + Cleat_x + 40 + 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 40, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2, 0, xPos + ncellHigh + Cleat_x + 40 - 2, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2 - 2, 0)
            Call DXF_Line("Dimension", xPos + ncellHigh + Cleat_x + 40, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2, 0, xPos + ncellHigh + Cleat_x + 40 + 2, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2 - 2, 0)
            Sz = g.MeasureString(Cleat_y, LabelFont)
            ' Label is centred on Dim_PostToCleat/2, which equals the cleat's centre because the
            ' cleat is centred in that band.
            Call DXF_Text("Dimension", xPos + ncellHigh + Cleat_x + 45, yPos + 50 + Dim_PostToCleat / 2 - Sz.Width / 4, 0, LabelFont.Size, Cleat_y)
            'NOTES
            '--- DXF_Text (TYPE,XPOSN,YPOSN,ROTATION,HEIGHT,VALUE)
            '--- measure string will rtn width,height


            'Side view
            xPos = 500
            ' xPos was reset to 500 just above, so the side view always starts at x 500 whatever
            ' was passed in. Because xPos is ByVal, the caller's value is unchanged.
            Call DXF_Line("Beam", xPos, yPos + 50, 0, xPos + Dim_OffSet, yPos + 50, 0)
            Call DXF_Line("Beam", xPos, yPos + 50, 0, xPos, yPos + 50 + Dim_Trailer, 0)
            Call DXF_Line("Beam", xPos + Dim_OffSet, yPos + 50, 0, xPos + Dim_OffSet, yPos + 50 + Dim_Trailer, 0)
            ' The inner flange line stops at both faces of the web. The web is Dim_BeamWidth wide
            ' and centred at Dim_OffSet/2, so this line and the next leave that width open.
            Call DXF_Line("Beam", xPos, yPos + 50 + Dim_Trailer, 0, xPos + Dim_OffSet / 2 - Dim_BeamWidth / 2, yPos + 50 + Dim_Trailer, 0)
            Call DXF_Line("Beam", xPos + Dim_OffSet / 2 + Dim_BeamWidth / 2, yPos + 50 + Dim_Trailer, 0, xPos + Dim_OffSet, yPos + 50 + Dim_Trailer, 0)
            ' The bottom flange is drawn the same way, mirrored at Dim_PostToCleat from the top,
            ' with its inner line Dim_Trailer inside it.
            Call DXF_Line("Beam", xPos, yPos + 50 + Dim_PostToCleat, 0, xPos + Dim_OffSet, yPos + 50 + Dim_PostToCleat, 0)
            Call DXF_Line("Beam", xPos, yPos + 50 + Dim_PostToCleat, 0, xPos, yPos + 50 + Dim_PostToCleat - Dim_Trailer, 0)
            Call DXF_Line("Beam", xPos + Dim_OffSet, yPos + 50 + Dim_PostToCleat, 0, xPos + Dim_OffSet, yPos + 50 + Dim_PostToCleat - Dim_Trailer, 0)
            Call DXF_Line("Beam", xPos, yPos + 50 + Dim_PostToCleat - Dim_Trailer, 0, xPos + Dim_OffSet / 2 - Dim_BeamWidth / 2, yPos + 50 + Dim_PostToCleat - Dim_Trailer, 0)
            Call DXF_Line("Beam", xPos + Dim_OffSet / 2 + Dim_BeamWidth / 2, yPos + 50 + Dim_PostToCleat - Dim_Trailer, 0, xPos + Dim_OffSet, yPos + 50 + Dim_PostToCleat - Dim_Trailer, 0)
            ' The two web faces join the inner flange lines and complete the I-shaped outline.
            Call DXF_Line("Beam", xPos + Dim_OffSet / 2 - Dim_BeamWidth / 2, yPos + 50 + Dim_Trailer, 0, xPos + Dim_OffSet / 2 - Dim_BeamWidth / 2, yPos + 50 + Dim_PostToCleat - Dim_Trailer, 0)
            Call DXF_Line("Beam", xPos + Dim_OffSet / 2 + Dim_BeamWidth / 2, yPos + 50 + Dim_Trailer, 0, xPos + Dim_OffSet / 2 + Dim_BeamWidth / 2, yPos + 50 + Dim_PostToCleat - Dim_Trailer, 0)
            ' The cleat is drawn against the right web face, with the same size and vertical
            ' centring as in the front view.
            Call DXF_Rectangle("Cleat", xPos + Dim_OffSet / 2 + Dim_BeamWidth / 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2, 0, xPos + Dim_OffSet / 2 + Dim_BeamWidth / 2 + Cleat_x, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2, 0)
            ' In this view the support is a single line at Dist_Cleat_CleatCenter from the web
            ' face, not a rectangle.
            Call DXF_Line("Support", xPos + Dim_OffSet / 2 + Dim_BeamWidth / 2 + Dist_Cleat_CleatCenter, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2, 0, xPos + Dim_OffSet / 2 + Dim_BeamWidth / 2 + Dist_Cleat_CleatCenter, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2, 0)
            For i = 1 To Dist_BoltLinesY
                For j = 1 To Dist_BoltLinesX
                    ' Bolt columns are offset from the web face by the same Dist_Post + edge +
                    ' pitch steps used from the post face in the front view.
                    Call DXF_Circle("BOLT", xPos + Dim_OffSet / 2 + Dim_BeamWidth / 2 + Dist_Post + Dist_Cleat_Center + (j - 1) * Dist_BoltSpacing, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + (i - 1) * Dist_BoltSpacing, 0, Dist_BoltEdge / 2)
                Next
            Next
            ' With two or more cleat rows, a mirror image of the cleat, support and bolts is drawn
            ' on the left of the web. With 1 or fewer, only the right cleat appears.
            If No_of_CleatRows >= 2 Then
                ' The second corner lies left of the first, so this rectangle's x runs from the
                ' web face toward smaller values.
                Call DXF_Rectangle("Cleat", xPos + Dim_OffSet / 2 - Dim_BeamWidth / 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2, 0, xPos + Dim_OffSet / 2 - Dim_BeamWidth / 2 - Cleat_x, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2, 0)
                Call DXF_Line("Support", xPos + Dim_OffSet / 2 - Dim_BeamWidth / 2 - Dist_Cleat_CleatCenter, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2, 0, xPos + Dim_OffSet / 2 - Dim_BeamWidth / 2 - Dist_Cleat_CleatCenter, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2, 0)
                For i = 1 To Dist_BoltLinesY
                    For j = 1 To Dist_BoltLinesX
                        ' Bolt x positions step left from the web face by the same amounts they
                        ' step right on the other side.
                        Call DXF_Circle("BOLT", xPos + Dim_OffSet / 2 - Dim_BeamWidth / 2 - Dist_Post - Dist_Cleat_Center - (j - 1) * Dist_BoltSpacing, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + (i - 1) * Dist_BoltSpacing, 0, Dist_BoltEdge / 2)
                    Next
                Next
            End If
            'DIMENSIONS
            Call DXF_Line("Dimension", xPos, yPos + 40, 0, xPos + Dim_OffSet, yPos + 40, 0)
            ' The overall width Dim_OffSet is dimensioned at yPos+40, with its label at yPos+25 as
            ' in the front view.
            Call DXF_Line("Dimension", xPos, yPos + 40, 0, xPos + 2, yPos + 40 + 2, 0)
            Call DXF_Line("Dimension", xPos, yPos + 40, 0, xPos + 2, yPos + 40 - 2, 0)
            Call DXF_Line("Dimension", xPos + Dim_OffSet, yPos + 40, 0, xPos + Dim_OffSet - 2, yPos + 40 + 2, 0)
            Call DXF_Line("Dimension", xPos + Dim_OffSet, yPos + 40, 0, xPos + Dim_OffSet - 2, yPos + 40 - 2, 0)
            Sz = g.MeasureString(Dim_OffSet, LabelFont)
            Call DXF_Text("Dimension", xPos + Dim_OffSet / 2 - Sz.Width / 4, yPos + 25, 0, LabelFont.Size, Dim_OffSet)
            'OffSet of Beam
            Call DXF_Line("Dimension", xPos + Dim_OffSet + 40, yPos + 50, 0, xPos + Dim_OffSet + 40, yPos + Dim_PostToCleat + 50, 0)
            ' The full Dim_PostToCleat height is dimensioned 40 right of the section. The ticks at
            ' the lower end rise and those at the upper end fall, so both arrows point outward.
            Call DXF_Line("Dimension", xPos + Dim_OffSet + 40, yPos + 50, 0, xPos + Dim_OffSet + 40 + 2, yPos + 50 + 2, 0)
            Call DXF_Line("Dimension", xPos + Dim_OffSet + 40, yPos + 50, 0, xPos + Dim_OffSet + 40 - 2, yPos + 50 + 2, 0)
            Call DXF_Line("Dimension", xPos + Dim_OffSet + 40, yPos + Dim_PostToCleat + 50, 0, xPos + Dim_OffSet + 40 + 2, yPos + Dim_PostToCleat + 50 - 2, 0)
            Call DXF_Line("Dimension", xPos + Dim_OffSet + 40, yPos + Dim_PostToCleat + 50, 0, xPos + Dim_OffSet + 40 - 2, yPos + Dim_PostToCleat + 50 - 2, 0)
            Sz = g.MeasureString(Dim_PostToCleat, LabelFont)
            ' The label sits 50 right of the section, centred by the quarter-width offset on the
            ' section's mid-height.
            Call DXF_Text("Dimension", xPos + Dim_OffSet + 50, yPos + Dim_PostToCleat / 2 + 50 - Sz.Width / 4, 0, LabelFont.Size, Dim_PostToCleat)
            Call DXF_Line("Dimension", xPos + Dim_OffSet + 10, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2, 0, xPos + Dim_OffSet + 10, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2, 0)
            Call DXF_Line("Dimension", xPos + Dim_OffSet + 10, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2, 0, xPos + Dim_OffSet + 10 + 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + 2, 0)
            Call DXF_Line("Dimension", xPos + Dim_OffSet + 10, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2, 0, xPos + Dim_OffSet + 10 - 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + 2, 0)

            ' Arrowheads at the cleat top end of the line.
            Call DXF_Line("Dimension", xPos + Dim_OffSet + 10, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2, 0, xPos + Dim_OffSet + 10 + 2, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2 - 2, 0)
            Call DXF_Line("Dimension", xPos + Dim_OffSet + 10, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2, 0, xPos + Dim_OffSet + 10 - 2, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2 - 2, 0)
            ' Arrowheads marking the end of the lower edge-distance segment.
            Call DXF_Line("Dimension", xPos + Dim_OffSet + 10, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center, 0, xPos + Dim_OffSet + 10 + 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center - 2, 0)
            Call DXF_Line("Dimension", xPos + Dim_OffSet + 10, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center, 0, xPos + Dim_OffSet + 10 - 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center - 2, 0)
            Sz = g.MeasureString(Dist_Cleat_Center, LabelFont)
            Call DXF_Text("Dimension", xPos + Dim_OffSet + 15, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center / 2 - Sz.Width / 4, 0, LabelFont.Size, Dist_Cleat_Center)
            ' Arrowheads marking the start of the upper edge-distance segment, at
            ' Dist_Cleat_Center below the cleat top.
            Call DXF_Line("Dimension", xPos + Dim_OffSet + 10, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2 - Dist_Cleat_Center, 0, xPos + Dim_OffSet + 10 + 2, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2 - Dist_Cleat_Center + 2, 0)
            Call DXF_Line("Dimension", xPos + Dim_OffSet + 10, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2 - Dist_Cleat_Center, 0, xPos + Dim_OffSet + 10 - 2, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2 - Dist_Cleat_Center + 2, 0)
            Sz = g.MeasureString(Dist_Cleat_Center, LabelFont)
            Call DXF_Text("Dimension", xPos + Dim_OffSet + 15, yPos + 50 + (Dim_PostToCleat + Cleat_y) / 2 - Dist_Cleat_Center / 2 - Sz.Width / 4, 0, LabelFont.Size, Dist_Cleat_Center)
            iy = 1
            ' Adds only arrowheads and a label per gap between bolt rows, because the line at 207
            ' already spans these segments.
            Do While iy < Dist_BoltLinesY
                Call DXF_Line("Dimension", xPos + Dim_OffSet + 10, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + (iy - 1) * Dist_BoltSpacing, 0, xPos + Dim_OffSet + 10 + 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + (iy - 1) * Dist_BoltSpacing + 2, 0)
                Call DXF_Line("Dimension", xPos + Dim_OffSet + 10, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + (iy - 1) * Dist_BoltSpacing, 0, xPos + Dim_OffSet + 10 - 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + (iy - 1) * Dist_BoltSpacing + 2, 0)
                Call DXF_Line("Dimension", xPos + Dim_OffSet + 10, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + iy * Dist_BoltSpacing, 0, xPos + Dim_OffSet + 10 + 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + iy * Dist_BoltSpacing - 2, 0)
                Call DXF_Line("Dimension", xPos + Dim_OffSet + 10, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + iy * Dist_BoltSpacing, 0, xPos + Dim_OffSet + 10 - 2, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + iy * Dist_BoltSpacing - 2, 0)
                Sz = g.MeasureString(Dist_BoltSpacing, LabelFont)
                ' Each pitch label is placed on its segment's midpoint, less a quarter of its
                ' measured width.
                Call DXF_Text("Dimension", xPos + Dim_OffSet + 15, yPos + 50 + (Dim_PostToCleat - Cleat_y) / 2 + Dist_Cleat_Center + (iy - 1) * Dist_BoltSpacing + Dist_BoltSpacing / 2 - Sz.Width / 4, 0, LabelFont.Size, Dist_BoltSpacing)
                iy = iy + 1
            Loop

            'DRAW IT!!!
            DXF_CellText = DXF_Header() & _
                            DXF_BlockHeader() & _
                            DXF_BlockBody & _
                            DXF_BlockFooter() & _
                            DXF_BodyHeader() & _
                            DXF_BodyText & _
                            DXF_BodyFooter() & _
                            DXF_Footer()
            ' The full text is header, block section, body section and footer in that order, with
            ' "|" marking line breaks. Splitting on "|" turns each piece into one line of the
            ' file.
            DXF_CellValues = Split(DXF_CellText, "|")
            ' Lines are written in the same order, so the DXF structure follows exactly the order
            ' of the concatenation above.
            For Each line In DXF_CellValues
                DXF_DrawFile.WriteLine(line)
            Next
            ' Closing flushes the buffered text to disk, and the file is complete only after this
            ' call.
            DXF_DrawFile.Close()
    
        Catch ex As Exception
            ' Catches conversion errors from the text boxes as well as file and drawing errors,
            ' and reports the message instead of rethrowing it.
            MessageBox.Show("Error on WriteDXF : " & ex.Message)
        Finally
            ' Runs on both success and failure. The Nothing checks cover a failure before
            ' CreateGraphics or the Font constructor has run.
            If g IsNot Nothing Then g.Dispose()
            If LabelFont IsNot Nothing Then LabelFont.Dispose()
        End Try
    End Sub

 
End Class
