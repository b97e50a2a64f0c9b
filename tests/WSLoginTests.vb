''' <summary>
''' The login dialog, driven in-process against the stub server. Command() is empty here, so the
''' folder is the current directory, and the project that "/p" would name is set on the form.
''' </summary>
<TestFixture>
Public Class WSLoginTests
    ''' <summary>
    ''' The per-test copy of the data files, which is also made the current directory because the
    ''' form reads its files from there.
    ''' </summary>
    Private folder As String
    Private form As WSLogin.frmMain
    Private boxes As ModalDialogs

    <SetUp>
    Public Sub Open()
        folder = NewFolder((From name In {"result.xsd", "result.xml", "sendfile.xsd", "sendfile.xml"} Select "002_WSLogin/src/" & name).ToArray())
        ' This must be set before Start, because with an empty Command() the form looks for its
        ' files in the current directory.
        Environment.CurrentDirectory = folder
        boxes = New ModalDialogs()
    End Sub

    <TearDown>
    Public Sub Close()
        boxes.Dispose()
        ' Reload discards in-memory setting changes, such as the service URL pointed at a closed
        ' port, so they do not reach later tests.
        WSLogin.My.MySettings.Default.Reload()
    End Sub

    Private Sub Start(Optional project As String = "Alpha")
        form = New WSLogin.frmMain()
        form.Show()
        ' projname is set after Show, so any value the form's Load gives it is overwritten and
        ' only the login uses this project.
        SetField(form, "projname", project)
    End Sub

    Private Sub Login(email As String, password As String)
        form.tbEmail.Text = email
        form.tbPW.Text = password
        ' PerformClick runs the login handler synchronously, so callers can check lbMsg,
        ' result.xml or IsDisposed right after this returns.
        form.cmdLogin.PerformClick()
    End Sub

    <Test>
    Public Sub StartChecksInAndFillsTheEmailFromSendfile()
        Start()
        Assert.That(form.tbEmail.Text, [Is].EqualTo("ann@example.com"))
        Assert.That(form.cmdLogin.Enabled, [Is].True)
        Assert.That(boxes.Texts, [Is].Empty)
    End Sub

    <Test>
    Public Sub StartWithTheServiceDownDisablesLogin()
        ' Nothing listens on port 1, so the check-in during start-up fails and login is disabled.
        WSLogin.My.MySettings.Default("WSLogin_ADXws_adxchg") = "http://127.0.0.1:1/ADXchg.asmx"
        Start()
        Assert.That(form.lbShowMsg.Text, [Is].EqualTo("Analyst Data Exchange is not available right now."))
        Assert.That(form.lbMsg.Text, [Is].Not.Empty)
        Assert.That(form.cmdLogin.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub StartWithoutSendfileSaysSoAndLeavesTheEmailEmpty()
        File.Delete(Path.Combine(folder, "sendfile.xml"))
        Start()
        Assert.That(boxes.Texts.Single(), Does.StartWith("Send file was not found"))
        Assert.That(form.tbEmail.Text, [Is].Empty)
    End Sub

    <Test>
    Public Sub LoginRefusesABadEmailAndAnEmptyPassword()
        Start()
        Login("nobody", "x")
        ' A password of a single space counts as empty. Both refusals show a message box and write
        ' nothing to result.xml's status.
        Login("ann@example.com", " ")
        Assert.That(boxes.Texts, [Is].EqualTo({"Please enter a valid email address.", "Please enter your OBDELIX password."}))
        Assert.That(FirstRow(Path.Combine(folder, "result.xml"), "status"), [Is].Empty)
    End Sub

    <Test>
    Public Sub LoginShowsUnknownEmailAndWrongPassword()
        Start()
        ' A failed login leaves the form open for another try, which is why the second Login call
        ' works on the same form.
        Login("nobody@example.com", "x")
        Assert.That(form.lbMsg.Text, [Is].EqualTo("Status: Email account not found for: nobody@example.com"))
        Login("ann@example.com", "wrong")
        Assert.That(form.lbMsg.Text, [Is].EqualTo("Status: Password not valid for Email account: ann@example.com"))
        Assert.That(form.IsDisposed, [Is].False)
    End Sub

    <Test>
    Public Sub GoodLoginWithAKnownProjectWritesSuccessAndCloses()
        Start()
        ' annpw is ann's password on the stub server, and the default project "Alpha" is one the
        ' stub knows.
        Login("ann@example.com", "annpw")
        Assert.That(FirstRow(Path.Combine(folder, "result.xml"), "status"), [Is].EqualTo("success"))
        Assert.That(form.IsDisposed, [Is].True)
    End Sub

    <TestCase("Nowhere", "Project not found: Nowhere.")>
    <TestCase("", "Project not found: . No OBDELIX Project was defined.")>
    Public Sub GoodLoginWithAnUnknownOrMissingProjectWritesFailed(project As String, reason As String)
        Start(project)
        Login("ann@example.com", "annpw")
        Assert.That(FirstRow(Path.Combine(folder, "result.xml"), "status"), [Is].EqualTo("failed"))
        Assert.That(FirstRow(Path.Combine(folder, "result.xml"), "error"), [Is].EqualTo(reason))
    End Sub

    ''' <summary>The adxchg client whose project check-in fails as a service that is down does.</summary>
    Private Class CheckInFails
        Inherits WSLogin.ADXws.adxchg
        ''' <summary>
        ''' Only the projChkIn SOAP call fails, by throwing before a request is sent; every other
        ''' call goes to the stub. The exception's message is what the form writes as result.xml's
        ''' error.
        ''' </summary>
        Protected Overrides Function GetWebResponse(request As Net.WebRequest) As Net.WebResponse
            If request.Headers("SOAPAction").Contains("projChkIn") Then Throw New Net.WebException("The operation has timed out.")
            Return MyBase.GetWebResponse(request)
        End Function
    End Class

    <Test>
    Public Sub GoodLoginWhoseCheckInFailsWritesFailedAndCloses()
        Start()
        ' ADXcon is swapped in after Show, so the start-up check-in used the real client and only
        ' the login's check-in fails.
        SetField(form, "ADXcon", New CheckInFails())
        Login("ann@example.com", "annpw")
        Assert.That(FirstRow(Path.Combine(folder, "result.xml"), "status"), [Is].EqualTo("failed"))
        Assert.That(FirstRow(Path.Combine(folder, "result.xml"), "error"), [Is].EqualTo("The operation has timed out."))
        Assert.That(form.IsDisposed, [Is].True)
    End Sub

    <Test>
    Public Sub CancelWritesCancelAndCloses()
        Start()
        ' Cancel writes status "cancel" with error "User Cancelled" to result.xml and disposes the
        ' form.
        form.cmdCancel.PerformClick()
        Assert.That(FirstRow(Path.Combine(folder, "result.xml"), "status"), [Is].EqualTo("cancel"))
        Assert.That(FirstRow(Path.Combine(folder, "result.xml"), "error"), [Is].EqualTo("User Cancelled"))
        Assert.That(form.IsDisposed, [Is].True)
    End Sub
End Class
