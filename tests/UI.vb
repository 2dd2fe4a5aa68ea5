<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test's steps on one thread with a message loop, where the program's forms live, in a
''' new working folder, and answers the modal forms that the steps open.
''' </summary>
Public Module UI
    Private ReadOnly Replies As New Queue(Of Action(Of Form))
    Private Host As Control

    Private Function StartHost() As Control
        Dim made As New Threading.ManualResetEvent(False)
        Dim control As Control = Nothing
        Dim thread As New Threading.Thread(Sub()
                                               control = New Control()
                                               control.Handle.ToString()
                                               Dim ticker As New Timer With {.Interval = 20}
                                               AddHandler ticker.Tick, AddressOf AnswerOpenForm
                                               ticker.Start()
                                               made.Set()
                                               Application.Run()
                                           End Sub)
        thread.IsBackground = True
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        made.WaitOne()
        Return control
    End Function

    ''' <summary>
    ''' Makes a new working folder whose Data/ holds one note for each pair of names and notes,
    ''' drops the forms of the test before, then runs the steps on the forms' thread.
    ''' </summary>
    Public Sub Run(steps As Action, ParamArray notes() As String)
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(folder, "Data"))
        For i As Integer = 0 To notes.Length - 1 Step 2
            File.WriteAllText(Path.Combine(folder, "Data", notes(i) & ".txt"), notes(i + 1))
        Next
        If Host Is Nothing Then Host = StartHost()
        Dim ran As IAsyncResult = Host.BeginInvoke(
            Sub()
                Environment.CurrentDirectory = folder
                For Each form As PropertyInfo In App.Forms.GetType().GetProperties()
                    If GetType(Form).IsAssignableFrom(form.PropertyType) Then form.SetValue(App.Forms, Nothing)
                Next
                Try
                    steps()
                Finally
                    Replies.Clear()
                End Try
            End Sub)
        If Not ran.AsyncWaitHandle.WaitOne(TimeSpan.FromMinutes(1)) Then Throw New TimeoutException("A form was left open.")
        Host.EndInvoke(ran)
    End Sub

    ''' <summary>Shows the main screen, as the start does, and gives it.</summary>
    Public Function ShownMainScreen() As MainScreen
        App.Forms.MainScreen.Show()
        Return App.Forms.MainScreen
    End Function

    ''' <summary>The names a list shows, in order, as Mono lists a folder unsorted.</summary>
    Public Function Listed(list As ListBox) As String()
        Return list.Items.Cast(Of String)().OrderBy(Function(n) n).ToArray()
    End Function

    ''' <summary>The files in the working folder's Data/, in order, with "/" between the names.</summary>
    Public Function DataFiles() As String()
        Return Directory.GetFiles("Data").Select(Function(f) f.Replace("\", "/")).OrderBy(Function(f) f).ToArray()
    End Function

    ''' <summary>
    ''' Answers the next modal form that opens with reply, once it is up. A form already answered
    ''' has its DialogResult set while it closes, and is not answered twice.
    ''' </summary>
    Public Sub Answer(reply As Action(Of Form))
        Replies.Enqueue(reply)
    End Sub

    Private Sub AnswerOpenForm(sender As Object, e As EventArgs)
        Dim open As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None)
        If open IsNot Nothing AndAlso Replies.Count > 0 Then Replies.Dequeue()(open)
    End Sub

    ''' <summary>Answers the next modal form by clicking its button of that name.</summary>
    Public Sub Click(button As String)
        Answer(Sub(form) CType(form.Controls(button), Button).PerformClick())
    End Sub

    ''' <summary>
    ''' Runs act and gives the text of the message box that it shows, closed unanswered, or
    ''' Nothing when it shows none; then drops the answers that act left unused. Mono's message
    ''' box keeps its text in the field msgbox_text.
    ''' </summary>
    Public Function MessageOf(act As Action) As String
        Dim text As String = Nothing
        Answer(Sub(box)
                   text = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                   box.Close()
               End Sub)
        act()
        Replies.Clear()
        Return text
    End Function
End Module
