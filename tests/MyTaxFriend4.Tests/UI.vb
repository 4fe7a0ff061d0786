''' <summary>
''' Test helper: runs each test on one thread with a message loop, as the program runs, and answers
''' the modal boxes (MsgBox, InputBox) and dialogs that the program opens meanwhile, in the order
''' queued, each time it is shown. A modal form with no answer queued is closed and noted as unexpected, so no test waits.
''' </summary>
Module UI
    Public Captions As New List(Of String)
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Handled As New HashSet(Of Form)
    Private Marshaller As Control

    ''' <summary>The program's default form instances, as its own code reaches them.</summary>
    Public ReadOnly Property Forms As MyTaxFriend4.My.MyProject.MyForms
        Get
            Return MyTaxFriend4.My.MyProject.Forms
        End Get
    End Property

    Private Sub StartUIThread()
        Dim ready As New Threading.ManualResetEvent(False)
        Dim thread As New Threading.Thread(
            Sub()
                Marshaller = New Control()
                Marshaller.CreateControl()
                Dim ticker As New Timer With {.Interval = 40}
                AddHandler ticker.Tick, AddressOf AnswerNext
                ticker.Start()
                ready.Set()
                Application.Run()
            End Sub) With {.IsBackground = True}
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>Runs body on the UI thread with fresh data beside the program and no answers left over.</summary>
    Public Sub Run(body As Action)
        Dim failure As Exception = Nothing
        If Marshaller Is Nothing Then StartUIThread()
        Marshaller.Invoke(CType(Sub()
                                    Try
                                        Reset()
                                        body()
                                    Catch ex As Exception
                                        failure = ex
                                    Finally
                                        CloseAll()
                                    End Try
                                End Sub, MethodInvoker))
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    Private Sub Reset()
        Answers.Clear() : Handled.Clear() : Captions.Clear()
        For Each name As String In Directory.GetFiles(DataDirectory, "mtf4*").Concat(Directory.GetFiles(DataDirectory, "up411.txt"))
            File.Delete(name)
        Next
        Restart()
    End Sub

    Private Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub

    Public ReadOnly DataDirectory As String = Path.GetDirectoryName(GetType(DataUsers).Assembly.Location) & "/"

    ''' <summary>Closes every window and forgets what the program held in memory, as a new start of the program does.</summary>
    Public Sub Restart()
        CloseAll()
        UsersInfo.Clear()
        PassMePlease = "" : IntroCodeCrypt = "" : DatabaseVersion = 2
        YDText = "" : EksousiodotisiText = "" : EksousiodotisiPerson = "" : EksousiodotisiFatherName = "" : EksousiodotisiAFM = "" : EksousiodotisiAT = ""
    End Sub

    ''' <summary>Queues answers for the next modal forms: a button's text, "=text" to type into an InputBox, or an action.</summary>
    Public Sub Reply(ParamArray replies As Object())
        For Each r As Object In replies
            If TypeOf r Is [Delegate] Then
                Answers.Enqueue(Sub(f) CType(r, [Delegate]).DynamicInvoke(f))
            ElseIf CStr(r).StartsWith("=") Then
                Dim typed As String = Mid(r, 2)
                Answers.Enqueue(Sub(f)
                                    AllControls(f).OfType(Of TextBox).First().Text = typed
                                    Press(f, "OK")
                                End Sub)
            Else
                Answers.Enqueue(Sub(f) Press(f, r))
            End If
        Next
    End Sub

    ''' <summary>Lets the program's own events run, as the message loop would between clicks.</summary>
    Public Sub Pump(Optional milliseconds As Integer = 200)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Public Sub Press(f As Control, buttontext As String)
        AllControls(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = buttontext).PerformClick()
    End Sub

    Public Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Private Sub AnswerNext(sender As Object, e As EventArgs)
        Handled.RemoveWhere(Function(o) Not o.Visible)
        Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(o) o.Modal AndAlso o.Visible AndAlso Not Handled.Contains(o))
        If f Is Nothing Then Exit Sub
        Handled.Add(f)
        If Answers.Count = 0 Then
            Captions.Add("UNEXPECTED " & f.Text)
            f.DialogResult = DialogResult.Cancel
        Else
            Captions.Add(f.Text)
            Answers.Dequeue()(f)
        End If
    End Sub
End Module
