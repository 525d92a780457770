''' <summary>
''' Lets the user edit the search text one character at a time through a ten-slot window. Each slot
''' shows a character and its low byte in hex and decimal, and, for codes of 256 and above, its high
''' byte in the B boxes. The working string Se and the window start Si are the shared state. Edit
''' handlers change one character of Se through ChangeSeI and then redraw that slot with ReflectSeI,
''' while the arrow labels move Si by one and redraw all ten slots. Controls are found by name with
''' FindControl, and handlers take their slot number from the sender's name, with isReflecting
''' keeping the character-box and whole-text handlers from treating the form's own redraws as user
''' edits.
''' </summary>
Public Class FormSearchEdit

    ''' <summary>
    ''' Working copy of the text being edited; it is written back to Form1 only by ButtonSet_Click.
    ''' </summary>
    Private Se As String
    ''' <summary>
    ''' Absolute index in Se of the character shown in slot 0; slot ii always shows Se(Si + ii) when
    ''' that index exists.
    ''' </summary>
    Private Si As Integer = 0
    ''' <summary>
    ''' True while ReflectSeI writes into the boxes, so CharChanged and TextBoxEdited_TextChanged
    ''' skip the events those writes raise. It starts True, so those two handlers also ignore events
    ''' raised before the first redraw.
    ''' </summary>
    Private isReflecting As Boolean = True

    Private Sub FormSearchEdit_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The text is read on every Shown, so each showing starts from the current search box
        ' contents, at its first character.
        Se = Form1.TextBoxSearch.Text
        Si = 0

        ' Labels first, then slots, then arrows; the first ReflectSeI call leaves isReflecting
        ' False, and only from then on are user edits in the character and whole-text boxes
        ' accepted.
        ReflectLabels()
        ReflectSe()
        ReflectArrowsVisibility()

    End Sub

    Private Sub ReflectArrowsVisibility()

        ' The left arrow shows while any character lies left of the window, so clicking it can
        ' never take Si below 0.
        If Si > 0 Then
            LabelArrowLeft.Visible = True
        Else
            LabelArrowLeft.Visible = False
        End If

        ' With 12 characters, Si = 2 gives 10 and shows the right arrow; Si = 3 gives 9 and hides
        ' it.
        If (Se.Length - Si) > 9 Then
            LabelArrowRight.Visible = True
        Else
            LabelArrowRight.Visible = False
        End If

    End Sub

    Private Sub ReflectLabels()

        ' Labels show absolute indices, so with Si = 4 they read 4 through 13 whether or not those
        ' positions hold characters.
        For ii = 0 To 9
            FindControl(Me, "Label" + ii.ToString).Text = (Si + ii).ToString
        Next

    End Sub

    Private Sub ReflectSe()

        ' Each ReflectSeI call also rewrites TextBoxEdited with the whole of Se, so this loop sets
        ' it ten times.
        For ii = 0 To 9
            ReflectSeI(ii)
        Next

    End Sub

    ''' <summary>
    ''' Draws slot i from Se(Si + i), splitting AscW(c) into a high byte (\ 256) and a low byte (Mod
    ''' 256), each shown as two-digit hex and as decimal. A code of 300 gives low 44 ("2C", "44")
    ''' and high 1 ("01", "1"); a code of 65 gives "41" and "65" with the B boxes blank and
    ''' disabled. Positions past the end of Se blank the whole slot.
    ''' </summary>
    Private Sub ReflectSeI(i As Integer)

        'Safe reflecting (used for looped recurion prevention)
        isReflecting = True

        'Link controls
        Dim BoxChar As TextBox = CType(FindControl(Me, "TextBoxChar" + i.ToString), TextBox)
        Dim BoxHex As TextBox = CType(FindControl(Me, "TextBoxHex" + i.ToString), TextBox)
        Dim BoxHexB As TextBox = CType(FindControl(Me, "TextBoxHex" + i.ToString + "B"), TextBox)
        Dim BoxDec As TextBox = CType(FindControl(Me, "TextBoxDec" + i.ToString), TextBox)
        Dim BoxDecB As TextBox = CType(FindControl(Me, "TextBoxDec" + i.ToString + "B"), TextBox)

        If Si + i < Se.Length Then

            'Take char
            Dim c As Char = Se(Si + i)
            Dim nH As Integer = AscW(c) \ 256
            Dim nL As Integer = AscW(c) Mod 256


            BoxChar.Text = Se(Si + i)


            ' The Enabled state of the high-byte boxes doubles as the flag for whether the
            ' character needs a high byte; every handler rebuilds from one byte or two by it.
            If nH = 0 Then

                'Hex form
                If nL < 16 Then
                    ' Hex gives no leading zero, so values below 16 are padded: 10 becomes "0A".
                    ' Every hex box thus holds exactly two digits, which the two-character trim in
                    ' the TextChanged handlers relies on.
                    BoxHex.Text = "0" + Hex(nL)
                Else
                    BoxHex.Text = Hex(nL)
                End If

                'Dec form
                BoxDec.Text = nL.ToString
                BoxHexB.Text = ""
                BoxDecB.Text = ""
                BoxHexB.Enabled = False
                BoxDecB.Enabled = False

            Else

                'Hex form
                If nL < 16 Then
                    BoxHex.Text = "0" + Hex(nL)
                Else
                    BoxHex.Text = Hex(nL)
                End If

                'Dec form
                BoxDec.Text = nL.ToString

                'High byte hex form
                If nH < 16 Then
                    BoxHexB.Text = "0" + Hex(nH)
                Else
                    BoxHexB.Text = Hex(nH)
                End If

                'High byte dec form
                BoxDecB.Text = nH.ToString
                BoxHexB.Enabled = True
                BoxDecB.Enabled = True

            End If

        Else
            'No char
            BoxChar.Text = ""
            BoxHex.Text = ""
            BoxHexB.Text = ""
            BoxHexB.Enabled = False
            BoxDec.Text = ""
            BoxDecB.Text = ""
            BoxDecB.Enabled = False

        End If

        ' Written inside the guard, so TextBoxEdited_TextChanged does not read it back into Se and
        ' trigger another full redraw.
        TextBoxEdited.Text = Se

        'End of safe reflecting (used for looped recurion prevention)
        isReflecting = False

    End Sub

    ''' <summary>
    ''' i is an absolute index into Se, not a slot number. Indices at or past the end are ignored,
    ''' so typing into a blank slot never lengthens Se.
    ''' </summary>
    Private Sub ChangeSeI(i As Integer, c As Char)

        If i >= Se.Length Then Exit Sub
        ' Remove then Insert at the same index swaps one character in place: "abc" with i = 1 and
        ' "X" gives "aXc".
        Se = Se.Remove(i, 1)
        Se = Se.Insert(i, c)

    End Sub

    ''' <summary>
    ''' Moves the window one character left and redraws everything, including the arrows whose
    ''' visibility bounds Si.
    ''' </summary>
    Private Sub LabelArrowLeft_Click(sender As Object, e As EventArgs) Handles LabelArrowLeft.Click

        Si = Si - 1

        ReflectSe()
        ReflectLabels()
        ReflectArrowsVisibility()

    End Sub

    Private Sub LabelArrowRight_Click(sender As Object, e As EventArgs) Handles LabelArrowRight.Click
        ' Moves the window one character right; the arrow hides once Se.Length - Si is 9 or less.
        Si = Si + 1
        ReflectSe()
        ReflectLabels()
        ReflectArrowsVisibility()
    End Sub

    ''' <summary>
    ''' Applies the first character of slot i's character box to Se. The TextChanged event behind it
    ''' fires for every text change, including this form's own writes, which the isReflecting check
    ''' drops.
    ''' </summary>
    Private Sub CharChanged(i As Integer)

        If Not isReflecting Then

            Dim Box As TextBox = CType(FindControl(Me, "TextBoxChar" + i.ToString), TextBox)

            ' An emptied box gets its character back instead of deleting it. That assignment
            ' raises TextChanged again, which re-enters this method, writes the same character
            ' into Se and redraws the slot.
            If Box.TextLength = 0 Then
                Box.Text = Se(Si + i)
                Exit Sub
            End If

            ' With Se empty the typed character becomes the whole string, since ChangeSeI ignores
            ' any index at or past the end.
            If Se.Length = 0 Then
                Se = Box.Text(0)
            Else
                ChangeSeI(Si + i, Box.Text(0))
            End If

            ReflectSeI(i)

            ' Selecting all makes the next keystroke replace the single character rather than
            ' append to it.
            Box.SelectAll()

        End If

    End Sub


    Private Sub TextBoxChar_TextChanged(sender As Object, e As EventArgs) Handles TextBoxChar0.TextChanged, TextBoxChar1.TextChanged, TextBoxChar2.TextChanged, TextBoxChar3.TextChanged, TextBoxChar4.TextChanged, TextBoxChar5.TextChanged, TextBoxChar6.TextChanged, TextBoxChar7.TextChanged, TextBoxChar8.TextChanged, TextBoxChar9.TextChanged

        ' The slot number is the last character of the sender's name, so the names must end in a
        ' single digit 0 to 9; sender is Object, so Name is looked up late-bound.
        Dim i As Integer = Integer.Parse(sender.Name(sender.Name.Length - 1))

        CharChanged(i)

    End Sub

    Private Sub TextBoxChar_MouseUp(sender As Object, e As MouseEventArgs) Handles TextBoxChar0.MouseUp, TextBoxChar1.MouseUp, TextBoxChar2.MouseUp, TextBoxChar3.MouseUp, TextBoxChar4.MouseUp, TextBoxChar5.MouseUp, TextBoxChar6.MouseUp, TextBoxChar7.MouseUp, TextBoxChar8.MouseUp, TextBoxChar9.MouseUp

        Dim i As Integer = Integer.Parse(sender.Name(sender.Name.Length - 1))

        ' Selecting on mouse release keeps the whole character highlighted so typing replaces it.
        CType(FindControl(Me, "TextBoxChar" + i.ToString), TextBox).SelectAll()

    End Sub

    Private Sub TextBoxChar_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxChar0.KeyUp, TextBoxChar1.KeyUp, TextBoxChar2.KeyUp, TextBoxChar3.KeyUp, TextBoxChar4.KeyUp, TextBoxChar5.KeyUp, TextBoxChar6.KeyUp, TextBoxChar7.KeyUp, TextBoxChar8.KeyUp, TextBoxChar9.KeyUp

        Dim i As Integer = Integer.Parse(sender.Name(sender.Name.Length - 1))

        ' Selecting again after each key release keeps the single character highlighted for the
        ' next keystroke.
        CType(FindControl(Me, "TextBoxChar" + i.ToString), TextBox).SelectAll()

    End Sub

    Private Sub TextBoxHex_Click(sender As Object, e As MouseEventArgs) Handles TextBoxHex0.Click, TextBoxHex1.Click, TextBoxHex2.Click, TextBoxHex3.Click, TextBoxHex4.Click, TextBoxHex5.Click, TextBoxHex6.Click, TextBoxHex7.Click, TextBoxHex8.Click, TextBoxHex9.Click

        Dim i As Integer = Integer.Parse(sender.Name(sender.Name.Length - 1))

        ' Clicking selects both hex digits so typing overwrites them.
        CType(FindControl(Me, "TextBoxHex" + i.ToString), TextBox).SelectAll()

    End Sub

    Private Sub TextBoxHexB_Click(sender As Object, e As MouseEventArgs) Handles TextBoxHex0B.Click, TextBoxHex1B.Click, TextBoxHex2B.Click, TextBoxHex3B.Click, TextBoxHex4B.Click, TextBoxHex5B.Click, TextBoxHex6B.Click, TextBoxHex7B.Click, TextBoxHex8B.Click, TextBoxHex9B.Click

        ' In B box names the digit sits before the trailing "B", hence Length - 2.
        Dim i As Integer = Integer.Parse(sender.Name(sender.Name.Length - 2))

        CType(FindControl(Me, "TextBoxHex" + i.ToString + "B"), TextBox).SelectAll()

    End Sub

    Private Sub TextBoxHex_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxHex0.KeyPress, TextBoxHex1.KeyPress, TextBoxHex2.KeyPress, TextBoxHex3.KeyPress, TextBoxHex4.KeyPress, TextBoxHex5.KeyPress, TextBoxHex6.KeyPress, TextBoxHex7.KeyPress, TextBoxHex8.KeyPress, TextBoxHex9.KeyPress

        ' Only 0-9, A-F and a-f reach the box; every other typed character, control characters
        ' included, is dropped here.
        If Not isHex(e.KeyChar) Then e.Handled = True

    End Sub

    Private Sub TextBoxHexB_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxHex0B.KeyPress, TextBoxHex1B.KeyPress, TextBoxHex2B.KeyPress, TextBoxHex3B.KeyPress, TextBoxHex4B.KeyPress, TextBoxHex5B.KeyPress, TextBoxHex6B.KeyPress, TextBoxHex7B.KeyPress, TextBoxHex8B.KeyPress, TextBoxHex9B.KeyPress

        If Not isHex(e.KeyChar) Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Up and Down step the low byte by one and write it straight into Se, stopping at 00 and FF
    ''' without wrapping. With low "2C" and high "01", Up gives 45 + 256 = 301. Other keys change
    ''' nothing here; typed digits reach Se only on Leave.
    ''' </summary>
    Private Sub TextBoxHex_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxHex0.KeyDown, TextBoxHex1.KeyDown, TextBoxHex2.KeyDown, TextBoxHex3.KeyDown, TextBoxHex4.KeyDown, TextBoxHex5.KeyDown, TextBoxHex6.KeyDown, TextBoxHex7.KeyDown, TextBoxHex8.KeyDown, TextBoxHex9.KeyDown

        Dim i As Integer = Integer.Parse(sender.Name(sender.Name.Length - 1))

        Dim j As Integer

        Dim BoxHex As TextBox = CType(FindControl(Me, "TextBoxHex" + i.ToString), TextBox)
        Dim BoxHexB As TextBox = CType(FindControl(Me, "TextBoxHex" + i.ToString + "B"), TextBox)

        ' Keys do nothing while the box is empty.
        If BoxHex.TextLength = 0 Then Exit Sub
        ' The KeyPress filter and the two-character trim keep this text to at most two hex digits,
        ' so j lies between 0 and 255.
        j = Convert.ToInt32(BoxHex.Text, 16)

        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            If e.KeyCode = Keys.Up Then
                If Not j = &HFF Then j = j + 1
            Else
                If Not j = &H0 Then j = j - 1
            End If

            ' A disabled high box means the code is below 256, so the low byte alone is the
            ' character code.
            If Not BoxHexB.Enabled Then
                ChangeSeI(Si + i, ChrW(j))
            Else
                j = j + 256 * Convert.ToInt32(BoxHexB.Text, 16)

                ChangeSeI(Si + i, ChrW(j))
            End If

            ReflectSeI(i)

            BoxHex.SelectAll()
        End If


    End Sub

    ''' <summary>
    ''' Steps the high byte by one within 00 to FF and rebuilds the code with the low hex box.
    ''' Stepping "01" down to "00" with low "2C" gives 44, and ReflectSeI then clears and disables
    ''' the B boxes. Disabled boxes take no keys, so a character below 256 gains a high byte only
    ''' through the character box or TextBoxEdited.
    ''' </summary>
    Private Sub TextBoxHexB_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxHex0B.KeyDown, TextBoxHex1B.KeyDown, TextBoxHex2B.KeyDown, TextBoxHex3B.KeyDown, TextBoxHex4B.KeyDown, TextBoxHex5B.KeyDown, TextBoxHex6B.KeyDown, TextBoxHex7B.KeyDown, TextBoxHex8B.KeyDown, TextBoxHex9B.KeyDown

        Dim i As Integer = Integer.Parse(sender.Name(sender.Name.Length - 2))

        Dim j As Integer

        Dim BoxHex As TextBox = CType(FindControl(Me, "TextBoxHex" + i.ToString), TextBox)
        Dim BoxHexB As TextBox = CType(FindControl(Me, "TextBoxHex" + i.ToString + "B"), TextBox)

        If BoxHexB.TextLength = 0 Then Exit Sub
        j = Convert.ToInt32(BoxHexB.Text, 16)

        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            If e.KeyCode = Keys.Up Then
                If Not j = &HFF Then j = j + 1
            Else
                If Not j = &H0 Then j = j - 1
            End If

            j = Convert.ToInt32(BoxHex.Text, 16) + 256 * j

            ChangeSeI(Si + i, ChrW(j))

            ReflectSeI(i)

            ' Selection goes to the low-byte box after the redraw.
            BoxHex.SelectAll()
        End If

    End Sub

    Private Sub TextBoxHex_TextChanged(sender As Object, e As EventArgs) Handles TextBoxHex0.TextChanged, TextBoxHex1.TextChanged, TextBoxHex2.TextChanged, TextBoxHex3.TextChanged, TextBoxHex4.TextChanged, TextBoxHex5.TextChanged, TextBoxHex6.TextChanged, TextBoxHex7.TextChanged, TextBoxHex8.TextChanged, TextBoxHex9.TextChanged

        Dim i As Integer = Integer.Parse(sender.Name(sender.Name.Length - 1))

        Dim Box As TextBox = CType(FindControl(Me, "TextBoxHex" + i.ToString), TextBox)

        ' Keeps only the last two characters, so typing at the end shifts digits in from the
        ' right: "41" plus "A" becomes "41A", then "1A", with the caret after them. The assignment
        ' raises this event once more, and the two-character text then passes untouched.
        If Box.TextLength > 2 Then
            Box.Text = Box.Text.Remove(0, Box.TextLength - 2)
            Box.SelectionStart = 2
        End If

    End Sub

    Private Sub TextBoxHexB_TextChanged(sender As Object, e As EventArgs) Handles TextBoxHex0B.TextChanged, TextBoxHex1B.TextChanged, TextBoxHex2B.TextChanged, TextBoxHex3B.TextChanged, TextBoxHex4B.TextChanged, TextBoxHex5B.TextChanged, TextBoxHex6B.TextChanged, TextBoxHex7B.TextChanged, TextBoxHex8B.TextChanged, TextBoxHex9B.TextChanged

        Dim i As Integer = Integer.Parse(sender.Name(sender.Name.Length - 2))

        Dim Box As TextBox = CType(FindControl(Me, "TextBoxHex" + i.ToString + "B"), TextBox)

        ' Same two-character trim as the low-byte box, so the high byte also stays within 00 to
        ' FF.
        If Box.TextLength > 2 Then
            Box.Text = Box.Text.Remove(0, Box.TextLength - 2)
            Box.SelectionStart = 2
        End If

    End Sub

    ''' <summary>
    ''' Commits the typed low byte when focus leaves, combined with the high byte while the B box is
    ''' enabled.
    ''' </summary>
    Private Sub TextBoxHex_Leave(sender As Object, e As EventArgs) Handles TextBoxHex0.Leave, TextBoxHex1.Leave, TextBoxHex2.Leave, TextBoxHex3.Leave, TextBoxHex4.Leave, TextBoxHex5.Leave, TextBoxHex6.Leave, TextBoxHex7.Leave, TextBoxHex8.Leave, TextBoxHex9.Leave

        Dim i As Integer = Integer.Parse(sender.Name(sender.Name.Length - 1))

        Dim j As Integer

        Dim BoxHex As TextBox = CType(FindControl(Me, "TextBoxHex" + i.ToString), TextBox)
        Dim BoxHexB As TextBox = CType(FindControl(Me, "TextBoxHex" + i.ToString + "B"), TextBox)

        ' An emptied low hex box deletes the character at Si + i and redraws all slots, so later
        ' characters shift left by one.
        If BoxHex.TextLength = 0 Then

            If Si + i < Se.Length Then Se = Se.Remove(Si + i, 1)
            ReflectSe()
            Exit Sub

        End If

        j = Convert.ToInt32(BoxHex.Text, 16)

        If Not BoxHexB.Enabled Then
            ChangeSeI(Si + i, ChrW(j))
        Else
            j = j + 256 * Convert.ToInt32(BoxHexB.Text, 16)

            ChangeSeI(Si + i, ChrW(j))
        End If

        ReflectSeI(i)

        BoxHex.SelectAll()

    End Sub

    ''' <summary>
    ''' Commits the typed high byte with the low hex box; typing "00" gives a code below 256, and
    ''' the redraw then clears and disables the B boxes.
    ''' </summary>
    Private Sub TextBoxHexB_Leave(sender As Object, e As EventArgs) Handles TextBoxHex0B.Leave, TextBoxHex1B.Leave, TextBoxHex2B.Leave, TextBoxHex3B.Leave, TextBoxHex4B.Leave, TextBoxHex5B.Leave, TextBoxHex6B.Leave, TextBoxHex7B.Leave, TextBoxHex8B.Leave, TextBoxHex9B.Leave

        Dim i As Integer = Integer.Parse(sender.Name(sender.Name.Length - 2))

        Dim j As Integer

        Dim BoxHex As TextBox = CType(FindControl(Me, "TextBoxHex" + i.ToString), TextBox)
        Dim BoxHexB As TextBox = CType(FindControl(Me, "TextBoxHex" + i.ToString + "B"), TextBox)

        ' An emptied high-byte box leaves the character unchanged and shows it again.
        If BoxHexB.TextLength = 0 Then
            ReflectSeI(i)
            Exit Sub
        End If

        j = Convert.ToInt32(BoxHex.Text, 16)

        If Not BoxHexB.Enabled Then
            ChangeSeI(Si + i, ChrW(j))
        Else
            j = j + 256 * Convert.ToInt32(BoxHexB.Text, 16)
            ChangeSeI(Si + i, ChrW(j))
        End If

        ReflectSeI(i)

        BoxHexB.SelectAll()

    End Sub

    Private Sub TextBoxDec_Click(sender As Object, e As MouseEventArgs) Handles TextBoxDec0.Click, TextBoxDec1.Click, TextBoxDec2.Click, TextBoxDec3.Click, TextBoxDec4.Click, TextBoxDec5.Click, TextBoxDec6.Click, TextBoxDec7.Click, TextBoxDec8.Click, TextBoxDec9.Click

        Dim i As Integer = Integer.Parse(sender.Name(sender.Name.Length - 1))

        ' Clicking selects the whole decimal value so typing overwrites it.
        CType(FindControl(Me, "TextBoxDec" + i.ToString), TextBox).SelectAll()

    End Sub

    Private Sub TextBoxDecB_Click(sender As Object, e As MouseEventArgs) Handles TextBoxDec0B.Click, TextBoxDec1B.Click, TextBoxDec2B.Click, TextBoxDec3B.Click, TextBoxDec4B.Click, TextBoxDec5B.Click, TextBoxDec6B.Click, TextBoxDec7B.Click, TextBoxDec8B.Click, TextBoxDec9B.Click

        Dim i As Integer = Integer.Parse(sender.Name(sender.Name.Length - 2))

        CType(FindControl(Me, "TextBoxDec" + i.ToString + "B"), TextBox).SelectAll()

    End Sub


    Private Sub TextBoxDec_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxDec0.KeyPress, TextBoxDec1.KeyPress, TextBoxDec2.KeyPress, TextBoxDec3.KeyPress, TextBoxDec4.KeyPress, TextBoxDec5.KeyPress, TextBoxDec6.KeyPress, TextBoxDec7.KeyPress, TextBoxDec8.KeyPress, TextBoxDec9.KeyPress

        ' Digits pass, and so does character code 8, backspace, so the box can be erased from the
        ' keyboard.
        If Not Asc(e.KeyChar) = 8 Then
            If Not isDec(e.KeyChar) Then e.Handled = True
        End If

    End Sub

    Private Sub TextBoxDecB_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxDec0B.KeyPress, TextBoxDec1B.KeyPress, TextBoxDec2B.KeyPress, TextBoxDec3B.KeyPress, TextBoxDec4B.KeyPress, TextBoxDec5B.KeyPress, TextBoxDec6B.KeyPress, TextBoxDec7B.KeyPress, TextBoxDec8B.KeyPress, TextBoxDec9B.KeyPress

        If Not Asc(e.KeyChar) = 8 Then
            If Not isDec(e.KeyChar) Then e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Same stepping as the hex KeyDown, on decimal text; &amp;HFF and &amp;H0 are 255 and 0, so Up
    ''' on "255" keeps 255 and Down on "0" keeps 0.
    ''' </summary>
    Private Sub TextBoxDec_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxDec0.KeyDown, TextBoxDec1.KeyDown, TextBoxDec2.KeyDown, TextBoxDec3.KeyDown, TextBoxDec4.KeyDown, TextBoxDec5.KeyDown, TextBoxDec6.KeyDown, TextBoxDec7.KeyDown, TextBoxDec8.KeyDown, TextBoxDec9.KeyDown

        Dim i As Integer = Integer.Parse(sender.Name(sender.Name.Length - 1))

        Dim j As Integer

        Dim BoxDec As TextBox = CType(FindControl(Me, "TextBoxDec" + i.ToString), TextBox)
        Dim BoxDecB As TextBox = CType(FindControl(Me, "TextBoxDec" + i.ToString + "B"), TextBox)

        If Not BoxDec.Text = "" Then

            j = Convert.ToInt32(BoxDec.Text, 10)

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
                If e.KeyCode = Keys.Up Then
                    If Not j = &HFF Then j = j + 1
                Else
                    If Not j = &H0 Then j = j - 1
                End If

                If Not BoxDecB.Enabled Then
                    ChangeSeI(Si + i, ChrW(j))
                Else
                    j = j + 256 * Convert.ToInt32(BoxDecB.Text, 10)

                    ChangeSeI(Si + i, ChrW(j))
                End If

                ReflectSeI(i)

                BoxDec.SelectAll()
            End If
        End If
    End Sub

    Private Sub TextBoxDecB_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxDec0B.KeyDown, TextBoxDec1B.KeyDown, TextBoxDec2B.KeyDown, TextBoxDec3B.KeyDown, TextBoxDec4B.KeyDown, TextBoxDec5B.KeyDown, TextBoxDec6B.KeyDown, TextBoxDec7B.KeyDown, TextBoxDec8B.KeyDown, TextBoxDec9B.KeyDown

        Dim i As Integer = Integer.Parse(sender.Name(sender.Name.Length - 2))

        Dim j As Integer

        Dim BoxDec As TextBox = CType(FindControl(Me, "TextBoxDec" + i.ToString), TextBox)
        Dim BoxDecB As TextBox = CType(FindControl(Me, "TextBoxDec" + i.ToString + "B"), TextBox)

        If Not BoxDecB.Text = "" Then

            j = Convert.ToInt32(BoxDecB.Text, 10)

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
                If e.KeyCode = Keys.Up Then
                    If Not j = &HFF Then j = j + 1
                Else
                    If Not j = &H0 Then j = j - 1
                End If

                ' Rebuilds the code from the low decimal box and the stepped high byte: low 44
                ' with high stepped to 2 gives 44 + 512 = 556.
                j = Convert.ToInt32(BoxDec.Text, 10) + 256 * j

                ChangeSeI(Si + i, ChrW(j))

                ReflectSeI(i)

                BoxDec.SelectAll()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Clamps the value to 0 through 255: typing "300" is replaced by "255", and the event raised
    ''' by that assignment finds 255 and stops. The decimal box has no length trim, so this clamp is
    ''' what keeps a typed value within one byte.
    ''' </summary>
    Private Sub TextBoxDec_TextChanged(sender As Object, e As EventArgs) Handles TextBoxDec0.TextChanged, TextBoxDec1.TextChanged, TextBoxDec2.TextChanged, TextBoxDec3.TextChanged, TextBoxDec4.TextChanged, TextBoxDec5.TextChanged, TextBoxDec6.TextChanged, TextBoxDec7.TextChanged, TextBoxDec8.TextChanged, TextBoxDec9.TextChanged

        Dim i As Integer = Integer.Parse(sender.Name(sender.Name.Length - 1))

        Dim Box As TextBox = CType(FindControl(Me, "TextBoxDec" + i.ToString), TextBox)

        If Not Box.Text = "" Then

            If CInt(Box.Text) > 255 Then Box.Text = "255"
            If CInt(Box.Text) < 0 Then Box.Text = "0"

        End If

    End Sub

    Private Sub TextBoxDecB_TextChanged(sender As Object, e As EventArgs) Handles TextBoxDec0B.TextChanged, TextBoxDec1B.TextChanged, TextBoxDec2B.TextChanged, TextBoxDec3B.TextChanged, TextBoxDec4B.TextChanged, TextBoxDec5B.TextChanged, TextBoxDec6B.TextChanged, TextBoxDec7B.TextChanged, TextBoxDec8B.TextChanged, TextBoxDec9B.TextChanged

        Dim i As Integer = Integer.Parse(sender.Name(sender.Name.Length - 2))

        Dim Box As TextBox = CType(FindControl(Me, "TextBoxDec" + i.ToString + "B"), TextBox)

        If Not Box.Text = "" Then

            ' Same clamp for the high byte, so 256 * high stays at most 65280.
            If CInt(Box.Text) > 255 Then Box.Text = "255"
            If CInt(Box.Text) < 0 Then Box.Text = "0"

        End If

    End Sub

    ''' <summary>
    ''' Commits the typed decimal low byte on leaving; low 44 with high 1 gives 44 + 256 = 300.
    ''' </summary>
    Private Sub TextBoxDec_Leave(sender As Object, e As EventArgs) Handles TextBoxDec0.Leave, TextBoxDec1.Leave, TextBoxDec2.Leave, TextBoxDec3.Leave, TextBoxDec4.Leave, TextBoxDec5.Leave, TextBoxDec6.Leave, TextBoxDec7.Leave, TextBoxDec8.Leave, TextBoxDec9.Leave

        Dim i As Integer = Integer.Parse(sender.Name(sender.Name.Length - 1))

        Dim j As Integer

        Dim BoxDec As TextBox = CType(FindControl(Me, "TextBoxDec" + i.ToString), TextBox)
        Dim BoxDecB As TextBox = CType(FindControl(Me, "TextBoxDec" + i.ToString + "B"), TextBox)

        ' Unlike the hex box, an emptied decimal box leaves the character unchanged and shows it
        ' again.
        If BoxDec.TextLength = 0 Then
            ReflectSeI(i)
            Exit Sub
        End If

        j = Convert.ToInt32(BoxDec.Text, 10)

        If Not BoxDecB.Enabled Then
            ChangeSeI(Si + i, ChrW(j))
        Else
            j = j + 256 * Convert.ToInt32(BoxDecB.Text, 10)

            ChangeSeI(Si + i, ChrW(j))
        End If

        ReflectSeI(i)

        BoxDec.SelectAll()

    End Sub

    ''' <summary>
    ''' Commits the typed decimal high byte with the low box; an emptied high box only redraws the
    ''' slot, leaving the character unchanged.
    ''' </summary>
    Private Sub TextBoxDecB_Leave(sender As Object, e As EventArgs) Handles TextBoxDec0B.Leave, TextBoxDec1B.Leave, TextBoxDec2B.Leave, TextBoxDec3B.Leave, TextBoxDec4B.Leave, TextBoxDec5B.Leave, TextBoxDec6B.Leave, TextBoxDec7B.Leave, TextBoxDec8B.Leave, TextBoxDec9B.Leave

        Dim i As Integer = Integer.Parse(sender.Name(sender.Name.Length - 2))

        Dim j As Integer

        Dim BoxDec As TextBox = CType(FindControl(Me, "TextBoxDec" + i.ToString), TextBox)
        Dim BoxDecB As TextBox = CType(FindControl(Me, "TextBoxDec" + i.ToString + "B"), TextBox)

        If BoxDecB.TextLength = 0 Then
            ReflectSeI(i)
            Exit Sub
        End If

        j = Convert.ToInt32(BoxDec.Text, 10)

        If Not BoxDecB.Enabled Then
            ChangeSeI(Si + i, ChrW(j))
        Else
            j = j + 256 * Convert.ToInt32(BoxDecB.Text, 10)
            ChangeSeI(Si + i, ChrW(j))
        End If

        ReflectSeI(i)

        BoxDecB.SelectAll()

    End Sub

    ''' <summary>
    ''' Handles direct edits of the whole string. When the text shrinks, Si is pulled back to the
    ''' last index so the window starts inside Se: Si = 5 with 3 characters left becomes 2, and an
    ''' empty text gives 0.
    ''' </summary>
    Private Sub TextBoxEdited_TextChanged(sender As Object, e As EventArgs) Handles TextBoxEdited.TextChanged

        If Not isReflecting Then
            Se = TextBoxEdited.Text

            If Si > Se.Length - 1 Then
                Si = Se.Length - 1
                If Si < 0 Then Si = 0
            End If

            ReflectLabels()
            ReflectSe()
            ReflectArrowsVisibility()
        End If
    End Sub

    Private Sub ButtonSet_Click(sender As Object, e As EventArgs) Handles ButtonSet.Click

        ' The only place in this form that writes to Form1's search box.
        Form1.TextBoxSearch.Text = Se

    End Sub


    ''' <summary>
    ''' Looks only at the direct children of hParent, matching names exactly, and returns hParent
    ''' itself when nothing matches. The slot boxes and labels must therefore sit directly on the
    ''' form, not inside a panel or group box, for the lookups and TextBox casts here to reach them.
    ''' </summary>
    Public Shared Function FindControl(ByVal hParent As Control,
        ByVal stName As String) As Control

        For Each hControl As Control In hParent.Controls
            If hControl.Name = stName Then Return hControl
        Next hControl

        Return hParent

    End Function


    Private Function isHex(c As Char) As Boolean

        ' And binds tighter than Or, so this reads as three character ranges: '0'-'9', 'A'-'F' and
        ' 'a'-'f'.
        Return (&H30 <= Asc(c)) And (Asc(c) <= &H39) _
            Or (&H41 <= Asc(c)) And (Asc(c) <= &H46) _
            Or (&H61 <= Asc(c)) And (Asc(c) <= &H66)

    End Function

    Private Function isDec(c As Char) As Boolean

        ' Accepts the characters '0' through '9' only.
        Return (&H30 <= Asc(c)) And (Asc(c) <= &H39)

    End Function

End Class
