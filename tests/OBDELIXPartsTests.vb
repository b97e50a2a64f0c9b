''' <summary>New user, the address book, and the parts that nothing in the program calls yet.</summary>
<TestFixture>
Public Class OBDELIXPartsTests
    Inherits OBDELIXFixture

    ''' <summary>
    ''' Fills the four boxes of one user dialog and presses OK, so each call is one attempt at
    ''' submitting it; the password stays empty unless one is given.
    ''' </summary>
    Private Shared Sub Fill(entry As OBDELIX.frmUser, fname As String, lname As String, email As String, Optional password As String = "")
        entry.tbFName.Text = fname
        entry.tbLName.Text = lname
        entry.tbEName.Text = email
        entry.tbPW.Text = password
        entry.cmdOK.PerformClick()
    End Sub

    <Test>
    Public Sub ANewUserIsCheckedRegisteredAndFillsFromAndTheReceiveBox()
        ' A send record with status sent and no address; both new-user tests expect startup to
        ' open the new-user dialog from it.
        WriteSendfile("sent", "")
        ' A fresh random address for each run, so the new user can't already be registered.
        Dim email As String = "n" & Guid.NewGuid().ToString("N").Substring(0, 10) & "@example.com"
        ' The four attempts run against the same dialog in order. The first has no last name, the
        ' second has an address with no at sign, and the third has no password. Only the fourth is
        ' complete, so the three asserted messages come one from each failed attempt.
        dialogs.Handle(Of OBDELIX.frmUser)(Sub(entry)
                                               Fill(entry, "Nora", "", email, "npw")
                                               Fill(entry, "Nora", "New", "nora.example", "npw")
                                               Fill(entry, "Nora", "New", email, "")
                                               Fill(entry, "Nora", "New", email, "npw")
                                           End Sub)
        Start()
        Assert.That(dialogs.Texts, [Is].EqualTo({"Please enter a last name.", "The email name provided is not a valid email address.", "Please enter a password."}))
        Assert.That(form.txtFrom.Text, [Is].EqualTo(email))
        Assert.That(form.txtReceiveEmail.Text, [Is].EqualTo(email))
        ' The registration is checked on the service itself: logging in with the new address and
        ' password gives back the first name that was entered.
        Assert.That(New OBDELIX.wsfileservice1.adxchg().chkLogin(email, "npw").fname, [Is].EqualTo("Nora"))
    End Sub

    <Test>
    Public Sub CancellingTheNewUserDialogEndsTheProgram()
        WriteSendfile("sent", "")
        ' Cancel on the very first dialog is expected to dispose the main form rather than go on
        ' without a user.
        dialogs.Handle(Of OBDELIX.frmUser)(Sub(entry) entry.cmdCancel.PerformClick())
        Start()
        Assert.That(form.IsDisposed, [Is].True)
    End Sub

    <Test>
    Public Sub TheAddressBookAddsEditsDeletesAndAddsTheChosenToTheToBoxOnce()
        ' The book file sits beside the test binaries. Deleting it first makes the list start
        ' empty, so the two adds become items 0 and 1 in that order.
        Dim book As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "addbook.xml")
        File.Delete(book)
        WriteSendfile("ready", "ann@example.com", "\tmp\report.txt")
        Start()
        ' The address that the edit will produce is already in the To box, so choosing it in the
        ' book must leave the box unchanged rather than add it a second time.
        form.txtTo.Text = "ann@example.com;bob2@example.com"
        Dim prefilled As String = ""
        ' Each frmUser handler is registered just before the button that should open that dialog,
        ' so the two adds and the edit each get their own entries.
        dialogs.Handle(Of OBDELIX.Adxbook.frmMain)(
            Sub(dialog)
                dialogs.Handle(Of OBDELIX.frmUser)(Sub(entry) Fill(entry, "Bob", "Baker", "bob@example.com"))
                dialog.cmdAdd.PerformClick()
                dialogs.Handle(Of OBDELIX.frmUser)(Sub(entry) Fill(entry, "Cy", "Cole", "cy@example.com"))
                dialog.cmdAdd.PerformClick()
                ' With the first entry selected, the edit dialog is expected to open prefilled
                ' with its current names and address; these are captured before the address is
                ' changed.
                dialog.lvBook.Items(0).Selected = True
                dialogs.Handle(Of OBDELIX.frmUser)(Sub(entry)
                                                       prefilled = entry.tbFName.Text & " " & entry.tbLName.Text & " " & entry.tbEName.Text
                                                       Fill(entry, "Bob", "Baker", "bob2@example.com")
                                                   End Sub)
                dialog.cmdEdit.PerformClick()
                ' The selection moves to the second entry, which is deleted, leaving only the
                ' edited first entry to be chosen with OK.
                dialog.lvBook.Items(0).Selected = False
                dialog.lvBook.Items(1).Selected = True
                dialog.cmdDelete.PerformClick()
                dialog.lvBook.Items(0).Selected = True
                dialog.cmdOK.PerformClick()
            End Sub)
        form.btnAddBook.PerformClick()
        Assert.That(prefilled, [Is].EqualTo("Bob Baker bob@example.com"))
        Assert.That(form.txtTo.Text, [Is].EqualTo("ann@example.com;bob2@example.com"))
        ' The book is saved as DataSet XML; after the delete, only the edited address is expected
        ' in its email column.
        Dim saved As New DataSet()
        saved.ReadXml(book)
        Assert.That(saved.Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) r("email")), [Is].EqualTo({"bob2@example.com"}))
        ' Removed again so that later tests start without a book.
        File.Delete(book)
    End Sub

    ''' <summary>
    ''' Subclassed only to reach the protected OnKeyDown, so arrow keys can be sent without a window
    ''' or keyboard focus.
    ''' </summary>
    Private Class KeyedTabs
        Inherits OBDELIX.TabControlEx

        Public Sub Press(key As Keys)
            OnKeyDown(New KeyEventArgs(key))
        End Sub
    End Class

    <Test>
    Public Sub TabControlExArrowKeysStepOverADisabledPage()
        Dim tabs As New KeyedTabs()
        Dim off As New TabPage("Off")
        tabs.TabPages.AddRange({New TabPage("New"), off, New TabPage("Saved")})
        ' Page 1 is disabled. Right from page 0 must land on page 2, and Left from page 2 must go
        ' back to page 0, skipping the disabled page both ways.
        tabs.DisablePage(off)
        tabs.Press(Keys.Right)
        Assert.That(tabs.SelectedIndex, [Is].EqualTo(2))
        tabs.Press(Keys.Left)
        Assert.That(tabs.SelectedIndex, [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub SHA1HelperHashesUtf8TextToBase64()
        ' A fixed expected string, so any change in the text encoding, the hash or the Base64 step
        ' fails this test.
        Assert.That(OBDELIX.SHA1Helper.HashString("abc"), [Is].EqualTo("qZk+NkcGgWq6PiVxeFDCbJzQ2J0="))
    End Sub

    ''' <summary>
    ''' Worked cases: 2 of 3 chunks is 66.67 percent and is cut to 66, 3 of 3 is 100, and 0 of 3 is
    ''' 0. A total of 0 chunks gives 0 instead of a division error.
    ''' </summary>
    <TestCase(2, 3, 66)>
    <TestCase(3, 3, 100)>
    <TestCase(0, 3, 0)>
    <TestCase(1, 0, 0)>
    Public Sub SendEventArgsPercentCompleteRoundsDownAndNeverDividesByZero(chunk As Integer, total As Integer, percent As Integer)
        Assert.That(New OBDELIX.SendEventArgs(chunk, total, Nothing).PercentComplete, [Is].EqualTo(percent))
    End Sub
End Class
