' Lets the user store and recall filter, search and replace triples for Form1. ComboBox1 shows
' each triple joined by Sep, while MemAr and Form1.MemFile hold it joined by tabs. The Shown
' handler fills the list from MemAr, ButtonSet copies the chosen triple back into Form1's text
' boxes, and ButtonMemorize appends a new triple to both MemAr and the file.
Imports System.IO

Public Class FormMemory
    Private Sep As String = ", "
    ''' <summary>
    ''' Each entry is a tab-joined triple, and its tabs are swapped for Sep whenever it is listed.
    ''' </summary>
    Public MemAr As New ArrayList
    Private Sub ButtonSet_Click(sender As Object, e As EventArgs) Handles ButtonSet.Click
        Dim Sets() As String

        ' Adding two separators makes sure there are at least three parts, e.g. "abc" splits into
        ' "abc", "", "". Any parts after the third are ignored.
        Sets = Split(ComboBox1.Text + Sep + Sep, Sep)
        Form1.TextBoxFilter.Text = Sets(0)
        Form1.TextBoxSearch.Text = Sets(1)
        Form1.TextBoxReplace.Text = Sets(2)
    End Sub

    Private Sub FormMemory_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim filterText As String
        Dim searchText As String
        Dim replaceText As String

        filterText = Form1.TextBoxFilter.Text
        searchText = Form1.TextBoxSearch.Text
        replaceText = Form1.TextBoxReplace.Text

        TextBoxSep.Text = Sep
        ComboBox1.Items.Clear()
        ' The current Form1 values always become the first list item, ahead of the memorized
        ' entries.
        ComboBox1.Text = filterText + Sep + searchText + Sep + replaceText
        ComboBox1.Items.Add(ComboBox1.Text)
        For k As Integer = 0 To MemAr.Count - 1 Step 1
            ComboBox1.Items.Add(MemAr(k).Replace(ControlChars.Tab, Sep))
        Next k
    End Sub

    Private Sub TextBoxSep_Leave(sender As Object, e As EventArgs) Handles TextBoxSep.Leave
        If TextBoxSep.Text.Length < 2 Then
            MsgBox("Seperator needs to be more than two charactors")
            TextBoxSep.Focus()
            Exit Sub
        End If
        ComboBox1.Items.Clear()
        ' The text is rewritten with the old Sep before Sep changes, so the shown entry moves to
        ' the new separator.
        ComboBox1.Text = ComboBox1.Text.Replace(Sep, TextBoxSep.Text)
        ComboBox1.Items.Add(ComboBox1.Text)
        Sep = TextBoxSep.Text
        For k As Integer = 0 To MemAr.Count - 1 Step 1
            ComboBox1.Items.Add(MemAr(k).Replace(ControlChars.Tab, Sep))
        Next k
    End Sub

    Private Sub TextBoxSep_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxSep.KeyDown
        If e.KeyCode = Keys.Escape Then
            TextBoxSep.Text = Sep
            Exit Sub
        End If
    End Sub

    Private Sub ButtonMemorize_Click(sender As Object, e As EventArgs) Handles ButtonMemorize.Click
        Dim Sets() As String
        Sets = Split(ComboBox1.Text + Sep + Sep, Sep)
        ' The set is rejected only when all three parts are empty.
        If Sets(0).Length + Sets(1).Length + Sets(2).Length = 0 Then
            MsgBox("You cannot memorize the empty set.")
            Exit Sub
        End If
        MemAr.Add(Sets(0) + ControlChars.Tab + Sets(1) + ControlChars.Tab + Sets(2))
        ' Passing True opens the file for appending, so earlier memorized lines are kept.
        Dim fileStr As New StreamWriter(Form1.MemFile, True)
        fileStr.WriteLine(Sets(0) + ControlChars.Tab + Sets(1) + ControlChars.Tab + Sets(2))
        fileStr.Close()

        ComboBox1.Items.Clear()
        ComboBox1.Items.Add(ComboBox1.Text)
        Sep = TextBoxSep.Text
        For k As Integer = 0 To MemAr.Count - 1 Step 1
            ComboBox1.Items.Add(MemAr(k).Replace(ControlChars.Tab, Sep))
        Next k

        MsgBox("[ " + Sets(0) + Sep + Sets(1) + Sep + Sets(2) + " ]" + " was memorized into memory file [ " + Form1.MemFile + " ]" & Chr(13) + "You can edit the file, if you want to delete memorized set.")
    End Sub

End Class
