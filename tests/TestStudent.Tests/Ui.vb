' Test helpers. Each test runs on a UI thread of its own (so My.Forms gives it fresh forms), on a
' fresh copy of the seed data, and answers the program's message boxes and dialogs itself.
Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Ui
    Public ReadOnly Root As String = FindRoot()
    ''' <summary>The texts of the message boxes shown so far in this test.</summary>
    Public Messages As New List(Of String)
    ''' <summary>Answers a modal form (a dialog, not a message box); True when it handled it.</summary>
    Public OnDialog As Func(Of Form, Boolean)
    ''' <summary>Picks the button that answers a message box, from its text (OK when Nothing).</summary>
    Public Reply As Func(Of String, DialogResult)
    Public Data As String

    Private Function FindRoot() As String
        Dim dir = Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location)
        Do Until File.Exists(Path.Combine(dir, "stubs", "seed.json"))
            dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Environment.SetEnvironmentVariable("TESTSTUDENT_CREDENTIALS", Path.Combine(dir, "stubs", "credentials.json"))
        Return dir
    End Function

    ''' <summary>Runs body on a new UI thread, connected to a fresh copy of the seed.</summary>
    Sub Run(body As Action)
        Dim err As Exception = Nothing
        Dim t As New Thread(
            Sub()
                WindowsFormsSynchronizationContext.AutoInstall = False
                SynchronizationContext.SetSynchronizationContext(New ThreadContext())
                Messages = New List(Of String)
                OnDialog = Nothing
                Reply = Nothing
                Data = Path.GetTempFileName()
                File.Copy(Path.Combine(Root, "stubs", "seed.json"), Data, True)
                Environment.SetEnvironmentVariable("FIRESTORE_DATA", Data)
                Dim answer As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler answer.Tick, AddressOf AnswerDialogs
                answer.Start()
                Try
                    FS.ConnectDatabase()
                    body()
                Catch ex As Exception
                    err = ex
                Finally
                    answer.Stop()
                    For Each f In Application.OpenForms.Cast(Of Form).ToList()
                        f.Dispose()
                    Next
                    File.Delete(Data)
                End Try
            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If err IsNot Nothing Then Throw New Exception(err.ToString(), err)
    End Sub

    ''' <summary>
    ''' Runs Await continuations on this test's UI thread. Mono's WindowsFormsSynchronizationContext
    ''' posts to one control made on the first UI thread, which is gone after the first test.
    ''' </summary>
    Private Class ThreadContext
        Inherits SynchronizationContext
        Private ReadOnly target As New Control()

        Sub New()
            target.CreateControl()
        End Sub

        Public Overrides Sub Post(d As SendOrPostCallback, state As Object)
            target.BeginInvoke(d, state)
        End Sub

        Public Overrides Sub Send(d As SendOrPostCallback, state As Object)
            target.Invoke(d, state)
        End Sub

        Public Overrides Function CreateCopy() As SynchronizationContext
            Return Me
        End Function
    End Class

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Dim text = CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                Messages.Add(text)
                f.DialogResult = If(Reply Is Nothing, DialogResult.OK, Reply(text))
                f.Close()
            ElseIf OnDialog IsNot Nothing Then
                OnDialog(f)
            End If
        Next
    End Sub

    ''' <summary>Lets the UI thread work until the condition holds.</summary>
    Sub Pump(condition As Func(Of Boolean), Optional seconds As Integer = 10)
        Dim until = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > until Then Throw New TimeoutException("Waited " & seconds & " s in vain")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Runs body while the data file can't be written, as when the network is down.</summary>
    Sub Offline(body As Action)
        File.Delete(Data)
        Directory.CreateDirectory(Data)
        Try
            body()
        Finally
            Directory.Delete(Data)
        End Try
    End Sub

    ''' <summary>Reads a document of the data file as the program last wrote it.</summary>
    Function Doc(collection As String, id As String) As Dictionary(Of String, Object)
        Return FS.db.Collection(collection).Document(id).GetSnapshotAsync().Result.ToDictionary()
    End Function

    ''' <summary>Logs in through fLogin as the program does and waits for the main window.</summary>
    Sub LogIn(username As String, password As String)
        Forms.fLogin.Show()
        Forms.fLogin.txtUsername.Text = username
        Forms.fLogin.txtPassword.Text = password
        Forms.fLogin.btnLogin.PerformClick()
        Pump(Function() Forms.fStudent.Visible)
    End Sub

    ''' <summary>Clicks button; in the file dialog it opens, the user confirms file (FileOk is raised as the dialog raises it).</summary>
    Sub Choose(button As Button, dialog As FileDialog, file As String)
        OnDialog = Function(f)
                       OnDialog = Nothing
                       f.BeginInvoke(Sub()
                                         dialog.FileName = file
                                         GetType(FileDialog).GetMethod("OnFileOk", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dialog, {New ComponentModel.CancelEventArgs()})
                                         f.Close()
                                     End Sub)
                       Return True
                   End Function
        button.PerformClick()
    End Sub

    ''' <summary>Lets the UI work until the task (e.g. an SF call) is done and gives its result.</summary>
    Function Wait(Of T)(task As Task(Of T)) As T
        Pump(Function() task.IsCompleted)
        Return task.Result
    End Function

    ''' <summary>The program's default form instances (My.Forms) of this thread.</summary>
    ReadOnly Property Forms As TestStudent.My.MyProject.MyForms
        Get
            Return TestStudent.My.MyProject.Forms
        End Get
    End Property
End Module
