Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test's steps on one thread, as the program runs: WinForms under Mono and VB's
''' default form instances (My.Forms) belong to the thread that made them.
''' </summary>
Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()
    Public ReadOnly MemLines As String() = {"*.jpg" & vbTab & "IMG_" & vbTab & "photo_", "*.txt" & vbTab & "a" & vbTab & "b"}

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                For Each a As Action In Work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Public Sub Run(steps As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             steps()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>The program's default instances, as the forms reach them.</summary>
    Public ReadOnly Property Forms As Global.fren.My.MyProject.MyForms
        Get
            Return Global.fren.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Form1 as the program makes it, shown once, its memory file a temporary file.</summary>
    Public Function Main() As Global.fren.Form1
        Dim f As Global.fren.Form1 = Forms.Form1
        If Not f.Visible Then
            f.MemFile = IO.Path.GetTempFileName()
            IO.File.WriteAllLines(f.MemFile, MemLines)
            f.Show()
        End If
        Return f
    End Function

    ''' <summary>
    ''' Runs open, which shows a modal form, and runs steps on that form while it is shown; closes
    ''' it after unless steps did.
    ''' </summary>
    Public Sub WhileOpen(open As Action, steps As Action(Of Form))
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim before As Integer = Application.OpenForms.Count
        Using timer As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       If Application.OpenForms.Count = before Then Exit Sub
                                       timer.Stop()
                                       Dim dialog As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                       Try
                                           steps(dialog)
                                       Catch ex As Exception
                                           failure = ExceptionDispatchInfo.Capture(ex)
                                       End Try
                                       If dialog.Visible Then dialog.Close()
                                   End Sub
            timer.Start()
            open()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Public Function Find(form As Form, name As String) As Control
        Return Global.fren.FormSearchEdit.FindControl(form, name)
    End Function

    Public Function Box(form As Form, name As String) As TextBox
        Return DirectCast(Find(form, name), TextBox)
    End Function

    ''' <summary>Types text into box, then moves the focus to the form's Cancel button.</summary>
    Public Sub TypeAndLeave(box As Control, text As String)
        box.Focus()
        box.Text = text
        Find(box.FindForm(), "ButtonCancel").Focus()
    End Sub

    ''' <summary>Clicks a control that has no PerformClick, such as a label.</summary>
    Public Sub Click(control As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>Presses key in control, as far as its KeyDown handlers see.</summary>
    Public Sub Press(control As Control, key As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>Runs act and checks that it shows a message box.</summary>
    Public Sub ExpectMessage(act As Action)
        Dim shown As String = ""
        WhileOpen(act, Sub(box) shown = box.GetType().Name)
        Assert.Equal("MessageBoxForm", shown)
    End Sub
End Module
