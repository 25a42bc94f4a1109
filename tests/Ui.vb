Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Runtime.InteropServices
Imports System.Threading

''' <summary>
''' The tests run the program's windows on one thread with a message loop, as the program does,
''' and answer the modal windows that it opens, as a user would.
''' </summary>
Friend Module Ui
    Private host As Control
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private ReadOnly answering As New List(Of Form)
    Private answerFailure As ExceptionDispatchInfo

    Private Sub Begin()
        If host IsNot Nothing Then Exit Sub
        Dim started As New ManualResetEvent(False)
        Dim thread As New Thread(
            Sub()
                host = New Control()
                Dim handle As IntPtr = host.Handle
                Dim poll As New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                AddHandler poll.Tick, AddressOf AnswerModal
                started.Set()
                Application.Run()
            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        started.WaitOne()
        ' The key that the program's start makes, and the values that the first start's 64setup writes.
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\DALDEZA\Shinkansen\Haruka").Close()
        Process.Start(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "64setup.exe")).WaitForExit()
    End Sub

    ''' <summary>Runs work on the program's thread and throws what it throws.</summary>
    Sub Run(ByVal work As Action)
        Begin()
        Dim failure As ExceptionDispatchInfo = Nothing
        host.Invoke(Sub()
                        Try
                            work()
                        Catch ex As Exception
                            failure = ExceptionDispatchInfo.Capture(ex)
                        End Try
                    End Sub)
        answers.Clear()
        If answerFailure IsNot Nothing Then failure = answerFailure
        answerFailure = Nothing
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>The next modal window that opens is given to answer, which closes it.</summary>
    Sub Answer(ByVal answer As Action(Of Form))
        answers.Enqueue(answer)
    End Sub

    Private Sub AnswerModal(ByVal sender As Object, ByVal e As EventArgs)
        'The last one opened, so that a message box over a file dialog is answered. The answer runs after
        'this tick, since Mono's timer does not tick again while its handler waits on a window; until the
        'answer returns, that window is not answered again. An answer that fails closes its window.
        Dim window As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not answering.Contains(f))
        If answers.Count = 0 OrElse window Is Nothing Then Exit Sub
        answering.Add(window)
        Dim answer As Action(Of Form) = answers.Dequeue()
        window.BeginInvoke(Sub()
                               Try
                                   answer(window)
                               Catch ex As Exception
                                   answerFailure = ExceptionDispatchInfo.Capture(ex)
                                   window.Close()
                               Finally
                                   answering.Remove(window)
                               End Try
                           End Sub)
    End Sub

    ''' <summary>The text of a message box.</summary>
    Function Message(ByVal window As Form) As String
        Return CStr(window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(window))
    End Function

    ''' <summary>Answers a message box with one of its buttons, and keeps its text in said.</summary>
    Sub AnswerMessage(ByVal result As DialogResult, Optional ByVal said As List(Of String) = Nothing)
        Answer(Sub(window)
                   If said IsNot Nothing Then said.Add(Message(window))
                   ' The buttons of Mono's message box carry no DialogResult: the box's own decides.
                   window.DialogResult = result
               End Sub)
    End Sub

    ''' <summary>Answers a file dialog with a file name and a filter.</summary>
    Sub AnswerFile(ByVal dialog As FileDialog, ByVal name As String, Optional ByVal filter As Integer = 1)
        Answer(Sub(window)
                   Dim types As ComboBox = CType(Field(dialog, "fileTypeComboBox"), ComboBox)
                   types.SelectedIndex = filter - 1
                   CType(Field(dialog, "fileNameComboBox"), ComboBox).Text = name
                   CType(Field(dialog, "openSaveButton"), Button).PerformClick()
               End Sub)
    End Sub

    ''' <summary>Answers one of the program's own dialogs: fill fills it in, then OK.</summary>
    Sub AnswerDialog(Of T As Form)(ByVal fill As Action(Of T))
        Answer(Sub(window)
                   fill(CType(window, T))
                   CType(window.AcceptButton, Button).PerformClick()
               End Sub)
    End Sub

    ''' <summary>Answers an input box with text.</summary>
    Sub AnswerInput(ByVal text As String)
        Answer(Sub(window)
                   window.Controls.OfType(Of TextBox)().First().Text = text
                   CType(window.AcceptButton, Button).PerformClick()
               End Sub)
    End Sub

    Private Function Field(ByVal owner As Object, ByVal name As String) As Object
        Return GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner)
    End Function

    ''' <summary>Runs the message loop until done, as the program's timers and workers need.</summary>
    Function Wait(ByVal done As Func(Of Boolean), Optional ByVal seconds As Double = 20) As Boolean
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        Do Until done() OrElse Date.Now > limit
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return done()
    End Function

    ''' <summary>Raises a control's event as the user's action does: Raise(box, "OnEnter", EventArgs.Empty).</summary>
    Sub Raise(ByVal target As Object, ByVal name As String, ByVal e As EventArgs)
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    <DllImport("libX11")>
    Private Function XSetInputFocus(ByVal display As IntPtr, ByVal window As IntPtr, ByVal revertTo As Integer, ByVal time As IntPtr) As Integer
    End Function

    ''' <summary>Gives a window the keyboard, as a window manager does: Xvfb has none, and SendKeys types into the active window.</summary>
    Sub Activate(ByVal window As Form)
        Dim display As Object = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11").GetField("DisplayHandle", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        XSetInputFocus(CType(display, IntPtr), window.Handle, 1, IntPtr.Zero)
    End Sub

    ''' <summary>The rows of a list.</summary>
    Function Items(ByVal list As ListBox) As List(Of String)
        Return list.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToList()
    End Function

    ''' <summary>Starts the main window as the program does, with page named on the command line.</summary>
    Function Start(Optional ByVal page As String = "") As looseleaf.メインウィンドウ
        ' A new program: the panels that the main window borrows from these went with the last one.
        looseleaf.My.MyProject.Forms.メインウィンドウ = Nothing
        looseleaf.My.MyProject.Forms.検索文字 = Nothing
        looseleaf.My.MyProject.Forms.notnote = Nothing
        looseleaf.My.MyProject.Forms.復号化 = Nothing
        Dim main As looseleaf.メインウィンドウ = looseleaf.My.MyProject.Forms.メインウィンドウ
        main.filenamelong = page
        main.Show()
        Return main
    End Function

    ''' <summary>Closes the main window as the user does.</summary>
    Sub Close(ByVal main As looseleaf.メインウィンドウ)
        main.Close()
        looseleaf.My.MyProject.Forms.メインウィンドウ = Nothing
    End Sub
End Module
