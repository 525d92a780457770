''' <summary>
''' Runs the timestamp confirmation and ID listing dialogs against a temporary folder holding two
''' copies of one JPEG. It checks the times shown for the file that comes first by name, the flag
''' each radio button sets, and the shell detail IDs that have names.
''' </summary>
Public Class TimestampTests
    Private Shared ReadOnly Modified As New Date(2020, 1, 2, 3, 4, 5)

    ''' <summary>
    ''' Points Form1 at a new folder holding a.jpg, a JPEG taken 2021-03-04 05:06:07 and modified
    ''' at Modified, and b.jpg, and returns a.jpg's path.
    ''' </summary>
    Private Shared Function PhotoFolder(main As Global.fren.Form1) As String
        ' A random folder per call keeps each test's files apart from those of earlier runs.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Dim data As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "taken.jpg")
        IO.File.Copy(data, IO.Path.Combine(folder, "b.jpg"))
        ' b.jpg is copied first, so picking a.jpg depends on Form1 sorting the names, not on
        ' creation order.
        IO.File.Copy(data, IO.Path.Combine(folder, "a.jpg"))
        ' Setting the write time after copying gives a.jpg a known modified time, whatever the
        ' copy kept.
        IO.File.SetLastWriteTime(IO.Path.Combine(folder, "a.jpg"), Modified)
        main.TimestampFolder = folder
        main.TextBoxFilter.Text = "*.jpg"
        Return IO.Path.Combine(folder, "a.jpg")
    End Function

    <Fact>
    Public Sub ConfirmShowsTheFirstFilesTimesAndSetsTheFlag()
        Ui.Run(Sub()
                   Dim main = Ui.Main()
                   Dim photo As String = PhotoFolder(main)
                   Dim stamp As String = "yyyy/MM/dd HH:mm:ss"
                   ' The created and accessed times depend on the run, so they are read from the
                   ' file and formatted with the dialog's slashes.
                   Dim created As String = Format(IO.File.GetCreationTime(photo), stamp)
                   Dim accessed As String = Format(IO.File.GetLastAccessTime(photo), stamp)
                   Ui.WhileOpen(Sub() main.ButtonTimestamp.PerformClick(),
                                Sub(d)
                                    Assert.Contains("[ a.jpg ]", Ui.Find(d, "LabelExplanation").Text)
                                    ' Judged by their values, buttons 0 to 5 show the modified,
                                    ' created, modified, created, accessed and EXIF taken times.
                                    Assert.Equal({"(更新日時１) 2020/01/02 03:04:05", "(作成日時１) " & created, "(更新日時２) 2020/01/02 03:04:05",
                                                  "(作成日時２) " & created, "(アクセス日時) " & accessed, "(撮影日時) 2021/03/04 05:06:07"},
                                                 Enumerable.Range(0, 6).Select(Function(i) Ui.Find(d, "RadioButton" & i).Text))
                                    ' ID 209 has no name here, and an empty value reads as Date.MinValue.
                                    Assert.Equal("() 0001/01/01 00:00:00", Ui.Find(d, "LabelText6").Text)
                                    Assert.Equal("209", Ui.Find(d, "MaskedTextBox6").Text)
                                    ' Each radio button stores its index in Form1.TimestampFlag,
                                    ' as the values 3 and then 6 show.
                                    DirectCast(Ui.Find(d, "RadioButton3"), RadioButton).PerformClick()
                                    Assert.Equal(3, main.TimestampFlag)
                                    DirectCast(Ui.Find(d, "RadioButton6"), RadioButton).PerformClick()
                                    Assert.Equal(6, main.TimestampFlag)
                                    ' In the Shell.Application class of Shell32, ID 12 has both a
                                    ' name and a date, so the label shows both once the box is
                                    ' left.
                                    Ui.TypeAndLeave(Ui.Find(d, "MaskedTextBox6"), "12")
                                    Assert.Equal("(Date taken) 2021-03-04 05:06:07", Ui.Find(d, "LabelText6").Text)
                                End Sub)
                   ' A detail that is no date reads as Date.MinValue too.
                   Assert.Equal(Date.MinValue, main.GetTakenTime(main.TimestampFolder, "a.jpg", 0))
                   ' With no file that matches, Form1 says so and opens nothing.
                   main.TextBoxFilter.Text = "*.none"
                   ' ExpectMessage fails unless a message box opens in place of the dialog.
                   Ui.ExpectMessage(Sub() main.ButtonTimestamp.PerformClick())
               End Sub)
    End Sub

    <Fact>
    Public Sub CheckIDsListsTheIDsThatHaveNames()
        Ui.Run(Sub()
                   Dim main = Ui.Main()
                   Dim photo As String = PhotoFolder(main)
                   ' Filled inside the nested dialog's steps, then checked once both dialogs have
                   ' closed.
                   Dim items As String() = Nothing
                   Ui.WhileOpen(Sub() main.ButtonTimestamp.PerformClick(),
                                Sub(d)
                                    DirectCast(Ui.Find(d, "RadioButton6"), RadioButton).PerformClick()
                                    ' WhileOpen counts the open forms, so the list opened from the
                                    ' confirmation dialog is taken as the new last form.
                                    Ui.WhileOpen(Sub() DirectCast(Ui.Find(d, "ButtonCheckIDs"), Button).PerformClick(),
                                                 Sub(ids) items = DirectCast(Ui.Find(ids, "ListBoxIDs"), ListBox).Items.Cast(Of String).ToArray())
                                End Sub)
                   Dim stamp As String = "yyyy-MM-dd HH:mm:ss"
                   ' Only IDs 0, 3, 4, 5 and 12 have names in Shell32's Folder, so FormCheckIDs
                   ' lists exactly these five in ID order, with the values for a.jpg.
                   Assert.Equal({"0: Name = a.jpg", "3: Date modified = 2020-01-02 03:04:05",
                                 "4: Date created = " & IO.File.GetCreationTime(photo).ToString(stamp),
                                 "5: Date accessed = " & IO.File.GetLastAccessTime(photo).ToString(stamp),
                                 "12: Date taken = 2021-03-04 05:06:07"}, items)
               End Sub)
    End Sub
End Class
