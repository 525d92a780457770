''' <summary>
''' Checks that loading the main window puts both memory file lines first in FormMemory's list.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Form1LoadsTheMemoryFileIntoFormMemory()
        Ui.Run(Sub()
                   Ui.Main()
                   Assert.Equal(Ui.MemLines, Forms.FormMemory.MemAr.GetRange(0, 2).ToArray(GetType(String)))
               End Sub)
    End Sub
End Class
