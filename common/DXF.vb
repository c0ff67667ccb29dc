''' <summary>
''' Writes an ASCII DXF drawing. The entity calls add to DXF_BodyText; WriteDXF joins the header,
''' the block section, the entities and the footer, with "|" between the lines of the file.
''' </summary>
Public Module DXF
    ''' <summary>
    ''' Each entity call appends its group codes here and nothing in this module clears it, so
    ''' entities pile up in the order they were drawn.
    ''' </summary>
    Public DXF_BodyText As String = ""
    Public DXF_BlockBody As String = ""
    Public BlockIndex As Integer = 0

    ''' <summary>
    ''' Writes one point as three code/value pairs whose codes are code, code+10 and code+20; Pt(10,
    ''' 1, 2, 3) gives "10|1.0|20|2.0|30|3.0|", and Pt(11, ...) uses codes 11, 21 and 31.
    ''' </summary>
    Private Function Pt(ByVal code As Integer, ByVal x As Double, ByVal y As Double, ByVal z As Double) As String
        Return code & "|" & Num(x) & "|" & (code + 10) & "|" & Num(y) & "|" & (code + 20) & "|" & Num(z) & "|"
    End Function

    ''' <summary>
    ''' The invariant culture keeps a dot as the decimal mark under any thread culture, such as
    ''' de-DE; "0.0###" keeps one to four decimals, so 2 gives "2.0" and 1.23456 gives "1.2346".
    ''' </summary>
    Private Function Num(ByVal value As Double) As String
        Return value.ToString("0.0###", Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Sub DXF_Line(ByVal Layer As String, ByVal x1 As Double, ByVal y1 As Double, ByVal z1 As Double, ByVal x2 As Double, ByVal y2 As Double, ByVal z2 As Double)
        ' Group code 8 carries the layer name, and the start and end points follow as the 10 and
        ' 11 groups.
        DXF_BodyText &= "0|LINE|8|" & Layer & "|" & Pt(10, x1, y1, z1) & Pt(11, x2, y2, z2)
    End Sub

    ''' <summary>The four sides of the rectangle with opposite corners (x1, y1) and (x2, y2).</summary>
    Public Sub DXF_Rectangle(ByVal Layer As String, ByVal x1 As Double, ByVal y1 As Double, ByVal z1 As Double, ByVal x2 As Double, ByVal y2 As Double, ByVal z2 As Double)
        ' Edges along y1 take z1 and edges along y2 take z2, so the two sides running between them
        ' slope whenever z1 differs from z2.
        DXF_Line(Layer, x1, y1, z1, x2, y1, z1)
        DXF_Line(Layer, x2, y1, z1, x2, y2, z2)
        DXF_Line(Layer, x2, y2, z2, x1, y2, z2)
        DXF_Line(Layer, x1, y2, z2, x1, y1, z1)
    End Sub

    Public Sub DXF_Circle(ByVal Layer As String, ByVal x As Double, ByVal y As Double, ByVal z As Double, ByVal Radius As Double)
        ' Group code 40 holds the radius after the 10/20/30 centre.
        DXF_BodyText &= "0|CIRCLE|8|" & Layer & "|" & Pt(10, x, y, z) & "40|" & Num(Radius) & "|"
    End Sub

    Public Sub DXF_Text(ByVal Layer As String, ByVal x As Double, ByVal y As Double, ByVal z As Double, ByVal Height As Double, ByVal Value As String)
        ' Group code 40 holds the height and group code 1 the string, which is written exactly as
        ' given.
        DXF_BodyText &= "0|TEXT|8|" & Layer & "|" & Pt(10, x, y, z) & "40|" & Num(Height) & "|1|" & Value & "|"
    End Sub

    Public Function DXF_Header() As String
        ' The header declares only the $ACADVER variable and closes its section straight away.
        Return "0|SECTION|2|HEADER|9|$ACADVER|1|AC1009|0|ENDSEC|"
    End Function

    Public Function DXF_BlockHeader() As String
        Return "0|SECTION|2|BLOCKS|"
    End Function

    Public Function DXF_BlockFooter() As String
        Return "0|ENDSEC|"
    End Function

    Public Function DXF_BodyHeader() As String
        Return "0|SECTION|2|ENTITIES|"
    End Function

    Public Function DXF_BodyFooter() As String
        Return "0|ENDSEC|"
    End Function

    Public Function DXF_Footer() As String
        ' Unlike the other pieces this ends without a trailing "|", so nothing follows EOF.
        Return "0|EOF"
    End Function
End Module
