''' <summary>
''' One start of the program as its entry point runs it (My.Application.Run), on a UI thread of its
''' own, with the LS module stand-in (stubs/ls_module.py) on a pseudo-terminal when a test asks for
''' one. The test thread reaches the program's default instances only through UI, which runs on
''' that thread, and answers the program's dialogs and message boxes itself.
''' </summary>
Friend NotInheritable Class Session
    Implements IDisposable

    Public Const Port As String = "/dev/ttyUSB7"
    Private Shared ReadOnly Timeout As TimeSpan = TimeSpan.FromSeconds(30)
    Private ReadOnly stub As Diagnostics.Process
    Private ReadOnly uiThread As Threading.Thread
    Private ReadOnly started As New Threading.ManualResetEventSlim
    Private marshal As Control

    ''' <param name="moduleArgs">the stand-in's options after --port (Nothing: no module on the bus)</param>
    ''' <param name="keepSettings">False starts from the default settings, as a first start does</param>
    ''' <param name="savePort">True saves the stand-in's port as the port last used</param>
    Public Sub New(Optional moduleArgs As String = Nothing, Optional keepSettings As Boolean = False, Optional savePort As Boolean = True)
        If moduleArgs IsNot Nothing Then
            Dim root = New IO.FileInfo(GetType(Session).Assembly.Location).Directory
            Do Until IO.File.Exists(IO.Path.Combine(root.FullName, "stubs", "ls_module.py"))
                root = root.Parent
            Loop
            Dim info As New Diagnostics.ProcessStartInfo("/usr/bin/python3", String.Format("""{0}"" --port {1} {2}", IO.Path.Combine(root.FullName, "stubs", "ls_module.py"), Port, moduleArgs))
            info.UseShellExecute = False
            info.RedirectStandardOutput = True
            stub = Diagnostics.Process.Start(info)
            Assert.StartsWith("ready", stub.StandardOutput.ReadLine())
        End If
        uiThread = New Threading.Thread(
            Sub()
                marshal = New Control()
                Dim handle = marshal.Handle
                ' A new process would add the settings' save-on-exit handler to this program run.
                GetType(MySettings).GetField("addedHandler", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, False)
                If Not keepSettings Then MySettings.Default.Reset()
                If moduleArgs IsNot Nothing AndAlso savePort Then MySettings.Default.BSMcomPORT = Port
                started.Set()
                Program.Application.Run(New String() {})
                ' A form left undisposed is finalized at the runner's exit, after GDI+ has shut down:
                ' it relayouts its owner there, which throws, and Mono hangs instead of ending.
                For Each form In Application.OpenForms.OfType(Of Form)().ToList()
                    form.Dispose()
                Next
            End Sub)
        uiThread.SetApartmentState(Threading.ApartmentState.STA)
        ' A program that a failed test leaves open must not keep the test runner from ending.
        uiThread.IsBackground = True
        uiThread.Start()
        Assert.True(started.Wait(Timeout))
    End Sub

    ''' <summary>Runs f on the program's UI thread and returns its result.</summary>
    Public Function UI(Of T)(f As Func(Of T)) As T
        Return CType(marshal.Invoke(f), T)
    End Function

    Public Sub UI(a As Action)
        marshal.Invoke(a)
    End Sub

    ''' <summary>Clicks a button or radio button without waiting, since the click may open a modal box.</summary>
    Public Function Click(control As Func(Of Object)) As IAsyncResult
        Return marshal.BeginInvoke(New Action(Sub() control().PerformClick()))
    End Function

    ''' <summary>Raises the click of a button that the program keeps hidden, where PerformClick does nothing.</summary>
    Public Function ClickHidden(button As Func(Of Button)) As IAsyncResult
        Dim onClick = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return marshal.BeginInvoke(New Action(Sub() onClick.Invoke(button(), {EventArgs.Empty})))
    End Function

    ''' <summary>Waits for a click to finish; a message box that opens meanwhile fails the test.</summary>
    Public Sub Finish(click As IAsyncResult)
        Dim deadline = DateTime.Now + Timeout
        Do Until click.IsCompleted
            Dim box = UI(Function() OpenMessageBox())
            If box IsNot Nothing Then Assert.Fail("Unexpected message: " & MessageText(box))
            Assert.True(DateTime.Now < deadline, "The click did not finish")
            Threading.Thread.Sleep(50)
        Loop
        marshal.EndInvoke(click)
    End Sub

    ''' <summary>Waits until a form of the program, such as a dialog that it opens, is visible.</summary>
    Public Function Await(Of T As Form)(form As Func(Of T)) As T
        Return Poll(Function() If(form().Visible, form(), Nothing))
    End Function

    ''' <summary>The text of the message box open once the program waits for input, or Nothing.</summary>
    Public Function OpenMessage() As String
        Dim box = UI(Function() OpenMessageBox())
        Return If(box Is Nothing, Nothing, MessageText(box))
    End Function

    ''' <summary>
    ''' Waits for the next message box, closes it and returns its text. It returns once the box's
    ''' modal loop has ended, so the code after the MsgBox call runs before the test's next UI call.
    ''' Modal is read from the test thread, since the program may end right after the box.
    ''' </summary>
    Public Function CloseMessage() As String
        Dim box = Poll(Function() OpenMessageBox())
        Dim text = MessageText(box)
        UI(Sub() box.Close())
        WaitUntil(Function() Not box.Modal OrElse Not uiThread.IsAlive, "The message box did not close")
        Return text
    End Function

    ''' <summary>Accepts the terms dialog with its Accept button.</summary>
    Public Sub AcceptTerms()
        Dim terms = Await(Function() Program.Forms.LicenseInfoDLG)
        Assert.True(Click(Function() terms.AcceptButton).AsyncWaitHandle.WaitOne(Timeout))
    End Sub

    ''' <summary>Waits until the program has ended, as it does when its main window closes.</summary>
    Public Sub AwaitExit()
        Assert.True(uiThread.Join(Timeout), "The program did not close")
    End Sub

    ''' <summary>Waits on the test thread until condition holds; failure is the message if it never does.</summary>
    Public Sub WaitUntil(condition As Func(Of Boolean), failure As String)
        Dim deadline = DateTime.Now + Timeout
        Do Until condition()
            Assert.True(DateTime.Now < deadline, failure)
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    Private Function Poll(Of T As Class)(find As Func(Of T)) As T
        Dim found As T = Nothing
        WaitUntil(Function()
                      found = UI(find)
                      Return found IsNot Nothing
                  End Function, "Timed out waiting for " & GetType(T).Name)
        Return found
    End Function

    Private Shared Function OpenMessageBox() As Form
        Return Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.GetType().Name = "MessageBoxForm")
    End Function

    ''' <summary>The text of Mono's message box form, which keeps it in a private field.</summary>
    Private Shared Function MessageText(box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If uiThread.IsAlive Then
            marshal.BeginInvoke(New Action(Sub() Application.Exit()))
            uiThread.Join(Timeout)
        End If
        If stub IsNot Nothing Then
            stub.Kill()
            stub.WaitForExit()
            IO.File.Delete(Port)
        End If
    End Sub
End Class
