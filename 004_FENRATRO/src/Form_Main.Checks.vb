' Checks the connection-design inputs held in the form's text boxes, in two ways that share the
' same field list, order and limits. FillAllData2 walks an ElseIf chain and halts at the first
' field that fails. It then switches the tab control to page 1, shows one message and puts focus
' on the control to fix. FillAllData instead tests every field, colours each text box red or
' black, gathers all failure messages into one string and shows them together. Both return True
' only when every field passes and False after a message has been shown, so a change to one
' field's rule must be made in both methods to keep them in agreement.
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region "FillAllData"
    ''' <summary>
    ''' Stops at the first invalid field, so only one message appears per call even when several
    ''' fields are wrong, and the order of the ElseIf branches decides which problem the user sees
    ''' first. Result stays False on every failing branch and is set True only by the final Else.
    ''' </summary>
    Private Function FillAllData2(ByVal index As Integer) As Boolean
        Dim Result As Boolean = False
        ' Grade fields are only checked for being non-empty, and focus goes to the matching grade
        ' button rather than to the text box.
        If TextBox_BOLT1.Text = String.Empty Then
            TabControl.SelectedIndex = 1
            MsgBox("Plase select Bolt Grade")
            Button_BoltGrade.Select()
        ElseIf TextBox_BOLT2.Text = String.Empty Or Not isInteger(TextBox_BOLT2.Text) Or beNumber(TextBox_BOLT2.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Number of Bolt Row")
            TextBox_BOLT2.Select()
        ElseIf TextBox_BOLT3.Text = String.Empty Or Not isInteger(TextBox_BOLT3.Text) Or beNumber(TextBox_BOLT3.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Number of Bolt Column")
            TextBox_BOLT3.Select()
        ElseIf TextBox_BOLT4.Text = String.Empty Or Not isNumber(TextBox_BOLT4.Text) Or beNumber(TextBox_BOLT4.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Diameter of Bolt (mm)")
            TextBox_BOLT4.Select()
        ElseIf TextBox_BOLT5.Text = String.Empty Or Not isNumber(TextBox_BOLT5.Text) Or beNumber(TextBox_BOLT5.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Hole Clearance (mm)")
            TextBox_BOLT5.Select()
        ElseIf TextBox_BEAM1.Text = String.Empty Then
            TabControl.SelectedIndex = 1
            MsgBox("Plase select Beam Grade")
            Button_BeamGrade.Select()
        ElseIf TextBox_BEAM2.Text = String.Empty Or Not isNumber(TextBox_BEAM2.Text) Or beNumber(TextBox_BEAM2.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Total Depth of Beam (mm)")
            TextBox_BEAM2.Select()
        ElseIf TextBox_BEAM3.Text = String.Empty Or Not isNumber(TextBox_BEAM3.Text) Or beNumber(TextBox_BEAM3.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Thickness of Beam's Web (mm)")
            TextBox_BEAM3.Select()
        ElseIf TextBox_BEAM4.Text = String.Empty Or Not isNumber(TextBox_BEAM4.Text) Or beNumber(TextBox_BEAM4.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Thickness of Beam's Flange (mm)")
            TextBox_BEAM4.Select()
        ElseIf TextBox_BEAM5.Text = String.Empty Or Not isNumber(TextBox_BEAM5.Text) Or beNumber(TextBox_BEAM5.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Width of Beam's Flange (mm)")
            TextBox_BEAM5.Select()
        ElseIf TextBox_BEAM6.Text = String.Empty Or Not isNumber(TextBox_BEAM6.Text) Or beNumber(TextBox_BEAM6.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Fillet Radius of Flange-Web (mm)")
            TextBox_BEAM6.Select()
        ElseIf TextBox_CLEAT1.Text = String.Empty Then
            TabControl.SelectedIndex = 1
            MsgBox("Plase select Cleat Grade")
            Button_CleatGrade.Select()
        ElseIf TextBox_CLEAT2.Text = String.Empty Or Not isInteger(TextBox_CLEAT2.Text) Or beNumber(TextBox_CLEAT2.Text) <= 0 Or beNumber(TextBox_CLEAT2.Text) > 2 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Number of Cleat Plate must be 1 or 2")
            TextBox_CLEAT2.Select()
        ElseIf TextBox_CLEAT3.Text = String.Empty Or Not isNumber(TextBox_CLEAT3.Text) Or beNumber(TextBox_CLEAT3.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Thickness of Cleat Plate (mm)")
            TextBox_CLEAT3.Select()
        ElseIf TextBox_DIST1.Text = String.Empty Or Not isNumber(TextBox_DIST1.Text) Or beNumber(TextBox_DIST1.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Set Back Distance (a) (mm)")
            TextBox_DIST1.Select()
        ElseIf TextBox_DIST2.Text = String.Empty Or Not isNumber(TextBox_DIST2.Text) Or beNumber(TextBox_DIST2.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Bolt Edge Distance (b) (mm)")
            TextBox_DIST2.Select()
        ElseIf TextBox_DIST3.Text = String.Empty Or Not isNumber(TextBox_DIST3.Text) Or beNumber(TextBox_DIST3.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Bolt c-to-c Distance (c) (mm)")
            TextBox_DIST3.Select()
        ElseIf TextBox_FORC1.Text = String.Empty Or Not isInteger(TextBox_FORC1.Text) Or beNumber(TextBox_FORC1.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Number of Load Case")
            TextBox_FORC1.Select()
        ElseIf TextBox_FORC2.Text = String.Empty Or Not isNumber(TextBox_FORC2.Text) Or beNumber(TextBox_FORC2.Text) < 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Vertical Shear Force (kN)")
            TextBox_FORC2.Select()
        ElseIf TextBox_FORC3.Text = String.Empty Or Not isNumber(TextBox_FORC3.Text) Or beNumber(TextBox_FORC3.Text) < 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Bending Moment (kN.m)")
            TextBox_FORC3.Select()
        ElseIf TextBox_FSPL1.Text = String.Empty Or Not isNumber(TextBox_FSPL1.Text) Or beNumber(TextBox_FSPL1.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Thickness of Flange Cleat")
            TextBox_FSPL1.Select()
        ElseIf TextBox_FSPL2.Text = String.Empty Or Not isInteger(TextBox_FSPL2.Text) Or beNumber(TextBox_FSPL2.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Number of Flange Cleat")
            TextBox_FSPL2.Select()
        ElseIf TextBox_FSPL3.Text = String.Empty Or Not isInteger(TextBox_FSPL3.Text) Or beNumber(TextBox_FSPL3.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Number of Bolt Row in Flange Cleat")
            TextBox_FSPL3.Select()
        ElseIf TextBox_STAG1.Text = String.Empty Or Not isNumber(TextBox_STAG1.Text) Or beNumber(TextBox_STAG1.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Edge Distance between the Center of Bolt to the Closet Cutting Edge")
            TextBox_STAG1.Select()
        ElseIf TextBox_STAG2.Text = String.Empty Or Not isNumber(TextBox_STAG2.Text) Or beNumber(TextBox_STAG2.Text) < 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Flange Bolt Gage Distance")
            TextBox_STAG2.Select()
        ElseIf TextBox_STAG3.Text = String.Empty Or Not isNumber(TextBox_STAG3.Text) Or beNumber(TextBox_STAG3.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Flange Bolt Pitch Distance")
            TextBox_STAG3.Select()
        ElseIf TextBox_STAG4.Text = String.Empty Or Not isNumber(TextBox_STAG4.Text) Or beNumber(TextBox_STAG4.Text) <= 0 Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - c-to-c Distance of Bolt Row")
            TextBox_STAG4.Select()
        Else
            Result = True
        End If

        ' No message is shown on success, and the selected tab and focus stay where they were.
        Return Result
    End Function


    ''' <summary>
    ''' Checks every field regardless of earlier failures, so one call reports all problems at once.
    ''' Each text box's ForeColor is set on every call, red when it fails and black when it passes,
    ''' so a field corrected since the last check loses its red mark. The conditions match those in
    ''' FillAllData2 branch for branch.
    ''' </summary>
    Private Function FillAllData(ByVal index As Integer) As Boolean
        ' Error_str starts as the bare word Error and acts as the failure flag: any failing field
        ' appends a new line and a message, so the string then differs from its starting value.
        ' For example, an empty bolt grade and a hole clearance of 0 give "Error", then "Plase
        ' select Bolt Grade", then "Incorrect format - Hole Clearance (mm)" on three lines.
        Dim Error_str As String = "Error"
        ' Unlike FillAllData2, a missing grade is marked by colouring the text box itself rather
        ' than by moving focus to the grade button; this method focuses nothing.
        If TextBox_BOLT1.Text = String.Empty Then
            Error_str = Error_str & Environment.NewLine & "Plase select Bolt Grade"
            TextBox_BOLT1.ForeColor = Color.Red
        Else
            TextBox_BOLT1.ForeColor = Color.Black
        End If
        ' As in the chain above, Or evaluates all three tests here. The appended messages use the
        ' same wording as FillAllData2, so the user sees the same text for a field whichever
        ' method ran.
        If TextBox_BOLT2.Text = String.Empty Or Not isInteger(TextBox_BOLT2.Text) Or beNumber(TextBox_BOLT2.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Number of Bolt Row"
            TextBox_BOLT2.ForeColor = Color.Red
        Else
            TextBox_BOLT2.ForeColor = Color.Black
        End If
        If TextBox_BOLT3.Text = String.Empty Or Not isInteger(TextBox_BOLT3.Text) Or beNumber(TextBox_BOLT3.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Number of Bolt Column"
            TextBox_BOLT3.ForeColor = Color.Red
        Else
            TextBox_BOLT3.ForeColor = Color.Black
        End If
        If TextBox_BOLT4.Text = String.Empty Or Not isNumber(TextBox_BOLT4.Text) Or beNumber(TextBox_BOLT4.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Diameter of Bolt (mm)"
            TextBox_BOLT4.ForeColor = Color.Red
        Else
            TextBox_BOLT4.ForeColor = Color.Black
        End If
        If TextBox_BOLT5.Text = String.Empty Or Not isNumber(TextBox_BOLT5.Text) Or beNumber(TextBox_BOLT5.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Hole Clearance (mm)"
            TextBox_BOLT5.ForeColor = Color.Red
        Else
            TextBox_BOLT5.ForeColor = Color.Black
        End If
        If TextBox_BEAM1.Text = String.Empty Then
            Error_str = Error_str & Environment.NewLine & "Plase select Beam Grade"
            TextBox_BEAM1.ForeColor = Color.Red
        Else
            TextBox_BEAM1.ForeColor = Color.Black
        End If
        If TextBox_BEAM2.Text = String.Empty Or Not isNumber(TextBox_BEAM2.Text) Or beNumber(TextBox_BEAM2.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Total Depth of Beam (mm)"
            TextBox_BEAM2.ForeColor = Color.Red
        Else
            TextBox_BEAM2.ForeColor = Color.Black
        End If
        If TextBox_BEAM3.Text = String.Empty Or Not isNumber(TextBox_BEAM3.Text) Or beNumber(TextBox_BEAM3.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Thickness of Beam's Web (mm)"
            TextBox_BEAM3.ForeColor = Color.Red
        Else
            TextBox_BEAM3.ForeColor = Color.Black
        End If
        If TextBox_BEAM4.Text = String.Empty Or Not isNumber(TextBox_BEAM4.Text) Or beNumber(TextBox_BEAM4.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Thickness of Beam's Flange (mm)"
            TextBox_BEAM4.ForeColor = Color.Red
        Else
            TextBox_BEAM4.ForeColor = Color.Black
        End If
        If TextBox_BEAM5.Text = String.Empty Or Not isNumber(TextBox_BEAM5.Text) Or beNumber(TextBox_BEAM5.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Width of Beam's Flange (mm)"
            TextBox_BEAM5.ForeColor = Color.Red
        Else
            TextBox_BEAM5.ForeColor = Color.Black
        End If
        If TextBox_BEAM6.Text = String.Empty Or Not isNumber(TextBox_BEAM6.Text) Or beNumber(TextBox_BEAM6.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Fillet Radius of Flange-Web (mm)"
            TextBox_BEAM6.ForeColor = Color.Red
        Else
            TextBox_BEAM6.ForeColor = Color.Black
        End If
        If TextBox_CLEAT1.Text = String.Empty Then
            Error_str = Error_str & Environment.NewLine & "Plase select Cleat Grade"
            TextBox_CLEAT1.ForeColor = Color.Red
        Else
            TextBox_CLEAT1.ForeColor = Color.Black
        End If
        ' The upper bound of 2 gives the same 1-or-2 rule as the other method: a value of 2 passes
        ' and 3 is reported as an error.
        If TextBox_CLEAT2.Text = String.Empty Or Not isInteger(TextBox_CLEAT2.Text) Or beNumber(TextBox_CLEAT2.Text) <= 0 Or beNumber(TextBox_CLEAT2.Text) > 2 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Number of Cleat Plate must be 1 or 2"
            TextBox_CLEAT2.ForeColor = Color.Red
        Else
            TextBox_CLEAT2.ForeColor = Color.Black
        End If
        If TextBox_CLEAT3.Text = String.Empty Or Not isNumber(TextBox_CLEAT3.Text) Or beNumber(TextBox_CLEAT3.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Thickness of Cleat Plate (mm)"
            TextBox_CLEAT3.ForeColor = Color.Red
        Else
            TextBox_CLEAT3.ForeColor = Color.Black
        End If
        If TextBox_DIST1.Text = String.Empty Or Not isNumber(TextBox_DIST1.Text) Or beNumber(TextBox_DIST1.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Set Back Distance (a) (mm)"
            TextBox_DIST1.ForeColor = Color.Red
        Else
            TextBox_DIST1.ForeColor = Color.Black
        End If
        If TextBox_DIST2.Text = String.Empty Or Not isNumber(TextBox_DIST2.Text) Or beNumber(TextBox_DIST2.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Bolt Edge Distance (b) (mm)"
            TextBox_DIST2.ForeColor = Color.Red
        Else
            TextBox_DIST2.ForeColor = Color.Black
        End If
        If TextBox_DIST3.Text = String.Empty Or Not isNumber(TextBox_DIST3.Text) Or beNumber(TextBox_DIST3.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Bolt c-to-c Distance (c) (mm)"
            TextBox_DIST3.ForeColor = Color.Red
        Else
            TextBox_DIST3.ForeColor = Color.Black
        End If
        If TextBox_FORC1.Text = String.Empty Or Not isInteger(TextBox_FORC1.Text) Or beNumber(TextBox_FORC1.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Number of Load Case"
            TextBox_FORC1.ForeColor = Color.Red
        Else
            TextBox_FORC1.ForeColor = Color.Black
        End If
        ' Zero shear is accepted, and only negative values turn the box red.
        If TextBox_FORC2.Text = String.Empty Or Not isNumber(TextBox_FORC2.Text) Or beNumber(TextBox_FORC2.Text) < 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Vertical Shear Force (kN)"
            TextBox_FORC2.ForeColor = Color.Red
        Else
            TextBox_FORC2.ForeColor = Color.Black
        End If
        If TextBox_FORC3.Text = String.Empty Or Not isNumber(TextBox_FORC3.Text) Or beNumber(TextBox_FORC3.Text) < 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Bending Moment (kN.m)"
            TextBox_FORC3.ForeColor = Color.Red
        Else
            TextBox_FORC3.ForeColor = Color.Black
        End If
        If TextBox_FSPL1.Text = String.Empty Or Not isNumber(TextBox_FSPL1.Text) Or beNumber(TextBox_FSPL1.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Thickness of Flange Cleat"
            TextBox_FSPL1.ForeColor = Color.Red
        Else
            TextBox_FSPL1.ForeColor = Color.Black
        End If
        If TextBox_FSPL2.Text = String.Empty Or Not isInteger(TextBox_FSPL2.Text) Or beNumber(TextBox_FSPL2.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Number of Flange Cleat"
            TextBox_FSPL2.ForeColor = Color.Red
        Else
            TextBox_FSPL2.ForeColor = Color.Black
        End If
        If TextBox_FSPL3.Text = String.Empty Or Not isInteger(TextBox_FSPL3.Text) Or beNumber(TextBox_FSPL3.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Number of Bolt Row in Flange Cleat"
            TextBox_FSPL3.ForeColor = Color.Red
        Else
            TextBox_FSPL3.ForeColor = Color.Black
        End If
        If TextBox_STAG1.Text = String.Empty Or Not isNumber(TextBox_STAG1.Text) Or beNumber(TextBox_STAG1.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Edge Distance between the Center of Bolt to the Closet Cutting Edge"
            TextBox_STAG1.ForeColor = Color.Red
        Else
            TextBox_STAG1.ForeColor = Color.Black
        End If
        ' A zero gage distance passes here as well.
        If TextBox_STAG2.Text = String.Empty Or Not isNumber(TextBox_STAG2.Text) Or beNumber(TextBox_STAG2.Text) < 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Flange Bolt Gage Distance"
            TextBox_STAG2.ForeColor = Color.Red
        Else
            TextBox_STAG2.ForeColor = Color.Black
        End If
        If TextBox_STAG3.Text = String.Empty Or Not isNumber(TextBox_STAG3.Text) Or beNumber(TextBox_STAG3.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - Flange Bolt Pitch Distance"
            TextBox_STAG3.ForeColor = Color.Red
        Else
            TextBox_STAG3.ForeColor = Color.Black
        End If
        If TextBox_STAG4.Text = String.Empty Or Not isNumber(TextBox_STAG4.Text) Or beNumber(TextBox_STAG4.Text) <= 0 Then
            Error_str = Error_str & Environment.NewLine & "Incorrect format - c-to-c Distance of Bolt Row"
            TextBox_STAG4.ForeColor = Color.Red
        Else
            TextBox_STAG4.ForeColor = Color.Black
        End If

        ' Equality holds only when nothing was appended, because every append adds a NewLine and
        ' so lengthens the string.
        If Error_str = "Error" Then
            Return True
        Else
            ' Switches to tab page 1, the same page FillAllData2 selects, before the message
            ' appears.
            TabControl.SelectedIndex = 1
            ' The message box lists every failing field under the Error heading. Since MsgBox
            ' waits for the user, False is returned only after the box is closed.
            Dim Result As MsgBoxResult = MsgBox(Error_str)
            Return False
        End If
    End Function
#End Region

End Class
