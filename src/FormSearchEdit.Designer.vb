<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSearchEdit
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonSet = New System.Windows.Forms.Button()
        Me.TextBoxChar0 = New System.Windows.Forms.TextBox()
        Me.TextBoxChar1 = New System.Windows.Forms.TextBox()
        Me.TextBoxChar2 = New System.Windows.Forms.TextBox()
        Me.TextBoxChar3 = New System.Windows.Forms.TextBox()
        Me.TextBoxChar4 = New System.Windows.Forms.TextBox()
        Me.LabelArrowLeft = New System.Windows.Forms.Label()
        Me.TextBoxChar9 = New System.Windows.Forms.TextBox()
        Me.TextBoxChar8 = New System.Windows.Forms.TextBox()
        Me.TextBoxChar7 = New System.Windows.Forms.TextBox()
        Me.TextBoxChar6 = New System.Windows.Forms.TextBox()
        Me.TextBoxChar5 = New System.Windows.Forms.TextBox()
        Me.LabelArrowRight = New System.Windows.Forms.Label()
        Me.TextBoxHex0 = New System.Windows.Forms.TextBox()
        Me.TextBoxHex0B = New System.Windows.Forms.TextBox()
        Me.TextBoxDec0 = New System.Windows.Forms.TextBox()
        Me.TextBoxDec0B = New System.Windows.Forms.TextBox()
        Me.TextBoxDec1B = New System.Windows.Forms.TextBox()
        Me.TextBoxDec1 = New System.Windows.Forms.TextBox()
        Me.TextBoxHex1B = New System.Windows.Forms.TextBox()
        Me.TextBoxHex1 = New System.Windows.Forms.TextBox()
        Me.TextBoxDec2B = New System.Windows.Forms.TextBox()
        Me.TextBoxDec2 = New System.Windows.Forms.TextBox()
        Me.TextBoxHex2B = New System.Windows.Forms.TextBox()
        Me.TextBoxHex2 = New System.Windows.Forms.TextBox()
        Me.TextBoxDec3B = New System.Windows.Forms.TextBox()
        Me.TextBoxDec3 = New System.Windows.Forms.TextBox()
        Me.TextBoxHex3B = New System.Windows.Forms.TextBox()
        Me.TextBoxHex3 = New System.Windows.Forms.TextBox()
        Me.TextBoxDec4B = New System.Windows.Forms.TextBox()
        Me.TextBoxDec4 = New System.Windows.Forms.TextBox()
        Me.TextBoxHex4B = New System.Windows.Forms.TextBox()
        Me.TextBoxHex4 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label0 = New System.Windows.Forms.Label()
        Me.TextBoxEdited = New System.Windows.Forms.TextBox()
        Me.TextBoxHex9B = New System.Windows.Forms.TextBox()
        Me.TextBoxHex9 = New System.Windows.Forms.TextBox()
        Me.TextBoxHex8B = New System.Windows.Forms.TextBox()
        Me.TextBoxHex8 = New System.Windows.Forms.TextBox()
        Me.TextBoxHex7B = New System.Windows.Forms.TextBox()
        Me.TextBoxHex7 = New System.Windows.Forms.TextBox()
        Me.TextBoxHex6B = New System.Windows.Forms.TextBox()
        Me.TextBoxHex6 = New System.Windows.Forms.TextBox()
        Me.TextBoxHex5B = New System.Windows.Forms.TextBox()
        Me.TextBoxHex5 = New System.Windows.Forms.TextBox()
        Me.TextBoxDec9B = New System.Windows.Forms.TextBox()
        Me.TextBoxDec9 = New System.Windows.Forms.TextBox()
        Me.TextBoxDec8B = New System.Windows.Forms.TextBox()
        Me.TextBoxDec8 = New System.Windows.Forms.TextBox()
        Me.TextBoxDec7B = New System.Windows.Forms.TextBox()
        Me.TextBoxDec7 = New System.Windows.Forms.TextBox()
        Me.TextBoxDec6B = New System.Windows.Forms.TextBox()
        Me.TextBoxDec6 = New System.Windows.Forms.TextBox()
        Me.TextBoxDec5B = New System.Windows.Forms.TextBox()
        Me.TextBoxDec5 = New System.Windows.Forms.TextBox()
        Me.ComboBoxEdited = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.ForeColor = System.Drawing.Color.Black
        Me.ButtonCancel.Location = New System.Drawing.Point(300, 150)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(71, 32)
        Me.ButtonCancel.TabIndex = 0
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonSet
        '
        Me.ButtonSet.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonSet.ForeColor = System.Drawing.Color.Black
        Me.ButtonSet.Location = New System.Drawing.Point(223, 150)
        Me.ButtonSet.Name = "ButtonSet"
        Me.ButtonSet.Size = New System.Drawing.Size(71, 32)
        Me.ButtonSet.TabIndex = 1
        Me.ButtonSet.Text = "Set"
        Me.ButtonSet.UseVisualStyleBackColor = True
        '
        'TextBoxChar0
        '
        Me.TextBoxChar0.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxChar0.Location = New System.Drawing.Point(41, 26)
        Me.TextBoxChar0.Name = "TextBoxChar0"
        Me.TextBoxChar0.Size = New System.Drawing.Size(28, 26)
        Me.TextBoxChar0.TabIndex = 2
        Me.TextBoxChar0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxChar1
        '
        Me.TextBoxChar1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxChar1.Location = New System.Drawing.Point(93, 26)
        Me.TextBoxChar1.Name = "TextBoxChar1"
        Me.TextBoxChar1.Size = New System.Drawing.Size(28, 26)
        Me.TextBoxChar1.TabIndex = 3
        Me.TextBoxChar1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxChar2
        '
        Me.TextBoxChar2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxChar2.Location = New System.Drawing.Point(144, 26)
        Me.TextBoxChar2.Name = "TextBoxChar2"
        Me.TextBoxChar2.Size = New System.Drawing.Size(28, 26)
        Me.TextBoxChar2.TabIndex = 4
        Me.TextBoxChar2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxChar3
        '
        Me.TextBoxChar3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxChar3.Location = New System.Drawing.Point(197, 26)
        Me.TextBoxChar3.Name = "TextBoxChar3"
        Me.TextBoxChar3.Size = New System.Drawing.Size(28, 26)
        Me.TextBoxChar3.TabIndex = 5
        Me.TextBoxChar3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxChar4
        '
        Me.TextBoxChar4.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxChar4.Location = New System.Drawing.Point(248, 26)
        Me.TextBoxChar4.Name = "TextBoxChar4"
        Me.TextBoxChar4.Size = New System.Drawing.Size(28, 26)
        Me.TextBoxChar4.TabIndex = 6
        Me.TextBoxChar4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelArrowLeft
        '
        Me.LabelArrowLeft.AutoSize = True
        Me.LabelArrowLeft.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelArrowLeft.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelArrowLeft.Location = New System.Drawing.Point(9, 58)
        Me.LabelArrowLeft.Name = "LabelArrowLeft"
        Me.LabelArrowLeft.Size = New System.Drawing.Size(26, 16)
        Me.LabelArrowLeft.TabIndex = 7
        Me.LabelArrowLeft.Text = "<<"
        '
        'TextBoxChar9
        '
        Me.TextBoxChar9.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxChar9.Location = New System.Drawing.Point(507, 26)
        Me.TextBoxChar9.Name = "TextBoxChar9"
        Me.TextBoxChar9.Size = New System.Drawing.Size(28, 26)
        Me.TextBoxChar9.TabIndex = 12
        Me.TextBoxChar9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxChar8
        '
        Me.TextBoxChar8.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxChar8.Location = New System.Drawing.Point(456, 26)
        Me.TextBoxChar8.Name = "TextBoxChar8"
        Me.TextBoxChar8.Size = New System.Drawing.Size(28, 26)
        Me.TextBoxChar8.TabIndex = 11
        Me.TextBoxChar8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxChar7
        '
        Me.TextBoxChar7.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxChar7.Location = New System.Drawing.Point(404, 26)
        Me.TextBoxChar7.Name = "TextBoxChar7"
        Me.TextBoxChar7.Size = New System.Drawing.Size(28, 26)
        Me.TextBoxChar7.TabIndex = 10
        Me.TextBoxChar7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxChar6
        '
        Me.TextBoxChar6.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxChar6.Location = New System.Drawing.Point(352, 26)
        Me.TextBoxChar6.Name = "TextBoxChar6"
        Me.TextBoxChar6.Size = New System.Drawing.Size(28, 26)
        Me.TextBoxChar6.TabIndex = 9
        Me.TextBoxChar6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxChar5
        '
        Me.TextBoxChar5.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxChar5.Location = New System.Drawing.Point(300, 26)
        Me.TextBoxChar5.Name = "TextBoxChar5"
        Me.TextBoxChar5.Size = New System.Drawing.Size(28, 26)
        Me.TextBoxChar5.TabIndex = 8
        Me.TextBoxChar5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelArrowRight
        '
        Me.LabelArrowRight.AutoSize = True
        Me.LabelArrowRight.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelArrowRight.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelArrowRight.Location = New System.Drawing.Point(564, 61)
        Me.LabelArrowRight.Name = "LabelArrowRight"
        Me.LabelArrowRight.Size = New System.Drawing.Size(26, 16)
        Me.LabelArrowRight.TabIndex = 18
        Me.LabelArrowRight.Text = ">>"
        '
        'TextBoxHex0
        '
        Me.TextBoxHex0.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBoxHex0.Location = New System.Drawing.Point(41, 58)
        Me.TextBoxHex0.Name = "TextBoxHex0"
        Me.TextBoxHex0.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex0.TabIndex = 19
        Me.TextBoxHex0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHex0B
        '
        Me.TextBoxHex0B.Location = New System.Drawing.Point(67, 58)
        Me.TextBoxHex0B.Name = "TextBoxHex0B"
        Me.TextBoxHex0B.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex0B.TabIndex = 20
        Me.TextBoxHex0B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec0
        '
        Me.TextBoxDec0.Location = New System.Drawing.Point(41, 81)
        Me.TextBoxDec0.Name = "TextBoxDec0"
        Me.TextBoxDec0.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec0.TabIndex = 21
        Me.TextBoxDec0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec0B
        '
        Me.TextBoxDec0B.Location = New System.Drawing.Point(67, 81)
        Me.TextBoxDec0B.Name = "TextBoxDec0B"
        Me.TextBoxDec0B.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec0B.TabIndex = 22
        Me.TextBoxDec0B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec1B
        '
        Me.TextBoxDec1B.Location = New System.Drawing.Point(119, 81)
        Me.TextBoxDec1B.Name = "TextBoxDec1B"
        Me.TextBoxDec1B.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec1B.TabIndex = 26
        Me.TextBoxDec1B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec1
        '
        Me.TextBoxDec1.Location = New System.Drawing.Point(93, 81)
        Me.TextBoxDec1.Name = "TextBoxDec1"
        Me.TextBoxDec1.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec1.TabIndex = 25
        Me.TextBoxDec1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHex1B
        '
        Me.TextBoxHex1B.Location = New System.Drawing.Point(119, 58)
        Me.TextBoxHex1B.Name = "TextBoxHex1B"
        Me.TextBoxHex1B.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex1B.TabIndex = 24
        Me.TextBoxHex1B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHex1
        '
        Me.TextBoxHex1.Location = New System.Drawing.Point(93, 58)
        Me.TextBoxHex1.Name = "TextBoxHex1"
        Me.TextBoxHex1.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex1.TabIndex = 23
        Me.TextBoxHex1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec2B
        '
        Me.TextBoxDec2B.Location = New System.Drawing.Point(171, 81)
        Me.TextBoxDec2B.Name = "TextBoxDec2B"
        Me.TextBoxDec2B.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec2B.TabIndex = 30
        Me.TextBoxDec2B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec2
        '
        Me.TextBoxDec2.Location = New System.Drawing.Point(145, 81)
        Me.TextBoxDec2.Name = "TextBoxDec2"
        Me.TextBoxDec2.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec2.TabIndex = 29
        Me.TextBoxDec2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHex2B
        '
        Me.TextBoxHex2B.Location = New System.Drawing.Point(171, 58)
        Me.TextBoxHex2B.Name = "TextBoxHex2B"
        Me.TextBoxHex2B.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex2B.TabIndex = 28
        Me.TextBoxHex2B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHex2
        '
        Me.TextBoxHex2.Location = New System.Drawing.Point(145, 58)
        Me.TextBoxHex2.Name = "TextBoxHex2"
        Me.TextBoxHex2.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex2.TabIndex = 27
        Me.TextBoxHex2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec3B
        '
        Me.TextBoxDec3B.Location = New System.Drawing.Point(223, 81)
        Me.TextBoxDec3B.Name = "TextBoxDec3B"
        Me.TextBoxDec3B.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec3B.TabIndex = 34
        Me.TextBoxDec3B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec3
        '
        Me.TextBoxDec3.Location = New System.Drawing.Point(197, 81)
        Me.TextBoxDec3.Name = "TextBoxDec3"
        Me.TextBoxDec3.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec3.TabIndex = 33
        Me.TextBoxDec3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHex3B
        '
        Me.TextBoxHex3B.Location = New System.Drawing.Point(223, 58)
        Me.TextBoxHex3B.Name = "TextBoxHex3B"
        Me.TextBoxHex3B.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex3B.TabIndex = 32
        Me.TextBoxHex3B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHex3
        '
        Me.TextBoxHex3.Location = New System.Drawing.Point(197, 58)
        Me.TextBoxHex3.Name = "TextBoxHex3"
        Me.TextBoxHex3.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex3.TabIndex = 31
        Me.TextBoxHex3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec4B
        '
        Me.TextBoxDec4B.Location = New System.Drawing.Point(274, 81)
        Me.TextBoxDec4B.Name = "TextBoxDec4B"
        Me.TextBoxDec4B.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec4B.TabIndex = 38
        Me.TextBoxDec4B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec4
        '
        Me.TextBoxDec4.Location = New System.Drawing.Point(248, 81)
        Me.TextBoxDec4.Name = "TextBoxDec4"
        Me.TextBoxDec4.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec4.TabIndex = 37
        Me.TextBoxDec4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHex4B
        '
        Me.TextBoxHex4B.Location = New System.Drawing.Point(274, 58)
        Me.TextBoxHex4B.Name = "TextBoxHex4B"
        Me.TextBoxHex4B.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex4B.TabIndex = 36
        Me.TextBoxHex4B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHex4
        '
        Me.TextBoxHex4.Location = New System.Drawing.Point(248, 58)
        Me.TextBoxHex4.Name = "TextBoxHex4"
        Me.TextBoxHex4.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex4.TabIndex = 35
        Me.TextBoxHex4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(103, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(11, 12)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(207, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(11, 12)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(154, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 12)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(414, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(11, 12)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "7"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(362, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 12)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "6"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(309, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 12)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(256, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 12)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(516, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(11, 12)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "9"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(465, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(11, 12)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "8"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label0
        '
        Me.Label0.AutoSize = True
        Me.Label0.ForeColor = System.Drawing.Color.Black
        Me.Label0.Location = New System.Drawing.Point(51, 11)
        Me.Label0.Name = "Label0"
        Me.Label0.Size = New System.Drawing.Size(11, 12)
        Me.Label0.TabIndex = 39
        Me.Label0.Text = "0"
        Me.Label0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxEdited
        '
        Me.TextBoxEdited.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxEdited.Location = New System.Drawing.Point(41, 113)
        Me.TextBoxEdited.Name = "TextBoxEdited"
        Me.TextBoxEdited.Size = New System.Drawing.Size(466, 31)
        Me.TextBoxEdited.TabIndex = 49
        Me.TextBoxEdited.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHex9B
        '
        Me.TextBoxHex9B.Location = New System.Drawing.Point(533, 58)
        Me.TextBoxHex9B.Name = "TextBoxHex9B"
        Me.TextBoxHex9B.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex9B.TabIndex = 59
        Me.TextBoxHex9B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHex9
        '
        Me.TextBoxHex9.Location = New System.Drawing.Point(507, 58)
        Me.TextBoxHex9.Name = "TextBoxHex9"
        Me.TextBoxHex9.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex9.TabIndex = 58
        Me.TextBoxHex9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHex8B
        '
        Me.TextBoxHex8B.Location = New System.Drawing.Point(482, 58)
        Me.TextBoxHex8B.Name = "TextBoxHex8B"
        Me.TextBoxHex8B.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex8B.TabIndex = 57
        Me.TextBoxHex8B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHex8
        '
        Me.TextBoxHex8.Location = New System.Drawing.Point(456, 58)
        Me.TextBoxHex8.Name = "TextBoxHex8"
        Me.TextBoxHex8.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex8.TabIndex = 56
        Me.TextBoxHex8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHex7B
        '
        Me.TextBoxHex7B.Location = New System.Drawing.Point(430, 58)
        Me.TextBoxHex7B.Name = "TextBoxHex7B"
        Me.TextBoxHex7B.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex7B.TabIndex = 55
        Me.TextBoxHex7B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHex7
        '
        Me.TextBoxHex7.Location = New System.Drawing.Point(404, 58)
        Me.TextBoxHex7.Name = "TextBoxHex7"
        Me.TextBoxHex7.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex7.TabIndex = 54
        Me.TextBoxHex7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHex6B
        '
        Me.TextBoxHex6B.Location = New System.Drawing.Point(378, 58)
        Me.TextBoxHex6B.Name = "TextBoxHex6B"
        Me.TextBoxHex6B.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex6B.TabIndex = 53
        Me.TextBoxHex6B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHex6
        '
        Me.TextBoxHex6.Location = New System.Drawing.Point(352, 58)
        Me.TextBoxHex6.Name = "TextBoxHex6"
        Me.TextBoxHex6.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex6.TabIndex = 52
        Me.TextBoxHex6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHex5B
        '
        Me.TextBoxHex5B.Location = New System.Drawing.Point(326, 58)
        Me.TextBoxHex5B.Name = "TextBoxHex5B"
        Me.TextBoxHex5B.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex5B.TabIndex = 51
        Me.TextBoxHex5B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHex5
        '
        Me.TextBoxHex5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBoxHex5.Location = New System.Drawing.Point(300, 58)
        Me.TextBoxHex5.Name = "TextBoxHex5"
        Me.TextBoxHex5.Size = New System.Drawing.Size(22, 19)
        Me.TextBoxHex5.TabIndex = 50
        Me.TextBoxHex5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec9B
        '
        Me.TextBoxDec9B.Location = New System.Drawing.Point(533, 81)
        Me.TextBoxDec9B.Name = "TextBoxDec9B"
        Me.TextBoxDec9B.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec9B.TabIndex = 69
        Me.TextBoxDec9B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec9
        '
        Me.TextBoxDec9.Location = New System.Drawing.Point(507, 81)
        Me.TextBoxDec9.Name = "TextBoxDec9"
        Me.TextBoxDec9.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec9.TabIndex = 68
        Me.TextBoxDec9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec8B
        '
        Me.TextBoxDec8B.Location = New System.Drawing.Point(482, 81)
        Me.TextBoxDec8B.Name = "TextBoxDec8B"
        Me.TextBoxDec8B.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec8B.TabIndex = 67
        Me.TextBoxDec8B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec8
        '
        Me.TextBoxDec8.Location = New System.Drawing.Point(456, 81)
        Me.TextBoxDec8.Name = "TextBoxDec8"
        Me.TextBoxDec8.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec8.TabIndex = 66
        Me.TextBoxDec8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec7B
        '
        Me.TextBoxDec7B.Location = New System.Drawing.Point(430, 81)
        Me.TextBoxDec7B.Name = "TextBoxDec7B"
        Me.TextBoxDec7B.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec7B.TabIndex = 65
        Me.TextBoxDec7B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec7
        '
        Me.TextBoxDec7.Location = New System.Drawing.Point(404, 81)
        Me.TextBoxDec7.Name = "TextBoxDec7"
        Me.TextBoxDec7.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec7.TabIndex = 64
        Me.TextBoxDec7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec6B
        '
        Me.TextBoxDec6B.Location = New System.Drawing.Point(378, 81)
        Me.TextBoxDec6B.Name = "TextBoxDec6B"
        Me.TextBoxDec6B.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec6B.TabIndex = 63
        Me.TextBoxDec6B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec6
        '
        Me.TextBoxDec6.Location = New System.Drawing.Point(352, 81)
        Me.TextBoxDec6.Name = "TextBoxDec6"
        Me.TextBoxDec6.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec6.TabIndex = 62
        Me.TextBoxDec6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec5B
        '
        Me.TextBoxDec5B.Location = New System.Drawing.Point(326, 81)
        Me.TextBoxDec5B.Name = "TextBoxDec5B"
        Me.TextBoxDec5B.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec5B.TabIndex = 61
        Me.TextBoxDec5B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDec5
        '
        Me.TextBoxDec5.Location = New System.Drawing.Point(300, 81)
        Me.TextBoxDec5.Name = "TextBoxDec5"
        Me.TextBoxDec5.Size = New System.Drawing.Size(25, 19)
        Me.TextBoxDec5.TabIndex = 60
        Me.TextBoxDec5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxEdited
        '
        Me.ComboBoxEdited.FormattingEnabled = True
        Me.ComboBoxEdited.Items.AddRange(New Object() {"a", "b", "c"})
        Me.ComboBoxEdited.Location = New System.Drawing.Point(514, 119)
        Me.ComboBoxEdited.Name = "ComboBoxEdited"
        Me.ComboBoxEdited.Size = New System.Drawing.Size(17, 20)
        Me.ComboBoxEdited.TabIndex = 70
        '
        'FormSearchEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(600, 193)
        Me.Controls.Add(Me.ComboBoxEdited)
        Me.Controls.Add(Me.TextBoxDec9B)
        Me.Controls.Add(Me.TextBoxDec9)
        Me.Controls.Add(Me.TextBoxDec8B)
        Me.Controls.Add(Me.TextBoxDec8)
        Me.Controls.Add(Me.TextBoxDec7B)
        Me.Controls.Add(Me.TextBoxDec7)
        Me.Controls.Add(Me.TextBoxDec6B)
        Me.Controls.Add(Me.TextBoxDec6)
        Me.Controls.Add(Me.TextBoxDec5B)
        Me.Controls.Add(Me.TextBoxDec5)
        Me.Controls.Add(Me.TextBoxHex9B)
        Me.Controls.Add(Me.TextBoxHex9)
        Me.Controls.Add(Me.TextBoxHex8B)
        Me.Controls.Add(Me.TextBoxHex8)
        Me.Controls.Add(Me.TextBoxHex7B)
        Me.Controls.Add(Me.TextBoxHex7)
        Me.Controls.Add(Me.TextBoxHex6B)
        Me.Controls.Add(Me.TextBoxHex6)
        Me.Controls.Add(Me.TextBoxHex5B)
        Me.Controls.Add(Me.TextBoxHex5)
        Me.Controls.Add(Me.TextBoxEdited)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label0)
        Me.Controls.Add(Me.TextBoxDec4B)
        Me.Controls.Add(Me.TextBoxDec4)
        Me.Controls.Add(Me.TextBoxHex4B)
        Me.Controls.Add(Me.TextBoxHex4)
        Me.Controls.Add(Me.TextBoxDec3B)
        Me.Controls.Add(Me.TextBoxDec3)
        Me.Controls.Add(Me.TextBoxHex3B)
        Me.Controls.Add(Me.TextBoxHex3)
        Me.Controls.Add(Me.TextBoxDec2B)
        Me.Controls.Add(Me.TextBoxDec2)
        Me.Controls.Add(Me.TextBoxHex2B)
        Me.Controls.Add(Me.TextBoxHex2)
        Me.Controls.Add(Me.TextBoxDec1B)
        Me.Controls.Add(Me.TextBoxDec1)
        Me.Controls.Add(Me.TextBoxHex1B)
        Me.Controls.Add(Me.TextBoxHex1)
        Me.Controls.Add(Me.TextBoxDec0B)
        Me.Controls.Add(Me.TextBoxDec0)
        Me.Controls.Add(Me.TextBoxHex0B)
        Me.Controls.Add(Me.TextBoxHex0)
        Me.Controls.Add(Me.LabelArrowRight)
        Me.Controls.Add(Me.TextBoxChar9)
        Me.Controls.Add(Me.TextBoxChar8)
        Me.Controls.Add(Me.TextBoxChar7)
        Me.Controls.Add(Me.TextBoxChar6)
        Me.Controls.Add(Me.TextBoxChar5)
        Me.Controls.Add(Me.LabelArrowLeft)
        Me.Controls.Add(Me.TextBoxChar4)
        Me.Controls.Add(Me.TextBoxChar3)
        Me.Controls.Add(Me.TextBoxChar2)
        Me.Controls.Add(Me.TextBoxChar1)
        Me.Controls.Add(Me.TextBoxChar0)
        Me.Controls.Add(Me.ButtonSet)
        Me.Controls.Add(Me.ButtonCancel)
        Me.ForeColor = System.Drawing.Color.Coral
        Me.Name = "FormSearchEdit"
        Me.Text = "Search String Edit"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButtonCancel As Button
    Friend WithEvents ButtonSet As Button
    Friend WithEvents TextBoxChar0 As TextBox
    Friend WithEvents TextBoxChar1 As TextBox
    Friend WithEvents TextBoxChar2 As TextBox
    Friend WithEvents TextBoxChar3 As TextBox
    Friend WithEvents TextBoxChar4 As TextBox
    Friend WithEvents LabelArrowLeft As Label
    Friend WithEvents TextBoxChar9 As TextBox
    Friend WithEvents TextBoxChar8 As TextBox
    Friend WithEvents TextBoxChar7 As TextBox
    Friend WithEvents TextBoxChar6 As TextBox
    Friend WithEvents TextBoxChar5 As TextBox
    Friend WithEvents LabelArrowRight As Label
    Friend WithEvents TextBoxHex0 As TextBox
    Friend WithEvents TextBoxHex0B As TextBox
    Friend WithEvents TextBoxDec0 As TextBox
    Friend WithEvents TextBoxDec0B As TextBox
    Friend WithEvents TextBoxDec1B As TextBox
    Friend WithEvents TextBoxDec1 As TextBox
    Friend WithEvents TextBoxHex1B As TextBox
    Friend WithEvents TextBoxHex1 As TextBox
    Friend WithEvents TextBoxDec2B As TextBox
    Friend WithEvents TextBoxDec2 As TextBox
    Friend WithEvents TextBoxHex2B As TextBox
    Friend WithEvents TextBoxHex2 As TextBox
    Friend WithEvents TextBoxDec3B As TextBox
    Friend WithEvents TextBoxDec3 As TextBox
    Friend WithEvents TextBoxHex3B As TextBox
    Friend WithEvents TextBoxHex3 As TextBox
    Friend WithEvents TextBoxDec4B As TextBox
    Friend WithEvents TextBoxDec4 As TextBox
    Friend WithEvents TextBoxHex4B As TextBox
    Friend WithEvents TextBoxHex4 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label0 As Label
    Friend WithEvents TextBoxEdited As TextBox
    Friend WithEvents TextBoxHex9B As TextBox
    Friend WithEvents TextBoxHex9 As TextBox
    Friend WithEvents TextBoxHex8B As TextBox
    Friend WithEvents TextBoxHex8 As TextBox
    Friend WithEvents TextBoxHex7B As TextBox
    Friend WithEvents TextBoxHex7 As TextBox
    Friend WithEvents TextBoxHex6B As TextBox
    Friend WithEvents TextBoxHex6 As TextBox
    Friend WithEvents TextBoxHex5B As TextBox
    Friend WithEvents TextBoxHex5 As TextBox
    Friend WithEvents TextBoxDec9B As TextBox
    Friend WithEvents TextBoxDec9 As TextBox
    Friend WithEvents TextBoxDec8B As TextBox
    Friend WithEvents TextBoxDec8 As TextBox
    Friend WithEvents TextBoxDec7B As TextBox
    Friend WithEvents TextBoxDec7 As TextBox
    Friend WithEvents TextBoxDec6B As TextBox
    Friend WithEvents TextBoxDec6 As TextBox
    Friend WithEvents TextBoxDec5B As TextBox
    Friend WithEvents TextBoxDec5 As TextBox
    Friend WithEvents ComboBoxEdited As ComboBox
End Class
