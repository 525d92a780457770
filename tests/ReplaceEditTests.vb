''' <summary>
''' Drives the replace string's editor, whose numbered slots each show one character with its low
''' and high UTF-16 byte in hex and decimal. The arrow labels move the view along a long string, and
''' byte edits change the character. Emptying a low hex box deletes its character, and only Set
''' writes the result back to the main window.
''' </summary>
Public Class ReplaceEditTests
    <Fact>
    Public Sub ArrowsScrollAndAnEmptiedHexBoxDeletesItsCharacter()
        Ui.Run(Sub()
                   Dim main = Ui.Main()
                   main.TextBoxReplace.Text = "あいcdefghij"
                   Ui.WhileOpen(Sub() main.ButtonReplaceEdit.PerformClick(),
                                Sub(d)
                                    Dim left As Control = Ui.Find(d, "LabelArrowLeft"), right As Control = Ui.Find(d, "LabelArrowRight")
                                    Assert.Equal({"あ", "42", "66", "30", "48"}, SearchEditTests.SlotTexts(d, 0))
                                    Assert.False(left.Visible)
                                    ' One step right puts offset 1 in Label0 and い in slot 0,
                                    ' after which the right arrow hides because the end is
                                    ' reached.
                                    Ui.Click(right)
                                    Assert.Equal("1", Ui.Find(d, "Label0").Text)
                                    Assert.Equal({"い", "44", "68", "30", "48"}, SearchEditTests.SlotTexts(d, 0))
                                    Assert.True(left.Visible)
                                    Assert.False(right.Visible)
                                    Ui.Click(left)
                                    Ui.Box(d, "TextBoxChar9").Text = "x"
                                    Ui.TypeAndLeave(Ui.Box(d, "TextBoxHex2"), "41")
                                    ' あ is U+3042, so slot 0 shows low 42 (66) and high 30 (48). A
                                    ' low byte of 68 makes U+3044, い, while slot 2's 41 turns c
                                    ' into A and slot 9 gets x.
                                    Ui.TypeAndLeave(Ui.Box(d, "TextBoxDec0"), "68")
                                    Assert.Equal("いいAdefghix", Ui.Box(d, "TextBoxEdited").Text)
                                    DirectCast(Ui.Find(d, "ButtonSet"), Button).PerformClick()
                                End Sub)
                   Assert.Equal("いいAdefghix", main.TextBoxReplace.Text)
                   main.TextBoxReplace.Text = "あい"
                   Ui.WhileOpen(Sub() main.ButtonReplaceEdit.PerformClick(),
                                Sub(d)
                                    ' Slot 2 lies past the two-character string, so its high byte
                                    ' box is disabled.
                                    Assert.False(Ui.Box(d, "TextBoxDec2B").Enabled)
                                    ' Emptying the low hex box removes い, leaving slot 1 blank
                                    ' with its high boxes disabled; Cancel then leaves the main
                                    ' text as it was.
                                    Ui.TypeAndLeave(Ui.Box(d, "TextBoxHex1"), "")
                                    Assert.Equal({"", "", "", "", ""}, SearchEditTests.SlotTexts(d, 1))
                                    Assert.False(Ui.Box(d, "TextBoxDec1B").Enabled)
                                    Ui.Box(d, "TextBoxChar0").Text = "z"
                                    DirectCast(Ui.Find(d, "ButtonCancel"), Button).PerformClick()
                                End Sub)
                   Assert.Equal("あい", main.TextBoxReplace.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub BlankSlotsAndEmptiedByteBoxesKeepTheStringAndBytesAreUtf16()
        Ui.Run(Sub()
                   Dim main = Ui.Main()
                   main.TextBoxReplace.Text = "aあ"
                   Ui.WhileOpen(Sub() main.ButtonReplaceEdit.PerformClick(),
                                Sub(d)
                                    ' A key and an empty value in blank slot 5, and emptied low
                                    ' decimal, high decimal and high hex boxes in slot 1, all
                                    ' leave あ and the string unchanged.
                                    Ui.Press(Ui.Box(d, "TextBoxHex5"), Keys.A)
                                    Ui.TypeAndLeave(Ui.Box(d, "TextBoxDec5"), "")
                                    Ui.TypeAndLeave(Ui.Box(d, "TextBoxDec1"), "")
                                    Ui.TypeAndLeave(Ui.Box(d, "TextBoxDec1B"), "")
                                    Ui.Box(d, "TextBoxHex1B").Text = ""
                                    Ui.Press(Ui.Box(d, "TextBoxHex1B"), Keys.A)
                                    Ui.TypeAndLeave(Ui.Box(d, "TextBoxHex1B"), "")
                                    Assert.Equal({"あ", "42", "66", "30", "48"}, SearchEditTests.SlotTexts(d, 1))
                                    Assert.Equal("aあ", Ui.Box(d, "TextBoxEdited").Text)
                                    ' A code under 256 gets blank high byte boxes, so 128 shows as
                                    ' hex 80 and ChrW(128).
                                    Ui.TypeAndLeave(Ui.Box(d, "TextBoxDec0"), "128")
                                    Assert.Equal({ChrW(128), "80", "128", "", ""}, SearchEditTests.SlotTexts(d, 0))
                                End Sub)
               End Sub)
    End Sub
End Class
