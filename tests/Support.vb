Imports System.Diagnostics
Imports System.Net.Sockets
Imports System.Reflection

''' <summary>Starts the stub server before the tests and stops it after them.</summary>
<SetUpFixture>
Public Class StubServer
    Private Shared server As Process
    Public Shared ReadOnly Folder As String = Path.Combine(RepoRoot, "stubs", "AdxServer", "bin", "Debug", "net48")
    ''' <summary>What the stub server printed: its log of FUS and fact entries.</summary>
    Public Shared ReadOnly Output As New List(Of String)

    <OneTimeSetUp>
    Public Sub Start()
        server = New Process With {.StartInfo = New ProcessStartInfo("mono", "AdxServer.exe") With {
            .WorkingDirectory = Folder, .UseShellExecute = False, .RedirectStandardOutput = True}}
        AddHandler server.OutputDataReceived, Sub(s, e)
                                                  SyncLock Output
                                                      Output.Add(e.Data)
                                                  End SyncLock
                                              End Sub
        server.Start()
        server.BeginOutputReadLine()
        For tries As Integer = 1 To 100
            Try
                Using client As New TcpClient("127.0.0.1", 8719)
                    Return
                End Using
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Assert.Fail("The stub server did not start.")
    End Sub

    <OneTimeTearDown>
    Public Sub [Stop]()
        If server IsNot Nothing AndAlso Not server.HasExited Then server.Kill()
    End Sub

    Public Shared Function Logged(text As String) As Boolean
        SyncLock Output
            Return Output.Any(Function(line) line IsNot Nothing AndAlso line.Contains(text))
        End SyncLock
    End Function
End Class

''' <summary>
''' Answers the modal dialogs that the code under test opens: each message box is closed with
''' Answer and its text kept; each form given to Handle is handed, once, to its action.
''' </summary>
Public Class ModalDialogs
    Implements IDisposable
    Public ReadOnly Texts As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private ReadOnly answered As New HashSet(Of Form)
    Private ReadOnly handlers As New Queue(Of KeyValuePair(Of String, Action(Of Form)))
    Private WithEvents timer As New Timer With {.Interval = 50, .Enabled = True}

    Public Sub Handle(Of T As Form)(action As Action(Of T))
        handlers.Enqueue(New KeyValuePair(Of String, Action(Of Form))(GetType(T).Name, Sub(f) action(CType(f, T))))
    End Sub


    Private Sub Tick(sender As Object, e As EventArgs) Handles timer.Tick
        Dim open As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        For Each box As Form In open.Where(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso Not answered.Contains(f))
            Texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
            answered.Add(box)
            box.DialogResult = Answer
        Next
        If handlers.Count > 0 AndAlso open.Any(Function(f) f.GetType().Name = handlers.Peek().Key AndAlso f.Modal) Then
            Dim handler As KeyValuePair(Of String, Action(Of Form)) = handlers.Dequeue()
            Dim target As Form = open.Last(Function(f) f.GetType().Name = handler.Key)
            ' Run from the message queue, not inside this tick, so that ticks go on while the
            ' action waits on a dialog of its own.
            target.BeginInvoke(handler.Value, target)
        End If
    End Sub

    ''' <summary>Stops answering, and closes every form that the test left open.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            open.Dispose()
        Next
        ' A form closed during its own Load leaves a quit message queued, which would end the next
        ' message loop at once; each test starts without it.
        Application.DoEvents()
    End Sub
End Class

Public Module Helpers
    Public ReadOnly RepoRoot As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))

    ''' <summary>A new folder under the system's temporary folder holding copies of the given files.</summary>
    Public Function NewFolder(ParamArray files As String()) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "adxtest-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        For Each file As String In files
            IO.File.Copy(Path.Combine(RepoRoot, file), Path.Combine(folder, Path.GetFileName(file)))
        Next
        Return folder
    End Function

    ''' <summary>Sets a private field of a form, as its command line would have.</summary>
    Public Sub SetField(target As Object, name As String, value As Object)
        target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(target, value)
    End Sub

    ''' <summary>A value in row 0 of the first table of an XML data file written by a program.</summary>
    Public Function FirstRow(file As String, column As String) As String
        Dim ds As New DataSet()
        ds.ReadXml(file)
        Return ds.Tables(0).Rows(0)(column).ToString()
    End Function

    ''' <summary>Lets the forms handle their messages until the condition holds or ten seconds pass.</summary>
    Public Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline As Date = Date.Now.AddSeconds(10)
        Do Until condition() OrElse Date.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub
End Module
