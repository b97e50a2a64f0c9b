''' <summary>Send mode: the checks, the days box, the chunked upload and what follows it.</summary>
<TestFixture>
Public Class OBDELIXSendTests
    Inherits OBDELIXFixture
    ''' <summary>
    ''' Path and contents of the file made by StartToSend, shared with the test that compares the
    ''' uploaded copy.
    ''' </summary>
    Private file As String
    Private bytes As Byte()

    ''' <summary>A file of 50,000 random bytes (three 20,000-byte chunks) in a ready row.</summary>
    Private Sub StartToSend(name As String)
        file = Path.Combine(folder, name)
        bytes = New Byte(49999) {}
        Dim random As New Random()
        random.NextBytes(bytes)
        IO.File.WriteAllBytes(file, bytes)
        WriteSendfile("ready", "ann@example.com", file)
        Start()
    End Sub

    Private Function Uploaded(name As String) As Byte()
        ' Uploaded copies in the stub's uploads folder end in "-" plus the file name. Single
        ' throws unless exactly one matches, so the name must be unique among uploads, which is
        ' why the first test adds a GUID.
        Return IO.File.ReadAllBytes(Directory.GetFiles(Path.Combine(StubServer.Folder, "stubdata", "uploads"), "*-" & name).Single())
    End Function

    <Test>
    Public Sub SendUploadsInChunksRecordsSentMailsTheNoticeAndCloses()
        Dim name As String = "report-" & Guid.NewGuid().ToString("N") & ".bin"
        StartToSend(name)
        Dim recipient As String = NewUser()
        Dim progress As New List(Of Integer)
        ' Records the progress bar at each Sending event. Three chunks give 1, 2 and 3 of 3,
        ' rounded down to 33, 66 and 100.
        AddHandler form.WsFileClient1.Sending, Sub(s, e) progress.Add(form.ProgressBar.Value)
        form.txtTo.Text = recipient
        form.btnSend.PerformClick()
        ' The send finishes only after the click returns, so the test polls until the form is
        ' gone.
        WaitFor(Function() form.IsDisposed)
        Assert.That(progress, [Is].EqualTo({33, 66, 100}))
        Assert.That(Uploaded(name), [Is].EqualTo(bytes))
        Assert.That(Sendfile("status"), [Is].EqualTo("sent"))
        ' The notice mail is a text file in the stub's outbox, named after the recipient; only its
        ' subject line is checked.
        Dim notice As String = Directory.GetFiles(Path.Combine(StubServer.Folder, "stubdata", "outbox"), "*-" & recipient & ".txt").Single()
        Assert.That(IO.File.ReadAllText(notice), Does.Contain("Subject: Analyst: WXYZ 12/01/2026 10:00"))
        Dim adx As New OBDELIX.wsfileservice1.adxchg()
        Dim sent As DataRow = adx.chkInUser2(recipient, "", "", "").Tables(0).Rows(0)
        Assert.That(sent("addfrom"), [Is].EqualTo("ann@example.com"))
        ' The days box was left untouched, so the file is expected to expire 14 days from today.
        Assert.That(CDate(sent("expires")), [Is].EqualTo(Date.Today.AddDays(14)))
    End Sub

    <Test>
    Public Sub TheChecksRefuseAMissingFileBadAddressesAndNoSubject()
        StartToSend("checked.bin")
        ' Each click fixes the previous fault and brings in the next: a To box under five
        ' characters, a bad second address, a bad From, a blank subject and a missing file.
        form.txtTo.Text = "a@b"
        form.btnSend.PerformClick()
        Assert.That(dialogs.Texts, [Is].Empty, "fewer than five characters end the click quietly")
        form.txtTo.Text = "bob@example.com;not an address"
        form.btnSend.PerformClick()
        form.txtTo.Text = "bob@example.com"
        form.txtFrom.Text = "nobody"
        form.btnSend.PerformClick()
        form.txtFrom.Text = "ann@example.com"
        form.txtSubject.Text = " "
        form.btnSend.PerformClick()
        form.txtFileName.Text = Path.Combine(folder, "missing.bin")
        form.btnSend.PerformClick()
        ' Only the first line of each message is compared, cut at the carriage return.
        Assert.That(dialogs.Texts.Select(Function(t) t.Split(ChrW(13))(0)), [Is].EqualTo({
            "not an address is not a valid email address.  ",
            "The From address provided is not a valid email address.",
            "No email subject was provided.",
            "No file with that name was found."}))
        ' Nothing was sent, so the record keeps status ready.
        Assert.That(Sendfile("status"), [Is].EqualTo("ready"))
    End Sub

    <Test>
    Public Sub TheDaysBoxKeepsToSixtyAndFallsBackToFourteen()
        StartToSend("days.bin")
        ' Worked cases: 90 is cut to 60, text that isn't a number falls back to 14, and 30 is
        ' kept. The label then names the date that many days from today.
        For Each entry As KeyValuePair(Of String, Integer) In {New KeyValuePair(Of String, Integer)("90", 60), New KeyValuePair(Of String, Integer)("abc", 14), New KeyValuePair(Of String, Integer)("30", 30)}
            form.txtDays.Text = entry.Key
            ' Both radio buttons are toggled after each entry, and by then the box and the label
            ' are expected to be corrected.
            form.rbAlive.Checked = True
            form.rbAvailable.Checked = True
            Assert.That(form.txtDays.Text, [Is].EqualTo(CStr(entry.Value)))
            Assert.That(form.lblUntil.Text, [Is].EqualTo("days, through " & Date.Today.AddDays(entry.Value).ToShortDateString()))
        Next
    End Sub

    ''' <summary>
    ''' The text after "FUS-" is looked up as a project before sending. A known project logs its
    ''' status; an unknown one logs that it was not found.
    ''' </summary>
    <TestCase("FUS-ALPHA001.bin", "FUS ALPHA001 (Open) from ann@example.com")>
    <TestCase("FUS-NOPROJXX.bin", "FACT ann@example.com: ProjectName: NOPROJXX not found")>
    Public Sub AFusFileIsLoggedByProjectBeforeItIsSent(name As String, logged As String)
        StartToSend(name)
        ' The path is rewritten with backslashes so the name is given in Windows form.
        form.txtFileName.Text = file.Replace("/", "\")
        ' No notice mail is sent here; only the project log line and the sent status are checked.
        form.cbSendEmail.Checked = False
        form.txtTo.Text = "bob@example.com"
        form.btnSend.PerformClick()
        WaitFor(Function() form.IsDisposed)
        Assert.That(StubServer.Logged(logged), [Is].True)
        Assert.That(Sendfile("status"), [Is].EqualTo("sent"))
    End Sub

    <Test>
    Public Sub AFailedUploadReachesTheExceptionHandlerAndAllowsAnotherTry()
        ' The file service address points at a local port where nothing is expected to answer, so
        ' the upload fails.
        OBDELIX.My.MySettings.Default("OBDELIX_wsfileservice2_HFileServ") = "http://127.0.0.1:1/HFileServ.asmx"
        StartToSend("failing.bin")
        form.txtTo.Text = "bob@example.com"
        form.btnSend.PerformClick()
        ' btnExit is off while the send runs. After the single error message, both buttons are
        ' back on and the record still says ready.
        Assert.That(form.btnExit.Enabled, [Is].False)
        WaitFor(Function() dialogs.Texts.Count > 0)
        Assert.That(dialogs.Texts, Has.Count.EqualTo(1))
        Assert.That(form.btnExit.Enabled AndAlso form.btnSend.Enabled, [Is].True)
        Assert.That(Sendfile("status"), [Is].EqualTo("ready"))
    End Sub

    <Test>
    Public Sub ExitRecordsCancel()
        StartToSend("exit.bin")
        ' Exit with a ready file is expected to record cancel and close the form.
        form.btnExit.PerformClick()
        Assert.That(Sendfile("status"), [Is].EqualTo("cancel"))
        Assert.That(form.IsDisposed, [Is].True)
    End Sub
End Class
