' Lets the user pick a beam grade from a database-filled list and copies the choice into the main
' form's first beam text box. The main form stays disabled while this form is open, and any way of
' closing it re-enables the main form and redraws its drawing panel.
Option Explicit On
Public Class Form_BeamGrade
    Private Sub Form_BeamGrade_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BEAM_GRADETableAdapter.Fill(Me.DatabaseDataSet.BEAM_GRADE)
        ' Disabling the main form makes this form act like a modal dialog until FormClosing
        ' re-enables it.
        Form_Main.Enabled = False
    End Sub

    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        'Get the Value and wait user choose the value
        Form_Main.TextBox_BEAM1.Text = CStr(ListBox.SelectedValue)
        Me.Close()      'Close this Form
    End Sub

    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        Me.Close()      'Close this Form
    End Sub

    Private Sub Form_BeamGrade_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Form_Main.Enabled = True

        ' The panel is redrawn at offset 10, 10 only when the main form reports it can draw.
        If Form_Main.CanDraw() = True Then
            Using g As System.Drawing.Graphics = Form_Main.Panel_Drawing.CreateGraphics
                Form_Main.Panel_Draw(g, 10, 10)
            End Using
        End If
    End Sub
End Class
