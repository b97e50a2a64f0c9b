Imports System.Diagnostics
Imports System.Net.Sockets
Imports System.Reflection

''' <summary>Starts the stub server before the tests and stops it after them.</summary>
<SetUpFixture>
Public Class StubServer
    Private Shared server As Process
    Public Shared ReadOnly Folder As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory,
        "..", "..", "..", "..", "stubs", "AdxServer", "bin", "Debug", "net48"))

    <OneTimeSetUp>
    Public Sub Start()
        server = Process.Start(New ProcessStartInfo("mono", "AdxServer.exe") With {.WorkingDirectory = Folder, .UseShellExecute = False})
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
End Class

''' <summary>
''' Closes each message box that the code under test opens, keeping its text, and answers it with
''' Answer. Use it around the call that may open one.
''' </summary>
Public Class MessageBoxes
    Implements IDisposable
    Public ReadOnly Texts As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private WithEvents timer As New Timer With {.Interval = 50, .Enabled = True}

    Private Sub Tick(sender As Object, e As EventArgs) Handles timer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            Texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
            box.DialogResult = Answer
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class

Public Module Helpers
    ''' <summary>A new empty folder under the system's temporary folder.</summary>
    Public Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "adxtest-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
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
End Module
