' Validates and loads the bolted-connection inputs held in the form's text boxes: bolt, beam,
' cleat, distance and force values. FillAllData2 stops at the first bad field, while FillAllData
' checks every field, colours each box and reports all failures at once. CanDraw is a looser
' numeric check on the fields needed for drawing. ReadFile fills the same boxes and some Globals
' from a text file laid out one value per line. It then calls CanDraw to decide whether to draw on
' Panel_Drawing right away.
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks fields in a fixed order: bolt, beam, cleat, distance, then force. On the first
    ''' failure it switches TabControl to index 1, shows one message, moves focus to the offending
    ''' control and returns False. Later fields are not examined. Unlike FillAllData, it accepts any
    ''' positive cleat-plate count.
    ''' </summary>
    Private Function FillAllData2(ByVal index As Integer) As Boolean
        Dim isOk As Boolean = False
        'BOLT
        If (TextBox_BOLT1.Text = String.Empty) Then
            ' Grade boxes are only tested for emptiness, and focus goes to the grade button rather
            ' than to the text box.
            TabControl.SelectedIndex = 1
            MsgBox("Plase select Bolt Grade")
            Button_BoltGrade.Select()
        ElseIf (TextBox_BOLT2.Text = String.Empty Or Not (isInteger(TextBox_BOLT2.Text)) Or beNumber(TextBox_BOLT2.Text) <= 0) Then
            ' Or evaluates every operand, so isInteger and beNumber run even when the text is
            ' empty. A field fails if it is empty, fails isInteger (or isNumber for dimensions),
            ' or beNumber gives 0 or less.
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Number of Bolt Row")
            TextBox_BOLT2.Select()
        ElseIf (TextBox_BOLT3.Text = String.Empty Or Not (isInteger(TextBox_BOLT3.Text)) Or beNumber(TextBox_BOLT3.Text) <= 0) Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Number of Bolt Column")
            TextBox_BOLT3.Select()
        ElseIf (TextBox_BOLT4.Text = String.Empty Or Not (isNumber(TextBox_BOLT4.Text)) Or beNumber(TextBox_BOLT4.Text) <= 0) Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Diameter of Bolt (mm)")
            TextBox_BOLT4.Select()
        ElseIf (TextBox_BOLT5.Text = String.Empty Or Not (isNumber(TextBox_BOLT5.Text)) Or beNumber(TextBox_BOLT5.Text) <= 0) Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Hole Clearance (mm)")
            TextBox_BOLT5.Select()

            'BEAM
        ElseIf (TextBox_BEAM1.Text = String.Empty) Then
            TabControl.SelectedIndex = 1
            MsgBox("Plase select Beam Grade")
            Button_BeamGrade.Select()
        ElseIf (TextBox_BEAM2.Text = String.Empty Or Not (isNumber(TextBox_BEAM2.Text)) Or beNumber(TextBox_BEAM2.Text) <= 0) Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Total Depth of Beam (mm)")
            TextBox_BEAM2.Select()
        ElseIf (TextBox_BEAM3.Text = String.Empty Or Not (isNumber(TextBox_BEAM3.Text)) Or beNumber(TextBox_BEAM3.Text) <= 0) Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Thickness of Beam's Web (mm)")
            TextBox_BEAM3.Select()
        ElseIf (TextBox_BEAM4.Text = String.Empty Or Not (isNumber(TextBox_BEAM4.Text)) Or beNumber(TextBox_BEAM4.Text) <= 0) Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Thickness of Beam's Flange (mm)")
            TextBox_BEAM4.Select()
        ElseIf (TextBox_BEAM5.Text = String.Empty Or Not (isNumber(TextBox_BEAM5.Text)) Or beNumber(TextBox_BEAM5.Text) <= 0) Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Width of Beam's Flange (mm)")
            TextBox_BEAM5.Select()
        ElseIf (TextBox_BEAM6.Text = String.Empty Or Not (isNumber(TextBox_BEAM6.Text)) Or beNumber(TextBox_BEAM6.Text) <= 0) Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Fillet Radius of Flange-Web (mm)")
            TextBox_BEAM6.Select()

            'CLEAT
        ElseIf (TextBox_CLEAT1.Text = String.Empty) Then
            TabControl.SelectedIndex = 1
            MsgBox("Plase select Cleat Grade")
            Button_CleatGrade.Select()
        ElseIf (TextBox_CLEAT2.Text = String.Empty Or Not (isInteger(TextBox_CLEAT2.Text)) Or beNumber(TextBox_CLEAT2.Text) <= 0) Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Number of Cleat Plate")
            TextBox_CLEAT2.Select()
        ElseIf (TextBox_CLEAT3.Text = String.Empty Or Not (isNumber(TextBox_CLEAT3.Text)) Or beNumber(TextBox_CLEAT3.Text) <= 0) Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Thickness of Cleat Plate (mm)")
            TextBox_CLEAT3.Select()

            'DISTANCE
        ElseIf (TextBox_DIST2.Text = String.Empty Or Not (isNumber(TextBox_DIST2.Text)) Or beNumber(TextBox_DIST2.Text) <= 0) Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Bolt Edge Distance (b) (mm)")
            TextBox_DIST2.Select()
        ElseIf (TextBox_DIST3.Text = String.Empty Or Not (isNumber(TextBox_DIST3.Text)) Or beNumber(TextBox_DIST3.Text) <= 0) Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Bolt c-to-c Distance (c) (mm)")
            TextBox_DIST3.Select()

            'FORCE
        ElseIf (TextBox_FORC1.Text = String.Empty Or Not (isInteger(TextBox_FORC1.Text)) Or beNumber(TextBox_FORC1.Text) <= 0) Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Number of Load Case")
            TextBox_FORC1.Select()
        ElseIf (TextBox_FORC2.Text = String.Empty Or Not (isNumber(TextBox_FORC2.Text)) Or beNumber(TextBox_FORC2.Text) < 0) Then
            ' Force values use < 0 instead of <= 0, so a shear or moment of zero passes while
            ' counts and dimensions must be above zero.
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Vertical Shear Force (kN)")
            TextBox_FORC2.Select()
        ElseIf (TextBox_FORC3.Text = String.Empty Or Not (isNumber(TextBox_FORC3.Text)) Or beNumber(TextBox_FORC3.Text) < 0) Then
            TabControl.SelectedIndex = 1
            MsgBox("Incorrect format - Bending Moment (kN.m)")
            TextBox_FORC3.Select()
        Else
            ' Reached only when every earlier ElseIf test was false, so True means all checked
            ' fields passed.
            isOk = True
        End If
        Return isOk
    End Function
    ''' <summary>
    ''' Runs every check regardless of earlier failures. It paints each box red when it fails and
    ''' black when it passes, so a box marked red by an earlier call is cleared once corrected. All
    ''' failure messages appear in one MsgBox.
    ''' </summary>
    Private Function FillAllData(ByVal index As Integer) As Boolean
        ' The string starts as a sentinel that every failure extends with a newline and a message.
        ' For example, an empty BOLT2 and a bad BEAM3 give "Error", then the Bolt Row line, then
        ' the Web thickness line. Only a run with no failures leaves it equal to "Error".
        Dim strErr As String = "Error"
        Dim result As Boolean
        'BOLT
        If (TextBox_BOLT1.Text = String.Empty) Then
            strErr = strErr & Environment.NewLine & "Plase select Bolt Grade"
            TextBox_BOLT1.ForeColor = Color.Red
        Else
            TextBox_BOLT1.ForeColor = Color.Black
        End If
        If (TextBox_BOLT2.Text = String.Empty Or Not (isInteger(TextBox_BOLT2.Text)) Or beNumber(TextBox_BOLT2.Text) <= 0) Then
            strErr = strErr & Environment.NewLine & "Incorrect format - Number of Bolt Row"
            TextBox_BOLT2.ForeColor = Color.Red
        Else
            TextBox_BOLT2.ForeColor = Color.Black
        End If
        If (TextBox_BOLT3.Text = String.Empty Or Not (isInteger(TextBox_BOLT3.Text)) Or beNumber(TextBox_BOLT3.Text) <= 0) Then
            strErr = strErr & Environment.NewLine & "Incorrect format - Number of Bolt Column"
            TextBox_BOLT3.ForeColor = Color.Red
        Else
            TextBox_BOLT3.ForeColor = Color.Black
        End If
        If (TextBox_BOLT4.Text = String.Empty Or Not (isNumber(TextBox_BOLT4.Text)) Or beNumber(TextBox_BOLT4.Text) <= 0) Then
            strErr = strErr & Environment.NewLine & "Incorrect format - Diameter of Bolt (mm)"
            TextBox_BOLT4.ForeColor = Color.Red
        Else
            TextBox_BOLT4.ForeColor = Color.Black
        End If
        If (TextBox_BOLT5.Text = String.Empty Or Not (isNumber(TextBox_BOLT5.Text)) Or beNumber(TextBox_BOLT5.Text) <= 0) Then
            strErr = strErr & Environment.NewLine & "Incorrect format - Hole Clearance (mm)"
            TextBox_BOLT5.ForeColor = Color.Red
        Else
            TextBox_BOLT5.ForeColor = Color.Black
        End If

        'BEAM
        If (TextBox_BEAM1.Text = String.Empty) Then
            strErr = strErr & Environment.NewLine & "Plase select Beam Grade"
            TextBox_BEAM1.ForeColor = Color.Red
        Else
            TextBox_BEAM1.ForeColor = Color.Black
        End If
        If (TextBox_BEAM2.Text = String.Empty Or Not (isNumber(TextBox_BEAM2.Text)) Or beNumber(TextBox_BEAM2.Text) <= 0) Then
            strErr = strErr & Environment.NewLine & "Incorrect format - Total Depth of Beam (mm)"
            TextBox_BEAM2.ForeColor = Color.Red
        Else
            TextBox_BEAM2.ForeColor = Color.Black
        End If
        If (TextBox_BEAM3.Text = String.Empty Or Not (isNumber(TextBox_BEAM3.Text)) Or beNumber(TextBox_BEAM3.Text) <= 0) Then
            strErr = strErr & Environment.NewLine & "Incorrect format - Thickness of Beam's Web (mm)"
            TextBox_BEAM3.ForeColor = Color.Red
        Else
            TextBox_BEAM3.ForeColor = Color.Black
        End If
        If (TextBox_BEAM4.Text = String.Empty Or Not (isNumber(TextBox_BEAM4.Text)) Or beNumber(TextBox_BEAM4.Text) <= 0) Then
            strErr = strErr & Environment.NewLine & "Incorrect format - Thickness of Beam's Flange (mm)"
            TextBox_BEAM4.ForeColor = Color.Red
        Else
            TextBox_BEAM4.ForeColor = Color.Black
        End If
        If (TextBox_BEAM5.Text = String.Empty Or Not (isNumber(TextBox_BEAM5.Text)) Or beNumber(TextBox_BEAM5.Text) <= 0) Then
            strErr = strErr & Environment.NewLine & "Incorrect format - Width of Beam's Flange (mm)"
            TextBox_BEAM5.ForeColor = Color.Red
        Else
            TextBox_BEAM5.ForeColor = Color.Black
        End If
        If (TextBox_BEAM6.Text = String.Empty Or Not (isNumber(TextBox_BEAM6.Text)) Or beNumber(TextBox_BEAM6.Text) <= 0) Then
            strErr = strErr & Environment.NewLine & "Incorrect format - Fillet Radius of Flange-Web (mm)"
            TextBox_BEAM6.ForeColor = Color.Red
        Else
            TextBox_BEAM6.ForeColor = Color.Black
        End If
        'CLEAT
        If (TextBox_CLEAT1.Text = String.Empty) Then
            strErr = strErr & Environment.NewLine & "Plase select Cleat Grade"
            TextBox_CLEAT1.ForeColor = Color.Red
        Else
            TextBox_CLEAT1.ForeColor = Color.Black
        End If
        ' The extra > 2 test narrows the FillAllData2 rule: together with isInteger and > 0, only
        ' 1 or 2 plates get through here.
        If (TextBox_CLEAT2.Text = String.Empty Or Not (isInteger(TextBox_CLEAT2.Text)) Or beNumber(TextBox_CLEAT2.Text) <= 0 Or beNumber(TextBox_CLEAT2.Text) > 2) Then
            strErr = strErr & Environment.NewLine & "Incorrect format - Number of Cleat Plate must be 1 or 2"
            TextBox_CLEAT2.ForeColor = Color.Red
        Else
            TextBox_CLEAT2.ForeColor = Color.Black
        End If
        If (TextBox_CLEAT3.Text = String.Empty Or Not (isNumber(TextBox_CLEAT3.Text)) Or beNumber(TextBox_CLEAT3.Text) <= 0) Then
            strErr = strErr & Environment.NewLine & "Incorrect format - Thickness of Cleat Plate (mm)"
            TextBox_CLEAT3.ForeColor = Color.Red
        Else
            TextBox_CLEAT3.ForeColor = Color.Black
        End If
        'DISTANCE
        If (TextBox_DIST2.Text = String.Empty Or Not (isNumber(TextBox_DIST2.Text)) Or beNumber(TextBox_DIST2.Text) <= 0) Then
            strErr = strErr & Environment.NewLine & "Incorrect format - Bolt Edge Distance (b) (mm)"
            TextBox_DIST2.ForeColor = Color.Red
        Else
            TextBox_DIST2.ForeColor = Color.Black
        End If
        If (TextBox_DIST3.Text = String.Empty Or Not (isNumber(TextBox_DIST3.Text)) Or beNumber(TextBox_DIST3.Text) <= 0) Then
            strErr = strErr & Environment.NewLine & "Incorrect format - Bolt c-to-c Distance (c) (mm)"
            TextBox_DIST3.ForeColor = Color.Red
        Else
            TextBox_DIST3.ForeColor = Color.Black
        End If

        'FORCE
        If (TextBox_FORC1.Text = String.Empty Or Not (isInteger(TextBox_FORC1.Text)) Or beNumber(TextBox_FORC1.Text) <= 0) Then
            strErr = strErr & Environment.NewLine & "Incorrect format - Number of Load Case"
            TextBox_FORC1.ForeColor = Color.Red
        Else
            TextBox_FORC1.ForeColor = Color.Black
        End If
        ' As in FillAllData2, zero shear and zero moment are allowed for the force fields.
        If (TextBox_FORC2.Text = String.Empty Or Not (isNumber(TextBox_FORC2.Text)) Or beNumber(TextBox_FORC2.Text) < 0) Then
            strErr = strErr & Environment.NewLine & "Incorrect format - Vertical Shear Force (kN)"
            TextBox_FORC2.ForeColor = Color.Red
        Else
            TextBox_FORC2.ForeColor = Color.Black
        End If
        If (TextBox_FORC3.Text = String.Empty Or Not (isNumber(TextBox_FORC3.Text)) Or beNumber(TextBox_FORC3.Text) < 0) Then
            strErr = strErr & Environment.NewLine & "Incorrect format - Bending Moment (kN.m)"
            TextBox_FORC3.ForeColor = Color.Red
        Else
            TextBox_FORC3.ForeColor = Color.Black
        End If

        ' The comparison works only because every failure appends to strErr; no failure leaves the
        ' text unchanged.
        If strErr = "Error" Then
            result = True
        Else
            ' Switches to the same tab index that FillAllData2 selects before the message appears.
            TabControl.SelectedIndex = 1
            result = False
            MsgBox(strErr)
        End If

        Return result
    End Function
    ''' <summary>
    ''' Lighter than the validators: it tests only the nine fields the drawing depends on, using
    ''' IsNumeric and CDbl instead of isNumber or isInteger. BOLT5, BEAM3, BEAM5, CLEAT2, the grade
    ''' boxes and the force fields are not looked at.
    ''' </summary>
    Public Function CanDraw() As Boolean
        Dim isOk As Boolean = False
        ' The IsNumeric gate comes first because And evaluates every operand. Putting the CDbl
        ' calls in this same condition would throw on non-numeric text instead of returning False.
        If IsNumeric(TextBox_BOLT2.Text) And IsNumeric(TextBox_BOLT3.Text) And IsNumeric(TextBox_BOLT4.Text) And IsNumeric(TextBox_BEAM2.Text) And IsNumeric(TextBox_BEAM4.Text) And IsNumeric(TextBox_BEAM6.Text) And IsNumeric(TextBox_DIST2.Text) And IsNumeric(TextBox_DIST3.Text) And IsNumeric(TextBox_CLEAT3.Text) Then
            ' BEAM6 may be zero here (>= 0), while both validators require it above zero, so a
            ' zero fillet radius can be drawn but not validated.
            If CDbl(TextBox_BOLT2.Text) > 0 And CDbl(TextBox_BOLT3.Text) > 0 And CDbl(TextBox_BOLT4.Text) > 0 And CDbl(TextBox_BEAM2.Text) > 0 And CDbl(TextBox_BEAM4.Text) > 0 And CDbl(TextBox_BEAM6.Text) >= 0 And CDbl(TextBox_DIST2.Text) > 0 And CDbl(TextBox_DIST3.Text) > 0 And CDbl(TextBox_CLEAT3.Text) > 0 Then
                isOk = True
            End If
        End If

        Return isOk
    End Function
    ''' <summary>
    ''' Reads a positional file in which each value sits on its own line, with label or separator
    ''' lines in between that are read and thrown away. Adding or removing one line in the file
    ''' shifts every later value into the wrong box.
    ''' </summary>
    Private Sub ReadFile(ByVal FileName As String)
        Dim objReader As System.IO.StreamReader = Nothing
        Try
            objReader = New System.IO.StreamReader(FileName)
            ' The first line of the file is skipped before the project information.
            objReader.ReadLine()
            ' Read Project Information
            TextBox_Title.Text = objReader.ReadLine()
            ' Job number, revision, engineer and checker go into Globals rather than into controls
            ' on this form.
            Globals.Project_JobNo = objReader.ReadLine()
            Globals.Project_Revise = objReader.ReadLine()
            Globals.Project_Engineer = objReader.ReadLine()
            Globals.Project_Check = objReader.ReadLine()
            ' Two discarded lines separate each group in the file; the same pair appears before
            ' bolt, beam, cleat, distance, force and the options.
            objReader.ReadLine()
            objReader.ReadLine()
            TextBox_Section.Text = objReader.ReadLine()
            objReader.ReadLine()
            objReader.ReadLine()
            'Bolt
            TextBox_BOLT1.Text = objReader.ReadLine()
            ' ReadLine returns Nothing once the file runs out. Setting Text to Nothing leaves the
            ' box empty, so a short file yields blank boxes here rather than an exception.
            TextBox_BOLT2.Text = objReader.ReadLine()
            TextBox_BOLT3.Text = objReader.ReadLine()
            TextBox_BOLT4.Text = objReader.ReadLine()
            TextBox_BOLT5.Text = objReader.ReadLine()
            objReader.ReadLine()
            objReader.ReadLine()

            'Beam
            TextBox_BEAM1.Text = objReader.ReadLine()
            TextBox_BEAM2.Text = objReader.ReadLine()
            TextBox_BEAM3.Text = objReader.ReadLine()
            TextBox_BEAM4.Text = objReader.ReadLine()
            TextBox_BEAM5.Text = objReader.ReadLine()
            TextBox_BEAM6.Text = objReader.ReadLine()

            objReader.ReadLine()
            objReader.ReadLine()

            'Cleat
            TextBox_CLEAT1.Text = objReader.ReadLine()
            TextBox_CLEAT2.Text = objReader.ReadLine()
            TextBox_CLEAT3.Text = objReader.ReadLine()

            objReader.ReadLine()
            objReader.ReadLine()
            'Distance
            TextBox_DIST1.Text = objReader.ReadLine()
            ' DIST1 is loaded from the file, but neither validator nor CanDraw examines it.
            TextBox_DIST2.Text = objReader.ReadLine()
            TextBox_DIST3.Text = objReader.ReadLine()

            objReader.ReadLine()
            objReader.ReadLine()
            'Force
            TextBox_FORC1.Text = objReader.ReadLine()
            TextBox_FORC2.Text = objReader.ReadLine()
            TextBox_FORC3.Text = objReader.ReadLine()

            objReader.ReadLine()
            objReader.ReadLine()

            ' CBool accepts "True" or "False" in any case, or numeric text where nonzero means
            ' True. Any other text throws InvalidCastException, handled by the Catch, and the
            ' boxes already filled keep their new values.
            If CBool(objReader.ReadLine()) = True Then
                CheckBox_OPTSC.CheckState = CheckState.Checked
            Else
                CheckBox_OPTSC.CheckState = CheckState.Unchecked
            End If
            If CBool(objReader.ReadLine()) = True Then
                CheckBox_OPTDEFORM.CheckState = CheckState.Checked
            Else
                CheckBox_OPTDEFORM.CheckState = CheckState.Unchecked
            End If

            ' One trailing line is read and discarded after the two option flags.
            objReader.ReadLine()

            ' The reader is closed before drawing. An exception before this point leaves the Close
            ' to the Finally.
            objReader.Close()

            ' Loaded values are not run through FillAllData here. Drawing happens only when the
            ' looser CanDraw test passes; otherwise the boxes are just filled.
            If CanDraw() = True Then
                ' Draws through a Graphics obtained from Panel_Drawing.CreateGraphics, passing 10
                ' and 10 as the last two arguments.
                Call Panel_Draw(Panel_Drawing.CreateGraphics(), 10, 10)
            End If
        Catch e As Exception
            ' Any failure, whether opening the file, a bad flag line or an error inside
            ' Panel_Draw, sets Check_Save to 0. It then shows the exception message; fields read
            ' before the failure are not rolled back.
            Check_Save = 0
            MessageBox.Show("Error on ReadFile : " & e.Message)
        Finally
            ' Finally also runs after a successful read, so Close is called a second time; closing
            ' an already closed StreamReader has no effect. The Nothing test covers a constructor
            ' that threw before the reader was assigned.
            If objReader IsNot Nothing Then objReader.Close()
        End Try
    End Sub
End Class
