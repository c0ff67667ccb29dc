''' <summary>
''' Shows the CLEAT_GRADE rows for picking a grade, and OK copies the selected value into the main
''' form's first cleat text box. The main form stays disabled while this form is open.
''' </summary>
Public Class Form_CleatGrade
    Private Sub Form_CleatGrade_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.CLEAT_GRADETableAdapter.Fill(Me.DatabaseDataSet.CLEAT_GRADE)
        Form_Main.Enabled = False
    End Sub

    Private Sub Button_OK_Click(sender As System.Object, e As System.EventArgs) Handles Button_OK.Click
        Form_Main.TextBox_CLEAT1.Text = ListBox.SelectedValue
        Me.Close()
    End Sub

    Private Sub Button_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every route out of this form, so the main form is re-enabled and, if it can draw,
    ''' its panel is repainted with the newly chosen grade.
    ''' </summary>
    Private Sub Form_CleatGrade_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Form_Main.Enabled = True
        If Form_Main.CanDraw() Then
            Using g As System.Drawing.Graphics = Form_Main.Panel_Drawing.CreateGraphics
                Form_Main.Panel_Draw(g, 10, 10)
            End Using
        End If
    End Sub
End Class
