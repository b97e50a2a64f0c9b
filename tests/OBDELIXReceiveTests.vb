''' <summary>Receive mode (login, lists, download, select all, remove) and history mode.</summary>
<TestFixture>
Public Class OBDELIXReceiveTests
    Inherits OBDELIXFixture
    ''' <summary>
    ''' The address of the user made for the current test; Login and the direct service calls use
    ''' it.
    ''' </summary>
    Private user As String
    ''' <summary>
    ''' The random bytes sent under each file name, compared later with what lands in the downloads
    ''' folder.
    ''' </summary>
    Private ReadOnly sent As New Dictionary(Of String, Byte())

    ''' <summary>Starts receive mode for a new user with the named files sent to that user.</summary>
    Private Sub StartWithFiles(ParamArray names As String())
        user = NewUser()
        Dim random As New Random()
        For Each name As String In names
            ' New Byte(n) sizes the array by its upper bound, so names starting with "short" get 5
            ' bytes and all others get 1234. This way both a tiny file and a larger one are
            ' received.
            sent(name) = New Byte(If(name.StartsWith("short"), 4, 1233)) {}
            random.NextBytes(sent(name))
            ' Every file has the same sender. Names starting with "keep" get an expiry five days
            ' ahead, and the receive test expects that file to move to the Saved list showing that
            ' date.
            SendThroughStub("bob@example.com", user, name, sent(name), If(name.StartsWith("keep"), Date.Today.AddDays(5), Nothing))
        Next
        WriteSendfile("received", user)
        Start()
    End Sub

    ''' <summary>
    ''' In receive mode btnSend logs in first. After a good login the same button reads Receive and
    ''' downloads the selection.
    ''' </summary>
    Private Sub Login(email As String, password As String)
        form.txtReceiveEmail.Text = email
        form.txtReceivePW.Text = password
        form.btnSend.PerformClick()
    End Sub

    ''' <summary>
    ''' Data rows are numbered from 1 because grid row 0 is the header. Each pick adds to the
    ''' existing selection, so a caller that needs a fresh selection clears it with RowSel = -1
    ''' first.
    ''' </summary>
    Private Sub SelectRows(grid As C1.Win.C1FlexGrid.C1FlexGrid, ParamArray rows As Integer())
        For Each row As Integer In rows
            grid.Rows(row).Selected = True
        Next
    End Sub

    <Test>
    Public Sub LoginShowsUnknownEmailWrongPasswordThenTheNewList()
        StartWithFiles("once.bin")
        ' Three attempts in turn: an unknown address, the right address with a wrong password,
        ' then the right pair, each with its own status text.
        Login("nobody@example.com", "pw")
        Assert.That(form.lbChkInt.Text, [Is].EqualTo("Status: Email account not found for: nobody@example.com"))
        Login(user, "wrong")
        Assert.That(form.lbChkInt.Text, [Is].EqualTo("Status: Password not valid for Email account: " & user))
        Login(user, "pw")
        Assert.That(form.lbChkInt.Text, [Is].EqualTo("Status: Logged In"))
        Assert.That(form.btnSend.Text, [Is].EqualTo("Receive"))
        ' Two rows means the header plus the one file. Column 1 holds the sender's full name, and
        ' column 4 reads Downloaded Once for a file sent without a keep expiry.
        Assert.That(form.fgNew.Rows.Count, [Is].EqualTo(2))
        Assert.That(form.fgNew(1, 1), [Is].EqualTo("Bob Baker"))
        Assert.That(form.fgNew(1, 4), [Is].EqualTo("Downloaded Once"))
    End Sub

    <Test>
    Public Sub ReceiveSavesTheSelectedFilesByteForByteAndMovesKeptOnesToSaved()
        StartWithFiles("keep.bin", "once.bin", "short.bin")
        Login(user, "pw")
        ' Unchecked so the form stays open after receiving and its grids can still be read.
        form.cbCloseWin.Checked = False
        SelectRows(form.fgNew, 1, 2, 3)
        form.btnSend.PerformClick()
        ' Each downloaded file must equal the random bytes that were sent, byte for byte.
        For Each name As String In sent.Keys
            Assert.That(File.ReadAllBytes(Path.Combine(folder, "downloads", name)), [Is].EqualTo(sent(name)))
        Next
        Assert.That(Sendfile("status"), [Is].EqualTo("received"))
        ' Afterwards New holds only the header. Saved holds the header plus keep.bin, whose column
        ' 4 shows its expiry as the date converted with CStr.
        Assert.That(form.fgNew.Rows.Count, [Is].EqualTo(1))
        Assert.That(form.fgSaved.Rows.Count, [Is].EqualTo(2))
        Assert.That(form.fgSaved(1, 4), [Is].EqualTo(CStr(Date.Today.AddDays(5))))
    End Sub

    <Test>
    Public Sub ReceiveClosesWhenDoneWhenAskedTo()
        StartWithFiles("once.bin")
        Login(user, "pw")
        SelectRows(form.fgNew, 1)
        form.btnSend.PerformClick()
        ' With cbCloseWin left as the form set it, a finished receive is expected to dispose the
        ' form.
        Assert.That(form.IsDisposed, [Is].True)
    End Sub

    <Test>
    Public Sub ReceiveWithoutASelectionOrOfAFileNoLongerThereSaysSo()
        StartWithFiles("once.bin")
        Login(user, "pw")
        ' This first click has nothing selected, so it only produces the message.
        form.btnSend.PerformClick()
        Assert.That(dialogs.Texts, [Is].EqualTo({"You must select a New or Saved Test to download."}))
        ' The file is removed on the server behind the form's back, using the id in column 0 of
        ' its row; the reply's id is expected to be 1.
        Dim hfile As New OBDELIX.wsfileservice2.HFileServ()
        Assert.That(hfile.remDLoad(user, CInt(form.fgNew(1, 0))).id, [Is].EqualTo(1))
        SelectRows(form.fgNew, 1)
        ' The download then fails. The form is expected to report this in its status label and in
        ' the status and destination fields of the send record.
        form.btnSend.PerformClick()
        Assert.That(form.lbCurStatus.Text, [Is].EqualTo("One or more selected files failed to download."))
        Assert.That(Sendfile("status"), [Is].EqualTo("failed"))
        Assert.That(Sendfile("destination"), [Is].EqualTo("Error: Download Task Failed"))
    End Sub

    <Test>
    Public Sub ReceiveThatCannotSaveTheFileFailsAndLeavesItNew()
        StartWithFiles("taken.bin")
        ' A folder with the file's name already sits at the download path, so writing the file
        ' there fails.
        Directory.CreateDirectory(Path.Combine(folder, "downloads", "taken.bin"))
        Login(user, "pw")
        SelectRows(form.fgNew, 1)
        form.btnSend.PerformClick()
        Assert.That(form.lbCurStatus.Text, [Is].EqualTo("One or more selected files failed to download."))
        Assert.That(Sendfile("status"), [Is].EqualTo("failed"))
        ' The service listing still shows no download date, so a failed save must not mark the
        ' file as downloaded.
        Dim listed As DataTable = New OBDELIX.wsfileservice1.adxchg().chkInUser2(user, "", "", "").Tables(0)
        Assert.That(listed.Rows(0)("dnloaddate"), [Is].EqualTo(DBNull.Value))
    End Sub

    <Test>
    Public Sub SelectAllAndUnselectAll()
        StartWithFiles("a.bin", "b.bin")
        Login(user, "pw")
        ' Select All selects both data rows and relabels the button Unselect All; a second click
        ' reverses both.
        form.cmdSelAll.PerformClick()
        Assert.That(form.fgNew.Rows.Selected.Count, [Is].EqualTo(2))
        Assert.That(form.cmdSelAll.Text, [Is].EqualTo("Unselect All"))
        form.cmdSelAll.PerformClick()
        Assert.That(form.fgNew.Rows.Selected.Count, [Is].EqualTo(0))
        Assert.That(form.cmdSelAll.Text, [Is].EqualTo("Select All"))
    End Sub

    <Test>
    Public Sub RemoveTakesOneWithoutAskingAndSeveralOnlyAfterYes()
        StartWithFiles("a.bin", "b.bin", "c.bin")
        Login(user, "pw")
        SelectRows(form.fgNew, 1)
        ' With one row selected, remove asks nothing: four rows (the header and three files)
        ' become three.
        form.cmdRemove.PerformClick()
        Assert.That(dialogs.Texts, [Is].Empty)
        Assert.That(form.fgNew.Rows.Count, [Is].EqualTo(3))
        ' Clears the selection so that the next pick is exactly rows 1 and 2.
        form.fgNew.RowSel = -1
        SelectRows(form.fgNew, 1, 2)
        ' With two rows selected a question comes up. No keeps both rows; Yes removes both,
        ' leaving only the header. Those two questions are the only dialog texts.
        dialogs.Answer = DialogResult.No
        form.cmdRemove.PerformClick()
        Assert.That(form.fgNew.Rows.Count, [Is].EqualTo(3))
        dialogs.Answer = DialogResult.Yes
        form.cmdRemove.PerformClick()
        Assert.That(dialogs.Texts, Has.Count.EqualTo(2).And.All.StartWith("Are you sure you want to remove these files now?"))
        Assert.That(form.fgNew.Rows.Count, [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub HistoryListsSentFilesAndDeletesOnlyTheUndownloadedAfterYes()
        user = NewUser()
        ' SendThroughStub returns the new file's id, which is used to mark seen.bin as downloaded
        ' by its recipient; unseen.bin stays undownloaded.
        Dim downloaded As Integer = SendThroughStub(user, "bob@example.com", "seen.bin", {1, 2, 3})
        SendThroughStub(user, "cy@example.com", "unseen.bin", {4, 5, 6})
        Dim hfile As New OBDELIX.wsfileservice2.HFileServ()
        hfile.setDLoad("bob@example.com", downloaded)
        WriteSendfile("sent", user)
        ' History mode: after login the history panel lists both sent files under the header.
        Start(mode:="history")
        Login(user, "pw")
        Assert.That(form.HistoryPanel.Visible, [Is].True)
        Assert.That(form.fgHist.Rows.Count, [Is].EqualTo(3))
        ' Invariant culture, because the year and the month abbreviation in columns 3 and 4 are
        ' compared as text. Row 2 holds unseen.bin in column 7, and column 8 is hidden.
        Dim en As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        Assert.That({form.fgHist(2, 3), form.fgHist(2, 4), form.fgHist(2, 7)}, [Is].EqualTo({Date.Now.ToString("yyyy", en), Date.Now.ToString("MMM", en), "unseen.bin"}))
        Assert.That(form.fgHist.Cols(8).Visible, [Is].False)
        ' The first delete has only the downloaded row selected, so it gives a notice and deletes
        ' nothing.
        form.fgHist.Rows(1).Selected = True
        form.cmdDeleteSend.PerformClick()
        ' Row 1 stays selected and row 2 is added. After Yes to the warning, a notice says some
        ' files were already downloaded, and only unseen.bin is removed.
        form.fgHist.Rows(2).Selected = True
        dialogs.Answer = DialogResult.Yes
        form.cmdDeleteSend.PerformClick()
        Assert.That(dialogs.Texts(0), [Is].EqualTo("You did not select any undownloaded files to delete.  "))
        Assert.That(dialogs.Texts(1), Does.StartWith("Warning:  the files you have selected will be dropped"))
        Assert.That(dialogs.Texts(2), Does.StartWith("One or more of the files you selected were already downloaded"))
        Assert.That(form.fgHist.Rows.Count, [Is].EqualTo(2))
        Assert.That(form.fgHist(1, 7), [Is].EqualTo("seen.bin"))
    End Sub
End Class
