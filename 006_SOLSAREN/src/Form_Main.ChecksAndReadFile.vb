' Validates and loads the main form's input. isNumber, isInteger and beNumber wrap TryParse so the
' checks can test text without throwing. FillAllData uses them to check every field, colour each
' box red or black and report all failures in one message. CanDraw applies a lighter numeric test
' to just the fields a sketch needs. ReadFile fills the same boxes and project fields from a
' line-positioned project file, then redraws when CanDraw allows; zoom and pan call FillAllData,
' while loading and mouse-drag redraws rely only on CanDraw.
Imports System.IO

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region " Function/Sub "

    Private Function isNumber(ByVal txt As String) As Boolean
        ' Return True if word is number 
        ' Return False if word is String

        Dim num As Double
        ' Double.TryParse uses the current culture and accepts exponents, so "12.5" and "1e3"
        ' pass, while "" and "abc" fail.
        Dim success As Boolean = Double.TryParse(txt, num)

        Return success

    End Function


    Private Function isInteger(ByVal txt As String) As Boolean
        ' Return True if word is number 
        ' Return False if word is String

        Dim num As Integer
        ' Integer.TryParse rejects "2.0" and values outside the Int32 range, but accepts "-1",
        ' which is why callers also test the value is above zero.
        Dim success As Boolean = Integer.TryParse(txt, num)

        Return success

    End Function

    Private Function beNumber(ByVal txt As String) As Double
        ' Return the number, or 0 if word is String

        Dim num As Double
        Dim success As Boolean = Double.TryParse(txt, num)
        ' Failed text becomes 0, so a "<= 0" test rejects it as well. That is why the range checks
        ' still hold even without the format test beside them.
        If success = False Then
            num = 0
        End If
        Return num

    End Function

    Private Function FillAllData(ByVal index As Integer) As Boolean
        ' Messages are appended to "Error", so the text still equal to "Error" at the end means no
        ' check failed.
        Dim data As String = "Error"
        Dim ok As Boolean

        ' Every field is checked in turn without stopping at the first failure, so one call
        ' colours every bad box red and every good box black.
        If TextBox_BOLT1.Text = String.Empty Then
            data = data + Environment.NewLine + "Plase select Bolt Grade"
            TextBox_BOLT1.ForeColor = Color.Red
        Else
            TextBox_BOLT1.ForeColor = Color.Black
        End If

        ' A bolt row count must be a whole number above zero: "2" passes, while "2.5", "0" and
        ' "-1" fail.
        If TextBox_BOLT2.Text = String.Empty Or IsInteger(TextBox_BOLT2.Text) = False Or beNumber(TextBox_BOLT2.Text) <= 0 Then
            data = data + Environment.NewLine + "Incorrect format - Number of Bolt Row"
            TextBox_BOLT2.ForeColor = Color.Red
        Else
            TextBox_BOLT2.ForeColor = Color.Black
        End If

        If TextBox_BOLT3.Text = String.Empty Or IsInteger(TextBox_BOLT3.Text) = False Or beNumber(TextBox_BOLT3.Text) <= 0 Then
            data = data + Environment.NewLine + "Incorrect format - Number of Bolt Column"
            TextBox_BOLT3.ForeColor = Color.Red
        Else
            TextBox_BOLT3.ForeColor = Color.Black
        End If

        If TextBox_BOLT4.Text = String.Empty Or IsNumber(TextBox_BOLT4.Text) = False Or beNumber(TextBox_BOLT4.Text) <= 0 Then
            data = data + Environment.NewLine + "Incorrect format - Diameter of Bolt (mm)"
            TextBox_BOLT4.ForeColor = Color.Red
        Else
            TextBox_BOLT4.ForeColor = Color.Black
        End If

        If TextBox_BOLT5.Text = String.Empty Or IsNumber(TextBox_BOLT5.Text) = False Or beNumber(TextBox_BOLT5.Text) <= 0 Then
            data = data + Environment.NewLine + "Incorrect format - Hole Clearance (mm)"
            TextBox_BOLT5.ForeColor = Color.Red
        Else
            TextBox_BOLT5.ForeColor = Color.Black
        End If

        If TextBox_BEAM1.Text = String.Empty Then
            data = data + Environment.NewLine + "Plase select Beam Grade"
            TextBox_BEAM1.ForeColor = Color.Red
        Else
            TextBox_BEAM1.ForeColor = Color.Black
        End If

        If TextBox_BEAM2.Text = String.Empty Or IsNumber(TextBox_BEAM2.Text) = False Or beNumber(TextBox_BEAM2.Text) <= 0 Then
            data = data + Environment.NewLine + "Incorrect format - Total Depth of Beam (mm)"
            TextBox_BEAM2.ForeColor = Color.Red
        Else
            TextBox_BEAM2.ForeColor = Color.Black
        End If

        If TextBox_BEAM3.Text = String.Empty Or IsNumber(TextBox_BEAM3.Text) = False Or beNumber(TextBox_BEAM3.Text) <= 0 Then
            data = data + Environment.NewLine + "Incorrect format - Thickness of Beam's Web (mm)"
            TextBox_BEAM3.ForeColor = Color.Red
        Else
            TextBox_BEAM3.ForeColor = Color.Black
        End If

        If TextBox_BEAM4.Text = String.Empty Or IsNumber(TextBox_BEAM4.Text) = False Or beNumber(TextBox_BEAM4.Text) <= 0 Then
            data = data + Environment.NewLine + "Incorrect format - Thickness of Beam's Flange (mm)"
            TextBox_BEAM4.ForeColor = Color.Red
        Else
            TextBox_BEAM4.ForeColor = Color.Black
        End If

        If TextBox_BEAM5.Text = String.Empty Or IsNumber(TextBox_BEAM5.Text) = False Or beNumber(TextBox_BEAM5.Text) <= 0 Then
            data = data + Environment.NewLine + "Incorrect format - Width of Beam's Flange (mm)"
            TextBox_BEAM5.ForeColor = Color.Red
        Else
            TextBox_BEAM5.ForeColor = Color.Black
        End If

        If TextBox_BEAM6.Text = String.Empty Or IsNumber(TextBox_BEAM6.Text) = False Or beNumber(TextBox_BEAM6.Text) <= 0 Then
            data = data + Environment.NewLine + "Incorrect format - Fillet Radius of Flange-Web (mm)"
            TextBox_BEAM6.ForeColor = Color.Red
        Else
            TextBox_BEAM6.ForeColor = Color.Black
        End If

        If TextBox_CLEAT1.Text = String.Empty Then
            data = data + Environment.NewLine + "Plase select Cleat Grade"
            TextBox_CLEAT1.ForeColor = Color.Red
        Else
            TextBox_CLEAT1.ForeColor = Color.Black
        End If

        ' The cleat plate count must be the integer 1 or 2: "3" fails the > 2 test and "0" fails
        ' the <= 0 test.
        If TextBox_CLEAT2.Text = String.Empty Or IsInteger(TextBox_CLEAT2.Text) = False Or beNumber(TextBox_CLEAT2.Text) <= 0 Or beNumber(TextBox_CLEAT2.Text) > 2 Then
            data = data + Environment.NewLine + "Incorrect format - Number of Cleat Plate must be 1 or 2"
            TextBox_CLEAT2.ForeColor = Color.Red
        Else
            TextBox_CLEAT2.ForeColor = Color.Black
        End If

        If TextBox_CLEAT3.Text = String.Empty Or IsNumber(TextBox_CLEAT3.Text) = False Or beNumber(TextBox_CLEAT3.Text) <= 0 Then
            data = data + Environment.NewLine + "Incorrect format - Thickness of Cleat Plate (mm)"
            TextBox_CLEAT3.ForeColor = Color.Red
        Else
            TextBox_CLEAT3.ForeColor = Color.Black
        End If

        If TextBox_DIST1.Text = String.Empty Or IsNumber(TextBox_DIST1.Text) = False Or beNumber(TextBox_DIST1.Text) <= 0 Then
            data = data + Environment.NewLine + "Incorrect format - Set Back Distance (a) (mm)"
            TextBox_DIST1.ForeColor = Color.Red
        Else
            TextBox_DIST1.ForeColor = Color.Black
        End If

        If TextBox_DIST2.Text = String.Empty Or IsNumber(TextBox_DIST2.Text) = False Or beNumber(TextBox_DIST2.Text) <= 0 Then
            data = data + Environment.NewLine + "Incorrect format - Bolt Edge Distance (b) (mm)"
            TextBox_DIST2.ForeColor = Color.Red
        Else
            TextBox_DIST2.ForeColor = Color.Black
        End If

        If TextBox_DIST3.Text = String.Empty Or IsNumber(TextBox_DIST3.Text) = False Or beNumber(TextBox_DIST3.Text) <= 0 Then
            data = data + Environment.NewLine + "Incorrect format - Bolt c-to-c Distance (c) (mm)"
            TextBox_DIST3.ForeColor = Color.Red
        Else
            TextBox_DIST3.ForeColor = Color.Black
        End If

        If TextBox_FORC1.Text = String.Empty Or IsInteger(TextBox_FORC1.Text) = False Or beNumber(TextBox_FORC1.Text) <= 0 Then
            data = data + Environment.NewLine + "Incorrect format - Number of Load Case"
            TextBox_FORC1.ForeColor = Color.Red
        Else
            TextBox_FORC1.ForeColor = Color.Black
        End If

        ' Shear force and moment only reject negatives, so 0 is accepted here, unlike the sizes
        ' and distances above.
        If TextBox_FORC2.Text = String.Empty Or IsNumber(TextBox_FORC2.Text) = False Or beNumber(TextBox_FORC2.Text) < 0 Then
            data = data + Environment.NewLine + "Incorrect format - Vertical Shear Force (kN)"
            TextBox_FORC2.ForeColor = Color.Red
        Else
            TextBox_FORC2.ForeColor = Color.Black
        End If

        If TextBox_FORC3.Text = String.Empty Or IsNumber(TextBox_FORC3.Text) = False Or beNumber(TextBox_FORC3.Text) < 0 Then
            data = data + Environment.NewLine + "Incorrect format - Bending Moment (kN.m)"
            TextBox_FORC3.ForeColor = Color.Red
        Else
            TextBox_FORC3.ForeColor = Color.Black
        End If

        If TextBox_WELD1.Text = String.Empty Then
            data = data + Environment.NewLine + "Plase select Weld Type"
            TextBox_WELD1.ForeColor = Color.Red
        Else
            TextBox_WELD1.ForeColor = Color.Black
        End If

        If TextBox_WELD2.Text = String.Empty Then
            data = data + Environment.NewLine + "Plase select Weld Grade"
            TextBox_WELD2.ForeColor = Color.Red
        Else
            TextBox_WELD2.ForeColor = Color.Black
        End If

        ' The number of weld sides has the same 1-or-2 rule as the cleat plate count.
        If TextBox_WELD3.Text = String.Empty Or IsInteger(TextBox_WELD3.Text) = False Or beNumber(TextBox_WELD3.Text) <= 0 Or beNumber(TextBox_WELD3.Text) > 2 Then
            data = data + Environment.NewLine + "Incorrect format - Number of Weld Side must be 1 or 2"
            TextBox_WELD3.ForeColor = Color.Red
        Else
            TextBox_WELD3.ForeColor = Color.Black
        End If

        If TextBox_WELD4.Text = String.Empty Or IsNumber(TextBox_WELD4.Text) = False Or beNumber(TextBox_WELD4.Text) <= 0 Then
            data = data + Environment.NewLine + "Incorrect format - Weld Size (mm)"
            TextBox_WELD4.ForeColor = Color.Red
        Else
            TextBox_WELD4.ForeColor = Color.Black
        End If

        If data = "Error" Then
            ok = True
        Else
            ' On failure the tab control switches to index 1 before the message lists every error.
            TabControl.SelectedIndex = 1
            ok = False
            MsgBox(data)
        End If

        Return ok
    End Function

    ''' <summary>
    ''' Returns True only when the nine values the drawing needs are numeric: bolt rows, columns and
    ''' diameter, depth, flange thickness, fillet radius and the three distances. All must be above
    ''' zero, except the fillet radius, which may be 0. The other fields are not consulted, so
    ''' drawing can happen before full validation passes.
    ''' </summary>
    Public Function CanDraw() As Boolean
        Dim Flag As Boolean = False

        If IsNumeric(TextBox_BOLT2.Text) And IsNumeric(TextBox_BOLT3.Text) And IsNumeric(TextBox_BOLT4.Text) _
        And IsNumeric(TextBox_BEAM2.Text) And IsNumeric(TextBox_BEAM4.Text) And IsNumeric(TextBox_BEAM6.Text) _
        And IsNumeric(TextBox_DIST1.Text) And IsNumeric(TextBox_DIST2.Text) And IsNumeric(TextBox_DIST3.Text) Then
            ' The CDbl tests sit in a nested If because And evaluates both sides, and CDbl would
            ' throw on text that IsNumeric has already rejected.
            If CDbl(TextBox_BOLT2.Text) > 0 And CDbl(TextBox_BOLT3.Text) > 0 And CDbl(TextBox_BOLT4.Text) > 0 _
            And CDbl(TextBox_BEAM2.Text) > 0 And CDbl(TextBox_BEAM4.Text) > 0 And CDbl(TextBox_BEAM6.Text) >= 0 _
            And CDbl(TextBox_DIST1.Text) > 0 And CDbl(TextBox_DIST2.Text) > 0 And CDbl(TextBox_DIST3.Text) > 0 Then
                Flag = True
            End If
        End If
        Return Flag
    End Function

    ''' <summary>
    ''' Reads a project file whose layout is fixed by line position, so this sequence must match the
    ''' writer line for line. The layout is: 1 skipped, title, four project lines, 2 skipped,
    ''' section, 2 skipped, 5 bolt, 2 skipped, 6 beam, 2 skipped, 3 cleat, 2 skipped, 3 distance, 2
    ''' skipped, 3 force, 2 skipped, 4 weld, 2 skipped, 2 options (True or False), 1 skipped.
    ''' </summary>
    Private Sub ReadFile(ByVal FileName As String)
        Dim FSTMem As StreamReader = Nothing
        Try
            Dim texts As String
            FSTMem = New StreamReader(FileName)
            texts = FSTMem.ReadLine()
            TextBox_Title.Text = FSTMem.ReadLine()
            Project_JobNo = FSTMem.ReadLine()
            Project_Revise = FSTMem.ReadLine()
            Project_Engineer = FSTMem.ReadLine()
            Project_Check = FSTMem.ReadLine()
            texts = FSTMem.ReadLine()
            texts = FSTMem.ReadLine()
            TextBox_Section.Text = FSTMem.ReadLine()
            texts = FSTMem.ReadLine()
            texts = FSTMem.ReadLine()
            TextBox_BOLT1.Text = FSTMem.ReadLine()
            TextBox_BOLT2.Text = FSTMem.ReadLine()
            TextBox_BOLT3.Text = FSTMem.ReadLine()
            TextBox_BOLT4.Text = FSTMem.ReadLine()
            TextBox_BOLT5.Text = FSTMem.ReadLine()
            texts = FSTMem.ReadLine()
            texts = FSTMem.ReadLine()
            TextBox_BEAM1.Text = FSTMem.ReadLine()
            ' Past the end of the file ReadLine returns Nothing, which leaves the text box empty.
            ' The gaps of a short file are caught later by validation; one that ends before the
            ' options stops there with the message below.
            TextBox_BEAM2.Text = FSTMem.ReadLine()
            TextBox_BEAM3.Text = FSTMem.ReadLine()
            TextBox_BEAM4.Text = FSTMem.ReadLine()
            TextBox_BEAM5.Text = FSTMem.ReadLine()
            TextBox_BEAM6.Text = FSTMem.ReadLine()
            texts = FSTMem.ReadLine()
            texts = FSTMem.ReadLine()
            TextBox_CLEAT1.Text = FSTMem.ReadLine()
            TextBox_CLEAT2.Text = FSTMem.ReadLine()
            TextBox_CLEAT3.Text = FSTMem.ReadLine()
            texts = FSTMem.ReadLine()
            texts = FSTMem.ReadLine()
            TextBox_DIST1.Text = FSTMem.ReadLine()
            TextBox_DIST2.Text = FSTMem.ReadLine()
            TextBox_DIST3.Text = FSTMem.ReadLine()
            texts = FSTMem.ReadLine()
            texts = FSTMem.ReadLine()
            TextBox_FORC1.Text = FSTMem.ReadLine()
            TextBox_FORC2.Text = FSTMem.ReadLine()
            TextBox_FORC3.Text = FSTMem.ReadLine()
            texts = FSTMem.ReadLine()
            texts = FSTMem.ReadLine()
            TextBox_WELD1.Text = FSTMem.ReadLine()
            TextBox_WELD2.Text = FSTMem.ReadLine()
            TextBox_WELD3.Text = FSTMem.ReadLine()
            TextBox_WELD4.Text = FSTMem.ReadLine()
            texts = FSTMem.ReadLine()
            texts = FSTMem.ReadLine()
            ' The lines are converted to Boolean. Text that cannot convert throws, and the Catch
            ' ends the load.
            CheckBox_OPTSC.Checked = FSTMem.ReadLine()
            CheckBox_OPTDEFORM.Checked = FSTMem.ReadLine()
            texts = FSTMem.ReadLine()
            FSTMem.Close()
            ' The sketch is redrawn only when the loaded values satisfy CanDraw; full validation
            ' waits for the zoom and pan buttons.
            If CanDraw() Then
                Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
            End If
        Catch ex As Exception
            ' Check_Save is set to 0 on any failure, including one from the redraw after the
            ' reader is closed.
            Check_Save = 0
            MessageBox.Show("Error on ReadFile : " & ex.Message)
        Finally
            ' The reader is closed here as well, so it is released even when an exception skips
            ' the earlier Close.
            If FSTMem IsNot Nothing Then FSTMem.Close()
        End Try

    End Sub

#End Region

End Class
