<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Project
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label_JobNo = New System.Windows.Forms.Label
        Me.Label_Revise = New System.Windows.Forms.Label
        Me.Label_Engineer = New System.Windows.Forms.Label
        Me.Label_Check = New System.Windows.Forms.Label
        Me.TextBox_JobNo = New System.Windows.Forms.TextBox
        Me.TextBox_Revise = New System.Windows.Forms.TextBox
        Me.TextBox_Engineer = New System.Windows.Forms.TextBox
        Me.TextBox_Check = New System.Windows.Forms.TextBox
        Me.Button_OK = New System.Windows.Forms.Button
        Me.Button_Cancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label_JobNo
        '
        Me.Label_JobNo.Location = New System.Drawing.Point(12, 15)
        Me.Label_JobNo.AutoSize = True
        Me.Label_JobNo.Name = "Label_JobNo"
        Me.Label_JobNo.Text = "Job No."
        '
        'Label_Revise
        '
        Me.Label_Revise.Location = New System.Drawing.Point(12, 41)
        Me.Label_Revise.AutoSize = True
        Me.Label_Revise.Name = "Label_Revise"
        Me.Label_Revise.Text = "Revision"
        '
        'Label_Engineer
        '
        Me.Label_Engineer.Location = New System.Drawing.Point(12, 67)
        Me.Label_Engineer.AutoSize = True
        Me.Label_Engineer.Name = "Label_Engineer"
        Me.Label_Engineer.Text = "Engineer"
        '
        'Label_Check
        '
        Me.Label_Check.Location = New System.Drawing.Point(12, 93)
        Me.Label_Check.AutoSize = True
        Me.Label_Check.Name = "Label_Check"
        Me.Label_Check.Text = "Checked by"
        '
        'TextBox_JobNo
        '
        Me.TextBox_JobNo.Location = New System.Drawing.Point(98, 12)
        Me.TextBox_JobNo.Name = "TextBox_JobNo"
        Me.TextBox_JobNo.Size = New System.Drawing.Size(170, 20)
        Me.TextBox_JobNo.TabIndex = 0
        '
        'TextBox_Revise
        '
        Me.TextBox_Revise.Location = New System.Drawing.Point(98, 38)
        Me.TextBox_Revise.Name = "TextBox_Revise"
        Me.TextBox_Revise.Size = New System.Drawing.Size(170, 20)
        Me.TextBox_Revise.TabIndex = 1
        '
        'TextBox_Engineer
        '
        Me.TextBox_Engineer.Location = New System.Drawing.Point(98, 64)
        Me.TextBox_Engineer.Name = "TextBox_Engineer"
        Me.TextBox_Engineer.Size = New System.Drawing.Size(170, 20)
        Me.TextBox_Engineer.TabIndex = 2
        '
        'TextBox_Check
        '
        Me.TextBox_Check.Location = New System.Drawing.Point(98, 90)
        Me.TextBox_Check.Name = "TextBox_Check"
        Me.TextBox_Check.Size = New System.Drawing.Size(170, 20)
        Me.TextBox_Check.TabIndex = 3
        '
        'Button_OK
        '
        Me.Button_OK.Location = New System.Drawing.Point(112, 122)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(75, 23)
        Me.Button_OK.TabIndex = 4
        Me.Button_OK.Text = "OK"
        '
        'Button_Cancel
        '
        Me.Button_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Cancel.Location = New System.Drawing.Point(193, 122)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Button_Cancel.TabIndex = 5
        Me.Button_Cancel.Text = "Cancel"
        '
        'Form_Project
        '
        Me.AcceptButton = Me.Button_OK
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(280, 157)
        Me.Controls.Add(Me.Label_JobNo)
        Me.Controls.Add(Me.Label_Revise)
        Me.Controls.Add(Me.Label_Engineer)
        Me.Controls.Add(Me.Label_Check)
        Me.Controls.Add(Me.TextBox_JobNo)
        Me.Controls.Add(Me.TextBox_Revise)
        Me.Controls.Add(Me.TextBox_Engineer)
        Me.Controls.Add(Me.TextBox_Check)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_Cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Project"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Project Information"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_JobNo As System.Windows.Forms.Label
    Friend WithEvents Label_Revise As System.Windows.Forms.Label
    Friend WithEvents Label_Engineer As System.Windows.Forms.Label
    Friend WithEvents Label_Check As System.Windows.Forms.Label
    Friend WithEvents TextBox_JobNo As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Revise As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Engineer As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Check As System.Windows.Forms.TextBox
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
End Class
