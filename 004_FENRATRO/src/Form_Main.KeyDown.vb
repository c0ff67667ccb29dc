Option Explicit On
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Math
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region "Form Main Key Down"
    ''' <summary>
    ''' Each shortcut calls the matching menu handler directly, so keyboard and menu run the same
    ''' code; the key event args are passed on as the click's EventArgs.
    ''' </summary>
    Private Sub Form_Main_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' F1 is tested before the Ctrl checks, so help opens whatever modifiers are held.
        If e.KeyCode = Keys.F1 Then 'Help function
            System.Diagnostics.Process.Start(Application.StartupPath() & "\Help.chm")
        ElseIf e.Control And e.KeyCode = Keys.N Then 'Ctrl + N = New Project
            ToolStripMenuItem_New_Click(Me, e)
        ElseIf e.Control And e.KeyCode = Keys.O Then 'Ctrl + O = Open Project
            ToolStripMenuItem_Open_Click(Me, e)
        ElseIf e.Control And e.KeyCode = Keys.S Then 'Ctrl + S = Save Project
            ToolStripMenuItem_Save_Click(Me, e)
        ElseIf e.Control And e.KeyCode = Keys.A Then 'Ctrl + A = Save As Project
            ToolStripMenuItem_SaveAs_Click(Me, e)
        End If
    End Sub
#End Region

End Class
