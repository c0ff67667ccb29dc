' Validates the connection-design inputs on the main form, tests whether the drawing fields hold
' usable numbers, and loads a saved input file into the form. FillAllData checks every input box,
' colours each one red or black, and collects one error message; it returns True only when nothing
' was added. CanDraw is a separate, looser test that covers only the fields the drawing uses.
' ReadFile fills the boxes from a fixed line-by-line layout, then calls CanDraw and draws the
' panel only if it passes, so the file's line order must match the reads exactly.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.IO


Partial Public Class Form_Main
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' msg starts as "Error" and each failed check appends a newline and a reason, so the unchanged
	''' text later signals success. For example, BOLT2 = "2.5" and an empty BEAM3 add two lines,
	''' turn both boxes red, and the function returns False.
	''' </summary>
	Private Function FillAllData(ByVal index As Integer) As Boolean
		' perform the input fills 
		Dim msg As String = "Error"

		' *** BOLT ***
		If Me.TextBox_BOLT1.Text = String.Empty Then
			' Grade boxes are only tested for non-empty text; their content is not otherwise
			' checked.
			msg = msg & System.Environment.NewLine & "Plase select Bolt Grade"
			Me.TextBox_BOLT1.ForeColor = Color.Red
		Else
			Me.TextBox_BOLT1.ForeColor = Color.Black
		End If
		' VB's Or does not short-circuit, so beNumber is still called on the text when it is empty
		' or fails isInteger. Counts must be whole and above zero, so "0" and "2.5" both fail.
		If Me.TextBox_BOLT2.Text = String.Empty Or isInteger(Me.TextBox_BOLT2.Text) = False Or beNumber(Me.TextBox_BOLT2.Text) <= 0 Then
			msg = msg & System.Environment.NewLine & "Incorrect format - Number of Bolt Row"
			Me.TextBox_BOLT2.ForeColor = Color.Red
		Else
			Me.TextBox_BOLT2.ForeColor = Color.Black
		End If
		If Me.TextBox_BOLT3.Text = String.Empty Or isInteger(Me.TextBox_BOLT3.Text) = False Or beNumber(Me.TextBox_BOLT3.Text) <= 0 Then
			msg = msg & System.Environment.NewLine & "Incorrect format - Number of Bolt Column"
			Me.TextBox_BOLT3.ForeColor = Color.Red
		Else
			Me.TextBox_BOLT3.ForeColor = Color.Black
		End If
		' Dimensions use isNumber instead of isInteger, so fractional values such as "16.5" are
		' accepted as long as they are above zero.
		If Me.TextBox_BOLT4.Text = String.Empty Or isNumber(Me.TextBox_BOLT4.Text) = False Or beNumber(Me.TextBox_BOLT4.Text) <= 0 Then
			msg = msg & System.Environment.NewLine & "Incorrect format - Diameter of Bolt (mm)"
			Me.TextBox_BOLT4.ForeColor = Color.Red
		Else
			Me.TextBox_BOLT4.ForeColor = Color.Black
		End If
		If Me.TextBox_BOLT5.Text = String.Empty Or isNumber(Me.TextBox_BOLT5.Text) = False Or beNumber(Me.TextBox_BOLT5.Text) <= 0 Then
			msg = msg & System.Environment.NewLine & "Incorrect format - Hole Clearance (mm)"
			Me.TextBox_BOLT5.ForeColor = Color.Red
		Else
			Me.TextBox_BOLT5.ForeColor = Color.Black
		End If

		' *** BEAM ***
		If Me.TextBox_BEAM1.Text = String.Empty Then
			msg = msg & System.Environment.NewLine & "Plase select Beam Grade"
			Me.TextBox_BEAM1.ForeColor = Color.Red
		Else
			Me.TextBox_BEAM1.ForeColor = Color.Black
		End If
		If Me.TextBox_BEAM2.Text = String.Empty Or isNumber(Me.TextBox_BEAM2.Text) = False Or beNumber(Me.TextBox_BEAM2.Text) <= 0 Then
			msg = msg & System.Environment.NewLine & "Incorrect format - Total Depth of Beam (mm)"
			Me.TextBox_BEAM2.ForeColor = Color.Red
		Else
			Me.TextBox_BEAM2.ForeColor = Color.Black
		End If
		If Me.TextBox_BEAM3.Text = String.Empty Or isNumber(Me.TextBox_BEAM3.Text) = False Or beNumber(Me.TextBox_BEAM3.Text) <= 0 Then
			msg = msg & System.Environment.NewLine & "Incorrect format - Thickness of Beam's Web (mm)"
			Me.TextBox_BEAM3.ForeColor = Color.Red
		Else
			Me.TextBox_BEAM3.ForeColor = Color.Black
		End If
		If Me.TextBox_BEAM4.Text = String.Empty Or isNumber(Me.TextBox_BEAM4.Text) = False Or beNumber(Me.TextBox_BEAM4.Text) <= 0 Then
			msg = msg & System.Environment.NewLine & "Incorrect format - Thickness of Beam's Flange (mm)"
			Me.TextBox_BEAM4.ForeColor = Color.Red
		Else
			Me.TextBox_BEAM4.ForeColor = Color.Black
		End If
		If Me.TextBox_BEAM5.Text = String.Empty Or isNumber(Me.TextBox_BEAM5.Text) = False Or beNumber(Me.TextBox_BEAM5.Text) <= 0 Then
			msg = msg & System.Environment.NewLine & "Incorrect format - Width of Beam's Flange (mm)"
			Me.TextBox_BEAM5.ForeColor = Color.Red
		Else
			Me.TextBox_BEAM5.ForeColor = Color.Black
		End If
		If Me.TextBox_BEAM6.Text = String.Empty Or isNumber(Me.TextBox_BEAM6.Text) = False Or beNumber(Me.TextBox_BEAM6.Text) <= 0 Then
			msg = msg & System.Environment.NewLine & "Incorrect format - Fillet Radius of Flange-Web (mm)"
			Me.TextBox_BEAM6.ForeColor = Color.Red
		Else
			Me.TextBox_BEAM6.ForeColor = Color.Black
		End If

		' *** CLEAT ***
		If Me.TextBox_CLEAT1.Text = String.Empty Then
			msg = msg & System.Environment.NewLine & "Plase select Cleat Grade"
			Me.TextBox_CLEAT1.ForeColor = Color.Red
		Else
			Me.TextBox_CLEAT1.ForeColor = Color.Black
		End If
		' The upper bound limits the cleat count to 1 or 2; "3" passes the integer and positive
		' tests but fails the > 2 test.
		If Me.TextBox_CLEAT2.Text = String.Empty Or isInteger(Me.TextBox_CLEAT2.Text) = False Or beNumber(Me.TextBox_CLEAT2.Text) <= 0 Or beNumber(Me.TextBox_CLEAT2.Text) > 2 Then
			msg = msg & System.Environment.NewLine & "Incorrect format - Number of Cleat Plate must be 1 or 2"
			Me.TextBox_CLEAT2.ForeColor = Color.Red
		Else
			Me.TextBox_CLEAT2.ForeColor = Color.Black
		End If
		If Me.TextBox_CLEAT3.Text = String.Empty Or isNumber(Me.TextBox_CLEAT3.Text) = False Or beNumber(Me.TextBox_CLEAT3.Text) <= 0 Then
			msg = msg & System.Environment.NewLine & "Incorrect format - Thickness of Cleat Plate (mm)"
			Me.TextBox_CLEAT3.ForeColor = Color.Red
		Else
			Me.TextBox_CLEAT3.ForeColor = Color.Black
		End If

		' *** DISTANCE ***
		If Me.TextBox_DIST1.Text = String.Empty Or isNumber(Me.TextBox_DIST1.Text) = False Or beNumber(Me.TextBox_DIST1.Text) <= 0 Then
			msg = msg & System.Environment.NewLine & "Incorrect format - Set Back Distance (a) (mm)"
			Me.TextBox_DIST1.ForeColor = Color.Red
		Else
			Me.TextBox_DIST1.ForeColor = Color.Black
		End If
		If Me.TextBox_DIST2.Text = String.Empty Or isNumber(Me.TextBox_DIST2.Text) = False Or beNumber(Me.TextBox_DIST2.Text) <= 0 Then
			msg = msg & System.Environment.NewLine & "Incorrect format - Bolt Edge Distance (b) (mm)"
			Me.TextBox_DIST2.ForeColor = Color.Red
		Else
			Me.TextBox_DIST2.ForeColor = Color.Black
		End If
		If Me.TextBox_DIST3.Text = String.Empty Or isNumber(Me.TextBox_DIST3.Text) = False Or beNumber(Me.TextBox_DIST3.Text) <= 0 Then
			msg = msg & System.Environment.NewLine & "Incorrect format - Bolt c-to-c Distance (c) (mm)"
			Me.TextBox_DIST3.ForeColor = Color.Red
		Else
			Me.TextBox_DIST3.ForeColor = Color.Black
		End If

		' *** FORCE ***
		If Me.TextBox_FORC1.Text = String.Empty Or isInteger(Me.TextBox_FORC1.Text) = False Or beNumber(Me.TextBox_FORC1.Text) <= 0 Then
			msg = msg & System.Environment.NewLine & "Incorrect format - Number of Load Case"
			Me.TextBox_FORC1.ForeColor = Color.Red
		Else
			Me.TextBox_FORC1.ForeColor = Color.Black
		End If
		' Forces use < 0 rather than <= 0, so a zero shear or moment is accepted while negative
		' values are rejected.
		If Me.TextBox_FORC2.Text = String.Empty Or isNumber(Me.TextBox_FORC2.Text) = False Or beNumber(Me.TextBox_FORC2.Text) < 0 Then
			msg = msg & System.Environment.NewLine & "Incorrect format - Vertical Shear Force (kN)"
			Me.TextBox_FORC2.ForeColor = Color.Red
		Else
			Me.TextBox_FORC2.ForeColor = Color.Black
		End If
		If Me.TextBox_FORC3.Text = String.Empty Or isNumber(Me.TextBox_FORC3.Text) = False Or beNumber(Me.TextBox_FORC3.Text) < 0 Then
			msg = msg & System.Environment.NewLine & "Incorrect format - Bending Moment (kN.m)"
			Me.TextBox_FORC3.ForeColor = Color.Red
		Else
			Me.TextBox_FORC3.ForeColor = Color.Black
		End If

		' *** SUPPORT ***
		If Me.TextBox_SUPP1.Text = String.Empty Or isInteger(Me.TextBox_SUPP1.Text) = False Or beNumber(Me.TextBox_SUPP1.Text) <= 0 Then
			msg = msg & System.Environment.NewLine & "Incorrect format - Number of Bolt at Support"
			Me.TextBox_SUPP1.ForeColor = Color.Red
		Else
			Me.TextBox_SUPP1.ForeColor = Color.Black
		End If

		' Any appended line makes msg differ from the starting text, so a single equality test
		' covers every check above.
		If msg = "Error" Then
			FillAllData = True
		Else
			' goto select input 1
			Me.TabControl.SelectedIndex = 1
			' The tab switch just before this happens before the message box appears, so the input
			' page with its red fields is already showing behind the dialog.
			FillAllData = False
			MsgBox(msg)
		End If
	End Function
	''' <summary>
	''' Uses IsNumeric and CDbl rather than the form's own helpers and checks only eleven
	''' drawing-related boxes. There is no integer test, so "2.5" bolt rows pass here, and the
	''' fillet radius may be 0 here although FillAllData requires more than 0.
	''' </summary>
	Public Function CanDraw() As Boolean
		CanDraw = False
		' The CDbl tests are nested inside the IsNumeric test because And evaluates every operand.
		' Merging them into one expression would throw on non-numeric text instead of returning
		' False.
		If IsNumeric(Me.TextBox_BOLT2.Text) And IsNumeric(Me.TextBox_BOLT3.Text) And IsNumeric(Me.TextBox_BOLT4.Text) And IsNumeric(Me.TextBox_BEAM2.Text) And IsNumeric(Me.TextBox_BEAM4.Text) And IsNumeric(Me.TextBox_BEAM6.Text) And IsNumeric(Me.TextBox_DIST1.Text) And IsNumeric(Me.TextBox_DIST2.Text) And IsNumeric(Me.TextBox_DIST3.Text) And IsNumeric(Me.TextBox_CLEAT2.Text) And IsNumeric(Me.TextBox_CLEAT3.Text) Then
			If CDbl(Me.TextBox_BOLT2.Text) > 0 And CDbl(Me.TextBox_BOLT3.Text) > 0 And CDbl(Me.TextBox_BOLT4.Text) > 0 And CDbl(Me.TextBox_BEAM2.Text) > 0 And CDbl(Me.TextBox_BEAM4.Text) > 0 And CDbl(Me.TextBox_BEAM6.Text) >= 0 And CDbl(Me.TextBox_DIST1.Text) > 0 And CDbl(Me.TextBox_DIST2.Text) > 0 And CDbl(Me.TextBox_DIST3.Text) > 0 And CDbl(Me.TextBox_CLEAT2.Text) > 0 And CDbl(Me.TextBox_CLEAT3.Text) > 0 Then
				CanDraw = True
			End If
		End If
	End Function
	''' <summary>
	''' Reads a text file whose layout is fixed: a path line, the title, four project fields, the
	''' section, then groups of values, each preceded by a blank line and a header line. The reads
	''' are purely positional, so one missing or extra line shifts every later value into the wrong
	''' box.
	''' </summary>
	Private Sub ReadFile(ByVal FileName As System.String)
		Dim sr As StreamReader = Nothing
		Try
			sr = New StreamReader(FileName)
			' The first line is read into path and never used; path is then reused as a scratch
			' variable for every skipped blank and header line.
			Dim path As String = sr.ReadLine() 'first line, path name
			Me.TextBox_Title.Text = sr.ReadLine() 'Title
			Project_JobNo = sr.ReadLine()
			Project_Revise = sr.ReadLine()
			Project_Engineer = sr.ReadLine()
			Project_Check = sr.ReadLine()
			path = sr.ReadLine() 'blank line
			path = sr.ReadLine() 'prev pass
			Me.TextBox_Section.Text = sr.ReadLine()
			path = sr.ReadLine() 'blank line
			path = sr.ReadLine() 'prev pass
			Me.TextBox_BOLT1.Text = sr.ReadLine()
			Me.TextBox_BOLT2.Text = sr.ReadLine()
			Me.TextBox_BOLT3.Text = sr.ReadLine()
			Me.TextBox_BOLT4.Text = sr.ReadLine()
			Me.TextBox_BOLT5.Text = sr.ReadLine()
			path = sr.ReadLine() 'blank line
			path = sr.ReadLine() 'prev pass
			Me.TextBox_BEAM1.Text = sr.ReadLine()
			Me.TextBox_BEAM2.Text = sr.ReadLine()
			Me.TextBox_BEAM3.Text = sr.ReadLine()
			Me.TextBox_BEAM4.Text = sr.ReadLine()
			Me.TextBox_BEAM5.Text = sr.ReadLine()
			Me.TextBox_BEAM6.Text = sr.ReadLine()
			path = sr.ReadLine() 'blank line
			path = sr.ReadLine() 'prev pass
			Me.TextBox_CLEAT1.Text = sr.ReadLine()
			Me.TextBox_CLEAT2.Text = sr.ReadLine()
			Me.TextBox_CLEAT3.Text = sr.ReadLine()
			path = sr.ReadLine() 'blank line
			path = sr.ReadLine() 'prev pass
			Me.TextBox_DIST1.Text = sr.ReadLine()
			Me.TextBox_DIST2.Text = sr.ReadLine()
			Me.TextBox_DIST3.Text = sr.ReadLine()
			path = sr.ReadLine() 'blank line
			path = sr.ReadLine() 'prev pass
			Me.TextBox_FORC1.Text = sr.ReadLine()
			Me.TextBox_FORC2.Text = sr.ReadLine()
			Me.TextBox_FORC3.Text = sr.ReadLine()
			path = sr.ReadLine() 'blank line
			path = sr.ReadLine() 'prev pass
			' Each option flag is converted with CBool, so a line such as "True" or "False" works,
			' but text that cannot convert throws and jumps to the Catch. Boxes filled before that
			' point keep their new values.
			Dim b As Boolean = CBool(sr.ReadLine()) 'Spacing at connection
			If b Then
				Me.CheckBox_OPTSC.CheckState = CheckState.Checked
			Else
				Me.CheckBox_OPTSC.CheckState = CheckState.Unchecked
			End If
			b = CBool(sr.ReadLine()) 'Deformation Path
			If b Then
				Me.CheckBox_OPTDEFORM.CheckState = CheckState.Checked
			Else
				Me.CheckBox_OPTDEFORM.CheckState = CheckState.Unchecked
			End If
			path = sr.ReadLine() 'blank line
			path = sr.ReadLine() 'prev pass
			' The support bolt count is the last value read; the blank line after it is consumed,
			' and anything further in the file is ignored.
			Me.TextBox_SUPP1.Text = sr.ReadLine()
			path = sr.ReadLine() 'blank line
			' The reader is closed before drawing so the file is released even if drawing is
			' skipped.
			sr.Close()
			' Drawing runs only when CanDraw passes, so a file with non-numeric or non-positive
			' drawing values loads into the boxes without redrawing the panel.
			b = CanDraw()
			If b Then
				Panel_Draw(Me.Panel_Drawing.CreateGraphics(), 10, 10)
			End If

		Catch ex As Exception
			' sr is still Nothing if the StreamReader constructor itself failed, so it is closed
			' only when it was opened. Check_Save is reset to 0 on any failure, and the exception
			' message is shown to the user.
			If sr IsNot Nothing Then sr.Close()
			Check_Save = 0
			MessageBox.Show("Error on ReadFile : " & ex.Message)
		End Try
	End Sub
End Class
