''' <summary>
''' A picker that fills a list from the BEAM_GRADE table and lets the user choose a grade. OK copies
''' the selection into the main form's beam box, and Cancel leaves that box unchanged. Every close,
''' including Cancel, runs the closing handler. That handler sets the weld-grade controls from
''' whatever the beam box now holds, then re-enables the main form and repaints its panel.
''' </summary>
Public Class Form_BeamGrade

    Private Sub Form_BeamGrade_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The table is filled before the main form is disabled. If the fill throws, the main form
        ' is never disabled.
        Me.BEAM_GRADETableAdapter.Fill(Me.DatabaseDataSet.BEAM_GRADE)
        Form_Main.Enabled = False
    End Sub

    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        Form_Main.TextBox_BEAM1.Text = CStr(ListBox.SelectedValue)
        Me.Close()
    End Sub

    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub

    Private Sub Form_BeamGrade_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Grades SM520 and SS540 lock the weld grade to E70XX by disabling its picker and making
        ' its box read-only and grey. Any other grade unlocks both controls but keeps the current
        ' weld text.
        If Form_Main.TextBox_BEAM1.Text = "SM520" Or Form_Main.TextBox_BEAM1.Text = "SS540" Then
            Form_Main.Button_WeldGrade.Enabled = False
            Form_Main.TextBox_WELD2.ReadOnly = True
            Form_Main.TextBox_WELD2.BackColor = Color.FromArgb(224, 224, 224)
            Form_Main.TextBox_WELD2.Text = "E70XX"
        Else
            Form_Main.Button_WeldGrade.Enabled = True
            Form_Main.TextBox_WELD2.ReadOnly = False
            Form_Main.TextBox_WELD2.BackColor = System.Drawing.Color.White
        End If
        ' Re-enabling happens after the weld rule, so the main form becomes usable only once its
        ' controls match the chosen grade.
        Form_Main.Enabled = True
        If Form_Main.CanDraw Then
            Using g As System.Drawing.Graphics = Form_Main.Panel_Drawing.CreateGraphics
                Form_Main.Panel_Draw(g, 10, 10)
            End Using
        End If
    End Sub
    
End Class
