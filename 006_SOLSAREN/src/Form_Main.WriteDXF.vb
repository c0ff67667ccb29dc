Imports System.IO

Partial Public Class Form_Main
    Inherits Form

    ''' <summary>
    ''' Writes the connection as Panel_Draw shows it, at (xPos, yPos), into a DXF file: support,
    ''' plate, bolts, beam lines and the dimension chains, each on its layer. Every input is reread
    ''' from the text boxes. Any failure ends in a message box and is not passed to the caller.
    ''' </summary>
    Private Sub WriteDXF(ByVal FileName As String, ByVal xPos As Integer, ByVal yPos As Integer)

        Try 'Write DXF text from individual components

            Dim iPostX As Integer = 20 'Support width
            ' Text is converted by implicit conversion, so empty or non-numeric text throws here,
            ' before the output file is opened.
            Dim BEAM2 As Single = TextBox_BEAM2.Text 'Beam depth
            Dim BEAM4 As Single = TextBox_BEAM4.Text 'Beam flange thickness
            Dim BEAM6 As Single = TextBox_BEAM6.Text 'Fillet radius
            Dim DIST1 As Single = TextBox_DIST1.Text 'Set back distance
            Dim DIST2 As Single = TextBox_DIST2.Text 'Bolt edge distance
            Dim DIST3 As Single = TextBox_DIST3.Text 'Bolt spacing
            Dim BOLT4 As Single = TextBox_BOLT4.Text 'Bolt diameter
            Dim BOLT2 As Integer = TextBox_BOLT2.Text 'Bolt rows
            Dim BOLT3 As Integer = TextBox_BOLT3.Text 'Bolt columns
            Dim TextSize As Single = New Font("Courier New", 8).Size

            ' Plate size as in Panel_Draw: DIST1 + (BOLT3 - 1) * DIST3 + 2 * DIST2 wide and
            ' (BOLT2 - 1) * DIST3 + 2 * DIST2 high, centred on the beam depth.
            Cleat_x = DIST1 + (BOLT3 - 1) * DIST3 + 2 * DIST2
            Cleat_y = (BOLT2 - 1) * DIST3 + 2 * DIST2
            Dim yPlate As Single = yPos + 50 + (BEAM2 - Cleat_y) / 2

            ' The beam runs at least 250, or 50 past the plate.
            Dim iWallLengthX As Integer
            If Cleat_x + 50 >= 250 Then
                iWallLengthX = Cleat_x + 50
            Else
                iWallLengthX = 250
            End If
            ' Opening the file truncates any existing file of that name.
            Dim dxf As New StreamWriter(FileName)
            ' The shared bodies are cleared so output from an earlier export does not reappear.
            DXF_BodyText = String.Empty
            DXF_BlockBody = String.Empty
            BlockIndex = 0

            'Support and plate
            DXF_Rectangle("Post", xPos, yPos, 0, xPos + iPostX, yPos + BEAM2 + 100, 0)
            DXF_Rectangle("Cleat", xPos + iPostX, yPlate, 0, xPos + iPostX + Cleat_x, yPlate + Cleat_y, 0)

            'Beam: flanges, inner flange lines, web lines and the two ends
            Dim xBeam As Single = xPos + iPostX + DIST1
            DXF_Line("Beam", xBeam, yPos + 50, 0, xBeam + iWallLengthX, yPos + 50, 0)
            DXF_Line("Beam", xBeam, yPos + 50 + BEAM2, 0, xBeam + iWallLengthX, yPos + 50 + BEAM2, 0)
            DXF_Line("Beam", xBeam, yPos + 50 + BEAM4, 0, xBeam + iWallLengthX, yPos + 50 + BEAM4, 0)
            DXF_Line("Beam", xBeam, yPos + 50 + BEAM2 - BEAM4, 0, xBeam + iWallLengthX, yPos + 50 + BEAM2 - BEAM4, 0)
            DXF_Line("Web", xBeam, yPos + 50 + BEAM4 + BEAM6, 0, xBeam + iWallLengthX, yPos + 50 + BEAM4 + BEAM6, 0)
            DXF_Line("Web", xBeam, yPos + 50 + BEAM2 - BEAM4 - BEAM6, 0, xBeam + iWallLengthX, yPos + 50 + BEAM2 - BEAM4 - BEAM6, 0)
            ' The left end stops at the plate, the right end closes the full depth.
            DXF_Line("Beam", xBeam, yPos + 50, 0, xBeam, yPlate, 0)
            DXF_Line("Beam", xBeam, yPlate + Cleat_y, 0, xBeam, yPos + 50 + BEAM2, 0)
            DXF_Line("Beam", xBeam + iWallLengthX, yPos + 50, 0, xBeam + iWallLengthX, yPos + 50 + BEAM2, 0)

            'Fasteners
            For k As Integer = 1 To BOLT2
                For j As Integer = 1 To BOLT3
                    DXF_Circle("BOLT", xBeam + DIST2 + (j - 1) * DIST3, yPlate + DIST2 + (k - 1) * DIST3, 0, BOLT4 / 2)
                Next
            Next

            'Horizontal chain above the beam: DIST1, DIST2, the spacings, DIST2
            DXF_Line("Dimension", xPos + iPostX, yPos + 40, 0, xPos + iPostX + Cleat_x, yPos + 40, 0)
            DXF_Text("Dimension", xPos + iPostX + DIST1 / 2 - 8, yPos + 25, 0, TextSize, DIST1)
            DXF_Text("Dimension", xBeam + DIST2 / 2 - 8, yPos + 25, 0, TextSize, DIST2)
            DXF_Text("Dimension", xPos + iPostX + Cleat_x - DIST2 / 2 - 8, yPos + 25, 0, TextSize, DIST2)
            For k As Integer = 1 To BOLT3 - 1
                DXF_Text("Dimension", xBeam + DIST2 + (k - 1) * DIST3 + DIST3 / 2 - 8, yPos + 25, 0, TextSize, DIST3)
            Next
            ' Ticks mark the support face, the beam end, every bolt column and the plate end.
            DXF_Line("Dimension", xPos + iPostX, yPos + 35, 0, xPos + iPostX, yPos + 45, 0)
            DXF_Line("Dimension", xBeam, yPos + 35, 0, xBeam, yPos + 45, 0)
            DXF_Line("Dimension", xPos + iPostX + Cleat_x, yPos + 35, 0, xPos + iPostX + Cleat_x, yPos + 45, 0)
            For k As Integer = 1 To BOLT3
                DXF_Line("Dimension", xBeam + DIST2 + (k - 1) * DIST3, yPos + 35, 0, xBeam + DIST2 + (k - 1) * DIST3, yPos + 45, 0)
            Next

            'Plate width below the beam
            DXF_Line("Dimension", xPos + iPostX, yPos + 50 + BEAM2 + 20, 0, xPos + iPostX + Cleat_x, yPos + 50 + BEAM2 + 20, 0)
            DXF_Line("Dimension", xPos + iPostX, yPos + 50 + BEAM2 + 15, 0, xPos + iPostX, yPos + 50 + BEAM2 + 25, 0)
            DXF_Line("Dimension", xPos + iPostX + Cleat_x, yPos + 50 + BEAM2 + 15, 0, xPos + iPostX + Cleat_x, yPos + 50 + BEAM2 + 25, 0)
            DXF_Text("Dimension", xPos + iPostX + Cleat_x / 2 - 8, yPos + 50 + BEAM2 + 5, 0, TextSize, Cleat_x)

            'Vertical chain right of the plate: DIST2, the spacings, DIST2; the plate height beside it
            Dim xChain As Single = xPos + iPostX + Cleat_x + 15
            DXF_Line("Dimension", xChain, yPlate, 0, xChain, yPlate + Cleat_y, 0)
            DXF_Text("Dimension", xChain + 5, yPlate + DIST2 / 2 - 8, 0, TextSize, DIST2)
            DXF_Text("Dimension", xChain + 5, yPlate + Cleat_y - DIST2 / 2 - 8, 0, TextSize, DIST2)
            DXF_Line("Dimension", xChain - 5, yPlate, 0, xChain + 5, yPlate, 0)
            DXF_Line("Dimension", xChain - 5, yPlate + Cleat_y, 0, xChain + 5, yPlate + Cleat_y, 0)
            For k As Integer = 1 To BOLT2
                DXF_Line("Dimension", xChain - 5, yPlate + DIST2 + (k - 1) * DIST3, 0, xChain + 5, yPlate + DIST2 + (k - 1) * DIST3, 0)
            Next
            For k As Integer = 1 To BOLT2 - 1
                DXF_Text("Dimension", xChain + 5, yPlate + DIST2 + (k - 1) * DIST3 + DIST3 / 2 - 8, 0, TextSize, DIST3)
            Next
            DXF_Line("Dimension", xChain + 25, yPlate, 0, xChain + 25, yPlate + Cleat_y, 0)
            DXF_Text("Dimension", xChain + 30, yPlate + Cleat_y / 2 - 8, 0, TextSize, Cleat_y)

            Dim DXFText As String
            Dim DXFLines() As String 'Temp str array to hold the dxf text file

            DXFText = DXF_Header() & DXF_BlockHeader() & DXF_BlockBody & DXF_BlockFooter() & DXF_BodyHeader() & DXF_BodyText & DXF_BodyFooter() & DXF_Footer()
            DXFLines = Split(DXFText, "|")

            For Each s As String In DXFLines
                dxf.WriteLine(s)
            Next

            dxf.Close()

        Catch ex As Exception
            MessageBox.Show("Error on WriteDXF : " & ex.Message)
        End Try
    End Sub

End Class
