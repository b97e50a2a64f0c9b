''' <summary>
''' Shared set-up for the main program's tests: a folder with its data files, and the form
''' started on it in-process. Command() is empty here, so the folder, "/hist" and "/s" are set on
''' the form as its command line would set them.
''' </summary>
Public MustInherit Class OBDELIXFixture
    Protected folder As String
    Friend form As OBDELIX.frmMain
    Protected dialogs As ModalDialogs

    <SetUp>
    Public Sub OpenFolder()
        folder = NewFolder("001_OBDELIX/src/tests.xsd", "001_OBDELIX/src/sendfile.xsd")
        dialogs = New ModalDialogs()
    End Sub

    <TearDown>
    Public Sub CloseForm()
        dialogs.Dispose()
        OBDELIX.My.MySettings.Default.Reload()
    End Sub

    ''' <summary>Writes sendfile.xml with one row.</summary>
    Protected Sub WriteSendfile(status As String, useremail As String, Optional filename As String = "")
        Dim ds As New DataSet()
        ds.ReadXmlSchema(Path.Combine(folder, "sendfile.xsd"))
        ds.Tables(0).Rows.Add(status, filename, "", useremail, "WXYZ", "Springfield", "12/01/2026 10:00")
        ds.WriteXml(Path.Combine(folder, "sendfile.xml"))
    End Sub

    Protected Function Sendfile(column As String) As String
        Return FirstRow(Path.Combine(folder, "sendfile.xml"), column)
    End Function

    Protected Sub Start(Optional mode As String = Nothing, Optional splash As String = Nothing)
        form = New OBDELIX.frmMain()
        ' SetField writes private fields by reflection, so these names must match the form's own
        ' field names exactly. Setting them before Show means the form's Load already sees them;
        ' an omitted mode or splash leaves the form's own value.
        SetField(form, "sendfilePath", folder)
        If mode IsNot Nothing Then SetField(form, "SendMode", mode)
        If splash IsNot Nothing Then SetField(form, "splashlogo", splash)
        ' Show runs the form's Load, which reads sendfile.xml and contacts the service. A failed
        ' start can close or dispose the form before this call returns, so the tests check
        ' IsDisposed or Visible rather than expecting a live form.
        form.Show()
    End Sub

    ''' <summary>A new user registered with the stub server.</summary>
    Protected Shared Function NewUser(Optional password As String = "pw") As String
        ' Ten hex digits of a new GUID make the address unique, so each call registers a user the
        ' stub server has not seen.
        Dim email As String = "u" & Guid.NewGuid().ToString("N").Substring(0, 10) & "@example.com"
        Dim adx As New OBDELIX.wsfileservice1.adxchg()
        ' The test fails here unless chkUser returns a val above zero.
        Assert.That(adx.chkUser(email, "Uma", "User", password).val, [Is].GreaterThan(0))
        Return email
    End Function

    ''' <summary>Sends bytes from one user to another through the stub server; returns the file id.</summary>
    Protected Shared Function SendThroughStub(from As String, addto As String, name As String, bytes As Byte(), Optional expires As Date = Nothing) As Integer
        Dim hfile As New OBDELIX.wsfileservice2.HFileServ()
        Dim init As New OBDELIX.wsfileservice2.WSFileInit With {.FileName = "\up\" & name, .FileSize = bytes.Length, .ChunkCount = 1}
        Assert.That(hfile.WSFileInitialize(init).Accepted, [Is].True)
        Dim chunk As New OBDELIX.wsfileservice2.WSFileChunk With {.FileName = init.FileName, .ChunkNumber = 0, .Data = bytes}
        Assert.That(hfile.UploadChunk(chunk).Accepted, [Is].True)
        ' An omitted expires is Nothing, which for a Date is Date.MinValue. The function returns
        ' the id from sendTest's result.
        Return hfile.sendTest(New OBDELIX.wsfileservice2.cOBDELIX With {.addfrom = from, .addto = addto, .filename = name,
            .tempfilename = init.FileName, .calls = "WXYZ", .market = "Springfield", .testdate = "12/01/2026", .expires = expires}).id
    End Function
End Class

<TestFixture>
Public Class OBDELIXStartTests
    Inherits OBDELIXFixture

    <Test>
    Public Sub AReadyRowStartsSendModeWithTheRowsFile()
        WriteSendfile("ready", "ann@example.com", "\tmp\report.txt")
        Start()
        Assert.That(form.SendPanel.Visible, [Is].True)
        Assert.That(form.btnSend.Text, [Is].EqualTo("Send"))
        Assert.That(form.txtFileName.Text, [Is].EqualTo("\tmp\report.txt"))
        Assert.That(form.txtFrom.Text, [Is].EqualTo("ann@example.com"))
        Assert.That(form.txtSubject.Text, [Is].EqualTo("Analyst: WXYZ 12/01/2026 10:00"))
        Assert.That(form.lbChkInt.Text, [Is].EqualTo("Status: Connected"))
    End Sub

    <Test>
    Public Sub NoReadyRowStartsReceiveModeAndHistOpensHistoryMode()
        WriteSendfile("sent", "ann@example.com")
        Start()
        Assert.That(form.ReceivePanel.Visible, [Is].True)
        Assert.That(form.SendPanel.Visible, [Is].False)
        Assert.That(form.btnSend.Text, [Is].EqualTo("Login"))
        Assert.That(form.txtReceiveEmail.Text, [Is].EqualTo("ann@example.com"))
        ' The first form is disposed before the second Start, so only one frmMain is open when the
        ' history-mode checks run.
        form.Dispose()
        Start(mode:="history")
        Assert.That(form.lbRMode.Text, [Is].EqualTo("HISTORY MODE"))
        Assert.That(form.txtReceiveEmail.ReadOnly, [Is].True)
    End Sub

    <Test>
    Public Sub TheServiceDownRecordsAConnectionIssueAndEnds()
        WriteSendfile("ready", "ann@example.com")
        ' Nothing listens on port 1 of the loopback address, so the service call fails at once.
        ' TearDown's Reload puts the setting back.
        OBDELIX.My.MySettings.Default("OBDELIX_wsfileservice1_adxchg") = "http://127.0.0.1:1/ADXchg.asmx"
        Start()
        Assert.That(dialogs.Texts.Last(), Does.StartWith("Analyst Data Exchange is having trouble contacting our web service"))
        Assert.That(Sendfile("status"), [Is].EqualTo("connection issue"))
        Assert.That(form.IsDisposed, [Is].True)
    End Sub

    <Test>
    Public Sub WithoutTestsXsdItRecordsAStartupIssue()
        WriteSendfile("ready", "ann@example.com")
        ' Without tests.xsd the start-up stops before the form is shown. "startup issue" is
        ' written to sendfile.xml, and the message box is answered by the dialogs timer.
        File.Delete(Path.Combine(folder, "tests.xsd"))
        Start()
        Assert.That(dialogs.Texts.First(), Does.StartWith("Required OBDELIX files are not available."))
        Assert.That(Sendfile("status"), [Is].EqualTo("startup issue"))
        Assert.That(form.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub TheSplashShowsTheVersionOrTheBrandedImage()
        ' The splash is tested on its own, with no folder. The default shows the version text,
        ' while setSplash "xtra" changes the size and hides the version label.
        Dim splash As New OBDELIX.SplashScreen()
        splash.Show()
        Assert.That(splash.Version.Text, [Is].EqualTo("Version 3.14"))
        splash.Dispose()
        splash = New OBDELIX.SplashScreen With {.setSplash = "xtra"}
        splash.Show()
        Assert.That(splash.Size, [Is].EqualTo(New Drawing.Size(344, 150)))
        Assert.That(splash.Version.Visible, [Is].False)
        splash.Dispose()
    End Sub
End Class
