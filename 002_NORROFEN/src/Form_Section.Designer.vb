<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Section
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ListBox = New System.Windows.Forms.ListBox
        Me.Button_Cancel = New System.Windows.Forms.Button
        Me.Button_OK = New System.Windows.Forms.Button
        Me.CheckBox = New System.Windows.Forms.CheckBox
        Me.DatabaseDataSet = New databaseDataSet
        Me.MemberSection2BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MemberSection2TableAdapter = New databaseDataSetTableAdapters.MemberSection2TableAdapter
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.MemberSectionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MemberSectionTableAdapter = New databaseDataSetTableAdapters.MemberSectionTableAdapter
        CType(Me.DatabaseDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemberSection2BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemberSectionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListBox
        '
        Me.ListBox.DataSource = Me.MemberSection2BindingSource
        Me.ListBox.DisplayMember = "Col_Name"
        Me.ListBox.FormattingEnabled = True
        Me.ListBox.Location = New System.Drawing.Point(3, 12)
        Me.ListBox.Name = "ListBox"
        Me.ListBox.ScrollAlwaysVisible = True
        Me.ListBox.Size = New System.Drawing.Size(193, 290)
        Me.ListBox.TabIndex = 4
        Me.ListBox.ValueMember = "Col_Name"
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Cancel.Location = New System.Drawing.Point(215, 308)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Button_Cancel.TabIndex = 7
        Me.Button_Cancel.Text = "Cancel"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'Button_OK
        '
        Me.Button_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_OK.Location = New System.Drawing.Point(215, 279)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(75, 23)
        Me.Button_OK.TabIndex = 6
        Me.Button_OK.Text = "OK"
        Me.Button_OK.UseVisualStyleBackColor = True
        '
        'CheckBox
        '
        Me.CheckBox.AutoSize = True
        Me.CheckBox.Location = New System.Drawing.Point(3, 312)
        Me.CheckBox.Name = "CheckBox"
        Me.CheckBox.Size = New System.Drawing.Size(137, 17)
        Me.CheckBox.TabIndex = 9
        Me.CheckBox.Text = "Include Starred Section"
        Me.CheckBox.UseVisualStyleBackColor = True
        '
        'DatabaseDataSet
        '
        Me.DatabaseDataSet.DataSetName = "databaseDataSet"
        Me.DatabaseDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MemberSection2BindingSource
        '
        Me.MemberSection2BindingSource.DataMember = "MemberSection2"
        Me.MemberSection2BindingSource.DataSource = Me.DatabaseDataSet
        '
        'MemberSection2TableAdapter
        '
        Me.MemberSection2TableAdapter.ClearBeforeFill = True
        '
        'ListBox1
        '
        Me.ListBox1.DataSource = Me.MemberSectionBindingSource
        Me.ListBox1.DisplayMember = "Col_Name"
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(3, 12)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(193, 290)
        Me.ListBox1.TabIndex = 10
        Me.ListBox1.ValueMember = "Col_Name"
        '
        'MemberSectionBindingSource
        '
        Me.MemberSectionBindingSource.DataMember = "MemberSection"
        Me.MemberSectionBindingSource.DataSource = Me.DatabaseDataSet
        '
        'MemberSectionTableAdapter
        '
        Me.MemberSectionTableAdapter.ClearBeforeFill = True
        '
        'Form_Section
        '
        Me.AcceptButton = Me.Button_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(297, 335)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.CheckBox)
        Me.Controls.Add(Me.Button_Cancel)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.ListBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Section"
        Me.Text = "Select Section from Database"
        Me.TopMost = True
        CType(Me.DatabaseDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemberSection2BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemberSectionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox As System.Windows.Forms.ListBox
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents DatabaseDataSet As databaseDataSet
    Friend WithEvents CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MemberSection2BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MemberSection2TableAdapter As databaseDataSetTableAdapters.MemberSection2TableAdapter
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents MemberSectionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MemberSectionTableAdapter As databaseDataSetTableAdapters.MemberSectionTableAdapter
End Class
