''' <summary>
''' Lets the user pick a beam grade from the BEAM_GRADE table, which the table adapter loads. On OK
''' it writes the list's SelectedValue into Form_Main.TextBox_BEAM1, and Cancel closes without
''' writing. Form_Main stays disabled while the dialog is open. Closing re-enables it and redraws
''' Panel_Drawing when CanDraw allows.
''' </summary>
Public Class Form_BeamGrade

    Private Sub Form_BeamGrade_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BEAM_GRADETableAdapter.Fill(Me.DatabaseDataSet.BEAM_GRADE)
        Form_Main.Enabled = False
    End Sub

    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        Form_Main.TextBox_BEAM1.Text = ListBox.SelectedValue
        Me.Close()
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub

    Private Sub Form_BeamGrade_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Form_Main.Enabled = True
        If Form_Main.CanDraw Then
            Using g As System.Drawing.Graphics = Form_Main.Panel_Drawing.CreateGraphics
                Form_Main.Panel_Draw(g, 10, 10)
            End Using
        End If
    End Sub
End Class
