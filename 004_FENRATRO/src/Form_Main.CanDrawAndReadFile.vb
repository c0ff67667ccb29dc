' Loads a saved project text file into the form's input controls and decides whether the current
' inputs are enough to draw. The file is read by position: every value sits on a set line, and
' each group of values follows two lines that are read and thrown away. ReadFile fills the text
' boxes, the project fields and two check boxes, then calls CanDraw. Only if CanDraw passes does
' it draw onto Panel_Drawing. CanDraw reads nothing but the text boxes, so they must be filled
' before it runs.
Imports System
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.IO

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    Public Function CanDraw() As Boolean
        CanDraw = False
        ' All sixteen boxes must parse as numbers before any of them is compared. The other boxes,
        ' such as BOLT1, BEAM1, the CLEAT and FORC boxes, are not tested here.
        If IsNumeric(TextBox_BOLT2.Text) And IsNumeric(TextBox_BOLT3.Text) And IsNumeric(TextBox_BOLT4.Text) And IsNumeric(TextBox_BEAM2.Text) And IsNumeric(TextBox_BEAM4.Text) And IsNumeric(TextBox_BEAM6.Text) And IsNumeric(TextBox_DIST1.Text) And IsNumeric(TextBox_DIST2.Text) And IsNumeric(TextBox_DIST3.Text) And IsNumeric(TextBox_FSPL1.Text) And IsNumeric(TextBox_FSPL2.Text) And IsNumeric(TextBox_FSPL3.Text) And IsNumeric(TextBox_STAG1.Text) And IsNumeric(TextBox_STAG2.Text) And IsNumeric(TextBox_STAG3.Text) And IsNumeric(TextBox_STAG4.Text) Then
            ' This line runs only after every value is known to be numeric, so each
            ' string-to-number comparison succeeds. Every value must be above zero except STAG2,
            ' which may be zero. For example, STAG2 = "0" can still pass, while DIST1 = "0" fails.
            If TextBox_BOLT2.Text > 0 And TextBox_BOLT3.Text > 0 And TextBox_BOLT4.Text > 0 And TextBox_BEAM2.Text > 0 And TextBox_BEAM4.Text > 0 And TextBox_BEAM6.Text > 0 And TextBox_DIST1.Text > 0 And TextBox_DIST2.Text > 0 And TextBox_DIST3.Text > 0 And TextBox_FSPL1.Text > 0 And TextBox_FSPL2.Text > 0 And TextBox_FSPL3.Text > 0 And TextBox_STAG1.Text > 0 And TextBox_STAG2.Text >= 0 And TextBox_STAG3.Text > 0 And TextBox_STAG4.Text > 0 Then
                CanDraw = True
            End If
        End If
    End Function

    Private Sub ReadFile(ByVal FileName As String)
        Dim SR As StreamReader = Nothing
        Dim TempString As String
        Dim TempBool As Boolean

        Try
            SR = New StreamReader(FileName)
            ' The first line is read without being checked.
            TempString = SR.ReadLine
            TextBox_Title.Text = SR.ReadLine                                'Title
            Project_JobNo = SR.ReadLine                               'JobNo
            Project_Revise = SR.ReadLine                              'Revise
            Project_Engineer = SR.ReadLine                            'Engineer
            Project_Check = SR.ReadLine                               'Check
            ' The two lines before each group are discarded without checking what they contain.
            TempString = SR.ReadLine
            TempString = SR.ReadLine
            TextBox_Section.Text = SR.ReadLine                              'Section
            TempString = SR.ReadLine
            TempString = SR.ReadLine
            TextBox_BOLT1.Text = SR.ReadLine
            TextBox_BOLT2.Text = SR.ReadLine
            TextBox_BOLT3.Text = SR.ReadLine
            TextBox_BOLT4.Text = SR.ReadLine
            TextBox_BOLT5.Text = SR.ReadLine
            TempString = SR.ReadLine
            TempString = SR.ReadLine
            TextBox_BEAM1.Text = SR.ReadLine
            TextBox_BEAM2.Text = SR.ReadLine
            TextBox_BEAM3.Text = SR.ReadLine
            TextBox_BEAM4.Text = SR.ReadLine
            TextBox_BEAM5.Text = SR.ReadLine
            TextBox_BEAM6.Text = SR.ReadLine
            TempString = SR.ReadLine
            TempString = SR.ReadLine
            TextBox_CLEAT1.Text = SR.ReadLine
            TextBox_CLEAT2.Text = SR.ReadLine
            TextBox_CLEAT3.Text = SR.ReadLine
            TempString = SR.ReadLine
            TempString = SR.ReadLine
            TextBox_DIST1.Text = SR.ReadLine
            TextBox_DIST2.Text = SR.ReadLine
            TextBox_DIST3.Text = SR.ReadLine
            'Force STANCHION
            TempString = SR.ReadLine
            TempString = SR.ReadLine
            TextBox_FORC1.Text = SR.ReadLine
            TextBox_FORC2.Text = SR.ReadLine
            TextBox_FORC3.Text = SR.ReadLine
            TempString = SR.ReadLine
            TempString = SR.ReadLine
            ' The line's text is converted to Boolean, so "True" checks the box. A line that
            ' cannot be converted throws and goes to the Catch.
            TempBool = SR.ReadLine
            If TempBool = True Then CheckBox_OPTSC.CheckState = CheckState.Checked Else CheckBox_OPTSC.CheckState = CheckState.Unchecked
            TempBool = SR.ReadLine
            If TempBool = True Then CheckBox_OPTDEFORM.CheckState = CheckState.Checked Else CheckBox_OPTDEFORM.CheckState = CheckState.Unchecked
            TempString = SR.ReadLine
            TempString = SR.ReadLine
            TextBox_FSPL1.Text = SR.ReadLine
            TextBox_FSPL2.Text = SR.ReadLine
            TextBox_FSPL3.Text = SR.ReadLine
            TempString = SR.ReadLine
            TempString = SR.ReadLine
            TextBox_STAG1.Text = SR.ReadLine
            TextBox_STAG2.Text = SR.ReadLine
            TextBox_STAG3.Text = SR.ReadLine
            TextBox_STAG4.Text = SR.ReadLine
            TempString = SR.ReadLine
            SR.Close()
            ' Drawing is attempted only when the loaded values pass CanDraw.
            TempBool = CanDraw()
            If TempBool = True Then Call Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        Catch exp As Exception
            ' Controls filled before the error keep their new values, while the rest keep their
            ' old ones.
            Check_Save = 0
            MessageBox.Show("Error on ReadFile : " & exp.Message)
        Finally
            ' SR stays Nothing if opening the file failed, so the check avoids closing a reader
            ' that was never created.
            If SR IsNot Nothing Then SR.Close()
        End Try

    End Sub

End Class
