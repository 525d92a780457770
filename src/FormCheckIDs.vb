''' <summary>
''' Lists every shell detail ID from 0 to 999 that has a name, with its value for the file that
''' FormConfirmTimestamp shows, so the user can pick an ID for its ID box.
''' </summary>
Public Class FormCheckIDs
    Private Sub FormCheckIDs_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim dr As String = Form1.TimestampFolder
        Dim fn As String = Form1.TimestampFilename
        Dim name As String
        ListBoxIDs.Items.Clear()
        For id As Integer = 0 To 999
            name = Form1.GetDetailsIDName(dr, fn, id)
            If name <> "" Then ListBoxIDs.Items.Add(id.ToString() + ": " + name + " = " + Form1.GetDetailsID(dr, fn, id))
        Next id
    End Sub
End Class
