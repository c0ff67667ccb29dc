' Validates the connection design inputs typed into the main form before they are used.
' FillAllData2 walks the bolt, beam, cleat, distance, force and support fields in a fixed order,
' using isNumber, isInteger and beNumber to test each text. The first field that fails switches
' the tab control to page 1, shows a message and moves focus to that field, and checking stops
' there. It returns True only when every field passes, so the user sees at most one error per call
' and corrects fields in that order.
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reports whether the text parses as a Double under the current culture; the parsed value is
    ''' discarded, so this is only a format test.
    ''' </summary>
    Private Function isNumber(ByVal txt As String) As Boolean

        Dim tmp As Double

        ' Return Boolean value.
        Return (Double.TryParse(txt, tmp))

    End Function

    ''' <summary>
    ''' Reports whether the text parses as a 32-bit integer; text with a decimal part such as "2.5",
    ''' or a value beyond Int32 range, gives False.
    ''' </summary>
    Private Function isInteger(ByVal txt As String) As Boolean

        Dim tmp As Integer

        ' Return Boolean value.
        Return (Int32.TryParse(txt, tmp))

    End Function

    ''' <summary>
    ''' Converts the text to a Double for the range tests in FillAllData2, turning unparseable text
    ''' into 0.
    ''' </summary>
    Private Function beNumber(ByVal txt As String) As Double

        Dim tmp As Double

        ' On failure, for example "abc", the result becomes 0, which the callers' "<= 0" tests
        ' then reject, so a bad format and a zero value end in the same branch.
        If (Double.TryParse(txt, tmp) = False) Then
            tmp = 0
        End If

        Return (tmp)

    End Function

    ''' <summary>
    ''' Checks the fields one at a time through a single If/ElseIf chain. Because the conditions use
    ''' Or rather than OrElse, all tests of a field run even when the first fails, and beNumber
    ''' returning 0 for bad text keeps that from throwing.
    ''' </summary>
    Private Function FillAllData2(ByVal index As Integer) As Boolean
        ' Stays False unless the final Else is reached, so any failed field makes the method
        ' return False.
        Dim ret As Boolean = False

        ' Grade fields are only checked for being empty, and focus goes to the grade button rather
        ' than the text box.
        If TextBox_BOLT1.Text = String.Empty Then
            TabControl.SelectedIndex = 1
            MsgBox("Plase select Bolt Grade")
            Me.Button_BoltGrade.Select()

        ElseIf TextBox_BOLT2.Text = String.Empty Or Not isInteger(TextBox_BOLT2.Text) = True Or beNumber(TextBox_BOLT2.Text) <= 0 Then
            ' Every failure branch first selects tab page 1 so the field receiving focus is on the
            ' displayed page. Here "0" passes isInteger but fails "<= 0", while "2.5" fails
            ' isInteger.
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Number of Bolt Row")
            Me.TextBox_BOLT2.Select()

        ElseIf TextBox_BOLT3.Text = String.Empty Or Not isInteger(TextBox_BOLT3.Text) = True Or beNumber(TextBox_BOLT3.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Number of Bolt Column")
            Me.TextBox_BOLT3.Select()

        ElseIf TextBox_BOLT4.Text = String.Empty Or Not isNumber(TextBox_BOLT4.Text) = True Or beNumber(TextBox_BOLT4.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Diameter of Bolt (mm)")
            Me.TextBox_BOLT4.Select()

        ElseIf TextBox_BOLT5.Text = String.Empty Or Not isNumber(TextBox_BOLT5.Text) = True Or beNumber(TextBox_BOLT5.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Hole Clearance (mm)")
            Me.TextBox_BOLT5.Select()

        ElseIf TextBox_BEAM1.Text = String.Empty Then
            TabControl.SelectedIndex = 1
            MsgBox("Plase select Beam Grade")
            Me.Button_BeamGrade.Select()

        ElseIf TextBox_BEAM2.Text = String.Empty Or Not isNumber(TextBox_BEAM2.Text) = True Or beNumber(TextBox_BEAM2.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Total Depth of Beam (mm)")
            Me.TextBox_BEAM2.Select()

        ElseIf TextBox_BEAM3.Text = String.Empty Or Not isNumber(TextBox_BEAM3.Text) = True Or beNumber(TextBox_BEAM3.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Thickness of Beam's Web (mm)")
            Me.TextBox_BEAM3.Select()

        ElseIf TextBox_BEAM4.Text = String.Empty Or Not isNumber(TextBox_BEAM4.Text) = True Or beNumber(TextBox_BEAM4.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Thickness of Beam's Flange (mm)")
            Me.TextBox_BEAM4.Select()

        ElseIf TextBox_BEAM5.Text = String.Empty Or Not isNumber(TextBox_BEAM5.Text) = True Or beNumber(TextBox_BEAM5.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Width of Beam's Flange (mm)")
            Me.TextBox_BEAM5.Select()

        ElseIf TextBox_BEAM6.Text = String.Empty Or Not isNumber(TextBox_BEAM6.Text) = True Or beNumber(TextBox_BEAM6.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Fillet Radius of Flange-Web (mm)")
            Me.TextBox_BEAM6.Select()

        ElseIf TextBox_CLEAT1.Text = String.Empty Then
            TabControl.SelectedIndex = 1
            MsgBox("Plase select Cleat Grade")
            Me.Button_CleatGrade.Select()

        ElseIf TextBox_CLEAT2.Text = String.Empty Or Not isInteger(TextBox_CLEAT2.Text) = True Or beNumber(TextBox_CLEAT2.Text) <= 0 Or beNumber(TextBox_CLEAT2.Text) > 2 Then
            ' Only 1 or 2 pass: "3" fails the "> 2" test, "0" the "<= 0" test, and "1.0" fails
            ' isInteger.
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Number of Cleat Plate must be 1 or 2")
            Me.TextBox_CLEAT2.Select()

        ElseIf TextBox_CLEAT3.Text = String.Empty Or Not isNumber(TextBox_CLEAT3.Text) = True Or beNumber(TextBox_CLEAT3.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Thickness of Cleat Plate (mm)")
            Me.TextBox_CLEAT3.Select()

        ElseIf TextBox_DIST1.Text = String.Empty Or Not isNumber(TextBox_DIST1.Text) = True Or beNumber(TextBox_DIST1.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Set Back Distance (a) (mm)")
            Me.TextBox_DIST1.Select()

        ElseIf TextBox_DIST2.Text = String.Empty Or Not isNumber(TextBox_DIST2.Text) = True Or beNumber(TextBox_DIST2.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Bolt Edge Distance (b) (mm)")
            Me.TextBox_DIST2.Select()

        ElseIf TextBox_DIST3.Text = String.Empty Or Not isNumber(TextBox_DIST3.Text) = True Or beNumber(TextBox_DIST3.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Bolt c-to-c Distance (c) (mm)")
            Me.TextBox_DIST3.Select()

        ElseIf TextBox_FORC1.Text = String.Empty Or Not isInteger(TextBox_FORC1.Text) = True Or beNumber(TextBox_FORC1.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Number of Load Case")
            Me.TextBox_FORC1.Select()

        ElseIf TextBox_FORC2.Text = String.Empty Or Not isNumber(TextBox_FORC2.Text) = True Or beNumber(TextBox_FORC2.Text) < 0 Then
            ' Unlike the sizes above, the force uses "< 0", so zero shear is accepted while any
            ' negative value is rejected; the bending moment below follows the same rule.
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Vertical Shear Force (kN)")
            Me.TextBox_FORC2.Select()

        ElseIf TextBox_FORC3.Text = String.Empty Or Not isNumber(TextBox_FORC3.Text) = True Or beNumber(TextBox_FORC3.Text) < 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Bending Moment (kN.m)")
            Me.TextBox_FORC3.Select()

        ElseIf TextBox_SUPP1.Text = String.Empty Or Not isInteger(TextBox_SUPP1.Text) = True Or beNumber(TextBox_SUPP1.Text) <= 0 Then
            ' Last field in the chain; reaching this test means all 20 earlier fields already
            ' passed.
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Number of Bolt at Support")
            Me.TextBox_SUPP1.Select()

        Else
            ret = True

        End If

        ' True here means all 21 fields passed.
        Return ret

    End Function


End Class
