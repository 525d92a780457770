''' <summary>
''' Drives the memory dialog from the main window. The combo box shows the three main boxes and each
''' memorized line, and Memorize appends to the memory file. The separator box rewrites the shown
''' entries, and Set copies a chosen entry back to the main boxes.
''' </summary>
Public Class MemoryTests
    <Fact>
    Public Sub MemorizeAppendsSetsAndSetSplitsTheChosenOne()
        Ui.Run(Sub()
                   Dim main = Ui.Main()
                   main.TextBoxFilter.Text = "*.png"
                   main.TextBoxSearch.Text = "DSC"
                   main.TextBoxReplace.Text = "pic"
                   ' Counted here because the temporary memory file is made once per run, and
                   ' earlier tests may already have appended to it.
                   Dim lines As Integer = IO.File.ReadAllLines(main.MemFile).Length
                   Ui.WhileOpen(Sub() main.ButtonMemory.PerformClick(),
                                Sub(d)
                                    Dim combo = DirectCast(Ui.Find(d, "ComboBox1"), ComboBox)
                                    Dim memorize = DirectCast(Ui.Find(d, "ButtonMemorize"), Button)
                                    Assert.Equal("*.png, DSC, pic", combo.Text)
                                    ' The memory file's first line appears at index 1, with its
                                    ' tabs shown as the separator.
                                    Assert.Equal("*.jpg, IMG_, photo_", combo.Items(1))
                                    Ui.ExpectMessage(Sub() memorize.PerformClick())
                                    Assert.Equal("*.png" & vbTab & "DSC" & vbTab & "pic", IO.File.ReadAllLines(main.MemFile).Last())
                                    Assert.Equal("*.png, DSC, pic", combo.Items(combo.Items.Count - 1))
                                    combo.Text = ""
                                    Ui.ExpectMessage(Sub() memorize.PerformClick())
                                    ' An empty combo text still shows a message, but the file has
                                    ' grown by only the one line memorized above.
                                    Assert.Equal(lines + 1, IO.File.ReadAllLines(main.MemFile).Length)
                                    ' A separator of one character is refused; two rewrite the list.
                                    Ui.ExpectMessage(Sub() Ui.TypeAndLeave(Ui.Box(d, "TextBoxSep"), "#"))
                                    Ui.TypeAndLeave(Ui.Box(d, "TextBoxSep"), "##")
                                    Assert.Equal("*.jpg##IMG_##photo_", combo.Items(1))
                                    ' Index 2 holds the file's second line, *.txt, a, b, which Set
                                    ' splits into the three boxes.
                                    combo.SelectedIndex = 2
                                    DirectCast(Ui.Find(d, "ButtonSet"), Button).PerformClick()
                                End Sub)
                   Assert.Equal({"*.txt", "a", "b"}, {main.TextBoxFilter.Text, main.TextBoxSearch.Text, main.TextBoxReplace.Text})
               End Sub)
    End Sub
End Class
