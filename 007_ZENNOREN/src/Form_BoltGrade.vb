''' <summary>
''' Lets the user pick a bolt grade loaded from the BOLT_GRADE table and copies it to the main
''' form's first bolt text box, disabling the main form until this window closes.
''' </summary>
Public Class Form_BoltGrade
    Private Sub Form_BoltGrade_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BOLT_GRADETableAdapter.Fill(Me.DatabaseDataSet.BOLT_GRADE)
        ' FormClosing re-enables it, whichever button or close box ends the dialog.
        Form_Main.Enabled = False
    End Sub

    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        Form_Main.TextBox_BOLT1.Text = ListBox.SelectedValue
        Me.Close()
    End Sub

    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub

    Private Sub Form_BoltGrade_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form_Main.Enabled = True
        If Form_Main.CanDraw = True Then
            ' The Using block disposes the panel's Graphics after this one redraw.
            Using g As System.Drawing.Graphics = Form_Main.Panel_Drawing.CreateGraphics
                Form_Main.Panel_Draw(g, 10, 10)
            End Using
        End If
    End Sub
End Class
