Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs the program through its own entry point on a thread of its own, and lets a test act on its
' windows on that thread, as a user would.
Public Class App
    Implements IDisposable

    Private ReadOnly Runner As Thread
    Public ReadOnly Main As JalleRa.MainForm
    Private Failure As Exception
    ' How many of the actions that Modal started are still running.
    Private Busy As Integer
    Private ReadOnly Stale() As Form

    Public Sub New()
        ' Windows that earlier runs of the program left behind are not this run's.
        Stale = Application.OpenForms.Cast(Of Form).ToArray()
        Runner = New Thread(Sub()
                                Try
                                    GetType(JalleRa.MainForm).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
                                Catch ex As Exception
                                    Failure = ex
                                End Try
                            End Sub)
        Runner.SetApartmentState(ApartmentState.STA)
        Runner.IsBackground = True
        Runner.Start()
        Main = WaitFor(Function()
                           If Failure IsNot Nothing Then Throw New Exception("The program failed to start.", Failure)
                           Return Application.OpenForms.OfType(Of JalleRa.MainForm).FirstOrDefault(Function(f) f.Visible AndAlso Not Stale.Contains(f))
                       End Function)
    End Sub

    ' Waits up to ten seconds for a value that is not Nothing.
    Public Shared Function WaitFor(Of T)(ByVal find As Func(Of T)) As T
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Do
            Dim found As T = Nothing
            Try
                found = find()
            Catch ex As InvalidOperationException
                ' The program's thread changed the list of windows while it was read.
            End Try
            If found IsNot Nothing Then Return found
            If clock.ElapsedMilliseconds > 10000 Then Throw New TimeoutException("Nothing came within ten seconds.")
            Thread.Sleep(50)
        Loop
    End Function

    Public Sub Ui(ByVal action As Action)
        Main.Invoke(action)
    End Sub

    Public Function Ui(Of T)(ByVal read As Func(Of T)) As T
        Return CType(Main.Invoke(read), T)
    End Function

    ' Starts an action that opens a modal window, and returns that window once it shows.
    Public Function Modal(ByVal action As Action, ByVal title As String) As Form
        Interlocked.Increment(Busy)
        Main.BeginInvoke(Sub()
                             Try
                                 action()
                             Finally
                                 Interlocked.Decrement(Busy)
                             End Try
                         End Sub)
        Return Window(title)
    End Function

    ' Waits for a window with the title to show.
    Public Function Window(ByVal title As String) As Form
        Return WaitFor(Function() Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Text = title AndAlso f.Visible AndAlso Not Stale.Contains(f)))
    End Function

    ' Waits for a message box with the title, closes it, and returns its text.
    Public Function Dismiss(ByVal title As String) As String
        Dim box As Form = Window(title)
        Dim text As String = Message(box)
        CloseBy(box, Sub() box.Close())
        Return text
    End Function

    ' Types the text (unless Nothing) into the window's text box or file name box, then presses the
    ' named button.
    Public Shared Sub Answer(ByVal window As Form, ByVal text As String, ByVal button As String)
        window.Invoke(Sub()
                          Dim box As Control = All(window).First(Function(c) TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown))
                          If text IsNot Nothing Then box.Text = text
                      End Sub)
        CloseBy(window, Sub() All(window).OfType(Of Button).First(Function(b) b.Text = button).PerformClick())
    End Sub

    ' Does the action on the window's thread until the window has closed: Mono now and then loses a
    ' close that comes while a modal window is still opening.
    Private Shared Sub CloseBy(ByVal window As Form, ByVal action As Action)
        WaitFor(Function()
                    If window.IsDisposed OrElse Not window.Visible Then Return ""
                    window.Invoke(Sub() If window.Visible Then action())
                    Thread.Sleep(100)
                    Return Nothing
                End Function)
    End Sub

    ' The text of a message box.
    Public Shared Function Message(ByVal box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
    End Function

    Public Shared Function All(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) New Control() {c}.Concat(All(c)))
    End Function

    ' Raises one of a control's own events (OnClick, OnMouseDown, OnKeyDown, OnScroll...) on the
    ' program's thread, as the mouse or the keyboard would.
    Public Sub Raise(ByVal target As Control, ByVal name As String, ByVal e As EventArgs)
        Ui(Sub() target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, New Type() {e.GetType()}, Nothing).Invoke(target, New Object() {e}))
    End Sub

    Public Sub Key(ByVal pressed As Keys)
        Raise(Main, "OnKeyDown", New KeyEventArgs(pressed))
    End Sub

    ' Opens a file through File > Open File and its dialog.
    Public Sub Open(ByVal path As String)
        Answer(Modal(Sub() Main.OpenFileToolStripMenuItem.PerformClick(), "Open Media File"), path, "Open")
        Done()
    End Sub

    ' Waits until the actions that Modal started have ended.
    Public Sub Done()
        WaitFor(Function() If(Busy > 0, Nothing, ""))
    End Sub

    ' Waits up to ten seconds until the condition holds on the program's thread.
    Public Sub Until(ByVal condition As Func(Of Boolean))
        WaitFor(Function() If(Ui(condition), "", Nothing))
    End Sub

    ' Waits until the program has ended: the main window closed and the entry point returned.
    Public Function Ended() As Boolean
        Return Runner.Join(10000)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Runner.IsAlive Then
            ' The main window must close in the program's own message loop: Mono does not end the
            ' program when it closes while a modal window's loop runs. So windows that a failed test
            ' left open close first, the last opened first.
            For Each window As Form In Application.OpenForms.Cast(Of Form).Reverse().Where(Function(f) f IsNot Main AndAlso Not Stale.Contains(f)).ToArray()
                CloseBy(window, Sub() window.Close())
            Next
            Ui(Sub() Main.Close())
            Runner.Join(10000)
        End If
    End Sub
End Class
