Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    '   Number    
    '---------------------------------------------------------------------------
    Private Function isNumber(ByVal txt As String) As Boolean
        Dim i As Double

        ' Parsing follows the current culture, so whether "1,5" or "1.5" is read as a decimal
        ' depends on the user's locale. Exponent and thousands-separator forms such as "1e3" also
        ' pass.
        Return Double.TryParse(txt, i)
    End Function

    '   Integer   
    '---------------------------------------------------------------------------
    Private Function isInteger(ByVal txt As String) As Boolean
        Dim i As Integer

        ' Integer.TryParse allows no decimal point and no thousands separator, so "2.0" and
        ' "1,000" fail, as does any value outside the Int32 range, such as "3000000000".
        Return Integer.TryParse(txt, i)
    End Function


    '   String  Number 
    '---------------------------------------------------------------------------
    Private Function beNumber(ByVal txt As String) As Double
        Dim i As Double

        ' Empty, null and unreadable text all yield 0, so callers cannot tell a blank box from a
        ' typed zero. Check with isNumber first when that difference matters.
        If Double.TryParse(txt, i) = False Then
            i = 0
        End If

        Return i
    End Function


End Class
