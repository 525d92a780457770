''' <summary>
''' Drives the search string's editor in the same way as the replace string's. Its slots show each
''' character with its UTF-16 bytes, and typing in a character, hex or decimal box edits the string
''' shown in TextBoxEdited. The main search box changes only on Set, never on Cancel.
''' </summary>
Public Class SearchEditTests
    <Fact>
    Public Sub SlotsShowBytesAndEditsReachTheSearchBoxOnSetOnly()
        Ui.Run(Sub()
                   Dim main = Ui.Main()
                   main.TextBoxSearch.Text = "aあb"
                   Ui.WhileOpen(Sub() main.ButtonSearchEdit.PerformClick(),
                                Sub(d)
                                    ' The code of a is below 256, so its high byte boxes are blank
                                    ' and disabled; slot 3 lies past the three characters and is
                                    ' blank.
                                    Assert.Equal({"a", "61", "97", "", ""}, SlotTexts(d, 0))
                                    Assert.False(Ui.Box(d, "TextBoxHex0B").Enabled)
                                    Assert.Equal({"あ", "42", "66", "30", "48"}, SlotTexts(d, 1))
                                    Assert.Equal({"", "", "", "", ""}, SlotTexts(d, 3))
                                    Ui.Box(d, "TextBoxChar0").Text = "x"
                                    Ui.TypeAndLeave(Ui.Box(d, "TextBoxHex2"), "63")
                                    ' Slot 2's hex 63 turns b into c, and slot 1's low byte 68
                                    ' turns あ (3042) into い (3044).
                                    Ui.TypeAndLeave(Ui.Box(d, "TextBoxDec1"), "68")
                                    Assert.Equal("xいc", Ui.Box(d, "TextBoxEdited").Text)
                                    ' A decimal over one byte is clamped to 255.
                                    Ui.Box(d, "TextBoxDec2").Text = "300"
                                    Assert.Equal("255", Ui.Box(d, "TextBoxDec2").Text)
                                    ' The main box receives xいc, so the clamped 255, set in slot
                                    ' 2's box without leaving it, did not change c.
                                    DirectCast(Ui.Find(d, "ButtonSet"), Button).PerformClick()
                                End Sub)
                   Assert.Equal("xいc", main.TextBoxSearch.Text)
                   ' Reopening starts from the main box's current text, and Cancel drops the z
                   ' typed into slot 0.
                   Ui.WhileOpen(Sub() main.ButtonSearchEdit.PerformClick(),
                                Sub(d)
                                    Assert.Equal("xいc", Ui.Box(d, "TextBoxEdited").Text)
                                    Ui.Box(d, "TextBoxChar0").Text = "z"
                                    DirectCast(Ui.Find(d, "ButtonCancel"), Button).PerformClick()
                                End Sub)
                   Assert.Equal("xいc", main.TextBoxSearch.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub BlankSlotsAndEmptiedByteBoxesKeepTheStringAndBytesAreUtf16()
        Ui.Run(Sub()
                   Dim main = Ui.Main()
                   main.TextBoxSearch.Text = "aあ"
                   Ui.WhileOpen(Sub() main.ButtonSearchEdit.PerformClick(),
                                Sub(d)
                                    ' Typing and a key in blank slot 5, and emptied low or high
                                    ' byte boxes of slot 1, all leave the string aあ unchanged.
                                    Ui.Box(d, "TextBoxChar5").Text = "q"
                                    Ui.Press(Ui.Box(d, "TextBoxHex5"), Keys.A)
                                    Ui.TypeAndLeave(Ui.Box(d, "TextBoxDec1"), "")
                                    Ui.TypeAndLeave(Ui.Box(d, "TextBoxDec1B"), "48")
                                    Ui.TypeAndLeave(Ui.Box(d, "TextBoxDec1B"), "")
                                    Ui.Box(d, "TextBoxHex1B").Text = ""
                                    Ui.Press(Ui.Box(d, "TextBoxHex1B"), Keys.A)
                                    Ui.TypeAndLeave(Ui.Box(d, "TextBoxHex1B"), "")
                                    Assert.Equal({"あ", "42", "66", "30", "48"}, SlotTexts(d, 1))
                                    Assert.Equal("aあ", Ui.Box(d, "TextBoxEdited").Text)
                                    ' Up from 7F gives the code 80, not the code page's character 80.
                                    Ui.TypeAndLeave(Ui.Box(d, "TextBoxHex0"), "7F")
                                    Ui.Press(Ui.Box(d, "TextBoxHex0"), Keys.Up)
                                    ' Hex 80 is decimal 128, and the high byte boxes stay blank
                                    ' because the code is under 256.
                                    Assert.Equal({ChrW(128), "80", "128", "", ""}, SlotTexts(d, 0))
                                End Sub)
               End Sub)
    End Sub

    ''' <summary>Character, low byte hex and decimal, high byte hex and decimal of slot i.</summary>
    Friend Shared Function SlotTexts(d As Form, i As Integer) As String()
        ' The box names are built from the slot index, so i = 1 reads TextBoxChar1, TextBoxHex1,
        ' TextBoxDec1, TextBoxHex1B and TextBoxDec1B.
        Return {Ui.Box(d, "TextBoxChar" & i).Text, Ui.Box(d, "TextBoxHex" & i).Text, Ui.Box(d, "TextBoxDec" & i).Text,
                Ui.Box(d, "TextBoxHex" & i & "B").Text, Ui.Box(d, "TextBoxDec" & i & "B").Text}
    End Function
End Class
