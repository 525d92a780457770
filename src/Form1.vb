''' <summary>
''' Main window: holds the file filter, the search string and the replace string, and opens the
''' dialogs that edit them and the timestamp settings.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' The most schemes FormTss may hold. The arrays below have TimestampSchemeMax + 1 slots.
    ''' </summary>
    Public Const TimestampSchemeMax As Integer = 10
    Public TimestampSchemeNum As Integer = 0
    Public TimestampSchemeExt(TimestampSchemeMax) As String
    Public TimestampScheme(TimestampSchemeMax) As Integer
    Public TimestampSchemeFid(TimestampSchemeMax) As Integer
    Public TimestampFlag As Integer = 0
    Public TimestampFolder As String = IO.Directory.GetCurrentDirectory()
    Public TimestampFilename As String
    Public MemFile As String = IO.Path.Combine(Application.StartupPath, "fren_memory.txt")
    Dim Shell As Object

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A missing memory file only means nothing was memorized yet.
        If Not IO.File.Exists(MemFile) Then Exit Sub
        For Each line As String In IO.File.ReadAllLines(MemFile)
            FormMemory.MemAr.Add(line)
        Next line
    End Sub

    Private Sub ButtonSearchEdit_Click(sender As Object, e As EventArgs) Handles ButtonSearchEdit.Click
        FormSearchEdit.ShowDialog()
    End Sub

    Private Sub ButtonReplaceEdit_Click(sender As Object, e As EventArgs) Handles ButtonReplaceEdit.Click
        FormReplaceEdit.ShowDialog()
    End Sub

    Private Sub ButtonMemory_Click(sender As Object, e As EventArgs) Handles ButtonMemory.Click
        FormMemory.ShowDialog()
    End Sub

    Private Sub ButtonTss_Click(sender As Object, e As EventArgs) Handles ButtonTss.Click
        FormTss.ShowDialog()
    End Sub

    Private Sub ButtonTimestamp_Click(sender As Object, e As EventArgs) Handles ButtonTimestamp.Click
        Dim pattern As String = TextBoxFilter.Text
        If pattern = "" Then pattern = "*"
        Dim files() As String = IO.Directory.GetFiles(TimestampFolder, pattern)
        If files.Length = 0 Then
            MsgBox("No file matches [ " + pattern + " ] in [ " + TimestampFolder + " ]")
            Exit Sub
        End If
        Array.Sort(files)
        TimestampFilename = IO.Path.GetFileName(files(0))
        ' FormConfirmTimestamp copies folder and file name when it is constructed, so a new one is
        ' made each time.
        Using dialog As New FormConfirmTimestamp
            dialog.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' The shell's detail text for column id of file fn in folder dr.
    ''' </summary>
    Public Function GetDetailsID(dr As String, fn As String, id As Integer) As String
        Dim folder As Object = ShellFolder(dr)
        Return folder.GetDetailsOf(folder.ParseName(fn), id)
    End Function

    ''' <summary>
    ''' The name of the shell's detail column id.
    ''' </summary>
    Public Function GetDetailsIDName(dr As String, fn As String, id As Integer) As String
        Return ShellFolder(dr).GetDetailsOf(Nothing, id)
    End Function

    ''' <summary>
    ''' The shell's folder object for dr; the shell object is created once.
    ''' </summary>
    Private Function ShellFolder(dr As String) As Object
        If Shell Is Nothing Then Shell = CreateObject("Shell.Application")
        Return Shell.NameSpace(dr)
    End Function

    ''' <summary>
    ''' GetDetailsID's text read as a date and time; Date.MinValue where it is empty or no date.
    ''' </summary>
    Public Function GetTakenTime(dr As String, fn As String, id As Integer) As Date
        Dim s As String = GetDetailsID(dr, fn, id)
        If Not IsDate(s) Then Return Date.MinValue
        Return CDate(s)
    End Function
End Class
