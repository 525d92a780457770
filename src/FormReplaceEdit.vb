''' <summary>
''' Lets the user edit a string one character at a time. The string is copied from
''' Form1.TextBoxReplace when the form is first shown and written back only when Set is clicked. The
''' working copy Se is shown through MAXleft slots starting at index Si: each slot has a character
''' box, the low byte in hex and decimal, and the high byte in the B boxes, while TextBoxEdited
''' shows the whole string. Values typed into a slot are combined into one UTF-16 code unit, written
''' into Se by ChangeSeI and redrawn by ReflectSeI. The isReflecting flag, True until the first
''' redraw, makes the character and whole-string handlers ignore the TextChanged events that a
''' redraw raises. Controls are found by name through FindControl, so each slot's boxes must be
''' direct children of the form, named with the slot digit or with the digit followed by B.
''' </summary>
Public Class FormReplaceEdit

    'размер области, в которой видно символы на форме, в символах
    Const MAXleft As Integer = 10

    'строка, в которой изменяются символы 
    Dim Se As String

    'Индекс самого левого символа в Se, видимого на форме
    Dim Si As Integer = 0

    'флаг, чтобы при изменении значения на форме не начинался новый цикл
    Dim isReflecting As Boolean = True


    ''' <summary>
    ''' Se and Si are set in the Shown handler rather than here, so the string is read from Form1
    ''' when the form is first displayed.
    ''' </summary>
    Public Sub New()

        ' Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().

    End Sub


    '--------------------------------------------------------------------------------
    ' When shown
    '
    Private Sub FormReplaceEdit_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown


        'Копируем значение строки для изменения из поля TextBoxReplace на Form1
        Se = Form1.TextBoxReplace.Text
        ' Scrolling starts at the first character, and the three Reflect calls below then fill the
        ' indices, the slot boxes and the arrows from this Se and Si.
        Si = 0

        'Присваиваем начальные значения всем элементам формы
        ReflectLabels()
        ReflectSe()
        ReflectArrowsVisibility()

    End Sub

    '--------------------------------------------------------------------------------
    ' Видимость стрелочек прокрутки строки
    '
    Private Sub ReflectArrowsVisibility()
        'Left arrow - видимость
        If Si > 0 Then
            LabelArrowLeft.Visible = True
        Else
            LabelArrowLeft.Visible = False
        End If

        'Right arrow - видимость
        If Se.Length - Si > MAXleft - 1 Then
            ' The right arrow is shown while at least MAXleft characters remain from Si. For
            ' example, with length 12, Si 2 gives 10 > 9 and shows it, while Si 3 gives 9 and
            ' hides it.
            LabelArrowRight.Visible = True
        Else
            LabelArrowRight.Visible = False
        End If
    End Sub

    '--------------------------------------------------------------------------------
    ' Отражение индексов на форме
    '
    Private Sub ReflectLabels()
        ' Label0 to Label9 show the absolute index in Se of each slot, so they must be redrawn
        ' whenever Si changes.
        For i As Integer = 0 To MAXleft - 1
            FindControl(Me, "Label" + i.ToString).Text = (Si + i).ToString
        Next
    End Sub


    '--------------------------------------------------------------------------------
    ' Отражение Se на форме
    '
    Private Sub ReflectSe()
        ' Redraws every slot. It is used when Si changes or when a deletion shifts the later
        ' characters left.
        For i As Integer = 0 To MAXleft - 1
            ReflectSeI(i)
        Next
    End Sub


    '--------------------------------------------------------------------------------
    ' Отражение Se[i] на форме
    '
    Private Sub ReflectSeI(i As Integer)

        ' The flag is set before any box is written, so the TextChanged events raised below,
        ' including the one for TextBoxEdited, return early in CharChanged and
        ' TextBoxEdited_TextChanged. It is cleared only at the end.
        isReflecting = True

        ' Each lookup needs a direct child with this exact name. Otherwise FindControl returns the
        ' form itself and the DirectCast to TextBox fails.
        Dim ControlChar As TextBox = DirectCast(FindControl(Me, "TextBoxChar" + i.ToString), TextBox)

        Dim ControlHex As TextBox = DirectCast(FindControl(Me, "TextBoxHex" + i.ToString), TextBox)

        Dim ControlHexB As TextBox = DirectCast(FindControl(Me, "TextBoxHex" + i.ToString + "B"), TextBox)

        Dim ControlDec As TextBox = DirectCast(FindControl(Me, "TextBoxDec" + i.ToString), TextBox)

        Dim ControlDecB As TextBox = DirectCast(FindControl(Me, "TextBoxDec" + i.ToString + "B"), TextBox)

        ' Slots past the end of Se are blanked and their B boxes disabled, so a short string
        ' leaves the tail of the window empty.
        If Si + i < Se.Length Then

            Dim SeI As Char
            SeI = Se(Si + i)

            '2 байта
            Dim charCode As Integer
            ' AscW gives the UTF-16 code unit, 0 to 65535, which is split below into bytes. For
            ' example, 1046 gives highByte 4 and lowByte 22, shown as hex 04 and 16.
            charCode = AscW(SeI)

            Dim lowByte As Integer
            Dim highByte As Integer
            highByte = charCode \ 256
            lowByte = charCode Mod 256

            ControlChar.Text = Se(Si + i)

            ' A zero high byte blanks and disables the B boxes. The other handlers read that
            ' Enabled state to pick a one-byte or a two-byte rebuild, so it must always match the
            ' character shown.
            If highByte = 0 Then

                'первый и второй байты
                If lowByte < 16 Then
                    ' Values below 16 get a leading zero, for example 5 becomes "05".
                    ControlHex.Text = "0" + Hex(lowByte)
                Else
                    ControlHex.Text = Hex(lowByte)
                End If
                ControlDec.Text = lowByte.ToString
                ControlHexB.Text = ""
                ControlDecB.Text = ""
                ControlHexB.Enabled = False
                ControlDecB.Enabled = False

            Else

                'первый и второй байты
                If lowByte < 16 Then
                    ControlHex.Text = "0" + Hex(lowByte)
                Else
                    ControlHex.Text = Hex(lowByte)
                End If
                ControlDec.Text = lowByte.ToString

                'B байты 
                If highByte < 16 Then
                    ControlHexB.Text = "0" + Hex(highByte)
                Else
                    ControlHexB.Text = Hex(highByte)
                End If
                ControlDecB.Text = highByte.ToString


                ' Enabling the B boxes marks the slot as two-byte for the KeyDown and Leave
                ' handlers, which then add 256 times the B value to the low byte.
                ControlHexB.Enabled = True
                ControlDecB.Enabled = True
            End If


        Else

            ControlChar.Text = ""

            ControlHex.Text = ""

            ControlHexB.Text = ""
            ControlHexB.Enabled = False

            ControlDec.Text = ""
            ControlDecB.Text = ""
            ControlDecB.Enabled = False

        End If

        ' The whole string is rewritten after every slot redraw while isReflecting is still set,
        ' so TextBoxEdited stays in step with Se without feeding back into it.
        TextBoxEdited.Text = Se

        isReflecting = False


    End Sub


    '--------------------------------------------------------------------------------
    ' Изменяем Se[i] на форме на символ c
    '
    Private Sub ChangeSeI(i As Integer, c As Char)
        ' Indices past the end are ignored, so a value typed into a blank slot is not appended,
        ' and the ReflectSeI that follows blanks that slot again.
        If i >= Se.Length Then Return
        ' Strings are immutable, so the character is replaced by removing one and inserting the
        ' new one at the same index, which keeps the length.
        Se = Se.Remove(i, 1)
        Se = Se.Insert(i, c)
    End Sub

    '--------------------------------------------------------------------------------
    ' Нажатие стрелки сдвига видимой области влево
    '
    Private Sub LabelArrowLeft_Click(sender As Object, e As EventArgs) Handles LabelArrowLeft.Click

        ' The left arrow is visible only while Si > 0, so a click cannot take Si below zero.
        Si = Si - 1

        ReflectSe()
        ReflectLabels()
        ReflectArrowsVisibility()
    End Sub

    '--------------------------------------------------------------------------------
    ' Нажатие стрелки сдвига видимой области вправо
    '
    Private Sub LabelArrowRight_Click(sender As Object, e As EventArgs) Handles LabelArrowRight.Click

        ' The right arrow is visible only while at least MAXleft characters remain from Si, so the
        ' first slot stays inside the string.
        Si = Si + 1

        ReflectSe()
        ReflectLabels()
        ReflectArrowsVisibility()
    End Sub


    '--------------------------------------------------------------------------------
    ' Изменение в поле символа
    '
    Private Sub CharChanged(i As Integer)

        ' Ignores the TextChanged raised when ReflectSeI writes this box.
        If isReflecting Then Return

        'Поле, в котором изменяется символ
        Dim ControlChar As TextBox
        ControlChar = DirectCast(FindControl(Me, "TextBoxChar" + i.ToString), TextBox)

        ' Clearing the box, for example with Backspace, puts the current character back instead of
        ' deleting it. Deletion goes through an emptied hex box instead.
        If ControlChar.TextLength = 0 Then

            'Отменяем изменение
            ControlChar.Text = Se(Si + i)

        Else

            ' An empty Se has no character to replace, so the first typed character becomes the
            ' whole string. Otherwise only the character at Si+i is replaced. Text(0) is taken as
            ' the new character, which relies on the selection handlers below keeping the old
            ' character selected so that typing replaces it.
            If Se.Length = 0 Then
                Se = ControlChar.Text(0)
            Else
                'Изменяем символ на новый
                ChangeSeI(Si + i, ControlChar.Text(0))
            End If

            'Отражаем изменения на форме
            ReflectSeI(i)

            'выделяем editbox
            ControlChar.SelectAll()

        End If


    End Sub

    '--------------------------------------------------------------------------------
    ' При изменении символа
    '
    Private Sub TextBoxChar_TextChanged(sender As Object, e As EventArgs) Handles TextBoxChar0.TextChanged, TextBoxChar1.TextChanged, TextBoxChar2.TextChanged, TextBoxChar3.TextChanged, TextBoxChar4.TextChanged, TextBoxChar5.TextChanged, TextBoxChar6.TextChanged, TextBoxChar7.TextChanged, TextBoxChar8.TextChanged, TextBoxChar9.TextChanged

        ' The slot index is the last character of the sender's name, TextBoxChar0 to TextBoxChar9,
        ' read through late binding on sender. This works only for single-digit indices, which
        ' matches MAXleft of 10.
        CharChanged(Integer.Parse(sender.Name.Substring(sender.Name.Length - 1)))

    End Sub

    '--------------------------------------------------------------------------------
    ' При выделение текста мышкой
    '
    Private Sub TextBoxChar_MouseUp(sender As Object, e As MouseEventArgs) Handles TextBoxChar0.MouseUp, TextBoxChar1.MouseUp, TextBoxChar2.MouseUp, TextBoxChar3.MouseUp, TextBoxChar4.MouseUp, TextBoxChar5.MouseUp, TextBoxChar6.MouseUp, TextBoxChar7.MouseUp, TextBoxChar8.MouseUp, TextBoxChar9.MouseUp

        Dim i As Integer

        ' Reselects the whole character after a mouse selection, so the next keystroke replaces it
        ' and CharChanged sees a single character.
        i = Integer.Parse(sender.Name.Substring(sender.Name.Length - 1))

        Dim ControlChar As TextBox = DirectCast(FindControl(Me, "TextBoxChar" + i.ToString), TextBox)
        ControlChar.SelectAll()

    End Sub


    '--------------------------------------------------------------------------------
    ' При выделение текста клавишами
    '
    Private Sub TextBoxChar_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxChar0.KeyUp, TextBoxChar1.KeyUp, TextBoxChar2.KeyUp, TextBoxChar3.KeyUp, TextBoxChar4.KeyUp, TextBoxChar5.KeyUp, TextBoxChar6.KeyUp, TextBoxChar7.KeyUp, TextBoxChar8.KeyUp, TextBoxChar9.KeyUp

        Dim i As Integer

        ' Reselects after keyboard navigation too, since arrow keys would otherwise leave the
        ' caret after the character and a typed key would be added after it.
        i = Integer.Parse(sender.Name.Substring(sender.Name.Length - 1))

        Dim ControlChar As TextBox = DirectCast(FindControl(Me, "TextBoxChar" + i.ToString), TextBox)
        ControlChar.SelectAll()

    End Sub

    '--------------------------------------------------------------------------------
    ' При курсоре мышкой на Hex
    '
    Private Sub TextBoxHex_Click(sender As Object, e As MouseEventArgs) Handles TextBoxHex0.Click, TextBoxHex1.Click, TextBoxHex2.Click, TextBoxHex3.Click, TextBoxHex4.Click, TextBoxHex5.Click, TextBoxHex6.Click, TextBoxHex7.Click, TextBoxHex8.Click, TextBoxHex9.Click

        Dim i As Integer

        i = Integer.Parse(sender.Name.Substring(sender.Name.Length - 1))

        Dim ControlHex As TextBox = DirectCast(FindControl(Me, "TextBoxHex" + i.ToString), TextBox)
        ' Selecting the whole byte on click lets a typed digit start a fresh value, which
        ' TextBoxHex_TextChanged then trims to two digits.
        ControlHex.SelectAll()

    End Sub

    '--------------------------------------------------------------------------------
    ' При курсоре мышкой на Hex B
    '
    Private Sub TextBoxHexB_Click(sender As Object, e As MouseEventArgs) Handles TextBoxHex0B.Click, TextBoxHex1B.Click, TextBoxHex2B.Click, TextBoxHex3B.Click, TextBoxHex4B.Click, TextBoxHex5B.Click, TextBoxHex6B.Click, TextBoxHex7B.Click, TextBoxHex8B.Click, TextBoxHex9B.Click

        Dim i As Integer

        ' For B boxes the digit is second from the end, before the trailing B, so TextBoxHex7B
        ' gives 7.
        i = Integer.Parse(sender.Name(sender.Name.Length - 2))

        Dim ControlHexB As TextBox = DirectCast(FindControl(Me, "TextBoxHex" + i.ToString + "B"), TextBox)
        ControlHexB.SelectAll()

    End Sub


    '--------------------------------------------------------------------------------
    ' Проверка на Hex
    '
    Private Function isHex(ByVal c As Char) As Boolean
        ' VB's And binds tighter than Or, so this is true only for '0'-'9', 'A'-'F' and 'a'-'f'.
        isHex = 48 <= Asc(c) And Asc(c) <= 57 Or 65 <= Asc(c) And Asc(c) <= 70 Or 97 <= Asc(c) And Asc(c) <= 102
    End Function

    '--------------------------------------------------------------------------------
    ' Нажатие клавиши в Hex
    '
    Private Sub TextBoxHex_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxHex0.KeyPress, TextBoxHex1.KeyPress, TextBoxHex2.KeyPress, TextBoxHex3.KeyPress, TextBoxHex4.KeyPress, TextBoxHex5.KeyPress, TextBoxHex6.KeyPress, TextBoxHex7.KeyPress, TextBoxHex8.KeyPress, TextBoxHex9.KeyPress

        ' Every other character is swallowed by marking the key as handled. That includes
        ' Backspace (code 8), which the Dec handlers let through.
        If Not (isHex(e.KeyChar)) Then
            e.Handled = True
        End If

    End Sub

    '--------------------------------------------------------------------------------
    ' Нажатие клавиши в Hex B
    '
    Private Sub TextBoxHexB_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxHex0B.KeyPress, TextBoxHex1B.KeyPress, TextBoxHex2B.KeyPress, TextBoxHex3B.KeyPress, TextBoxHex4B.KeyPress, TextBoxHex5B.KeyPress, TextBoxHex6B.KeyPress, TextBoxHex7B.KeyPress, TextBoxHex8B.KeyPress, TextBoxHex9B.KeyPress

        If Not (isHex(e.KeyChar)) Then
            e.Handled = True
        End If

    End Sub


    '--------------------------------------------------------------------------------
    ' Нажатие вверх/вниз клавиши в Hex
    '
    Private Sub TextBoxHex_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxHex0.KeyDown, TextBoxHex1.KeyDown, TextBoxHex2.KeyDown, TextBoxHex3.KeyDown, TextBoxHex4.KeyDown, TextBoxHex5.KeyDown, TextBoxHex6.KeyDown, TextBoxHex7.KeyDown, TextBoxHex8.KeyDown, TextBoxHex9.KeyDown

        Dim i As Integer

        i = Integer.Parse(sender.Name.Substring(sender.Name.Length - 1))

        Dim ControlHex As TextBox = DirectCast(FindControl(Me, "TextBoxHex" + i.ToString), TextBox)

        Dim ControlHexB As TextBox = DirectCast(FindControl(Me, "TextBoxHex" + i.ToString + "B"), TextBox)

        ' Keys do nothing while the box is empty.
        If ControlHex.TextLength = 0 Then Return
        Dim byte1i As Integer
        ' The box text is parsed as base 16, and Convert.ToInt32 accepts digits in either case.
        byte1i = Convert.ToInt32(ControlHex.Text, 16)

        ' Other keys fall through untouched, and typed digits take effect only on Leave.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then

            'изменяем байт
            If e.KeyCode = Keys.Up Then
                ' The byte is clamped to 0..255 with no carry: Up on FF stays FF and does not
                ' raise the high byte.
                If byte1i <> 255 Then byte1i = byte1i + 1
            Else
                If byte1i <> 0 Then byte1i = byte1i - 1
            End If

            ' A disabled B box means the slot shows a one-byte character, so the low byte alone is
            ' the code. Otherwise the code is high*256+low, so B 04 with low 16 gives 1046.
            If Not ControlHexB.Enabled Then
                ChangeSeI(Si + i, ChrW(byte1i))
            Else
                'изменяем 2 байта
                byte1i = byte1i + 256 * Convert.ToInt32(ControlHexB.Text, 16)
                ChangeSeI(Si + i, ChrW(byte1i))
            End If

            ' Redraws from Se so the character box and both number formats agree with the new
            ' code.
            ReflectSeI(i)

            ControlHex.SelectAll()

        End If

    End Sub

    '--------------------------------------------------------------------------------
    ' Нажатие вверх/вниз клавиши в Hex B
    '
    Private Sub TextBoxHexB_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxHex0B.KeyDown, TextBoxHex1B.KeyDown, TextBoxHex2B.KeyDown, TextBoxHex3B.KeyDown, TextBoxHex4B.KeyDown, TextBoxHex5B.KeyDown, TextBoxHex6B.KeyDown, TextBoxHex7B.KeyDown, TextBoxHex8B.KeyDown, TextBoxHex9B.KeyDown

        Dim i As Integer

        i = Integer.Parse(sender.Name(sender.Name.Length - 2))

        Dim ControlHexB As TextBox = DirectCast(FindControl(Me, "TextBoxHex" + i.ToString + "B"), TextBox)

        Dim ControlHex As TextBox = DirectCast(FindControl(Me, "TextBoxHex" + i.ToString), TextBox)


        ' Keys are ignored while the high-byte box is empty.
        If ControlHexB.TextLength = 0 Then Return
        Dim byte1i As Integer
        byte1i = Convert.ToInt32(ControlHexB.Text, 16)

        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then

            'изменяем байт
            If e.KeyCode = Keys.Up Then
                If byte1i <> 255 Then byte1i = byte1i + 1
            Else
                If byte1i <> 0 Then byte1i = byte1i - 1
            End If

            'изменяем 2 байта
            byte1i = Convert.ToInt32(ControlHex.Text, 16) + 256 * byte1i
            ' Combines the new high byte with the low byte from the hex box. Stepping the high
            ' byte down to 0 makes ReflectSeI disable the B boxes, and a disabled box takes no
            ' input, so the high byte cannot be raised again from here.
            ChangeSeI(Si + i, ChrW(byte1i))

            ReflectSeI(i)
            ControlHex.SelectAll()

        End If


    End Sub

    '--------------------------------------------------------------------------------
    ' Изменение Hex
    '
    Private Sub TextBoxHex_TextChanged(sender As Object, e As EventArgs) Handles TextBoxHex0.TextChanged, TextBoxHex1.TextChanged, TextBoxHex2.TextChanged, TextBoxHex3.TextChanged, TextBoxHex4.TextChanged, TextBoxHex5.TextChanged, TextBoxHex6.TextChanged, TextBoxHex7.TextChanged, TextBoxHex8.TextChanged, TextBoxHex9.TextChanged

        Dim i As Integer

        i = Integer.Parse(sender.Name.Substring(sender.Name.Length - 1))

        Dim ControlHex As TextBox = DirectCast(FindControl(Me, "TextBoxHex" + i.ToString), TextBox)

        ' Keeps only the last two digits. For example, typing 7 after 41 gives 417 and then 17,
        ' with the caret at the end. The reassignment raises TextChanged again, but the length is
        ' then 2 and nothing more happens.
        If ControlHex.TextLength > 2 Then

            ControlHex.Text = ControlHex.Text.Remove(0, ControlHex.TextLength - 2)
            ControlHex.SelectionStart = 2

        End If

    End Sub

    '--------------------------------------------------------------------------------
    ' Изменение Hex B
    '
    Private Sub TextBoxHexB_TextChanged(sender As Object, e As EventArgs) Handles TextBoxHex0B.TextChanged, TextBoxHex1B.TextChanged, TextBoxHex2B.TextChanged, TextBoxHex3B.TextChanged, TextBoxHex4B.TextChanged, TextBoxHex5B.TextChanged, TextBoxHex6B.TextChanged, TextBoxHex7B.TextChanged, TextBoxHex8B.TextChanged, TextBoxHex9B.TextChanged

        Dim i As Integer

        i = Integer.Parse(sender.Name(sender.Name.Length - 2))

        Dim ControlHexB As TextBox = DirectCast(FindControl(Me, "TextBoxHex" + i.ToString + "B"), TextBox)

        If ControlHexB.TextLength > 2 Then

            ControlHexB.Text = ControlHexB.Text.Remove(0, ControlHexB.TextLength - 2)
            ControlHexB.SelectionStart = 2

        End If

    End Sub

    '--------------------------------------------------------------------------------
    ' Потеряли фокус в Hex
    '
    Private Sub TextBoxHex_Leave(sender As Object, e As EventArgs) Handles TextBoxHex0.Leave, TextBoxHex1.Leave, TextBoxHex2.Leave, TextBoxHex3.Leave, TextBoxHex4.Leave, TextBoxHex5.Leave, TextBoxHex6.Leave, TextBoxHex7.Leave, TextBoxHex8.Leave, TextBoxHex9.Leave

        Dim i As Integer

        i = Integer.Parse(sender.Name.Substring(sender.Name.Length - 1))

        Dim ControlHex As TextBox = DirectCast(FindControl(Me, "TextBoxHex" + i.ToString), TextBox)

        Dim ControlHexB As TextBox = DirectCast(FindControl(Me, "TextBoxHex" + i.ToString + "B"), TextBox)

        Dim byte1i As Integer

        ' Unlike the Dec box, emptying the low hex box and leaving it deletes the character at
        ' Si+i. All slots are redrawn because the later characters shift left.
        If ControlHex.TextLength = 0 Then

            If Si + i < Se.Length Then
                Se = Se.Remove(Si + i, 1)
            End If
            ReflectSe()
            Return

        Else
            byte1i = Convert.ToInt32(ControlHex.Text, 16)
        End If

        ' Leaving commits the typed value, so typed hex digits reach Se only here or through
        ' Up/Down.
        If Not ControlHexB.Enabled Then
            ChangeSeI(Si + i, ChrW(byte1i))
        Else
            'изменяем 2 байта
            byte1i = byte1i + 256 * Convert.ToInt32(ControlHexB.Text, 16)
            ChangeSeI(Si + i, ChrW(byte1i))
        End If

        ReflectSeI(i)
        ControlHex.SelectAll()

    End Sub

    '--------------------------------------------------------------------------------
    ' Потеряли фокус в Hex B
    '
    Private Sub TextBoxHexB_Leave(sender As Object, e As EventArgs) Handles TextBoxHex0B.Leave, TextBoxHex1B.Leave, TextBoxHex2B.Leave, TextBoxHex3B.Leave, TextBoxHex4B.Leave, TextBoxHex5B.Leave, TextBoxHex6B.Leave, TextBoxHex7B.Leave, TextBoxHex8B.Leave, TextBoxHex9B.Leave

        Dim i As Integer

        i = Integer.Parse(sender.Name(sender.Name.Length - 2))

        Dim ControlHex As TextBox = DirectCast(FindControl(Me, "TextBoxHex" + i.ToString), TextBox)

        Dim ControlHexB As TextBox = DirectCast(FindControl(Me, "TextBoxHex" + i.ToString + "B"), TextBox)

        ' An emptied high-byte box leaves the character unchanged and shows it again.
        If ControlHexB.TextLength = 0 Then
            ReflectSeI(i)
            Return
        End If

        Dim byte1i As Integer
        byte1i = Convert.ToInt32(ControlHex.Text, 16)

        If Not ControlHexB.Enabled Then
            ChangeSeI(Si + i, ChrW(byte1i))
        Else
            'изменяем 2 байта
            byte1i = byte1i + 256 * Convert.ToInt32(ControlHexB.Text, 16)
            ' Rebuilds the code from both hex boxes: for example, B 01 and low 41 give 1*256+65 =
            ' 321.
            ChangeSeI(Si + i, ChrW(byte1i))
        End If

        ReflectSeI(i)
        ControlHexB.SelectAll()

    End Sub

    '--------------------------------------------------------------------------------
    ' При курсоре мышкой на Dec
    '
    Private Sub TextBoxDec_Click(sender As Object, e As MouseEventArgs) Handles TextBoxDec0.Click, TextBoxDec1.Click, TextBoxDec2.Click, TextBoxDec3.Click, TextBoxDec4.Click, TextBoxDec5.Click, TextBoxDec6.Click, TextBoxDec7.Click, TextBoxDec8.Click, TextBoxDec9.Click

        Dim i As Integer

        i = Integer.Parse(sender.Name.Substring(sender.Name.Length - 1))

        Dim ControlDec As TextBox = DirectCast(FindControl(Me, "TextBoxDec" + i.ToString), TextBox)
        ControlDec.SelectAll()

    End Sub

    '--------------------------------------------------------------------------------
    ' При курсоре мышкой на Dec B
    '
    Private Sub TextBoxDecB_Click(sender As Object, e As MouseEventArgs) Handles TextBoxDec0B.Click, TextBoxDec1B.Click, TextBoxDec2B.Click, TextBoxDec3B.Click, TextBoxDec4B.Click, TextBoxDec5B.Click, TextBoxDec6B.Click, TextBoxDec7B.Click, TextBoxDec8B.Click, TextBoxDec9B.Click

        Dim i As Integer

        i = Integer.Parse(sender.Name(sender.Name.Length - 2))

        Dim ControlDecB As TextBox = DirectCast(FindControl(Me, "TextBoxDec" + i.ToString + "B"), TextBox)
        ControlDecB.SelectAll()

    End Sub

    '--------------------------------------------------------------------------------
    ' Проверка на Dec
    '
    Private Function isDec(ByVal c As Char) As Boolean
        ' True only for ASCII '0' to '9'.
        isDec = 48 <= Asc(c) And Asc(c) <= 57
    End Function


    '--------------------------------------------------------------------------------
    ' Нажатие клавиши в Dec
    '
    Private Sub TextBoxDec_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxDec0.KeyPress, TextBoxDec1.KeyPress, TextBoxDec2.KeyPress, TextBoxDec3.KeyPress, TextBoxDec4.KeyPress, TextBoxDec5.KeyPress, TextBoxDec6.KeyPress, TextBoxDec7.KeyPress, TextBoxDec8.KeyPress, TextBoxDec9.KeyPress

        ' Backspace (code 8) is allowed so a decimal box can be cleared, and every other non-digit
        ' is swallowed.
        If Asc(e.KeyChar) <> 8 Then
            If Not (isDec(e.KeyChar)) Then
                e.Handled = True
            End If
        End If

    End Sub

    '--------------------------------------------------------------------------------
    ' Нажатие клавиши в Dec B
    '
    Private Sub TextBoxDecB_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxDec0B.KeyPress, TextBoxDec1B.KeyPress, TextBoxDec2B.KeyPress, TextBoxDec3B.KeyPress, TextBoxDec4B.KeyPress, TextBoxDec5B.KeyPress, TextBoxDec6B.KeyPress, TextBoxDec7B.KeyPress, TextBoxDec8B.KeyPress, TextBoxDec9B.KeyPress

        If Asc(e.KeyChar) <> 8 Then
            If Not (isDec(e.KeyChar)) Then
                e.Handled = True
            End If
        End If

    End Sub

    '--------------------------------------------------------------------------------
    ' Нажатие вверх/вниз клавиши в Dec
    '
    Private Sub TextBoxDec_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxDec0.KeyDown, TextBoxDec1.KeyDown, TextBoxDec2.KeyDown, TextBoxDec3.KeyDown, TextBoxDec4.KeyDown, TextBoxDec5.KeyDown, TextBoxDec6.KeyDown, TextBoxDec7.KeyDown, TextBoxDec8.KeyDown, TextBoxDec9.KeyDown

        Dim i As Integer

        i = Integer.Parse(sender.Name.Substring(sender.Name.Length - 1))

        Dim ControlDec As TextBox = DirectCast(FindControl(Me, "TextBoxDec" + i.ToString), TextBox)

        Dim ControlDecB As TextBox = DirectCast(FindControl(Me, "TextBoxDec" + i.ToString + "B"), TextBox)

        ' Up/Down is ignored while the box is empty.
        If ControlDec.Text <> "" Then

            Dim byte1i As Integer
            byte1i = Convert.ToInt32(ControlDec.Text, 10)


            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then

                'изменяем байт
                If e.KeyCode = Keys.Up Then
                    ' The byte is clamped to 0..255 with no carry into the high byte, as in the
                    ' hex handler.
                    If byte1i <> 255 Then byte1i = byte1i + 1
                Else
                    If byte1i <> 0 Then byte1i = byte1i - 1
                End If

                ' Combines the bytes in the same way as the hex handler, but reads the high byte
                ' in base 10.
                If Not ControlDecB.Enabled Then
                    ChangeSeI(Si + i, ChrW(byte1i))
                Else
                    'изменяем 2 байта
                    byte1i = byte1i + 256 * Convert.ToInt32(ControlDecB.Text, 10)
                    ChangeSeI(Si + i, ChrW(byte1i))
                End If

                ReflectSeI(i)

                ControlDec.SelectAll()

            End If

        End If


    End Sub

    '--------------------------------------------------------------------------------
    ' Нажатие вверх/вниз клавиши в Dec B
    '
    Private Sub TextBoxDecB_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxDec0B.KeyDown, TextBoxDec1B.KeyDown, TextBoxDec2B.KeyDown, TextBoxDec3B.KeyDown, TextBoxDec4B.KeyDown, TextBoxDec5B.KeyDown, TextBoxDec6B.KeyDown, TextBoxDec7B.KeyDown, TextBoxDec8B.KeyDown, TextBoxDec9B.KeyDown

        Dim i As Integer

        i = Integer.Parse(sender.Name(sender.Name.Length - 2))

        Dim ControlDec As TextBox = DirectCast(FindControl(Me, "TextBoxDec" + i.ToString), TextBox)

        Dim ControlDecB As TextBox = DirectCast(FindControl(Me, "TextBoxDec" + i.ToString + "B"), TextBox)

        If ControlDecB.Text <> "" Then

            Dim byte1i As Integer
            byte1i = Convert.ToInt32(ControlDecB.Text, 10)


            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then

                'изменяем байт
                If e.KeyCode = Keys.Up Then
                    If byte1i <> 255 Then byte1i = byte1i + 1
                Else
                    If byte1i <> 0 Then byte1i = byte1i - 1
                End If

                'изменяем 2 байта
                byte1i = Convert.ToInt32(ControlDec.Text, 10) + 256 * byte1i
                ' The new high byte times 256 plus the low byte from the Dec box: high 3 with low
                ' 232 gives 768+232 = 1000.
                ChangeSeI(Si + i, ChrW(byte1i))

                ReflectSeI(i)

                ControlDec.SelectAll()

            End If

        End If

    End Sub

    '--------------------------------------------------------------------------------
    ' Изменение Dec
    '
    Private Sub TextBoxDec_TextChanged(sender As Object, e As EventArgs) Handles TextBoxDec0.TextChanged, TextBoxDec1.TextChanged, TextBoxDec2.TextChanged, TextBoxDec3.TextChanged, TextBoxDec4.TextChanged, TextBoxDec5.TextChanged, TextBoxDec6.TextChanged, TextBoxDec7.TextChanged, TextBoxDec8.TextChanged, TextBoxDec9.TextChanged

        Dim i As Integer

        i = Integer.Parse(sender.Name.Substring(sender.Name.Length - 1))

        Dim ControlDec As TextBox = DirectCast(FindControl(Me, "TextBoxDec" + i.ToString), TextBox)

        If Not ControlDec.Text = "" Then

            ' Caps typed values at one byte, so 300 becomes 255. Setting Text raises TextChanged
            ' again, which then passes. KeyPress already rules out a minus sign, so the lower
            ' check only guards against that case.
            If CInt(ControlDec.Text) > 255 Then
                ControlDec.Text = "255"
            End If

            If CInt(ControlDec.Text) < 0 Then
                ControlDec.Text = "0"
            End If

        End If

    End Sub

    '--------------------------------------------------------------------------------
    ' Изменение Dec B
    '
    Private Sub TextBoxDecB_TextChanged(sender As Object, e As EventArgs) Handles TextBoxDec0B.TextChanged, TextBoxDec1B.TextChanged, TextBoxDec2B.TextChanged, TextBoxDec3B.TextChanged, TextBoxDec4B.TextChanged, TextBoxDec5B.TextChanged, TextBoxDec6B.TextChanged, TextBoxDec7B.TextChanged, TextBoxDec8B.TextChanged, TextBoxDec9B.TextChanged

        Dim i As Integer

        i = Integer.Parse(sender.Name(sender.Name.Length - 2))

        Dim ControlDecB As TextBox = DirectCast(FindControl(Me, "TextBoxDec" + i.ToString + "B"), TextBox)

        If Not ControlDecB.Text = "" Then
            ' Applies the same one-byte cap to the high byte.
            If CInt(ControlDecB.Text) > 255 Then
                ControlDecB.Text = "255"
            End If

            If CInt(ControlDecB.Text) < 0 Then
                ControlDecB.Text = "0"
            End If
        End If

    End Sub

    '--------------------------------------------------------------------------------
    ' Потеряли фокус в Dec
    '
    Private Sub TextBoxDec_Leave(sender As Object, e As EventArgs) Handles TextBoxDec0.Leave, TextBoxDec1.Leave, TextBoxDec2.Leave, TextBoxDec3.Leave, TextBoxDec4.Leave, TextBoxDec5.Leave, TextBoxDec6.Leave, TextBoxDec7.Leave, TextBoxDec8.Leave, TextBoxDec9.Leave

        Dim i As Integer

        i = Integer.Parse(sender.Name.Substring(sender.Name.Length - 1))

        Dim ControlDec As TextBox = DirectCast(FindControl(Me, "TextBoxDec" + i.ToString), TextBox)

        Dim ControlDecB As TextBox = DirectCast(FindControl(Me, "TextBoxDec" + i.ToString + "B"), TextBox)

        ' An emptied decimal box leaves the character unchanged and shows it again.
        If ControlDec.TextLength = 0 Then
            ReflectSeI(i)
            Return
        End If

        Dim byte1i As Integer
        byte1i = Convert.ToInt32(ControlDec.Text, 10)

        ' Rebuilds the code in the same way as the hex Leave handler but in base 10: B 4 with low
        ' 22 writes code 1046.
        If Not ControlDecB.Enabled Then
            ChangeSeI(Si + i, ChrW(byte1i))
        Else
            byte1i = byte1i + 256 * Convert.ToInt32(ControlDecB.Text, 10)
            ChangeSeI(Si + i, ChrW(byte1i))
        End If

        ReflectSeI(i)
        ControlDec.SelectAll()

    End Sub

    '--------------------------------------------------------------------------------
    ' Потеряли фокус в Dec B
    '
    Private Sub TextBoxDecB_Leave(sender As Object, e As EventArgs) Handles TextBoxDec0B.Leave, TextBoxDec1B.Leave, TextBoxDec2B.Leave, TextBoxDec3B.Leave, TextBoxDec4B.Leave, TextBoxDec5B.Leave, TextBoxDec6B.Leave, TextBoxDec7B.Leave, TextBoxDec8B.Leave, TextBoxDec9B.Leave

        Dim i As Integer

        i = Integer.Parse(sender.Name(sender.Name.Length - 2))

        Dim ControlDec As TextBox = DirectCast(FindControl(Me, "TextBoxDec" + i.ToString), TextBox)

        Dim ControlDecB As TextBox = DirectCast(FindControl(Me, "TextBoxDec" + i.ToString + "B"), TextBox)

        ' An emptied high-byte box only redraws the slot and leaves Se unchanged.
        If ControlDecB.TextLength = 0 Then
            ReflectSeI(i)
            Return
        End If

        Dim byte1i As Integer
        byte1i = Convert.ToInt32(ControlDec.Text, 10)

        If Not ControlDecB.Enabled Then
            ChangeSeI(Si + i, ChrW(byte1i))
        Else
            byte1i = byte1i + 256 * Convert.ToInt32(ControlDecB.Text, 10)
            ChangeSeI(Si + i, ChrW(byte1i))
        End If

        ReflectSeI(i)
        ControlDecB.SelectAll()
    End Sub

    '--------------------------------------------------------------------------------
    ' Изменение в поле всей строки
    '
    Private Sub TextBoxEdited_TextChanged(sender As Object, e As EventArgs) Handles TextBoxEdited.TextChanged

        ' ReflectSeI writes Se into this box while isReflecting is set, so only the user's own
        ' edits get past this check.
        If isReflecting Then Return


        ' The typed text replaces Se as a whole, so its length can change in any way.
        Se = TextBoxEdited.Text

        ' Si is pulled back to the last index when the string shrinks: Si 5 with a new length of 3
        ' gives Si 2, and an empty string gives -1, which is raised to 0.
        If Si > Se.Length - 1 Then

            Si = Se.Length - 1
            If Si < 0 Then Si = 0

        End If

        ' Indices, slots and arrows are all redrawn, since both the length and Si may have
        ' changed.
        ReflectLabels()
        ReflectSe()
        ReflectArrowsVisibility()

    End Sub

    '--------------------------------------------------------------------------------
    ' По нажатию Set
    '
    Private Sub ButtonSet_Click(sender As Object, e As EventArgs) Handles ButtonSet.Click
        ' This is the only place the edited copy goes back to Form1, so edits stay in Se until Set
        ' is clicked.
        Form1.TextBoxReplace.Text = Se
    End Sub

    '--------------------------------------------------------------------------------
    ' Поиск элемента формы по имени
    '
    Public Shared Function FindControl(ByVal hParent As Control, ByVal stName As String) As Control
        Dim Ctl As Control
        ' Only the direct children of hParent are searched, not controls inside nested containers.
        For Each Ctl In hParent.Controls
            If Ctl.Name = stName Then Return Ctl
        Next
        ' When nothing matches, the parent itself is returned instead of Nothing, so callers that
        ' DirectCast the result to TextBox need the name to exist.
        Return hParent
    End Function


End Class
