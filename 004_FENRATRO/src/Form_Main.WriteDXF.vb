' Exports a two-view DXF drawing of a post, bolted cleat, beam and flange plates: a cross-section
' at the caller's position, and to its right a plan of the flange plate with its staggered bolt
' pattern. Sizes are read from the form's text boxes, and the derived plate sizes are stored in
' the form-level Cleat_x, Cleat_y, Flange_x, Flange_y and Flange_z fields. Each outline, bolt,
' dimension line and label is passed to DXF_Rectangle, DXF_Line, DXF_Circle or DXF_Text with a
' name string such as "Beam" or "Dimension" as the first argument. DXF_BodyText, DXF_BlockBody and
' BlockIndex are reset before the first of those calls. Only after all drawing are these strings
' joined with the header and footer pieces and written out, one file line per "|"-separated piece.
Imports System.Math
Imports System.IO

Partial Public Class Form_Main
    Inherits Form

    ''' <summary>
    ''' Draws the section view with the post's lower-left corner at (xPos, yPos). The beam's bottom
    ''' face sits 50 units above yPos, and the post rises BEAM2 + 100, leaving 50 above and 50 below
    ''' the beam. The plan view is later placed at x = 500 whatever xPos is, so the gap between the
    ''' two views depends on the xPos passed in.
    ''' </summary>
    Private Sub WriteDXF(ByVal FileName As String, ByVal xPos As Integer, ByVal yPos As Integer)

        ' Any exception inside ends the export with a message box, so nothing propagates to the
        ' caller. This includes a text box that does not convert to a number.
        Try 'Write DXF text from individual components

            Dim iConEx As Integer = xPos 'Location of post inside wall cavity relative to welded end face of post
            Dim iPostX As Integer = 20 'Post width (x-direction, W80x20 is 80, Typically: [HSS46 to HSS56] x20 is 46-65.5)
            ' Equals yPos and is used only to place the cleat, so the cleat and the beam share one
            ' vertical origin.
            Dim iConY As Integer = yPos 'Verticle start position based upon 100 high post at global csys 0,0,0

            'Get values from text boxes so we can enter as single precision numbers
            Dim BEAM2 As Single = TextBox_BEAM2.Text 'Beam web depth
            ' These text-to-number conversions are implicit. Blank or non-numeric text throws
            ' here, before the StreamWriter is created, so a bad entry leaves no output file
            ' behind.
            Dim BEAM3 As Single = TextBox_BEAM3.Text 'Beam flange width
            Dim BEAM4 As Single = TextBox_BEAM4.Text 'Beam flange thickness
            Dim BEAM5 As Single = TextBox_BEAM5.Text 'Beam web thickness
            Dim STAG1 As Single = TextBox_STAG1.Text 'Welding stagger values from web of member (Typically 38.1)
            Dim STAG3 As Single = TextBox_STAG3.Text 'Flange bolt stagger (typical 50.0)
            ' FSPL3, FSPL2, BOLT2 and BOLT3 are Integers because they serve as loop bounds and
            ' branch tests below; fractional text is rounded to a whole number when converted.
            Dim FSPL3 As Integer = TextBox_FSPL3.Text 'Number of rows of flange fasteners (typically 2 for shear braces w/o transverse beams, or 3 for chevron (V-bracing))
            Dim FSPL1 As Single = TextBox_FSPL1.Text 'Flange plate thickness
            Dim FSPL2 As Integer = TextBox_FSPL2.Text 'Flange plate # of bolt rows 2 at top, 1 at bottom (for reg cipp) 3 at top, 2 at bottom (for chevron (cipp))
            Dim DIST1 As Single = TextBox_DIST1.Text 'Hortzontal distance to first row of bolts
            Dim DIST2 As Single = TextBox_DIST2.Text 'Verticle distance to first bolt 
            Dim DIST3 As Single = TextBox_DIST3.Text 'Bolt spacing
            Dim BOLT4 As Single = TextBox_BOLT4.Text 'Bolt diameter (3/4 inch for A325)
            ' STAG1v reads the same text box as STAG1, and STAG3v the same box as STAG3. The names
            ' ending in v are used in the plan view, the others in the section view.
            Dim STAG1v As Single = TextBox_STAG1.Text 'Verticle stagger from edge of pl / bolt (edge of bolt head to edge of flange in)
            Dim STAG2v As Single = TextBox_STAG2.Text 'Verticle stagger from edge of flange to edge of bolt (typical 1.5")
            Dim STAG3v As Single = TextBox_STAG3.Text 'Bolt pitch (distance between row 1 and 2)
            Dim STAG4v As Single = TextBox_STAG4.Text 'Ditance between bolt rows of plate (3")
            Dim BOLT2 As Integer = TextBox_BOLT2.Text 'Number of verticle bolts reqd 3 for cleat connection over 45 deg
            Dim BOLT3 As Integer = TextBox_BOLT3.Text 'Number of horizontal bolts for cleat connection x-dir
            ' The screen Graphics object serves only MeasureString, which sizes the dimension
            ' labels; nothing is drawn on the form.
            Dim Graph As Graphics = Me.CreateGraphics()
            Dim LabelFont As New Font("Courier New", 8)

            ' Example: DIST1 = 10, BOLT3 = 2, DIST3 = 75 and DIST2 = 38 give 10 + 75 + 76 = 161.
            ' That leaves DIST2 of edge distance past the last bolt column, which starts at DIST1
            ' + DIST2.
            Cleat_x = DIST1 + (BOLT3 - 1) * DIST3 + 2 * DIST2 'Cleat x dimension (long val for bolt quanity)
            ' Example: BOLT2 = 3, DIST3 = 75 and DIST2 = 38 give 150 + 76 = 226, with DIST2 of
            ' edge distance above the top row and below the bottom row.
            Cleat_y = (BOLT2 - 1) * DIST3 + 2 * DIST2 'Cleat y-dimension
            ' Example: DIST1 = 10, FSPL3 = 3, STAG3 = 50 and STAG1 = 38 give 10 + 100 + 76 = 186.
            ' The last flange bolt then sits STAG1 from the plate end.
            Flange_x = DIST1 + (FSPL3 - 1) * STAG3 + 2 * STAG1 'Flange plate length
            Flange_y = FSPL1 'Flange plate thickness
            ' Each edge carries STAG1v to the outer bolt row plus STAG2v to the inner row, and the
            ' two inner rows are STAG4v apart. Example: 38 + 38 on each side plus 76 gives 228.
            Flange_z = 2 * STAG1v + 2 * STAG2v + STAG4v 'Flange plate height

            Dim iWallLengthX As Integer 'Length of cavity space based on beam length (x direction)
            ' The beam drawn past the cleat is at least 250 long. With Cleat_x = 161, 211 falls
            ' below 250, so 250 is used; with Cleat_x = 220, the length becomes 270.
            If Cleat_x + 50 >= 250 Then
                iWallLengthX = Cleat_x + 50
            Else
                iWallLengthX = 250
            End If
            ' Creating the writer with only a path replaces any existing file of that name.
            Dim dxf As New StreamWriter(FileName)
            ' Cleared before any drawing call, so the text assembled at the end holds only what
            ' this export adds.
            DXF_BodyText = String.Empty
            DXF_BlockBody = String.Empty
            BlockIndex = 0
            'First lets draw all the header stuff axis etc.
            'Text for each component.

            'Lets start with cross section view.
            'Posts first

            'Post 1
            DXF_Rectangle("Post", xPos, yPos, 0, xPos + iPostX, yPos + BEAM2 + 100, 0)
            ' The cleat runs from the post face for Cleat_x and is centred on the beam depth. With
            ' BEAM2 = 300 and Cleat_y = 226, it spans 37 to 263 above the beam's bottom face.
            DXF_Rectangle("Cleat", xPos + iPostX, iConY + 50 + (BEAM2 - Cleat_y) / 2, 0, xPos + iPostX + Cleat_x, iConY + 50 + (BEAM2 + Cleat_y) / 2, 0)
            'Beam
            DXF_Line("Beam", xPos + iPostX + DIST1, yPos + 50, 0, xPos + iPostX + DIST1 + iWallLengthX, yPos + 50, 0)
            ' With the previous line, these four horizontal lines are the beam's outer flange
            ' faces at 0 and BEAM2 and its inner flange faces at BEAM4 and BEAM2 - BEAM4. All
            ' start at the web line DIST1 from the post face.
            DXF_Line("Beam", xPos + iPostX + DIST1, yPos + 50 + BEAM2, 0, xPos + iPostX + DIST1 + iWallLengthX, yPos + 50 + BEAM2, 0)
            DXF_Line("Beam", xPos + iPostX + DIST1, yPos + 50 + BEAM4, 0, xPos + iPostX + DIST1 + iWallLengthX, yPos + 50 + BEAM4, 0)
            DXF_Line("Beam", xPos + iPostX + DIST1, yPos + 50 + BEAM2 - BEAM4, 0, xPos + iPostX + DIST1 + iWallLengthX, yPos + 50 + BEAM2 - BEAM4, 0)


            'Web of beam
            If FSPL2 >= 2 Then 'Regular CIPP
                ' With FSPL2 of 2 or more, the web line at DIST1 is broken around the inner plate
                ' thickness inside each flange and around the cleat. Example: BEAM2 = 300, BEAM4 =
                ' 10, FSPL1 = 12 and Cleat_y = 226 give segments 0–10, 22–37, 263–278 and 290–300.
                DXF_Line("Beam", xPos + iPostX + DIST1, yPos + 50, 0, xPos + iPostX + DIST1, yPos + 50 + BEAM4, 0)
                DXF_Line("Beam", xPos + iPostX + DIST1, yPos + 50 + BEAM4 + FSPL1, 0, xPos + iPostX + DIST1, yPos + 50 + (BEAM2 - Cleat_y) / 2, 0)
                DXF_Line("Beam", xPos + iPostX + DIST1, yPos + 50 + (BEAM2 + Cleat_y) / 2, 0, xPos + iPostX + DIST1, yPos + 50 + BEAM2 - BEAM4 - FSPL1, 0)
                DXF_Line("Beam", xPos + iPostX + DIST1, yPos + 50 + BEAM2 - BEAM4, 0, xPos + iPostX + DIST1, yPos + 50 + BEAM2, 0)

                ' Closes the far end of the beam at DIST1 + iWallLengthX across the full depth;
                ' both branches draw this line.
                DXF_Line("Beam", xPos + iPostX + DIST1 + iWallLengthX, yPos + 50, 0, xPos + iPostX + DIST1 + iWallLengthX, yPos + 50 + BEAM2, 0)
            Else
                ' Without inner plates, the web line leaves a gap only over the cleat, for example
                ' 0–37 and 263–300.
                DXF_Line("Beam", xPos + iPostX + DIST1 + iWallLengthX, yPos + 50, 0, xPos + iPostX + DIST1 + iWallLengthX, yPos + 50 + BEAM2, 0)
                DXF_Line("Beam", xPos + iPostX + DIST1, yPos + 50, 0, xPos + iPostX + DIST1, yPos + 50 + (BEAM2 - Cleat_y) / 2, 0)
                DXF_Line("Beam", xPos + iPostX + DIST1, yPos + 50 + (BEAM2 + Cleat_y) / 2, 0, xPos + iPostX + DIST1, yPos + 50 + BEAM2, 0)
            End If

            'Fasteners
            For k As Integer = 1 To BOLT2
                ' Draws a grid of BOLT2 rows by BOLT3 columns at DIST3 pitch. The first bolt is
                ' DIST2 in from the web line and from the cleat's lower edge. A count below 1
                ' draws no bolts.
                For j As Integer = 1 To BOLT3
                    DXF_Circle("BOLT", xPos + iPostX + DIST1 + DIST2 + (j - 1) * DIST3, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (k - 1) * DIST3, 0, BOLT4 / 2)
                Next
            Next

            'Flange plates
            DXF_Rectangle("Flange", xPos + iPostX, yPos + 50 - Flange_y, 0, xPos + iPostX + Flange_x, yPos + 50, 0)
            ' The two outer flange plates lie against the beam's outer faces, one below the bottom
            ' face and one above the top. Each is Flange_y (= FSPL1) thick and Flange_x long from
            ' the post face.
            DXF_Rectangle("Flange", xPos + iPostX, yPos + 50 + BEAM2, 0, xPos + iPostX + Flange_x, yPos + 50 + BEAM2 + Flange_y, 0)

            'Flange bolts 3 sets at top
            For k As Integer = 1 To FSPL3
                ' Each bolt head is a rectangle BOLT4 wide and 3 tall, outside the plate and
                ' centred on DIST1 + STAG1 + STAG3·(k - 1). Example: 10 + 38 + 50 = 98 for k = 2.
                DXF_Rectangle("BOLT", xPos + iPostX + DIST1 + STAG1 + STAG3 * (k - 1) - (BOLT4 / 2), yPos + 50 - FSPL1 - 3, 0, xPos + iPostX + DIST1 + STAG1 + STAG3 * (k - 1) + (BOLT4 / 2), yPos + 50 - FSPL1, 0)
                'Fasteners at bottom 1 set
                DXF_Rectangle("BOLT", xPos + iPostX + DIST1 + STAG1 + STAG3 * (k - 1) - (BOLT4 / 2), yPos + 50 + BEAM2 + FSPL1, 0, xPos + iPostX + DIST1 + STAG1 + STAG3 * (k - 1) + (BOLT4 / 2), yPos + 50 + BEAM2 + FSPL1 + 3, 0)
            Next k

            'Middle section of bolts
            'Exterior flange plates for chevron
            If FSPL2 >= 2 Then
                ' Only with FSPL2 of 2 or more: inner plates against the inner flange faces,
                ' matching the gaps left in the web line above.
                DXF_Rectangle("Flange", xPos + iPostX, yPos + 50 + BEAM4, 0, xPos + iPostX + Flange_x, yPos + 50 + BEAM4 + Flange_y, 0)
                DXF_Rectangle("Flange", xPos + iPostX, yPos + 50 + BEAM2 - BEAM4 - Flange_y, 0, xPos + iPostX + Flange_x, yPos + 50 + BEAM2 - BEAM4, 0)
                For k As Integer = 1 To FSPL3
                    ' These bolt heads sit on the plate faces pointing into the beam, 3 units tall
                    ' like the outer ones.
                    DXF_Rectangle("BOLT", xPos + iPostX + DIST1 + STAG1 + STAG3 * (k - 1) - (BOLT4 / 2), yPos + 50 + BEAM4 + FSPL1, 0, xPos + iPostX + DIST1 + STAG1 + STAG3 * (k - 1) + (BOLT4 / 2), yPos + 50 + BEAM4 + FSPL1 + 3, 0)
                    DXF_Rectangle("BOLT", xPos + iPostX + DIST1 + STAG1 + STAG3 * (k - 1) - (BOLT4 / 2), yPos + 50 + BEAM2 - BEAM4 - FSPL1 - 3, 0, xPos + iPostX + DIST1 + STAG1 + STAG3 * (k - 1) + (BOLT4 / 2), yPos + 50 + BEAM2 - BEAM4 - FSPL1, 0)
                Next k
            End If


            'Dimension picks for layout
            'x-direction Post to flange Dimensions
            DXF_Line("Dimension", xPos + iPostX, yPos + 40 - FSPL1, 0, xPos + iPostX + Cleat_x, yPos + 40 - FSPL1, 0)

            'Post to cleat dimension x-direction
            DXF_Line("Dimension", xPos + iPostX, yPos + 40 - FSPL1, 0, xPos + iPostX + 2, yPos + 40 - FSPL1 + 2, 0)
            ' Every dimension end mark is two 2-unit diagonal strokes meeting at the end point.
            ' Here they open to the right, toward the span being measured.
            DXF_Line("Dimension", xPos + iPostX, yPos + 40 - FSPL1, 0, xPos + iPostX + 2, yPos + 40 - FSPL1 - 2, 0)

            'Cleat to web dimension
            DXF_Line("Dimension", xPos + iPostX + DIST1, yPos + 40 - FSPL1, 0, xPos + iPostX + DIST1 - 2, yPos + 40 - FSPL1 + 2, 0)
            ' The strokes open to the left, closing the post-face-to-web span of DIST1. The
            ' dimension row runs 10 below the outer plate and the labels 15 further down.
            DXF_Line("Dimension", xPos + iPostX + DIST1, yPos + 40 - FSPL1, 0, xPos + iPostX + DIST1 - 2, yPos + 40 - FSPL1 - 2, 0)

            'Text for cleat to web dimension
            DXF_Text("Dimension", xPos + iPostX + DIST1 / 2 - Graph.MeasureString(DIST1, LabelFont).Width / 4, yPos + 25 - FSPL1, 0, LabelFont.Size, DIST1)

            'Web to bolt ldim
            DXF_Line("Dimension", xPos + iPostX + DIST1, yPos + 40 - FSPL1, 0, xPos + iPostX + DIST1 + 2, yPos + 40 - FSPL1 + 2, 0)
            ' Each label starts at its span's midpoint, less a quarter of the value's measured
            ' screen width in 8-point Courier New. Longer numbers are therefore shifted further
            ' left.
            DXF_Line("Dimension", xPos + iPostX + DIST1, yPos + 40 - FSPL1, 0, xPos + iPostX + DIST1 + 2, yPos + 40 - FSPL1 - 2, 0)
            ' Marks the DIST2 span from the web line to the first bolt column.
            DXF_Line("Dimension", xPos + iPostX + DIST1 + DIST2, yPos + 40 - FSPL1, 0, xPos + iPostX + DIST1 + DIST2 + 2, yPos + 40 - FSPL1 + 2, 0)
            DXF_Line("Dimension", xPos + iPostX + DIST1 + DIST2, yPos + 40 - FSPL1, 0, xPos + iPostX + DIST1 + DIST2 + 2, yPos + 40 - FSPL1 - 2, 0)
            'Text for web to bolt dimension
            DXF_Text("Dimension", xPos + iPostX + DIST1 + DIST2 / 2 - Graph.MeasureString(DIST2, LabelFont).Width / 4, yPos + 25 - FSPL1, 0, LabelFont.Size, DIST2)

            'All the below will refer to the lowest bolts on the cleat
            'Bolt to end of cleat dimension
            DXF_Line("Dimension", xPos + iPostX + Cleat_x - DIST2, yPos + 40 - FSPL1, 0, xPos + iPostX + Cleat_x - DIST2 + 2, yPos + 40 - FSPL1 + 2, 0)
            ' Marks the DIST2 span from the last bolt column to the cleat end. Because Cleat_x
            ' adds 2·DIST2, this span equals the first one.
            DXF_Line("Dimension", xPos + iPostX + Cleat_x - DIST2, yPos + 40 - FSPL1, 0, xPos + iPostX + Cleat_x - DIST2 + 2, yPos + 40 - FSPL1 - 2, 0)
            DXF_Line("Dimension", xPos + iPostX + Cleat_x, yPos + 40 - FSPL1, 0, xPos + iPostX + Cleat_x - 2, yPos + 40 - FSPL1 + 2, 0)
            DXF_Line("Dimension", xPos + iPostX + Cleat_x, yPos + 40 - FSPL1, 0, xPos + iPostX + Cleat_x - 2, yPos + 40 - FSPL1 - 2, 0)
            'Text for bolt to edge of cleat dimension
            DXF_Text("Dimension", xPos + iPostX + Cleat_x - DIST2 / 2 - Graph.MeasureString(DIST2, LabelFont).Width / 4, yPos + 25 - FSPL1, 0, LabelFont.Size, DIST2)

            'Next pick spacing for fasteners at bottom.
            For k As Integer = 1 To BOLT3 - 1
                ' One span per gap between adjacent bolt columns, so no spans when BOLT3 is 1 or
                ' less. For k = 1, the span runs from DIST1 + DIST2 to DIST1 + DIST2 + DIST3.
                DXF_Line("Dimension", xPos + iPostX + DIST1 + DIST2 + (k - 1) * DIST3, yPos + 40 - FSPL1, 0, xPos + iPostX + DIST1 + DIST2 + (k - 1) * DIST3 + 2, yPos + 40 - FSPL1 + 2, 0)
                DXF_Line("Dimension", xPos + iPostX + DIST1 + DIST2 + (k - 1) * DIST3, yPos + 40 - FSPL1, 0, xPos + iPostX + DIST1 + DIST2 + (k - 1) * DIST3 + 2, yPos + 40 - FSPL1 - 2, 0)
                DXF_Line("Dimension", xPos + iPostX + DIST1 + DIST2 + k * DIST3, yPos + 40 - FSPL1, 0, xPos + iPostX + DIST1 + DIST2 + k * DIST3 - 2, yPos + 40 - FSPL1 + 2, 0)
                DXF_Line("Dimension", xPos + iPostX + DIST1 + DIST2 + k * DIST3, yPos + 40 - FSPL1, 0, xPos + iPostX + DIST1 + DIST2 + k * DIST3 - 2, yPos + 40 - FSPL1 - 2, 0)
                'Text for bolt spacing
                DXF_Text("Dimension", xPos + iPostX + DIST1 + DIST2 + (k - 1) * DIST3 + DIST3 / 2 - Graph.MeasureString(DIST3, LabelFont).Width / 4, yPos + 25 - FSPL1, 0, LabelFont.Size, DIST3)
            Next

            'Y-dimension (verticle dimensions)
            'Flange and post
            DXF_Line("Dimension", xPos + iPostX, yPos + 50 + BEAM2 + 20 + FSPL1, 0, xPos + iPostX + Flange_x, yPos + 50 + BEAM2 + 20 + FSPL1, 0)
            ' The flange plate length line sits 20 above the top outer plate, and its label is
            ' placed 5 above the plate, below that line.
            DXF_Line("Dimension", xPos + iPostX, yPos + 50 + BEAM2 + 20 + FSPL1, 0, xPos + iPostX + 2, yPos + 50 + BEAM2 + 20 + FSPL1 + 2, 0)
            DXF_Line("Dimension", xPos + iPostX, yPos + 50 + BEAM2 + 20 + FSPL1, 0, xPos + iPostX + 2, yPos + 50 + BEAM2 + 20 + FSPL1 - 2, 0)
            DXF_Line("Dimension", xPos + iPostX + Flange_x, yPos + 50 + BEAM2 + 20 + FSPL1, 0, xPos + iPostX + Flange_x - 2, yPos + 50 + BEAM2 + 20 + FSPL1 + 2, 0)
            DXF_Line("Dimension", xPos + iPostX + Flange_x, yPos + 50 + BEAM2 + 20 + FSPL1, 0, xPos + iPostX + Flange_x - 2, yPos + 50 + BEAM2 + 20 + FSPL1 - 2, 0)
            'Text for Flange and post
            DXF_Text("Dimension", xPos + iPostX + Flange_x / 2 - Graph.MeasureString(Flange_x, LabelFont).Width / 4, yPos + 50 + BEAM2 + 5 + FSPL1, 0, LabelFont.Size, Flange_x)

            'Flange to first bolt585 gap
            DXF_Line("Dimension", xPos + iPostX + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2, 0, xPos + iPostX + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2, 0)
            ' Vertical cleat dimensions run 15 to the right of the cleat end. The first covers
            ' DIST2 from the cleat's lower edge to the lowest bolt row.
            DXF_Line("Dimension", xPos + iPostX + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2, 0, xPos + iPostX + Cleat_x + 15 + 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + 2, 0)
            DXF_Line("Dimension", xPos + iPostX + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2, 0, xPos + iPostX + Cleat_x + 15 - 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + 2, 0)
            DXF_Line("Dimension", xPos + iPostX + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2, 0, xPos + iPostX + Cleat_x + 15 + 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 - 2, 0)
            DXF_Line("Dimension", xPos + iPostX + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2, 0, xPos + iPostX + Cleat_x + 15 - 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 - 2, 0)
            'Text for Flange to first bolt gap
            DXF_Text("Dimension", xPos + iPostX + Cleat_x + 20, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 / 2 - Graph.MeasureString(DIST2, LabelFont).Width / 4, 0, LabelFont.Size, DIST2)

            'last bolt to edge of cleat
            DXF_Line("Dimension", xPos + iPostX + Cleat_x + 15, yPos + 50 + (BEAM2 + Cleat_y) / 2 - DIST2, 0, xPos + iPostX + Cleat_x + 15, yPos + 50 + (BEAM2 + Cleat_y) / 2, 0)
            ' Mirrors the lower span at the top: DIST2 from the highest bolt row to the cleat's
            ' upper edge.
            DXF_Line("Dimension", xPos + iPostX + Cleat_x + 15, yPos + 50 + (BEAM2 + Cleat_y) / 2 - DIST2, 0, xPos + iPostX + Cleat_x + 15 + 2, yPos + 50 + (BEAM2 + Cleat_y) / 2 - DIST2 + 2, 0)
            DXF_Line("Dimension", xPos + iPostX + Cleat_x + 15, yPos + 50 + (BEAM2 + Cleat_y) / 2 - DIST2, 0, xPos + iPostX + Cleat_x + 15 - 2, yPos + 50 + (BEAM2 + Cleat_y) / 2 - DIST2 + 2, 0)
            DXF_Line("Dimension", xPos + iPostX + Cleat_x + 15, yPos + 50 + (BEAM2 + Cleat_y) / 2, 0, xPos + iPostX + Cleat_x + 15 + 2, yPos + 50 + (BEAM2 + Cleat_y) / 2 - 2, 0)
            DXF_Line("Dimension", xPos + iPostX + Cleat_x + 15, yPos + 50 + (BEAM2 + Cleat_y) / 2, 0, xPos + iPostX + Cleat_x + 15 - 2, yPos + 50 + (BEAM2 + Cleat_y) / 2 - 2, 0)
            'Text for last bolt to edge of cleat
            DXF_Text("Dimension", xPos + iPostX + Cleat_x + 20, yPos + 50 + (BEAM2 + Cleat_y) / 2 - DIST2 / 2 - Graph.MeasureString(DIST2, LabelFont).Width / 4, 0, LabelFont.Size, DIST2)

            'Next pick spacing for fasteners (Typical for (#) number of verticle rows)
            For k As Integer = 1 To BOLT2 - 1
                ' One span per gap between bolt rows, so no spans when BOLT2 is 1 or less. The
                ' labels sit 20 right of the cleat end.
                DXF_Line("Dimension", xPos + iPostX + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (k - 1) * DIST3, 0, xPos + iPostX + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + k * DIST3, 0)
                DXF_Line("Dimension", xPos + iPostX + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (k - 1) * DIST3, 0, xPos + iPostX + Cleat_x + 15 + 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (k - 1) * DIST3 + 2, 0)
                DXF_Line("Dimension", xPos + iPostX + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (k - 1) * DIST3, 0, xPos + iPostX + Cleat_x + 15 - 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (k - 1) * DIST3 + 2, 0)
                DXF_Line("Dimension", xPos + iPostX + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + k * DIST3, 0, xPos + iPostX + Cleat_x + 15 + 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + k * DIST3 - 2, 0)
                DXF_Line("Dimension", xPos + iPostX + Cleat_x + 15, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + k * DIST3, 0, xPos + iPostX + Cleat_x + 15 - 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + k * DIST3 - 2, 0)
                'Text for bolt to bolt spacing
                DXF_Text("Dimension", xPos + iPostX + Cleat_x + 20, yPos + 50 + (BEAM2 - Cleat_y) / 2 + DIST2 + (k - 1) * DIST3 + DIST3 / 2 - Graph.MeasureString(DIST3, LabelFont).Width / 4, 0, LabelFont.Size, DIST3)
            Next

            'Cleat thickness
            DXF_Line("Dimension", xPos + iPostX + Cleat_x + 40, yPos + 50 + (BEAM2 - Cleat_y) / 2, 0, xPos + iPostX + Cleat_x + 40, yPos + 50 + (BEAM2 + Cleat_y) / 2, 0)
            ' The overall cleat height, Cleat_y, is measured 40 right of the cleat end. Its label
            ' is centred on BEAM2 / 2 because the cleat is centred on the beam depth.
            DXF_Line("Dimension", xPos + iPostX + Cleat_x + 40, yPos + 50 + (BEAM2 - Cleat_y) / 2, 0, xPos + iPostX + Cleat_x + 40 + 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + 2, 0)
            DXF_Line("Dimension", xPos + iPostX + Cleat_x + 40, yPos + 50 + (BEAM2 - Cleat_y) / 2, 0, xPos + iPostX + Cleat_x + 40 - 2, yPos + 50 + (BEAM2 - Cleat_y) / 2 + 2, 0)
            DXF_Line("Dimension", xPos + iPostX + Cleat_x + 40, yPos + 50 + (BEAM2 + Cleat_y) / 2, 0, xPos + iPostX + Cleat_x + 40 + 2, yPos + 50 + (BEAM2 + Cleat_y) / 2 - 2, 0)
            DXF_Line("Dimension", xPos + iPostX + Cleat_x + 40, yPos + 50 + (BEAM2 + Cleat_y) / 2, 0, xPos + iPostX + Cleat_x + 40 - 2, yPos + 50 + (BEAM2 + Cleat_y) / 2 - 2, 0)
            'Text for cleat thickness
            DXF_Text("Dimension", xPos + iPostX + Cleat_x + 45, yPos + 50 + BEAM2 / 2 - Graph.MeasureString(Cleat_y, LabelFont).Width / 4, 0, LabelFont.Size, Cleat_y)

            'Beam depth
            DXF_Line("Dimension", xPos + iPostX + DIST1 + iWallLengthX + 10, yPos + 50, 0, xPos + iPostX + DIST1 + iWallLengthX + 10, yPos + 50 + BEAM2, 0)
            ' The beam depth dimension stands 10 past the beam's far end line.
            DXF_Line("Dimension", xPos + iPostX + DIST1 + iWallLengthX + 10, yPos + 50, 0, xPos + iPostX + DIST1 + iWallLengthX + 10 + 2, yPos + 50 + 2, 0)
            DXF_Line("Dimension", xPos + iPostX + DIST1 + iWallLengthX + 10, yPos + 50, 0, xPos + iPostX + DIST1 + iWallLengthX + 10 - 2, yPos + 50 + 2, 0)
            DXF_Line("Dimension", xPos + iPostX + DIST1 + iWallLengthX + 10, yPos + 50 + BEAM2, 0, xPos + iPostX + DIST1 + iWallLengthX + 10 + 2, yPos + 50 + BEAM2 - 2, 0)
            DXF_Line("Dimension", xPos + iPostX + DIST1 + iWallLengthX + 10, yPos + 50 + BEAM2, 0, xPos + iPostX + DIST1 + iWallLengthX + 10 - 2, yPos + 50 + BEAM2 - 2, 0)
            DXF_Text("Dimension", xPos + iPostX + DIST1 + iWallLengthX + 15, yPos + 50 + BEAM2 / 2 - Graph.MeasureString(BEAM2, LabelFont).Width / 4, 0, LabelFont.Size, BEAM2)

            'Begin detailed drawing of flange
            'Move drawing to the right
            xPos = 500

            'Posts first

            'Post 1
            DXF_Rectangle("POST", xPos, yPos, 0, xPos + iPostX, yPos + Flange_z + 100, 0)
            ' In the plan view, the plate starts 50 above yPos and is Flange_z tall, and the post
            ' rises Flange_z + 100, leaving 50 clear above and below.
            DXF_Rectangle("FLANGE", xPos + iPostX, yPos + 50, 0, xPos + iPostX + Flange_x, yPos + 50 + Flange_z, 0)


            ' The web is BEAM5 wide and centred on the plate's mid-height, Flange_z / 2. This line
            ' closes the web at the beam's far end.
            DXF_Line("Beam", xPos + iPostX + DIST1 + iWallLengthX, yPos + 50 + Flange_z / 2 - BEAM5 / 2, 0, xPos + iPostX + DIST1 + iWallLengthX, yPos + 50 + Flange_z / 2 + BEAM5 / 2, 0)
            ' When the plate is at least as tall as the web is thick, the web edges run from the
            ' plate's far end and stay hidden within the plate height.
            If Flange_z >= BEAM5 Then
                DXF_Line("Beam", xPos + iPostX + Flange_x, yPos + 50 + Flange_z / 2 - BEAM5 / 2, 0, xPos + iPostX + DIST1 + iWallLengthX, yPos + 50 + Flange_z / 2 - BEAM5 / 2, 0)
                DXF_Line("Beam", xPos + iPostX + Flange_x, yPos + 50 + Flange_z / 2 + BEAM5 / 2, 0, xPos + iPostX + DIST1 + iWallLengthX, yPos + 50 + Flange_z / 2 + BEAM5 / 2, 0)
            Else
                ' Otherwise the web edges start at the web line DIST1. Two vertical strokes then
                ' join each web edge to the nearer plate edge.
                DXF_Line("Beam", xPos + iPostX + DIST1, yPos + 50 + Flange_z / 2 - BEAM5 / 2, 0, xPos + iPostX + DIST1 + iWallLengthX, yPos + 50 + Flange_z / 2 - BEAM5 / 2, 0)
                DXF_Line("Beam", xPos + iPostX + DIST1, yPos + 50 + Flange_z / 2 + BEAM5 / 2, 0, xPos + iPostX + DIST1 + iWallLengthX, yPos + 50 + Flange_z / 2 + BEAM5 / 2, 0)

                DXF_Line("Beam", xPos + iPostX + DIST1, yPos + 50 + Flange_z / 2 - BEAM5 / 2, 0, xPos + iPostX + DIST1, yPos + 50, 0)
                DXF_Line("Beam", xPos + iPostX + DIST1, yPos + 50 + Flange_z / 2 + BEAM5 / 2, 0, xPos + iPostX + DIST1, yPos + 50 + Flange_z, 0)
            End If
            'Fasteners
            For k As Integer = 1 To FSPL3
                ' Odd-numbered bolt columns sit STAG1v from each plate edge, and even ones STAG1v
                ' + STAG2v. With FSPL3 = 3, columns 1 and 3 are outer and column 2 is inner,
                ' giving a staggered pattern.
                If k Mod 2 = 1 Then
                    DXF_Circle("BOLT", xPos + iPostX + DIST1 + STAG1v + STAG3v * (k - 1), yPos + 50 + STAG1v, 0, BOLT4 / 2)
                    DXF_Circle("BOLT", xPos + iPostX + DIST1 + STAG1v + STAG3v * (k - 1), yPos + 50 + Flange_z - STAG1v, 0, BOLT4 / 2)
                Else
                    DXF_Circle("BOLT", xPos + iPostX + DIST1 + STAG1v + STAG3v * (k - 1), yPos + 50 + STAG1v + STAG2v, 0, BOLT4 / 2)
                    DXF_Circle("BOLT", xPos + iPostX + DIST1 + STAG1v + STAG3v * (k - 1), yPos + 50 + Flange_z - STAG1v - STAG2v, 0, BOLT4 / 2)
                End If
            Next

            'Dimension picks for flange plate layout

            'x-direction
            DXF_Line("Dimension", xPos + iPostX, yPos + 30, 0, xPos + iPostX + Flange_x, yPos + 30, 0)

            'Post to bolt dimension x-direction
            DXF_Line("Dimension", xPos + iPostX, yPos + 30, 0, xPos + iPostX + 2, yPos + 30 - 2, 0)
            ' The plan x-dimension row lies 20 below the plate, with labels 40 below it. The marks
            ' here open toward the post face.
            DXF_Line("Dimension", xPos + iPostX, yPos + 30, 0, xPos + iPostX + 2, yPos + 30 + 2, 0)

            'bolt to web dimension
            DXF_Line("Dimension", xPos + iPostX + DIST1, yPos + 30, 0, xPos + iPostX + DIST1 - 2, yPos + 30 - 2, 0)
            ' Closes the DIST1 span at the web line.
            DXF_Line("Dimension", xPos + iPostX + DIST1, yPos + 30, 0, xPos + iPostX + DIST1 - 2, yPos + 30 + 2, 0)

            'Text for web to bolt dimension
            DXF_Text("Dimension", xPos + iPostX + DIST1 / 2 - Graph.MeasureString(DIST1, LabelFont).Width / 4, yPos + 10, 0, LabelFont.Size, DIST1)

            'web to bolt  dimension
            DXF_Line("Dimension", xPos + iPostX + DIST1, yPos + 30, 0, xPos + iPostX + DIST1 + 2, yPos + 30 - 2, 0)
            DXF_Line("Dimension", xPos + iPostX + DIST1, yPos + 30, 0, xPos + iPostX + DIST1 + 2, yPos + 30 + 2, 0)
            DXF_Line("Dimension", xPos + iPostX + DIST1 + STAG1v, yPos + 30, 0, xPos + iPostX + DIST1 + STAG1v - 2, yPos + 30 - 2, 0)
            ' Marks the STAG1v span from the web line to the first bolt column.
            DXF_Line("Dimension", xPos + iPostX + DIST1 + STAG1v, yPos + 30, 0, xPos + iPostX + DIST1 + STAG1v - 2, yPos + 30 + 2, 0)
            'Text for web to bolt  dimension
            DXF_Text("Dimension", xPos + iPostX + DIST1 + STAG1v / 2 - Graph.MeasureString(STAG1v, LabelFont).Width / 4, yPos + 10, 0, LabelFont.Size, STAG1v)

            'bolt to edge of flange dimension
            DXF_Line("Dimension", xPos + iPostX + Flange_x, yPos + 30, 0, xPos + iPostX + Flange_x - 2, yPos + 30 - 2, 0)
            DXF_Line("Dimension", xPos + iPostX + Flange_x, yPos + 30, 0, xPos + iPostX + Flange_x - 2, yPos + 30 + 2, 0)

            DXF_Line("Dimension", xPos + iPostX + Flange_x - STAG1v, yPos + 30, 0, xPos + iPostX + Flange_x - STAG1v + 2, yPos + 30 - 2, 0)
            ' The last bolt column is STAG1v from the plate end, because Flange_x reserves 2·STAG1
            ' beyond the column pitches.
            DXF_Line("Dimension", xPos + iPostX + Flange_x - STAG1v, yPos + 30, 0, xPos + iPostX + Flange_x - STAG1v + 2, yPos + 30 + 2, 0)
            'Text for web to bolt  dimension
            DXF_Text("Dimension", xPos + iPostX + Flange_x - STAG1v / 2 - Graph.MeasureString(STAG1v, LabelFont).Width / 4, yPos + 10, 0, LabelFont.Size, STAG1v)

            'Next pick spacing
            For k As Integer = 1 To FSPL3 - 1
                ' One STAG3v span per gap between bolt columns, so no spans when FSPL3 is 1 or
                ' less.
                DXF_Line("Dimension", xPos + iPostX + DIST1 + STAG1v + (k - 1) * STAG3v, yPos + 30, 0, xPos + iPostX + DIST1 + STAG1v + (k - 1) * STAG3v + 2, yPos + 30 - 2, 0)
                DXF_Line("Dimension", xPos + iPostX + DIST1 + STAG1v + (k - 1) * STAG3v, yPos + 30, 0, xPos + iPostX + DIST1 + STAG1v + (k - 1) * STAG3v + 2, yPos + 30 + 2, 0)
                DXF_Line("Dimension", xPos + iPostX + DIST1 + STAG1v + k * STAG3v, yPos + 30, 0, xPos + iPostX + DIST1 + STAG1v + k * STAG3v - 2, yPos + 30 - 2, 0)
                DXF_Line("Dimension", xPos + iPostX + DIST1 + STAG1v + k * STAG3v, yPos + 30, 0, xPos + iPostX + DIST1 + STAG1v + k * STAG3v - 2, yPos + 30 + 2, 0)
                'Text for bolt spacing
                DXF_Text("Dimension", xPos + iPostX + DIST1 + STAG1v + (k - 1) * STAG3v + STAG3v / 2 - Graph.MeasureString(STAG3v, LabelFont).Width / 4, yPos + 10, 0, LabelFont.Size, STAG3v)
            Next

            'Below here are verticle dimensions
            DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50, 0, xPos + iPostX + Flange_x + 20, yPos + 50 + Flange_z, 0)
            DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50, 0, xPos + iPostX + Flange_x + 20 - 2, yPos + 50 + 2, 0)
            ' Vertical plan dimensions run 20 right of the plate end, with labels 30 right of it.
            ' These marks close the bottom plate edge.
            DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50, 0, xPos + iPostX + Flange_x + 20 + 2, yPos + 50 + 2, 0)
            'Must have out vars like dist and flange too... fasteners are relative to centers
            '                         5,75
            DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50 + STAG1v, 0, xPos + iPostX + Flange_x + 20 - 2, yPos + 50 + STAG1v - 2, 0)
            ' Closes the STAG1v span from the bottom plate edge to the outer bolt row.
            DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50 + STAG1v, 0, xPos + iPostX + Flange_x + 20 + 2, yPos + 50 + STAG1v - 2, 0)
            'Text for staggerat top of plate

            DXF_Text("Dimension", xPos + iPostX + Flange_x + 30, yPos + 50 + STAG1v / 2 - Graph.MeasureString(STAG1v, LabelFont).Width / 4, 0, LabelFont.Size, STAG1v)
            DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50 + Flange_z, 0, xPos + iPostX + Flange_x + 20 - 2, yPos + 50 + Flange_z - 2, 0)
            DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50 + Flange_z, 0, xPos + iPostX + Flange_x + 20 + 2, yPos + 50 + Flange_z - 2, 0)
            DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50 + Flange_z - STAG1v, 0, xPos + iPostX + Flange_x + 20 - 2, yPos + 50 + Flange_z - STAG1v + 2, 0)
            ' Mirrors the top edge: STAG1v from the upper outer bolt row to the top plate edge.
            DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50 + Flange_z - STAG1v, 0, xPos + iPostX + Flange_x + 20 + 2, yPos + 50 + Flange_z - STAG1v + 2, 0)

            'Text for bottom stagger
            DXF_Text("Dimension", xPos + iPostX + Flange_x + 30, yPos + 50 + Flange_z - STAG1v / 2 - Graph.MeasureString(STAG1v, LabelFont).Width / 4, 0, LabelFont.Size, STAG1v)

            ' Only a positive STAG2v separates the inner bolt rows from the outer ones. With zero,
            ' odd and even columns share the same heights, so there is no stagger span to
            ' dimension.
            If STAG2v > 0 Then 'Regular cipp
                '                         2.25
                DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50 + STAG1v, 0, xPos + iPostX + Flange_x + 20 - 2, yPos + 50 + STAG1v + 2, 0)
                ' Marks at the outer row open upward, starting the STAG2v span to the inner row.
                DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50 + STAG1v, 0, xPos + iPostX + Flange_x + 20 + 2, yPos + 50 + STAG1v + 2, 0)
                '          1.5
                DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50 + STAG1v + STAG2v, 0, xPos + iPostX + Flange_x + 20 - 2, yPos + 50 + STAG1v + STAG2v - 2, 0)
                DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50 + STAG1v + STAG2v, 0, xPos + iPostX + Flange_x + 20 + 2, yPos + 50 + STAG1v + STAG2v - 2, 0)

                'Text for stagger at top of plate
                DXF_Text("Dimension", xPos + iPostX + Flange_x + 30, yPos + 50 + STAG1v + STAG2v / 2 - Graph.MeasureString(STAG2v, LabelFont).Width / 4, 0, LabelFont.Size, STAG2v)

                DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50 + Flange_z - STAG1v, 0, xPos + iPostX + Flange_x + 20 - 2, yPos + 50 + Flange_z - STAG1v - 2, 0)
                DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50 + Flange_z - STAG1v, 0, xPos + iPostX + Flange_x + 20 + 2, yPos + 50 + Flange_z - STAG1v - 2, 0)

                ' At the top, the STAG2v span runs from the upper inner row to the upper outer
                ' row.
                DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50 + Flange_z - STAG1v - STAG2v, 0, xPos + iPostX + Flange_x + 20 - 2, yPos + 50 + Flange_z - STAG1v - STAG2v + 2, 0)
                DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50 + Flange_z - STAG1v - STAG2v, 0, xPos + iPostX + Flange_x + 20 + 2, yPos + 50 + Flange_z - STAG1v - STAG2v + 2, 0)
                'Text for bottom stagger
                DXF_Text("Dimension", xPos + iPostX + Flange_x + 30, yPos + 50 + Flange_z - STAG1v - STAG2v / 2 - Graph.MeasureString(STAG2v, LabelFont).Width / 4, 0, LabelFont.Size, STAG2v)

            End If

            'distance from first bolt to last bolt
            DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50 + STAG1v + STAG2v, 0, xPos + iPostX + Flange_x + 20 - 2, yPos + 50 + STAG1v + STAG2v + 2, 0)
            ' Spans STAG4v between the two inner bolt rows. Example: STAG1v = 38, STAG2v = 38 and
            ' STAG4v = 76 give 76 to 152 above the plate's bottom edge.
            DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50 + STAG1v + STAG2v, 0, xPos + iPostX + Flange_x + 20 + 2, yPos + 50 + STAG1v + STAG2v + 2, 0)

            DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50 + STAG1v + STAG2v + STAG4v, 0, xPos + iPostX + Flange_x + 20 - 2, yPos + 50 + STAG1v + STAG2v + STAG4v - 2, 0)
            DXF_Line("Dimension", xPos + iPostX + Flange_x + 20, yPos + 50 + STAG1v + STAG2v + STAG4v, 0, xPos + iPostX + Flange_x + 20 + 2, yPos + 50 + STAG1v + STAG2v + STAG4v - 2, 0)
            'Text for first bolt to last bolt
            DXF_Text("Dimension", xPos + iPostX + Flange_x + 30, yPos + 50 + STAG1v + STAG2v + STAG4v / 2 - Graph.MeasureString(STAG4v, LabelFont).Width / 4, 0, LabelFont.Size, STAG4v)

            Dim DXFText As String
            Dim DXFLines() As String 'Temp str array to hold the dxf text file

            ' The block text is placed before the body text, each between its own header and
            ' footer. The pieces use "|" as a line separator.
            DXFText = DXF_Header() & DXF_BlockHeader() & DXF_BlockBody & DXF_BlockFooter() & DXF_BodyHeader() & DXF_BodyText & DXF_BodyFooter() & DXF_Footer()
            ' Each "|"-separated piece becomes one file line, so a label value containing "|"
            ' would be split across lines.
            DXFLines = Split(DXFText, "|")

            For Each s As String In DXFLines
                dxf.WriteLine(s)
            Next

            ' Closing flushes the buffered text to disk; until then the file may be incomplete.
            dxf.Close()
            LabelFont.Dispose()
            ' The font and graphics are released only after a successful write.
            Graph.Dispose()

        Catch ex As Exception
            ' Reports failures from conversion, file access or drawing in a message box; the
            ' export simply stops without retrying.
            MessageBox.Show("Error on WriteDXF : " & ex.Message)
        End Try
    End Sub

End Class
