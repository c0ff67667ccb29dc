''' <summary>
''' Project Information: edits the job number, revision, engineer and checker that Save writes and
''' Print shows. OK keeps the values, Cancel drops them.
''' </summary>
Public Class Form_Project
    Private Sub Form_Project_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox_JobNo.Text = Project_JobNo
        TextBox_Revise.Text = Project_Revise
        TextBox_Engineer.Text = Project_Engineer
        TextBox_Check.Text = Project_Check
        Form_Main.Enabled = False
    End Sub

    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        Project_JobNo = TextBox_JobNo.Text
        Project_Revise = TextBox_Revise.Text
        Project_Engineer = TextBox_Engineer.Text
        Project_Check = TextBox_Check.Text
        Me.Close()
    End Sub

    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub

    Private Sub Form_Project_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form_Main.Enabled = True
    End Sub
End Class
