' Shows the first file's timestamps from several sources as radio-button choices and stores the
' user's pick in Form1.TimestampFlag. Load reads the times, fills the option texts, then checks
' the button matching the current flag. Checking a button runs its CheckedChanged handler, which
' writes the flag and enables or disables the ID controls. The sixth option's time comes from a
' numeric ID the user can change in MaskedTextBox6; leaving the box relabels that option.
Imports System.IO

Public Class FormConfirmTimestamp
    ''' <summary>
    ''' Copied from Form1 when the form is created; every lookup joins them as dr + "\" + fn.
    ''' </summary>
    Dim dr As String = Form1.TimestampFolder
    Dim fn As String = Form1.TimestampFilename
    ''' <summary>
    ''' Reused for each time in turn, so each option's text must be built before the next lookup.
    ''' </summary>
    Dim dt As DateTime
    Dim ds As String
    Dim ToolTip6 As ToolTip
    ''' <summary>
    ''' Starts the box and the sixth option; replaced only by a valid, different number entered in
    ''' the box.
    ''' </summary>
    Public FileDetailsIDForRadio6 As Integer = 209
    Private Sub FormConfirmTimestamp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelExplanation.Text = "最初のファイル[ " + fn + " ] の" + vbCrLf + "タイムスタンプ解析結果は以下の通りです。" + vbCrLf _
            + "どれを採用するか選択してください。"
        ' The first two times come straight from the file system; the others come from
        ' Form1.GetTakenTime with a numeric ID, all shown as yyyy/MM/dd HH:mm:ss.
        dt = System.IO.File.GetLastWriteTime(dr + "\" + fn)
        RadioButton0.Text = "(更新日時１) " + Format(dt, "yyyy/MM/dd HH:mm:ss")
        dt = System.IO.File.GetCreationTime(dr + "\" + fn)
        RadioButton1.Text = "(作成日時１) " + Format(dt, "yyyy/MM/dd HH:mm:ss")
        dt = Form1.GetTakenTime(dr, fn, 3)
        RadioButton2.Text = "(更新日時２) " + Format(dt, "yyyy/MM/dd HH:mm:ss")
        dt = Form1.GetTakenTime(dr, fn, 4)
        RadioButton3.Text = "(作成日時２) " + Format(dt, "yyyy/MM/dd HH:mm:ss")
        dt = Form1.GetTakenTime(dr, fn, 5)
        RadioButton4.Text = "(アクセス日時) " + Format(dt, "yyyy/MM/dd HH:mm:ss")
        dt = Form1.GetTakenTime(dr, fn, 12)
        RadioButton5.Text = "(撮影日時) " + Format(dt, "yyyy/MM/dd HH:mm:ss")
        dt = Form1.GetTakenTime(dr, fn, FileDetailsIDForRadio6)
        ds = Form1.GetDetailsIDName(dr, fn, FileDetailsIDForRadio6)
        LabelText6.Text = "(" + ds + ") " + Format(dt, "yyyy/MM/dd HH:mm:ss")
        ' Set after the mask, which would drop it under Mono. "999" allows up to three digits.
        MaskedTextBox6.Mask = "999"
        MaskedTextBox6.PromptChar = " "c
        ' CStr(209) gives "209", which fills all three mask positions.
        MaskedTextBox6.Text = CStr(FileDetailsIDForRadio6)
        ' In the form's container, so the tooltip is released with the form.
        components = New System.ComponentModel.Container()
        ToolTip6 = New ToolTip(components)
        ToolTip6.SetToolTip(MaskedTextBox6, "数字（３ケタまで）を入力して下さい")
        'ここからラジオボタン選択の周りの処理
        Select Case Form1.TimestampFlag
            Case 0
                RadioButton0.Checked = True
            Case 1
                RadioButton1.Checked = True
            Case 2
                RadioButton2.Checked = True
            Case 3
                RadioButton3.Checked = True
            Case 4
                RadioButton4.Checked = True
            Case 5
                RadioButton5.Checked = True
            Case 6
                RadioButton6.Checked = True
            Case Else
                'Do NOTHING
        End Select
    End Sub
    ''' <summary>
    ''' Options 0 to 5 each set the flag to their own index and disable the ID controls, which only
    ''' apply to option 6.
    ''' </summary>
    Private Sub RadioButton0_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton0.CheckedChanged
        Form1.TimestampFlag = 0
        LabelText6.Enabled = False
        MaskedTextBox6.Enabled = False
        ButtonCheckIDs.Enabled = False
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        Form1.TimestampFlag = 1
        LabelText6.Enabled = False
        MaskedTextBox6.Enabled = False
        ButtonCheckIDs.Enabled = False
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        Form1.TimestampFlag = 2
        LabelText6.Enabled = False
        MaskedTextBox6.Enabled = False
        ButtonCheckIDs.Enabled = False
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        Form1.TimestampFlag = 3
        LabelText6.Enabled = False
        MaskedTextBox6.Enabled = False
        ButtonCheckIDs.Enabled = False
    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        Form1.TimestampFlag = 4
        LabelText6.Enabled = False
        MaskedTextBox6.Enabled = False
        ButtonCheckIDs.Enabled = False
    End Sub

    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        Form1.TimestampFlag = 5
        LabelText6.Enabled = False
        MaskedTextBox6.Enabled = False
        ButtonCheckIDs.Enabled = False
    End Sub
    ''' <summary>
    ''' Enables the label, box and button so the ID for option 6 can be edited and checked.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged
        Form1.TimestampFlag = 6
        LabelText6.Enabled = True
        MaskedTextBox6.Enabled = True
        ButtonCheckIDs.Enabled = True
    End Sub
    '　２、IDの番号をマスクテキストに入れる
    Private Sub MaskedTextBox6_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox6.Leave
        Dim newID As Integer
        ' Text that does not parse, or that equals the current ID, changes nothing.
        If Not Int32.TryParse(MaskedTextBox6.Text, newID) OrElse newID = FileDetailsIDForRadio6 Then
        Else
            FileDetailsIDForRadio6 = newID
            ' Uses GetDetailsID rather than GetTakenTime, so this text may not match the Load
            ' formatting.
            LabelText6.Text = "(" + Form1.GetDetailsIDName(dr, fn, FileDetailsIDForRadio6) + ") " _
                + Form1.GetDetailsID(dr, fn, FileDetailsIDForRadio6)
        End If
    End Sub
    Private Sub ButtonCheckIDs_Click(sender As Object, e As EventArgs) Handles ButtonCheckIDs.Click
        ' Modal, so this handler returns only after FormCheckIDs closes.
        FormCheckIDs.ShowDialog()
    End Sub
End Class
