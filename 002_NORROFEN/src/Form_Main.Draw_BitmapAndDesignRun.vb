' Draws the connection sketch into a JPEG and runs one design pass through an external solver.
' Selecting tab 2 writes the text-box values to bin\input.dat, deletes the old bin\NORROFEN.out
' and bin\DUMP.out, and runs bin\NORROFEN.bat, waiting for it to finish. It then shows the whole
' report and parses fixed-width numbers from DUMP.out into result boxes, marking each one Failed
' above 1. Tabs 0 and 3 act as menu buttons and fall back to tab 1, which redraws the drawing
' panel. Form fields carry state across the class: the sketch sets Cleat_x and Cleat_y, and the
' run sets temp_min, temp_max and the zoom and transform values before drawing the result panel.
Imports System.IO
Imports System.Globalization


Partial Public Class Form_Main
    Inherits Form


#Region " Draft "

    ''' <summary>
    ''' Builds the connection sketch in an off-screen bitmap and saves it to bin\drawing_NORROFEN.jpg.
    ''' Every text box read here must hold a number, or the implicit conversion throws
    ''' InvalidCastException.
    ''' </summary>
    Private Sub Draw_Bitmap(ByVal MyGraphics As Graphics, ByVal xPos As Integer, ByVal yPos As Integer)
        ' x and y are the top-left origin of the sketch; every shape below is placed by an offset
        ' from them.
        Dim x, y As Integer
        Dim BmpSize As Integer
        Dim dim_x As Single
        Dim edge As Single
        Dim c, Bolt_dia As Single
        Dim Beam_w As Integer


        Dim MyBitmap As Image
        Dim i, j, temp As Integer
        x = xPos
        y = yPos
        ' The beam is drawn as a fixed strip 20 pixels wide, whatever the real flange or web size.
        Beam_w = 20
        edge = TextBox_DIST2.Text
        c = TextBox_DIST3.Text
        Dim d, Ea, Sh As Single
        Dim Sa As Integer
        d = TextBox_BEAM2.Text
        Ea = TextBox_BEAM4.Text
        Sh = TextBox_CLEAT3.Text
        Sa = TextBox_BOLT3.Text
        ' temp holds the bolt count and drives one marker per bolt in the loop below.
        temp = TextBox_BOLT2.Text
        Bolt_dia = TextBox_BOLT4.Text



        Cleat_x = Sh
        ' The cleat height spans all pitches plus an edge distance at each end: 3 bolts at pitch
        ' 70 with edge 40 give 2*70 + 2*40 = 220.
        Cleat_y = (TextBox_BOLT2.Text - 1) * TextBox_DIST3.Text + 2 * TextBox_DIST2.Text

        ' The dimension lines reach at least 250 pixels right of the cleat, or cleat width plus 50
        ' if that is more: a width of 150 gives 200, so 250 is used.
        If Cleat_x + 50 >= 250 Then
            dim_x = Cleat_x + 50
        Else
            dim_x = 250
        End If

        ' The bitmap is square and must fit both the width and the beam depth with 150 of margin:
        ' with dim_x 250 and d 400 this is max(320, 550) = 550.
        BmpSize = Math.Max(Beam_w + dim_x + 50, 150 + d)


        MyBitmap = New Bitmap(BmpSize, BmpSize)
        ' The Graphics passed in is replaced by one drawn on the new bitmap, so all drawing here
        ' lands in the image and not on screen.
        MyGraphics = Graphics.FromImage(MyBitmap)

        ' The beam rectangle is d+100 tall, so it runs 50 pixels above and below the beam-depth
        ' lines drawn at y+50 and y+50+d.
        MyGraphics.DrawRectangle(BPen, x, y, Beam_w, d + 100)

        ' (d - Cleat_y)/2 centres the cleat on the beam depth: with d 400 and Cleat_y 220 its top
        ' is at y+140.
        MyGraphics.DrawRectangle(BPen2, x + Beam_w, y + 50 + (d - Cleat_y) / 2, Cleat_x, Cleat_y)

        ' Each bolt gets a small bracket at the cleat's outer edge, half a bolt diameter tall and
        ' centred on its row at edge + (i-1)*c below the cleat top: a 20 mm bolt spans row-5 to
        ' row+5.
        For i = 1 To temp
            MyGraphics.DrawLine(BPen3, x + Beam_w + Cleat_x + 5, y + 50 + (d - Cleat_y) / 2 + edge + (i - 1) * c - Bolt_dia / 4, x + Beam_w + Cleat_x + 5, y + 50 + (d - Cleat_y) / 2 + edge + (i - 1) * c - Bolt_dia / 4 + Bolt_dia / 2)
            MyGraphics.DrawLine(BPen3, x + Beam_w + Cleat_x, y + 50 + (d - Cleat_y) / 2 + edge + (i - 1) * c - Bolt_dia / 4, x + Beam_w + Cleat_x + 7, y + 50 + (d - Cleat_y) / 2 + edge + (i - 1) * c - Bolt_dia / 4)
            MyGraphics.DrawLine(BPen3, x + Beam_w + Cleat_x, y + 50 + (d - Cleat_y) / 2 + edge + (i - 1) * c - Bolt_dia / 4 + Bolt_dia / 2, x + Beam_w + Cleat_x + 7, y + 50 + (d - Cleat_y) / 2 + edge + (i - 1) * c - Bolt_dia / 4 + Bolt_dia / 2)
        Next i
        'dim line
        MyGraphics.DrawLine(BPen, x + Beam_w + Cleat_x, y + 50, x + Beam_w + Cleat_x + dim_x, y + 50)
        ' Four horizontal lines mark the beam top, the bottom, and Ea in from each, and a vertical
        ' line joins them at dim_x.
        MyGraphics.DrawLine(BPen, x + Beam_w + Cleat_x, y + 50 + d, x + Beam_w + Cleat_x + dim_x, y + 50 + d)
        MyGraphics.DrawLine(BPen, x + Beam_w + Cleat_x, y + 50 + Ea, x + Beam_w + Cleat_x + dim_x, y + 50 + Ea)
        MyGraphics.DrawLine(BPen, x + Beam_w + Cleat_x, y + 50 + d - Ea, x + Beam_w + Cleat_x + dim_x, y + 50 + d - Ea)
        MyGraphics.DrawLine(BPen, x + Beam_w + Cleat_x + dim_x, y + 50, x + Beam_w + Cleat_x + dim_x, y + 50 + d)

        'e2
        MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 15, y + 50 + (d - Cleat_y) / 2, x + Beam_w + Cleat_x + 15, y + 50 + (d - Cleat_y) / 2 + edge)
        ' Each dimension end gets two 2-pixel diagonals forming an arrowhead that points outward
        ' along the 15-pixel column.
        MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 15, y + 50 + (d - Cleat_y) / 2, x + Beam_w + Cleat_x + 15 - 2, y + 50 + (d - Cleat_y) / 2 + 2)
        MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 15, y + 50 + (d - Cleat_y) / 2, x + Beam_w + Cleat_x + 15 + 2, y + 50 + (d - Cleat_y) / 2 + 2)

        MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 15, y + 50 + (d - Cleat_y) / 2 + edge, x + Beam_w + Cleat_x + 15 - 2, y + 50 + (d - Cleat_y) / 2 + edge - 2)
        MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 15, y + 50 + (d - Cleat_y) / 2 + edge, x + Beam_w + Cleat_x + 15 + 2, y + 50 + (d - Cleat_y) / 2 + edge - 2)
        ' The edge-distance label sits halfway down the top edge span, raised 8 pixels.
        MyGraphics.DrawString(TextBox_DIST2.Text, New Font("Courier New", 8), Brushes.MidnightBlue, x + Beam_w + Cleat_x + 20, y + 50 + (d - Cleat_y) / 2 + TextBox_DIST2.Text / 2 - 8)

        ' The same edge dimension is repeated at the cleat's bottom, measured up from its lower
        ' edge.
        MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 15, y + 50 + (d - Cleat_y) / 2 + Cleat_y - edge, x + Beam_w + Cleat_x + 15, y + 50 + (d - Cleat_y) / 2 + Cleat_y)
        MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 15, y + 50 + (d - Cleat_y) / 2 + Cleat_y - edge, x + Beam_w + Cleat_x + 15 - 2, y + 50 + (d - Cleat_y) / 2 + Cleat_y - edge + 2)
        MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 15, y + 50 + (d - Cleat_y) / 2 + Cleat_y - edge, x + Beam_w + Cleat_x + 15 + 2, y + 50 + (d - Cleat_y) / 2 + Cleat_y - edge + 2)
        MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 15, y + 50 + (d - Cleat_y) / 2 + Cleat_y, x + Beam_w + Cleat_x + 15 - 2, y + 50 + (d - Cleat_y) / 2 + Cleat_y - 2)
        MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 15, y + 50 + (d - Cleat_y) / 2 + Cleat_y, x + Beam_w + Cleat_x + 15 + 2, y + 50 + (d - Cleat_y) / 2 + Cleat_y - 2)
        MyGraphics.DrawString(TextBox_DIST2.Text, New Font("Courier New", 8), Brushes.MidnightBlue, x + Beam_w + Cleat_x + 20, y + 50 + (d - Cleat_y) / 2 + Cleat_y - TextBox_DIST2.Text / 2 - 8)

        'Bolt
        j = 1
        ' The loop runs for j from 1 to bolt count minus 1, drawing one pitch dimension per gap,
        ' so a single bolt gets none and 4 bolts get 3.
        While j < CInt(TextBox_BOLT2.Text)
            MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 15, y + 50 + (d - Cleat_y) / 2 + edge + (j - 1) * c, x + Beam_w + Cleat_x + 15, y + 50 + (d - Cleat_y) / 2 + edge + j * c)
            MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 15, y + 50 + (d - Cleat_y) / 2 + edge + (j - 1) * c, x + Beam_w + Cleat_x + 15 - 2, y + 50 + (d - Cleat_y) / 2 + edge + (j - 1) * c + 2)
            MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 15, y + 50 + (d - Cleat_y) / 2 + edge + (j - 1) * c, x + Beam_w + Cleat_x + 15 + 2, y + 50 + (d - Cleat_y) / 2 + edge + (j - 1) * c + 2)
            MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 15, y + 50 + (d - Cleat_y) / 2 + edge + j * c, x + Beam_w + Cleat_x + 15 - 2, y + 50 + (d - Cleat_y) / 2 + edge + j * c - 2)
            MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 15, y + 50 + (d - Cleat_y) / 2 + edge + j * c, x + Beam_w + Cleat_x + 15 + 2, y + 50 + (d - Cleat_y) / 2 + edge + j * c - 2)

            ' Each pitch label is centred in its own gap, at edge + (j-1)*c + c/2 below the cleat
            ' top, less 8.
            MyGraphics.DrawString(TextBox_DIST3.Text, New Font("Courier New", 8), Brushes.MidnightBlue, x + Beam_w + Cleat_x + 20, y + 50 + (d - Cleat_y) / 2 + TextBox_DIST2.Text + (j - 1) * TextBox_DIST3.Text + TextBox_DIST3.Text / 2 - 8)

            j += 1
        End While

        ' Cleat
        MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 40, y + 50 + (d - Cleat_y) / 2, x + Beam_w + Cleat_x + 40, y + 50 + (d - Cleat_y) / 2 + Cleat_y)
        ' The overall cleat height is dimensioned in a second column, 40 pixels right of the
        ' cleat, so it clears the edge and pitch dimensions.
        MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 40, y + 50 + (d - Cleat_y) / 2, x + Beam_w + Cleat_x + 40 - 2, y + 50 + (d - Cleat_y) / 2 + 2)
        MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 40, y + 50 + (d - Cleat_y) / 2, x + Beam_w + Cleat_x + 40 + 2, y + 50 + (d - Cleat_y) / 2 + 2)

        MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 40, y + 50 + (d - Cleat_y) / 2 + Cleat_y, x + Beam_w + Cleat_x + 40 - 2, y + 50 + (d - Cleat_y) / 2 + Cleat_y - 2)
        MyGraphics.DrawLine(BPenLine, x + Beam_w + Cleat_x + 40, y + 50 + (d - Cleat_y) / 2 + Cleat_y, x + Beam_w + Cleat_x + 40 + 2, y + 50 + (d - Cleat_y) / 2 + Cleat_y - 2)
        ' The label shows the computed Cleat_y, not a text-box value, placed at the cleat's
        ' mid-height.
        MyGraphics.DrawString(Cleat_y, New Font("Courier New", 8), Brushes.MidnightBlue, x + Beam_w + Cleat_x + 45, y + 50 + (d - Cleat_y) / 2 + Cleat_y / 2 - 8)
        ' The same file name is overwritten on every call. The native image writer does not map "\",
        ' so the path is written with "/", which Windows takes as well.
        MyBitmap.Save(Application.StartupPath & "/bin/drawing_NORROFEN.jpg")
    End Sub
#End Region

#Region "Main"
    '--DESCRIPTION-------------------------------------------------------------------------
    Private Sub Form_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' If the tab index changes here, SelectedIndexChanged runs and tab 1 is drawn at startup.
        TabControl.SelectedIndex = 1
        Dim check As Integer = TabControl.SelectedIndex
        ' The window title is taken from the assembly description.
        Me.Text = My.Application.Info.Description.ToString
    End Sub

    '--TabPage_Selected----------------------------------------------------------------------------
    Private Sub TabControl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl.SelectedIndexChanged
        ' check_msg collects the spacing warnings shown after the result panel is drawn.
        Dim check_msg As String, i, sc, deform As Integer
        check_msg = ""
        i = 0
        If TabControl.SelectedIndex = 0 Then
            ' Tabs 0 and 3 are not real pages: they pop up the File or Help menu at a fixed point
            ' under the tab strip.
            ContextMenu_File.Show(Me, New Point(2, 21))
            ' Setting the index back to 1 raises this handler again, now in the redraw branch.
            TabControl.SelectedIndex = 1
        ElseIf TabControl.SelectedIndex = 3 Then
            ContextMenu_Help.Show(Me, New Point(131, 21))
            TabControl.SelectedIndex = 1
        ElseIf TabControl.SelectedIndex = 2 Then

            ' The solver runs only when FillAllData accepts the inputs for the design tab.
            If FillAllData(TabControl.SelectedIndex) Then
                '---Writing Data to input.dat
                Dim myOutput As IO.StreamWriter = Nothing
                Dim myReadDump As IO.StreamReader = Nothing
                Try
                    '------ Write to input.dat -----------------------
                    myOutput = New IO.StreamWriter(Application.StartupPath & "\bin\input.dat", False)
                    myOutput.WriteLine("DEMONSTRATION EXAMPLE")
                    myOutput.WriteLine("NORROFEN TYPE CONNECTION")
                    myOutput.WriteLine("*BOLT")
                    myOutput.WriteLine(TextBox_BOLT1.Text)
                    myOutput.WriteLine(TextBox_BOLT2.Text & " " & TextBox_BOLT3.Text & " " & TextBox_BOLT4.Text & " " & TextBox_BOLT5.Text)
                    myOutput.WriteLine("*BEAM")
                    myOutput.WriteLine(TextBox_BEAM1.Text)
                    myOutput.WriteLine(TextBox_BEAM2.Text & " " & TextBox_BEAM3.Text & " " & TextBox_BEAM4.Text & " " & TextBox_BEAM5.Text & " " & TextBox_BEAM6.Text)
                    myOutput.WriteLine("*CLEA")
                    myOutput.WriteLine(TextBox_CLEAT1.Text)
                    myOutput.WriteLine(TextBox_CLEAT2.Text & " " & TextBox_CLEAT3.Text)
                    myOutput.WriteLine("*DIST")
                    ' The DIST line always starts with a literal 0 ahead of the edge distance and
                    ' pitch.
                    myOutput.WriteLine("0" & " " & TextBox_DIST2.Text & " " & TextBox_DIST3.Text)
                    myOutput.WriteLine("*FORC")
                    myOutput.WriteLine(TextBox_FORC1.Text)
                    ' The two force values are multiplied by 1000 and 1000000 before writing, so
                    ' 50 and 2 become 50000 and 2000000.
                    myOutput.WriteLine((TextBox_FORC2.Text * 1000) & " " & (TextBox_FORC3.Text * 1000000))
                    myOutput.WriteLine("*OPTI")
                    ' The slip option also shows or hides the slip inputs and the ninth result
                    ' row, keeping the form consistent with what the solver returns.
                    If CheckBox_OPTSC.Checked Then
                        sc = 1
                        TextBox_Slip1.Show()
                        TextBox_Slip2.Show()
                        TextBox_Result9.Show()
                        TextBox_Result9_2.Show()
                    Else
                        sc = 0
                        TextBox_Slip1.Hide()
                        TextBox_Slip2.Hide()
                        TextBox_Result9.Hide()
                        TextBox_Result9_2.Hide()
                    End If
                    If CheckBox_OPTDEFORM.Checked Then
                        deform = 1
                    Else
                        deform = 0
                    End If
                    ' The options line holds two 0/1 flags, slip then deformation, such as "1 0".
                    myOutput.WriteLine(sc & " " & deform)
                    myOutput.WriteLine("*SOLV")
                    myOutput.Write("*STOP")
                    ' The writer is closed before the batch starts, so the solver reads a
                    ' complete, flushed file.
                    myOutput.Close()

                    Try
                        ' Old outputs are removed first so a run that writes nothing cannot leave
                        ' stale results; opening the missing file below then throws into the outer
                        ' Catch.
                        If IO.File.Exists(Application.StartupPath & "\bin\NORROFEN.out") Then
                            IO.File.Delete(Application.StartupPath & "\bin\NORROFEN.out")
                        End If
                        If IO.File.Exists(Application.StartupPath & "\bin\DUMP.out") Then
                            IO.File.Delete(Application.StartupPath & "\bin\DUMP.out")
                        End If
                        Me.Hide() 'hide this form
                        ' The batch file is waited on until it exits; the reads below follow that
                        ' and a further 1.5 s pause.
                        Process.Start(Application.StartupPath & "\bin\NORROFEN.bat", Application.StartupPath & "\bin").WaitForExit()
                        Threading.Thread.Sleep(1500)
                    Catch ex1 As Exception
                        ' A failure to start the batch is reported, but the code still goes on to
                        ' read the output files.
                        MessageBox.Show("Error on Process : " & ex1.Message)
                    End Try

                    '------ Read from NORROFEN.out -----------------------
                    Dim myReadNORROFEN As IO.StreamReader = IO.File.OpenText(Application.StartupPath & "\bin\NORROFEN.out")
                    ' The full solver report is shown unparsed in the result text box.
                    RichTextBox_Result.Text = myReadNORROFEN.ReadToEnd
                    If Not myReadNORROFEN Is Nothing Then
                        myReadNORROFEN.Close()
                    End If
                    'Clear old result
                    TextBox_RESULT1.Text = String.Empty
                    TextBox_RESULT6.Text = String.Empty
                    '------ Read from dump.out -----------------------
                    myReadDump = IO.File.OpenText(Application.StartupPath & "\bin\DUMP.out")
                    For lineread As Integer = 1 To 6
                        myReadDump.ReadLine()
                    Next
                    Dim tempstr As String
                    tempstr = myReadDump.ReadLine
                    TextBox_RESULT6.Text = Math.Round(Double.Parse(tempstr.Substring(45, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    TextBox_RESULT7.Text = Math.Round(Double.Parse(tempstr.Substring(15, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    TextBox_RESULT8.Text = Math.Round(Double.Parse(myReadDump.ReadLine.Substring(0, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    tempstr = myReadDump.ReadLine
                    TextBox_RESULT1.Text = Math.Round(Double.Parse(tempstr.Substring(30, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    For lineread As Integer = 1 To 5

                        myReadDump.ReadLine()
                    Next
                    If CheckBox_OPTSC.Checked Then
                        TextBox_Result9.Text = Math.Round(Double.Parse(myReadDump.ReadLine.Substring(45, 15), CultureInfo.InvariantCulture), 2).ToString("#0.00")
                    Else
                        ' Without slip, the ninth result is set to 0.
                        TextBox_Result9.Text = 0
                    End If

                    If Not myReadDump Is Nothing Then
                        myReadDump.Close()
                    End If

                    'Check for input failed
                    check = 0

                    ' Each result is compared with 1 as a number: 1.00 passes and 1.01 fails, and
                    ' any failure sets check to 1.
                    If TextBox_RESULT1.Text > 1 Then
                        TextBox_RESULT1_2.Text = "Failed"
                        check = 1
                    Else
                        TextBox_RESULT1_2.Text = "Passed"
                    End If
                    If TextBox_RESULT6.Text > 1 Then
                        TextBox_RESULT6_2.Text = "Failed"
                        check = 1
                    Else
                        TextBox_RESULT6_2.Text = "Passed"
                    End If
                    If TextBox_RESULT7.Text > 1 Then
                        TextBox_RESULT7_2.Text = "Failed"
                        check = 1

                    Else
                        TextBox_RESULT7_2.Text = "Passed"
                    End If
                    If TextBox_RESULT8.Text > 1 Then
                        TextBox_RESULT8_2.Text = "Failed"
                        check = 1
                    Else
                        TextBox_RESULT8_2.Text = "Passed"
                    End If
                    ' The slip result is judged only when the slip option is on, since it is not
                    ' read otherwise.
                    If CheckBox_OPTSC.Checked Then
                        If TextBox_Result9.Text > 1 Then
                            TextBox_Result9_2.Text = "Failed"
                            check = 1
                        Else
                            TextBox_Result9_2.Text = "Passed"
                        End If
                    End If
                    'find max min
                    If CheckBox_OPTSC.Checked Then
                        'With Slip
                        temp_min = Math.Min(Math.Min(Math.Min(Double.Parse(TextBox_RESULT1.Text), Double.Parse(TextBox_RESULT6.Text)), _
                                                     Math.Min(Double.Parse(TextBox_RESULT7.Text), Double.Parse(TextBox_RESULT8.Text))), _
                                                     Double.Parse(TextBox_Result9.Text)).ToString("#0.00")
                        temp_max = Math.Max(Math.Max(Math.Max(Double.Parse(TextBox_RESULT1.Text), Double.Parse(TextBox_RESULT6.Text)), _
                                                        Math.Max(Double.Parse(TextBox_RESULT7.Text), Double.Parse(TextBox_RESULT8.Text))), _
                                                        Double.Parse(TextBox_Result9.Text)).ToString("#0.00")

                    Else
                        'Without Slip
                        temp_min = Math.Min(Math.Min(Double.Parse(TextBox_RESULT1.Text), Double.Parse(TextBox_RESULT6.Text)), _
                                                     Math.Min(Double.Parse(TextBox_RESULT7.Text), Double.Parse(TextBox_RESULT8.Text))).ToString("#0.00")
                        temp_max = Math.Max(Math.Max(Double.Parse(TextBox_RESULT1.Text), Double.Parse(TextBox_RESULT6.Text)), _
                                                     Math.Max(Double.Parse(TextBox_RESULT7.Text), Double.Parse(TextBox_RESULT8.Text))).ToString("#0.00")
                    End If

                    ' The form is shown again only after the results are filled in.
                    Me.Show()
                    'Zoom to Real Size
                    Transform_x = 0
                    Transform_y = 0
                    Zoom_x = 1
                    Zoom_y = 1
                    Panel_Draw_Result(Panel_Result.CreateGraphics, 10, 10)

                    Dim check_spacing As Integer

                    check_spacing = 0

                    ' The pitch must be at least 2.67 bolt diameters: a 20 mm bolt needs 53.4, so
                    ' a pitch of 50 adds a warning.
                    If (TextBox_DIST3.Text < 2.67 * TextBox_BOLT4.Text) Then
                        check_spacing = 1
                        check_msg = check_msg & "Bolt spacing (c) shall be not less than 2.67 times of bolt diameter" & Environment.NewLine
                    End If

                    ' Edge distance must be at least 1.25 diameters, e.g. 25 for a 20 mm bolt.
                    ' Both warnings are gathered in check_msg and shown in one box.
                    If (TextBox_DIST2.Text < 1.25 * TextBox_BOLT4.Text) Then
                        check_spacing = 1
                        check_msg = check_msg & "Edge distance (b) shall be not less than 1.25 times of bolt diameter"
                    End If
                    If (check_spacing = 1) Then
                        MsgBox(check_msg)

                    End If

                Catch ex As Exception
                    ' Errors from writing, reading or parsing are all reported here with one
                    ' message.
                    MessageBox.Show("Error on Select Design Tab : " & ex.Message)
                Finally
                    ' The Finally block closes both streams even when an exception stops the run
                    ' partway.
                    If Not myOutput Is Nothing Then
                        myOutput.Close()
                    End If
                    If Not myReadDump Is Nothing Then
                        myReadDump.Close()
                    End If
                End Try
            End If
            'After Change pages
        Else
            ' Any other tab, such as tab 1, redraws the input sketch at real size when CanDraw
            ' allows it.
            If CanDraw() Then
                'Zoom to Real Size
                Transform_x = 0
                Transform_y = 0
                Zoom_x = 1
                Zoom_y = 1
                Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
            End If
        End If

    End Sub
#End Region

#Region "Menu"
    Private Sub ToolStripMenuItem_New_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem_New.Click
        ' File > New does the same as the Reset button.
        Button_Reset_Click(Me, e)
    End Sub

    ''' <summary>
    ''' Both the menu item and the DXF button export through this one handler.
    ''' </summary>
    Private Sub ToolStripMenuItem_Export_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem_Export.Click, Button_DXF.Click
        Try
            Dim SaveFileDialog1 As New SaveFileDialog
            SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            SaveFileDialog1.Filter = "Drawing Exchange Format (*.dxf)|*.dxf"

            If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim FileName As String
                FileName = SaveFileDialog1.FileName()
                ' The 10,10 origin matches the one used for panel drawing, so the DXF has the same
                ' layout.
                WriteDXF(FileName, 10 + 0, 10 + 0)
            End If
        Catch ex As Exception
            MessageBox.Show("Error on Import DXF File : " & ex.Message)
        End Try
    End Sub

#End Region


End Class
