<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_BECOND
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button_SOLSAREN = New System.Windows.Forms.Button
        Me.Button_ZENRARA = New System.Windows.Forms.Button
        Me.Button_NORROFEN = New System.Windows.Forms.Button
        Me.Button_FENRATRO = New System.Windows.Forms.Button
        Me.Button_ZENNOREN = New System.Windows.Forms.Button
        Me.Button_BMEPW = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Button_SOLSAREN
        '
        Me.Button_SOLSAREN.Location = New System.Drawing.Point(12, 12)
        Me.Button_SOLSAREN.Name = "Button_SOLSAREN"
        Me.Button_SOLSAREN.Size = New System.Drawing.Size(195, 23)
        Me.Button_SOLSAREN.TabIndex = 0
        Me.Button_SOLSAREN.Text = "Welded Shear Plate"
        Me.Button_SOLSAREN.UseVisualStyleBackColor = True
        '
        'Button_ZENRARA
        '
        Me.Button_ZENRARA.Location = New System.Drawing.Point(12, 41)
        Me.Button_ZENRARA.Name = "Button_ZENRARA"
        Me.Button_ZENRARA.Size = New System.Drawing.Size(195, 23)
        Me.Button_ZENRARA.TabIndex = 1
        Me.Button_ZENRARA.Text = "Angle Cleat Plate"
        Me.Button_ZENRARA.UseVisualStyleBackColor = True
        '
        'Button_NORROFEN
        '
        Me.Button_NORROFEN.Location = New System.Drawing.Point(12, 70)
        Me.Button_NORROFEN.Name = "Button_NORROFEN"
        Me.Button_NORROFEN.Size = New System.Drawing.Size(195, 23)
        Me.Button_NORROFEN.TabIndex = 2
        Me.Button_NORROFEN.Text = "Bending Moment End Plate"
        Me.Button_NORROFEN.UseVisualStyleBackColor = True
        '
        'Button_FENRATRO
        '
        Me.Button_FENRATRO.Location = New System.Drawing.Point(12, 99)
        Me.Button_FENRATRO.Name = "Button_FENRATRO"
        Me.Button_FENRATRO.Size = New System.Drawing.Size(195, 23)
        Me.Button_FENRATRO.TabIndex = 3
        Me.Button_FENRATRO.Text = "Bending Splice Plate"
        Me.Button_FENRATRO.UseVisualStyleBackColor = True
        '
        'Button_ZENNOREN
        '
        Me.Button_ZENNOREN.Location = New System.Drawing.Point(12, 128)
        Me.Button_ZENNOREN.Name = "Button_ZENNOREN"
        Me.Button_ZENNOREN.Size = New System.Drawing.Size(195, 23)
        Me.Button_ZENNOREN.TabIndex = 4
        Me.Button_ZENNOREN.Text = "Welded Shear Plate (Weld)"
        Me.Button_ZENNOREN.UseVisualStyleBackColor = True
        '
        'Button_BMEPW
        '
        Me.Button_BMEPW.Location = New System.Drawing.Point(12, 157)
        Me.Button_BMEPW.Name = "Button_BMEPW"
        Me.Button_BMEPW.Size = New System.Drawing.Size(195, 23)
        Me.Button_BMEPW.TabIndex = 5
        Me.Button_BMEPW.Text = "Bending Moment End Plate (Weld)"
        Me.Button_BMEPW.UseVisualStyleBackColor = True
        '
        'Form_BECOND
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(219, 189)
        Me.Controls.Add(Me.Button_BMEPW)
        Me.Controls.Add(Me.Button_ZENNOREN)
        Me.Controls.Add(Me.Button_FENRATRO)
        Me.Controls.Add(Me.Button_NORROFEN)
        Me.Controls.Add(Me.Button_ZENRARA)
        Me.Controls.Add(Me.Button_SOLSAREN)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_BECOND"
        Me.Text = "BECOND"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button_SOLSAREN As System.Windows.Forms.Button
    Friend WithEvents Button_ZENRARA As System.Windows.Forms.Button
    Friend WithEvents Button_NORROFEN As System.Windows.Forms.Button
    Friend WithEvents Button_FENRATRO As System.Windows.Forms.Button
    Friend WithEvents Button_ZENNOREN As System.Windows.Forms.Button
    Friend WithEvents Button_BMEPW As System.Windows.Forms.Button
End Class
