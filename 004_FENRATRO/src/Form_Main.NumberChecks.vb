Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    '数値かどうか、整数かどうかチェックするサブルーチン

    Private Function isNumber(ByVal txt As String) As Boolean
        ' Only success matters, so the parsed value is thrown away. Parsing follows the current
        ' Windows culture, so the decimal and thousands separators depend on regional settings.
        ' Empty or Nothing text returns False.
        Return (Double.TryParse(txt, Nothing))
    End Function

    Private Function isInteger(ByVal txt As String) As Boolean
        ' Fractions such as "2.5" and values outside the Int32 range return False, so a value can
        ' pass isNumber and still fail here.
        Return (Integer.TryParse(txt, Nothing))
    End Function
    ' ISNUMERIC関数と逆
    Private Function beNumber(ByVal txt As String) As Double
        Dim num As Double

        ' Text that will not parse becomes 0 instead of raising an error, so a blank box reads as
        ' zero. A caller that must tell an entered "0" from bad input has to check isNumber first.
        ' Parsing uses the same culture rules as isNumber.
        If Double.TryParse(txt, num) = False Then
            num = 0
        End If
        Return num
    End Function


End Class
