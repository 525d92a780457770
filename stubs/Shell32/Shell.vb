' Stand-in for the Windows shell's "Shell.Application" object, which this machine does not have.
' CreateObject("Shell.Application") finds this class by its ProgId. It holds only the members fren
' calls, NameSpace(folder), ParseName(name) and GetDetailsOf(item, id), and reads the details
' from the real file: ID 0 name, 3 date modified, 4 date created, 5 date accessed (System.IO),
' 12 date taken (EXIF DateTimeOriginal, System.Drawing). Other IDs have no name and no value.

<System.Runtime.InteropServices.ProgId("Shell.Application")>
Public Class Shell
    Public Function [NameSpace](folder As Object) As Folder
        Return New Folder(CStr(folder))
    End Function
End Class

Public Class Folder
    Private Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"
    Private Const ExifDateTimeOriginal As Integer = &H9003
    Private ReadOnly Path As String

    Public Sub New(path As String)
        Me.Path = path
    End Sub

    ''' <summary>The item for the file name in this folder, or Nothing where there is no such file.</summary>
    Public Function ParseName(name As String) As FolderItem
        Dim file As String = IO.Path.Combine(Path, name)
        If Not IO.File.Exists(file) Then Return Nothing
        Return New FolderItem(file)
    End Function

    ''' <summary>The column's name where item is Nothing, else the item's text for that column.</summary>
    Public Function GetDetailsOf(item As Object, id As Integer) As String
        If item Is Nothing Then
            Select Case id
                Case 0 : Return "Name"
                Case 3 : Return "Date modified"
                Case 4 : Return "Date created"
                Case 5 : Return "Date accessed"
                Case 12 : Return "Date taken"
                Case Else : Return ""
            End Select
        End If
        Dim file As String = DirectCast(item, FolderItem).Path
        Select Case id
            Case 0 : Return IO.Path.GetFileName(file)
            Case 3 : Return IO.File.GetLastWriteTime(file).ToString(DateFormat)
            Case 4 : Return IO.File.GetCreationTime(file).ToString(DateFormat)
            Case 5 : Return IO.File.GetLastAccessTime(file).ToString(DateFormat)
            Case 12 : Return DateTaken(file)
            Case Else : Return ""
        End Select
    End Function

    Private Function DateTaken(file As String) As String
        Dim taken As Date
        Try
            ' FromFile, not FromStream: only it reads the EXIF properties under Mono's libgdiplus.
            Using picture As Image = Image.FromFile(file)
                If Array.IndexOf(picture.PropertyIdList, ExifDateTimeOriginal) < 0 Then Return ""
                Dim text As String = System.Text.Encoding.ASCII.GetString(picture.GetPropertyItem(ExifDateTimeOriginal).Value).TrimEnd(ChrW(0))
                If Not Date.TryParseExact(text, "yyyy:MM:dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, taken) Then Return ""
            End Using
        Catch ex As OutOfMemoryException
            ' GDI+'s answer for a file that is not an image.
            Return ""
        End Try
        Return taken.ToString(DateFormat)
    End Function
End Class

Public Class FolderItem
    Public ReadOnly Path As String

    Public Sub New(path As String)
        Me.Path = path
    End Sub
End Class
