<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTss
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.ComboBoxSchemes = New System.Windows.Forms.ComboBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.TextBoxExt = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonAdd = New System.Windows.Forms.Button()
        Me.ButtonDelete = New System.Windows.Forms.Button()
        Me.LabelArrowRight = New System.Windows.Forms.Label()
        Me.LabelArrowLeft = New System.Windows.Forms.Label()
        Me.TextBoxNo = New System.Windows.Forms.TextBox()
        Me.ButtonMoveLeft = New System.Windows.Forms.Button()
        Me.ButtonMoveRight = New System.Windows.Forms.Button()
        Me.ComboBoxSchemeList = New System.Windows.Forms.ComboBox()
        Me.TextBoxFid = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.ForeColor = System.Drawing.Color.Black
        Me.ButtonCancel.Location = New System.Drawing.Point(721, 114)
        Me.ButtonCancel.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(118, 48)
        Me.ButtonCancel.TabIndex = 1
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ComboBoxSchemes
        '
        Me.ComboBoxSchemes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSchemes.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBoxSchemes.FormattingEnabled = True
        Me.ComboBoxSchemes.Items.AddRange(New Object() {"0 更新日時１ IO.File.GetLastWriteTime()", "1 作成日時１ IO.File.GetCreationTime()", "2 更新日時２ (ファイルID=3)", "3 作成日時２ (ファイルID=4)", "4 アクセス日時 (ファイルID=4)", "5 撮影日時 (ファイルID=12)", "6 ファイルID指定", "7 直前ファイルのタイムスタンプ使用", "8 直前ファイルのタイムスタンプ使用(但し、同じベースファイル名)", "9 直前ファイルのタイムスタンプ使用(但し、同じ拡張子)", "10 スキップ"})
        Me.ComboBoxSchemes.Location = New System.Drawing.Point(243, 67)
        Me.ComboBoxSchemes.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBoxSchemes.Name = "ComboBoxSchemes"
        Me.ComboBoxSchemes.Size = New System.Drawing.Size(486, 26)
        Me.ComboBoxSchemes.TabIndex = 2
        '
        'ButtonOK
        '
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonOK.ForeColor = System.Drawing.Color.Black
        Me.ButtonOK.Location = New System.Drawing.Point(593, 114)
        Me.ButtonOK.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(118, 48)
        Me.ButtonOK.TabIndex = 4
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'TextBoxExt
        '
        Me.TextBoxExt.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxExt.Location = New System.Drawing.Point(162, 65)
        Me.TextBoxExt.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBoxExt.Name = "TextBoxExt"
        Me.TextBoxExt.Size = New System.Drawing.Size(68, 25)
        Me.TextBoxExt.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 21)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 26)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Scheme #"
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonAdd.ForeColor = System.Drawing.Color.Black
        Me.ButtonAdd.Location = New System.Drawing.Point(17, 114)
        Me.ButtonAdd.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(126, 48)
        Me.ButtonAdd.TabIndex = 7
        Me.ButtonAdd.Text = "Add #"
        Me.ButtonAdd.UseVisualStyleBackColor = True
        '
        'ButtonDelete
        '
        Me.ButtonDelete.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonDelete.ForeColor = System.Drawing.Color.Black
        Me.ButtonDelete.Location = New System.Drawing.Point(153, 114)
        Me.ButtonDelete.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(128, 48)
        Me.ButtonDelete.TabIndex = 8
        Me.ButtonDelete.Text = "Delete #"
        Me.ButtonDelete.UseVisualStyleBackColor = True
        '
        'LabelArrowRight
        '
        Me.LabelArrowRight.AutoSize = True
        Me.LabelArrowRight.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelArrowRight.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelArrowRight.Location = New System.Drawing.Point(109, 65)
        Me.LabelArrowRight.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelArrowRight.Name = "LabelArrowRight"
        Me.LabelArrowRight.Size = New System.Drawing.Size(36, 24)
        Me.LabelArrowRight.TabIndex = 19
        Me.LabelArrowRight.Text = ">>"
        '
        'LabelArrowLeft
        '
        Me.LabelArrowLeft.AutoSize = True
        Me.LabelArrowLeft.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelArrowLeft.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelArrowLeft.Location = New System.Drawing.Point(12, 65)
        Me.LabelArrowLeft.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelArrowLeft.Name = "LabelArrowLeft"
        Me.LabelArrowLeft.Size = New System.Drawing.Size(36, 24)
        Me.LabelArrowLeft.TabIndex = 20
        Me.LabelArrowLeft.Text = "<<"
        '
        'TextBoxNo
        '
        Me.TextBoxNo.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNo.Location = New System.Drawing.Point(53, 61)
        Me.TextBoxNo.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBoxNo.Name = "TextBoxNo"
        Me.TextBoxNo.Size = New System.Drawing.Size(47, 33)
        Me.TextBoxNo.TabIndex = 21
        '
        'ButtonMoveLeft
        '
        Me.ButtonMoveLeft.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonMoveLeft.ForeColor = System.Drawing.Color.Black
        Me.ButtonMoveLeft.Location = New System.Drawing.Point(332, 114)
        Me.ButtonMoveLeft.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ButtonMoveLeft.Name = "ButtonMoveLeft"
        Me.ButtonMoveLeft.Size = New System.Drawing.Size(94, 48)
        Me.ButtonMoveLeft.TabIndex = 22
        Me.ButtonMoveLeft.Text = "<< move"
        Me.ButtonMoveLeft.UseVisualStyleBackColor = True
        '
        'ButtonMoveRight
        '
        Me.ButtonMoveRight.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonMoveRight.ForeColor = System.Drawing.Color.Black
        Me.ButtonMoveRight.Location = New System.Drawing.Point(436, 114)
        Me.ButtonMoveRight.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ButtonMoveRight.Name = "ButtonMoveRight"
        Me.ButtonMoveRight.Size = New System.Drawing.Size(112, 48)
        Me.ButtonMoveRight.TabIndex = 23
        Me.ButtonMoveRight.Text = "move >>"
        Me.ButtonMoveRight.UseVisualStyleBackColor = True
        '
        'ComboBoxSchemeList
        '
        Me.ComboBoxSchemeList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSchemeList.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBoxSchemeList.FormattingEnabled = True
        Me.ComboBoxSchemeList.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ComboBoxSchemeList.Location = New System.Drawing.Point(138, 17)
        Me.ComboBoxSchemeList.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBoxSchemeList.Name = "ComboBoxSchemeList"
        Me.ComboBoxSchemeList.Size = New System.Drawing.Size(701, 30)
        Me.ComboBoxSchemeList.TabIndex = 24
        '
        'TextBoxFid
        '
        Me.TextBoxFid.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxFid.Location = New System.Drawing.Point(778, 65)
        Me.TextBoxFid.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBoxFid.Name = "TextBoxFid"
        Me.TextBoxFid.Size = New System.Drawing.Size(61, 29)
        Me.TextBoxFid.TabIndex = 25
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(740, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 18)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "ID="
        '
        'FormTss
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(862, 188)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxFid)
        Me.Controls.Add(Me.ComboBoxSchemeList)
        Me.Controls.Add(Me.ButtonMoveRight)
        Me.Controls.Add(Me.ButtonMoveLeft)
        Me.Controls.Add(Me.TextBoxNo)
        Me.Controls.Add(Me.LabelArrowLeft)
        Me.Controls.Add(Me.LabelArrowRight)
        Me.Controls.Add(Me.ButtonDelete)
        Me.Controls.Add(Me.ButtonAdd)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxExt)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ComboBoxSchemes)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "FormTss"
        Me.Text = "Timestamp Scheme"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonCancel As Button
    Friend WithEvents ComboBoxSchemes As ComboBox
    Friend WithEvents ButtonOK As Button
    Friend WithEvents TextBoxExt As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ButtonAdd As Button
    Friend WithEvents ButtonDelete As Button
    Friend WithEvents LabelArrowRight As Label
    Friend WithEvents LabelArrowLeft As Label
    Friend WithEvents TextBoxNo As TextBox
    Friend WithEvents ButtonMoveLeft As Button
    Friend WithEvents ButtonMoveRight As Button
    Friend WithEvents ComboBoxSchemeList As ComboBox
    Friend WithEvents TextBoxFid As TextBox
    Friend WithEvents Label2 As Label
End Class
