<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.LabelFilter = New System.Windows.Forms.Label()
        Me.TextBoxFilter = New System.Windows.Forms.TextBox()
        Me.LabelSearch = New System.Windows.Forms.Label()
        Me.TextBoxSearch = New System.Windows.Forms.TextBox()
        Me.ButtonSearchEdit = New System.Windows.Forms.Button()
        Me.LabelReplace = New System.Windows.Forms.Label()
        Me.TextBoxReplace = New System.Windows.Forms.TextBox()
        Me.ButtonReplaceEdit = New System.Windows.Forms.Button()
        Me.ButtonMemory = New System.Windows.Forms.Button()
        Me.ButtonTss = New System.Windows.Forms.Button()
        Me.ButtonTimestamp = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelFilter
        '
        Me.LabelFilter.AutoSize = True
        Me.LabelFilter.Location = New System.Drawing.Point(12, 15)
        Me.LabelFilter.Name = "LabelFilter"
        Me.LabelFilter.Size = New System.Drawing.Size(60, 12)
        Me.LabelFilter.TabIndex = 0
        Me.LabelFilter.Text = "Filter"
        '
        'TextBoxFilter
        '
        Me.TextBoxFilter.Location = New System.Drawing.Point(90, 12)
        Me.TextBoxFilter.Name = "TextBoxFilter"
        Me.TextBoxFilter.Size = New System.Drawing.Size(260, 19)
        Me.TextBoxFilter.TabIndex = 1
        '
        'LabelSearch
        '
        Me.LabelSearch.AutoSize = True
        Me.LabelSearch.Location = New System.Drawing.Point(12, 44)
        Me.LabelSearch.Name = "LabelSearch"
        Me.LabelSearch.Size = New System.Drawing.Size(60, 12)
        Me.LabelSearch.TabIndex = 2
        Me.LabelSearch.Text = "Search"
        '
        'TextBoxSearch
        '
        Me.TextBoxSearch.Location = New System.Drawing.Point(90, 41)
        Me.TextBoxSearch.Name = "TextBoxSearch"
        Me.TextBoxSearch.Size = New System.Drawing.Size(260, 19)
        Me.TextBoxSearch.TabIndex = 3
        '
        'ButtonSearchEdit
        '
        Me.ButtonSearchEdit.Location = New System.Drawing.Point(356, 38)
        Me.ButtonSearchEdit.Name = "ButtonSearchEdit"
        Me.ButtonSearchEdit.Size = New System.Drawing.Size(60, 25)
        Me.ButtonSearchEdit.TabIndex = 4
        Me.ButtonSearchEdit.Text = "Edit"
        Me.ButtonSearchEdit.UseVisualStyleBackColor = True
        '
        'LabelReplace
        '
        Me.LabelReplace.AutoSize = True
        Me.LabelReplace.Location = New System.Drawing.Point(12, 73)
        Me.LabelReplace.Name = "LabelReplace"
        Me.LabelReplace.Size = New System.Drawing.Size(60, 12)
        Me.LabelReplace.TabIndex = 5
        Me.LabelReplace.Text = "Replace"
        '
        'TextBoxReplace
        '
        Me.TextBoxReplace.Location = New System.Drawing.Point(90, 70)
        Me.TextBoxReplace.Name = "TextBoxReplace"
        Me.TextBoxReplace.Size = New System.Drawing.Size(260, 19)
        Me.TextBoxReplace.TabIndex = 6
        '
        'ButtonReplaceEdit
        '
        Me.ButtonReplaceEdit.Location = New System.Drawing.Point(356, 67)
        Me.ButtonReplaceEdit.Name = "ButtonReplaceEdit"
        Me.ButtonReplaceEdit.Size = New System.Drawing.Size(60, 25)
        Me.ButtonReplaceEdit.TabIndex = 7
        Me.ButtonReplaceEdit.Text = "Edit"
        Me.ButtonReplaceEdit.UseVisualStyleBackColor = True
        '
        'ButtonMemory
        '
        Me.ButtonMemory.Location = New System.Drawing.Point(12, 104)
        Me.ButtonMemory.Name = "ButtonMemory"
        Me.ButtonMemory.Size = New System.Drawing.Size(90, 25)
        Me.ButtonMemory.TabIndex = 8
        Me.ButtonMemory.Text = "Memory"
        Me.ButtonMemory.UseVisualStyleBackColor = True
        '
        'ButtonTss
        '
        Me.ButtonTss.Location = New System.Drawing.Point(108, 104)
        Me.ButtonTss.Name = "ButtonTss"
        Me.ButtonTss.Size = New System.Drawing.Size(150, 25)
        Me.ButtonTss.TabIndex = 9
        Me.ButtonTss.Text = "Timestamp Scheme"
        Me.ButtonTss.UseVisualStyleBackColor = True
        '
        'ButtonTimestamp
        '
        Me.ButtonTimestamp.Location = New System.Drawing.Point(264, 104)
        Me.ButtonTimestamp.Name = "ButtonTimestamp"
        Me.ButtonTimestamp.Size = New System.Drawing.Size(90, 25)
        Me.ButtonTimestamp.TabIndex = 10
        Me.ButtonTimestamp.Text = "Timestamp"
        Me.ButtonTimestamp.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(428, 141)
        Me.Controls.Add(Me.ButtonTimestamp)
        Me.Controls.Add(Me.ButtonTss)
        Me.Controls.Add(Me.ButtonMemory)
        Me.Controls.Add(Me.ButtonReplaceEdit)
        Me.Controls.Add(Me.TextBoxReplace)
        Me.Controls.Add(Me.LabelReplace)
        Me.Controls.Add(Me.ButtonSearchEdit)
        Me.Controls.Add(Me.TextBoxSearch)
        Me.Controls.Add(Me.LabelSearch)
        Me.Controls.Add(Me.TextBoxFilter)
        Me.Controls.Add(Me.LabelFilter)
        Me.Name = "Form1"
        Me.Text = "fren"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelFilter As System.Windows.Forms.Label
    Friend WithEvents TextBoxFilter As System.Windows.Forms.TextBox
    Friend WithEvents LabelSearch As System.Windows.Forms.Label
    Friend WithEvents TextBoxSearch As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSearchEdit As System.Windows.Forms.Button
    Friend WithEvents LabelReplace As System.Windows.Forms.Label
    Friend WithEvents TextBoxReplace As System.Windows.Forms.TextBox
    Friend WithEvents ButtonReplaceEdit As System.Windows.Forms.Button
    Friend WithEvents ButtonMemory As System.Windows.Forms.Button
    Friend WithEvents ButtonTss As System.Windows.Forms.Button
    Friend WithEvents ButtonTimestamp As System.Windows.Forms.Button
End Class
