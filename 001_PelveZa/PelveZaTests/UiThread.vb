Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one thread with a message loop, as the program does, and answers
''' the message boxes and save dialogs they open.
''' </summary>
Public Module UiThread
    Private host As Control
    Private loopThread As Thread
    Private ReadOnly unhandled As New Concurrent.ConcurrentQueue(Of Exception)

    Private Sub Start()
        If loopThread IsNot Nothing AndAlso loopThread.IsAlive Then Return
        Dim ready As New ManualResetEventSlim()
        loopThread = New Thread(Sub()
                                    host = New Control()
                                    host.CreateControl()
                                    AddHandler Application.ThreadException, Sub(sender, e) unhandled.Enqueue(e.Exception)
                                    ready.Set()
                                    Application.Run()
                                End Sub) With {.IsBackground = True}
        loopThread.SetApartmentState(ApartmentState.STA)
        loopThread.Start()
        ready.Wait()
    End Sub

    ''' <summary>True once the message loop has ended, as Application.Exit ends it.</summary>
    Public ReadOnly Property LoopEnded As Boolean
        Get
            Return loopThread IsNot Nothing AndAlso loopThread.Join(5000)
        End Get
    End Property

    ''' <summary>An exception the program's event handlers let escape fails the test at its next step.</summary>
    Private Sub ThrowUnhandled()
        Dim escaped As Exception = Nothing
        If unhandled.TryDequeue(escaped) Then Throw New InvalidOperationException("The program failed: " & escaped.ToString(), escaped)
    End Sub

    Public Sub Run(action As Action)
        Start()
        host.Invoke(action)
        ThrowUnhandled()
    End Sub

    Public Function Run(Of T)(func As Func(Of T)) As T
        Start()
        Dim result = CType(host.Invoke(func), T)
        ThrowUnhandled()
        Return result
    End Function

    ''' <summary>Starts the action without waiting for it, for one that opens a modal dialog.</summary>
    Public Sub Post(action As Action)
        Start()
        host.BeginInvoke(action)
    End Sub

    Public Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 60) As Boolean
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        Do
            If Run(condition) Then Return True
            Thread.Sleep(100)
        Loop While DateTime.Now < deadline
        Return False
    End Function

    ''' <summary>The text of the next message box, which is then closed with its first button.</summary>
    Public Function AnswerMessageBox() As String
        Dim text As String = Nothing
        Assert.True(WaitFor(Function()
                                Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                                If box Is Nothing Then Return False
                                text = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                box.Controls.OfType(Of Button)().First().PerformClick()
                                Return True
                            End Function), "no message box opened")
        Return text
    End Function

    ''' <summary>Saves to the path in the save dialog with this title, or cancels it when path is Nothing.</summary>
    Public Sub AnswerSaveDialog(title As String, path As String)
        Assert.True(WaitFor(Function()
                                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text = title)
                                If dialog Is Nothing Then Return False
                                If path Is Nothing Then
                                    dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Cancel").PerformClick()
                                Else
                                    dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                                    dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                                End If
                                Return True
                            End Function), "no dialog '" & title & "' opened")
    End Sub

    ''' <summary>Clicks a control that has no PerformClick, as the mouse would.</summary>
    Public Sub ClickOn(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>Calls a private member of the program, as its own handlers do.</summary>
    Public Function CallPrivate(target As Object, name As String, ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function
End Module
