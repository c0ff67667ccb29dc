Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region "TabControl changes"

    ''' <summary>
    ''' Drawing goes through CreateGraphics and the panel does not keep it, so each resize, and each
    ''' repaint of a panel (after a tab change too), redraws whichever drawing tab is showing.
    ''' </summary>
    Private Sub Form_Main_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Panel_Drawing.Paint, Panel_Result.Paint
        If TabControl.SelectedIndex = 2 Then
            If CanDraw() Then Panel_Draw_Result(Panel_Result.CreateGraphics, 10, 10)
        End If
        If TabControl.SelectedIndex = 1 Then
            If CanDraw() Then Panel_Draw(Panel_Drawing.CreateGraphics, 10, 10)
        End If
    End Sub

#End Region

#Region "Menu Bar"

    Private Sub ToolStripMenuItem_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Help.Click
        ' Help.chm must sit beside the executable; if it is missing, Process.Start throws.
        System.Diagnostics.Process.Start(Application.StartupPath & "\Help.chm")
    End Sub

#End Region

#Region "KeyBoard Shortcuts"

    ''' <summary>
    ''' F1 is tested first, so it opens help whatever modifiers are held. Ctrl+A runs Save As here,
    ''' not select-all.
    ''' </summary>
    Private Sub Form_Main_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            System.Diagnostics.Process.Start(Application.StartupPath & "\Help.chm")
        ElseIf e.Control And e.KeyCode = Keys.N Then
            ToolStripMenuItem_New_Click(Me, e)
        ElseIf e.Control And e.KeyCode = Keys.O Then
            ToolStripMenuItem_Open_Click(Me, e)
        ElseIf e.Control And e.KeyCode = Keys.S Then
            ToolStripMenuItem_Save_Click(Me, e)
        ElseIf e.Control And e.KeyCode = Keys.A Then
            ToolStripMenuItem_SaveAs_Click(Me, e)
        End If
    End Sub

#End Region

End Class
