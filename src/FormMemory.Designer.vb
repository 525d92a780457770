<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMemory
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ButtonMemorize = New System.Windows.Forms.Button()
        Me.ButtonSet = New System.Windows.Forms.Button()
        Me.TextBoxSep = New System.Windows.Forms.TextBox()
        Me.LabelSep = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.ForeColor = System.Drawing.Color.Black
        Me.ButtonCancel.Location = New System.Drawing.Point(285, 45)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(71, 32)
        Me.ButtonCancel.TabIndex = 1
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(8, 13)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(431, 21)
        Me.ComboBox1.TabIndex = 2
        '
        'ButtonMemorize
        '
        Me.ButtonMemorize.ForeColor = System.Drawing.Color.Black
        Me.ButtonMemorize.Location = New System.Drawing.Point(114, 45)
        Me.ButtonMemorize.Name = "ButtonMemorize"
        Me.ButtonMemorize.Size = New System.Drawing.Size(88, 32)
        Me.ButtonMemorize.TabIndex = 3
        Me.ButtonMemorize.Text = "Memorize"
        Me.ButtonMemorize.UseVisualStyleBackColor = True
        '
        'ButtonSet
        '
        Me.ButtonSet.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonSet.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonSet.ForeColor = System.Drawing.Color.Black
        Me.ButtonSet.Location = New System.Drawing.Point(208, 45)
        Me.ButtonSet.Name = "ButtonSet"
        Me.ButtonSet.Size = New System.Drawing.Size(71, 32)
        Me.ButtonSet.TabIndex = 4
        Me.ButtonSet.Text = "Set"
        Me.ButtonSet.UseVisualStyleBackColor = True
        '
        'TextBoxSep
        '
        Me.TextBoxSep.Location = New System.Drawing.Point(38, 52)
        Me.TextBoxSep.Name = "TextBoxSep"
        Me.TextBoxSep.Size = New System.Drawing.Size(48, 19)
        Me.TextBoxSep.TabIndex = 5
        '
        'LabelSep
        '
        Me.LabelSep.AutoSize = True
        Me.LabelSep.Location = New System.Drawing.Point(12, 55)
        Me.LabelSep.Name = "LabelSep"
        Me.LabelSep.Size = New System.Drawing.Size(24, 12)
        Me.LabelSep.TabIndex = 6
        Me.LabelSep.Text = "Sep"
        '
        'FormMemory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 92)
        Me.Controls.Add(Me.LabelSep)
        Me.Controls.Add(Me.TextBoxSep)
        Me.Controls.Add(Me.ButtonSet)
        Me.Controls.Add(Me.ButtonMemorize)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Name = "FormMemory"
        Me.Text = "Memory"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonMemorize As System.Windows.Forms.Button
    Friend WithEvents ButtonSet As System.Windows.Forms.Button
    Friend WithEvents TextBoxSep As TextBox
    Friend WithEvents LabelSep As Label
End Class
