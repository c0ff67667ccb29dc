''' <summary>
''' Lets the user choose a weld type from the WELD_TYPE table and writes it to the main form's
''' TextBox_WELD1. Load disables the main form. Closing by OK or Cancel re-enables it and redraws
''' the panel when CanDraw is set.
''' </summary>
Public Class Form_WeldType
    Private Sub Form_WeldType_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form_Main.Enabled = True
        If Form_Main.CanDraw = True Then
            Form_Main.Panel_Draw(Form_Main.Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub

    Private Sub Form_WeldType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WELD_TYPETableAdapter.Fill(Me.DatabaseDataSet.WELD_TYPE)
        Form_Main.Enabled = False
    End Sub

    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        ' SelectedValue is the WELD_TYPE_NAME column, the list's ValueMember.
        Form_Main.TextBox_WELD1.Text = ListBox.SelectedValue
        ' Closing after the text is set lets FormClosing redraw with the new type.
        Me.Close()
    End Sub

    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub
End Class
