' Edits a working copy of the timestamp schemes held in Form1, where each entry pairs a file
' extension with an index into ComboBoxSchemes and an ID that only scheme 6 shows and edits. Load
' copies the entries into three parallel arrays and builds one list label per entry. The Leave and
' change handlers check input, write it into the arrays at the current index Tssi and rewrite that
' entry's label. SetSchemeNo moves the selection and refreshes the editors and buttons, many
' handlers end by calling it, and only ButtonOK copies the arrays back to Form1.
Imports System.IO

Public Class FormTss
    ''' <summary>
    ''' Index of the entry being edited, or -1 when there are none; as a field it keeps its value
    ''' between loads of the same form instance, and Load clamps it to the last entry.
    ''' </summary>
    Dim Tssi As Integer = -1
    Dim TssNum As Integer    ' 設定数
    ''' <summary>
    ''' Three parallel arrays hold one slot per entry at the same index; VB sizes arrays by upper
    ''' bound, so each has TimestampSchemeMax + 1 slots.
    ''' </summary>
    Dim TssExt(Form1.TimestampSchemeMax) As String
    Dim Tss(Form1.TimestampSchemeMax) As Integer
    Dim TssFid(Form1.TimestampSchemeMax) As Integer

    Private Sub FormTss_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TssNum = Form1.TimestampSchemeNum
        ComboBoxSchemeList.Items.Clear()
        For i As Integer = 0 To TssNum - 1
            TssExt(i) = Form1.TimestampSchemeExt(i)
            Tss(i) = Form1.TimestampScheme(i)
            TssFid(i) = Form1.TimestampSchemeFid(i)
            ' Scheme 6 is the only one whose label shows the ID, matching the only case where
            ' TextBoxFid is enabled.
            If Tss(i) = 6 Then
                ComboBoxSchemeList.Items.Add("[" & TssExt(i) & "] " & ComboBoxSchemes.Items.Item(Tss(i)) & "   (ID=" & TssFid(i).ToString() & ")")
            Else
                ComboBoxSchemeList.Items.Add("[" & TssExt(i) & "] " & ComboBoxSchemes.Items.Item(Tss(i)))
            End If
        Next i
        If TssNum = 0 Then
            Tssi = -1
        Else
            ' Keeps a previous selection if it is still in range; otherwise, for example Tssi = 4
            ' with 3 entries, it picks the last entry, 2.
            If Tssi < 0 Or (TssNum - 1) < Tssi Then Tssi = TssNum - 1
        End If
        ' Changing the selection fires ComboBoxSchemeList_SelectedIndexChanged, which calls
        ' SetSchemeNo; the explicit call below covers the case where the index did not change.
        ComboBoxSchemeList.SelectedIndex = Tssi
        If Tssi < 0 Then
            ZeroScheme()
            Exit Sub
        End If
        TextBoxNo.Enabled = True
        TextBoxExt.Enabled = True
        ComboBoxSchemes.Enabled = True
        ComboBoxSchemeList.Enabled = True
        SetSchemeNo(Tssi)
    End Sub

    Private Sub SetSchemeNo(ByVal n As Integer)
        ' Clamps n into 0 .. TssNum - 1, so TextBoxNo and ButtonDelete may pass numbers past the
        ' end.
        If n < 0 Then n = 0
        If (TssNum - 1) < n Then n = TssNum - 1
        Tssi = n
        ' Setting the list index here may re-enter through ComboBoxSchemeList_SelectedIndexChanged
        ' with the same n, which then finds nothing to change; setting ComboBoxSchemes below
        ' likewise runs its handler, which stores the same scheme back and rewrites the label.
        ComboBoxSchemeList.SelectedIndex = Tssi
        TextBoxNo.Text = Tssi.ToString()
        TextBoxExt.Text = TssExt(Tssi)
        ComboBoxSchemes.SelectedIndex = Tss(Tssi)
        If Tss(Tssi) = 6 Then
            TextBoxFid.Enabled = True
            TextBoxFid.Text = TssFid(Tssi).ToString()
        Else
            TextBoxFid.Enabled = False
            TextBoxFid.Text = ""
        End If
        ' Arrows and move buttons are enabled only where a neighbour exists: with 3 entries and n
        ' = 2, the right-hand ones are off.
        LabelArrowLeft.Enabled = n > 0
        LabelArrowRight.Enabled = n < (TssNum - 1)
        ButtonMoveLeft.Enabled = n > 0
        ButtonMoveRight.Enabled = n < (TssNum - 1)
    End Sub

    Private Sub ZeroScheme()
        ' Puts the dialog in its empty state, where only ButtonAdd stays usable until an entry is
        ' added.
        Tssi = -1
        TssNum = 0
        ComboBoxSchemeList.Items.Clear()
        TextBoxNo.Enabled = False
        TextBoxNo.Text = ""
        TextBoxExt.Enabled = False
        TextBoxExt.Text = ""
        ComboBoxSchemeList.Enabled = False
        ComboBoxSchemeList.Text = ""
        ComboBoxSchemes.Enabled = False
        ComboBoxSchemes.Text = ""
        TextBoxFid.Enabled = False
        LabelArrowLeft.Enabled = False
        LabelArrowRight.Enabled = False
        ButtonAdd.Enabled = True
        ButtonDelete.Enabled = False
        ButtonMoveLeft.Enabled = False
        ButtonMoveRight.Enabled = False
    End Sub

    Private Sub ComboBoxSchemeList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSchemeList.SelectedIndexChanged
        SetSchemeNo(ComboBoxSchemeList.SelectedIndex)
    End Sub

    Private Sub TextBoxExt_Leave(sender As Object, e As EventArgs) Handles TextBoxExt.Leave
        Dim i As Integer
        ' Normalises the extension: spaces are removed, a leading dot is added and everything from
        ' the first invalid file-name character on is cut, so 'txt/a' becomes '.txt'.
        TextBoxExt.Text = TextBoxExt.Text.Replace(" ", "")
        If TextBoxExt.Text.Length = 0 Then
            ' An empty entry is refilled with a dot and focus is sent back without storing
            ' anything, so the user must type an extension.
            TextBoxExt.Text = "."
            MsgBox("Extension should be input." & vbCrLf & "You can also use the wildcard '*'.")
            TextBoxExt.Focus()
            Exit Sub
        End If
        If TextBoxExt.Text.Substring(0, 1) <> "." Then TextBoxExt.Text = "." & TextBoxExt.Text
        Do
            i = TextBoxExt.Text.IndexOfAny(IO.Path.GetInvalidFileNameChars())
            ' Position 0 is always the dot, so i <= 0 means no invalid character remains.
            If i <= 0 Then Exit Do
            TextBoxExt.Text = TextBoxExt.Text.Remove(i)
        Loop
        ' Where '*' counts as an invalid file-name character, as on Windows, a typed '.*' is cut
        ' back to '.', and this line restores it as the wildcard.
        If TextBoxExt.Text = "." Then TextBoxExt.Text = ".*"
        TssExt(Tssi) = TextBoxExt.Text
        If Tss(Tssi) = 6 Then
            ComboBoxSchemeList.Items.Item(Tssi) = "[" & TssExt(Tssi) & "] " & ComboBoxSchemes.Items.Item(Tss(Tssi)) & "   (ID=" & TssFid(Tssi).ToString() & ")"
        Else
            ComboBoxSchemeList.Items.Item(Tssi) = "[" & TssExt(Tssi) & "] " & ComboBoxSchemes.Items.Item(Tss(Tssi))
        End If
    End Sub

    Private Sub TextBoxNo_Leave(sender As Object, e As EventArgs) Handles TextBoxNo.Leave
        ' Keeps digits only, so '1a2' gives 12, which SetSchemeNo then clamps to the last entry if
        ' there are fewer.
        Dim s As String = TextBoxNo.Text
        If s = "" Then s = "0"
        For i As Integer = s.Length - 1 To 0 Step -1
            If s(i) < "0"c Or "9"c < s(i) Then s = s.Remove(i, 1)
        Next i
        If s = "" Then s = "0"
        ' A number too long for an Integer is past the last entry too.
        Dim n As Integer
        If Not Integer.TryParse(s, n) Then n = TssNum - 1
        SetSchemeNo(n)
    End Sub

    Private Sub TextBoxFid_Leave(sender As Object, e As EventArgs) Handles TextBoxFid.Leave
        Dim s As String = TextBoxFid.Text
        If s = "" Then s = "0"
        For i As Integer = s.Length - 1 To 0 Step -1
            If s(i) < "0"c Or "9"c < s(i) Then s = s.Remove(i, 1)
        Next i
        If s = "" Then s = "0"
        ' Digits only reach here, so n is never negative. The upper clamp keeps IDs at 999 or
        ' less, for example "2x08" gives 208; too many digits for an Integer give 999 too.
        Dim n As Integer
        If Not Integer.TryParse(s, n) Then n = 999
        If n < 0 Then n = 0
        If 999 < n Then n = 999
        TextBoxFid.Text = n.ToString()
        TssFid(Tssi) = n
        ' The label always includes the ID because TextBoxFid is enabled only for scheme 6.
        ComboBoxSchemeList.Items.Item(Tssi) = "[" & TssExt(Tssi) & "] " & ComboBoxSchemes.Items.Item(Tss(Tssi)) & "   (ID=" & TssFid(Tssi).ToString() & ")"
    End Sub

    Private Sub ComboBoxSchemes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSchemes.SelectedIndexChanged
        ' The stored ID is kept when switching to another scheme, so switching back to 6 shows the
        ' earlier ID again.
        Tss(Tssi) = ComboBoxSchemes.SelectedIndex
        If Tss(Tssi) = 6 Then
            TextBoxFid.Enabled = True
            TextBoxFid.Text = TssFid(Tssi).ToString()
            ComboBoxSchemeList.Items.Item(Tssi) = "[" & TssExt(Tssi) & "] " & ComboBoxSchemes.Items.Item(Tss(Tssi)) & "   (ID=" & TssFid(Tssi).ToString() & ")"
        Else
            TextBoxFid.Enabled = False
            TextBoxFid.Text = ""
            ComboBoxSchemeList.Items.Item(Tssi) = "[" & TssExt(Tssi) & "] " & ComboBoxSchemes.SelectedItem
        End If
    End Sub

    Private Sub LabelArrowLeft_Click(sender As Object, e As EventArgs) Handles LabelArrowLeft.Click
        ' Steps one entry; the bounds test keeps Tssi in range before SetSchemeNo indexes the
        ' arrays.
        If 0 < Tssi Then
            Tssi -= 1
            SetSchemeNo(Tssi)
        End If
    End Sub

    Private Sub LabelArrowRight_Click(sender As Object, e As EventArgs) Handles LabelArrowRight.Click
        If Tssi < (TssNum - 1) Then
            Tssi += 1
            SetSchemeNo(Tssi)
        End If
    End Sub

    Private Sub ButtonAdd_Click(sender As Object, e As EventArgs) Handles ButtonAdd.Click
        ' Re-enables the editors that ZeroScheme turned off, for the case where the first entry is
        ' added.
        If TssNum = 0 Then
            ComboBoxSchemeList.Enabled = True
            TextBoxNo.Enabled = True
            TextBoxNo.Text = "0"
            TextBoxExt.Enabled = True
            ComboBoxSchemes.Enabled = True
        End If
        ' The new entry is appended with defaults: extension '.*', scheme 0 and ID 208; selecting
        ' it fires ComboBoxSchemeList_SelectedIndexChanged, which loads it into the editors.
        Tssi = TssNum
        TssExt(Tssi) = ".*"
        Tss(Tssi) = 0
        TssFid(Tssi) = 208
        TssNum += 1
        ComboBoxSchemeList.Items.Add("[.*] " & ComboBoxSchemes.Items.Item(0))
        ComboBoxSchemeList.SelectedIndex = Tssi
        ' Adding stops once the count reaches TimestampSchemeMax.
        ButtonAdd.Enabled = (TssNum <> Form1.TimestampSchemeMax)
        ButtonDelete.Enabled = 0 < TssNum
    End Sub

    Private Sub ButtonDelete_Click(sender As Object, e As EventArgs) Handles ButtonDelete.Click
        ' Deleting the only entry empties the dialog instead of shifting.
        If TssNum = 1 Then
            TssNum = 0
            ZeroScheme()
            Exit Sub
        End If
        TssNum -= 1
        ButtonAdd.Enabled = True
        ' Shifts later entries down one slot over the deleted one; SetSchemeNo then clamps, so
        ' deleting the last of 3 entries (index 2) selects the new last, 1.
        For i As Integer = Tssi To TssNum - 1
            TssExt(i) = TssExt(i + 1)
            Tss(i) = Tss(i + 1)
            TssFid(i) = TssFid(i + 1)
        Next i
        ComboBoxSchemeList.Items.RemoveAt(Tssi)
        SetSchemeNo(Tssi)
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        ' Only OK writes the working copy back; Form1 slots past the new count keep whatever they
        ' held.
        Form1.TimestampSchemeNum = TssNum
        For i As Integer = 0 To TssNum - 1
            Form1.TimestampSchemeExt(i) = TssExt(i)
            Form1.TimestampScheme(i) = Tss(i)
            Form1.TimestampSchemeFid(i) = TssFid(i)
        Next i
    End Sub

    ''' <summary>
    ''' Swaps the current entry with its left neighbour in all three arrays and in the list labels,
    ''' then follows it; ButtonMoveLeft is enabled only when Tssi &gt; 0.
    ''' </summary>
    Private Sub ButtonMoveLeft_Click(sender As Object, e As EventArgs) Handles ButtonMoveLeft.Click
        Dim tmpE As String
        Dim tmpT As Integer
        tmpE = TssExt(Tssi - 1)
        TssExt(Tssi - 1) = TssExt(Tssi)
        TssExt(Tssi) = tmpE
        tmpT = Tss(Tssi - 1)
        Tss(Tssi - 1) = Tss(Tssi)
        Tss(Tssi) = tmpT
        tmpT = TssFid(Tssi - 1)
        TssFid(Tssi - 1) = TssFid(Tssi)
        TssFid(Tssi) = tmpT
        tmpE = ComboBoxSchemeList.Items(Tssi - 1).ToString()
        ComboBoxSchemeList.Items(Tssi - 1) = ComboBoxSchemeList.Items(Tssi)
        ComboBoxSchemeList.Items(Tssi) = tmpE
        SetSchemeNo(Tssi - 1)
    End Sub

    ''' <summary>
    ''' Mirror of ButtonMoveLeft_Click; it is enabled only when a right-hand neighbour exists.
    ''' </summary>
    Private Sub ButtonMoveRight_Click(sender As Object, e As EventArgs) Handles ButtonMoveRight.Click
        Dim tmpE As String
        Dim tmpT As Integer
        tmpE = TssExt(Tssi + 1)
        TssExt(Tssi + 1) = TssExt(Tssi)
        TssExt(Tssi) = tmpE
        tmpT = Tss(Tssi + 1)
        Tss(Tssi + 1) = Tss(Tssi)
        Tss(Tssi) = tmpT
        tmpT = TssFid(Tssi + 1)
        TssFid(Tssi + 1) = TssFid(Tssi)
        TssFid(Tssi) = tmpT
        tmpE = ComboBoxSchemeList.Items(Tssi + 1).ToString()
        ComboBoxSchemeList.Items(Tssi + 1) = ComboBoxSchemeList.Items(Tssi)
        ComboBoxSchemeList.Items(Tssi) = tmpE
        SetSchemeNo(Tssi + 1)
    End Sub
End Class
