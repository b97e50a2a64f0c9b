' Runs a desktop window for sending one prepared test file to a web service, or for logging in to
' download, remove or review files sent to the user. On load it reads a working folder, splash
' image and history switch from the command line, loads sendfile.xml into sendDS and checks in
' with ADXcon. It then shows the send panel when sendDS has rows marked "ready", and the receive
' or history panel otherwise. A send opens the file, streams it through WsFileClient1, and on the
' Uploaded event calls SendTest to register it with HXcon; each outcome is written back into
' sendfile.xml by updateSendFile. btnSend_Click fills the pending-send fields (filename, addto,
' calls and the rest) that SendTest and the Uploaded handler read later, so it must run first.
Option Explicit On

Imports System.IO
Imports System.Net

Friend Class frmMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Source stream for the upload. btnSend_Click opens it, WsFileClient1 reads it, and the
    ''' Uploaded or Exception handler closes it.
    ''' </summary>
    Private FileStream As System.IO.Stream
    ''' <summary>
    ''' Sent to the service with the startup check-in, together with the user and computer names.
    ''' </summary>
    Public appVersion As String = "3.14"

    ''' <summary>
    ''' Starts as the program folder, but frmMain_Load replaces it with the folder given on the
    ''' command line; btnAddBook_Click sets it back to the program folder.
    ''' </summary>
    Private appPath As String = ""

    ''' <summary>
    ''' Folder holding sendfile.xml, tests.xsd and the downloads subfolder. getSendFiles,
    ''' getDownload and updateSendFile fall back to appPath when it is empty.
    ''' </summary>
    Private sendfilePath As String = ""
    ''' <summary>
    ''' User, domain and computer names are read once at load and passed to the check-in calls and
    ''' the FUS logging calls.
    ''' </summary>
    Private strUserName As String = ""
    Private strDomain As String = ""
    Private strComputerName As String = ""

    ''' <summary>
    ''' Upload endpoint read from application settings and handed to WsFileClient1 as its URL.
    ''' </summary>
    Private AnalystDEServer As String = My.Settings.OBDELIX_wsfileservice2_HFileServ

    ''' <summary>
    ''' Holds sendfile.xml. Only row 0 of table 0 is read for the send details and written back with
    ''' the status.
    ''' </summary>
    Private sendDS As New DataSet
    Private sendFile As String = "sendfile.xml"
    Private sendSchemaFile As String = "sendfile.xsd"
    ''' <summary>
    ''' Total row count of sendfile.xml, refreshed by getSendFiles and updateSendFile.
    ''' </summary>
    Private fileCount As Integer = 0
    ''' <summary>
    ''' Number of sendfile.xml rows whose status is "ready". A value of zero at startup puts the
    ''' window in receive or history mode.
    ''' </summary>
    Private filesReadyCount As Integer = 0
    ''' <summary>
    ''' Grid index of the last row collected for download or removal. It is used to restore a
    ''' selection after getTests rebuilds the grids.
    ''' </summary>
    Private LastRowSelected As Integer = -1
    ''' <summary>
    ''' Set while WsFileClient1 is uploading and cleared by its Uploaded and Exception handlers.
    ''' </summary>
    Private sendfileInProgress As Boolean = False
    Private autoSendMode As Boolean = False
    ''' <summary>
    ''' Either "send", "receive" or "history". frmMain_Load picks it, and btnSend_Click branches on
    ''' it.
    ''' </summary>
    Private SendMode As String = "send"
    ''' <summary>
    ''' Expiry offered for "keep available" sends. It defaults to 14 days from today, and
    ''' updateUntil recomputes it from txtDays.
    ''' </summary>
    Private expiresDate As Date = DateAdd(DateInterval.Day, 14, Date.Today)
    Private alivedays As Integer = 14

    ''' <summary>
    ''' File-service client that registers sends, serves download chunks and marks files downloaded
    ''' or removed.
    ''' </summary>
    Private HXcon As New wsfileservice2.HFileServ
    ''' <summary>
    ''' Account and exchange client used for check-in, login, user lookup, FUS logging, notice
    ''' emails and send history.
    ''' </summary>
    Private ADXcon As New wsfileservice1.adxchg


    ''' <summary>
    ''' True when the last check-in or file listing succeeded. It drives the status label and, in
    ''' send mode, whether Send is enabled.
    ''' </summary>
    Private wsAvail As Boolean = False
    ''' <summary>
    ''' Listing returned by chkInUser2. getDownload also searches it by fileid to find the saved
    ''' file name.
    ''' </summary>
    Private tds As New DataSet
    ''' <summary>
    ''' Number of usable rows in tds. It is forced to 0 when the single returned row is a "None
    ''' found" or "Error" marker.
    ''' </summary>
    Private testsAvail As Integer = 0
    ''' <summary>
    ''' Pending-send values. btnSend_Click sets them from the form and sendfile.xml, SendTest
    ''' truncates and sends them, and the Uploaded handler reuses them for the notice email.
    ''' </summary>
    Private filename As String = ""
    Private tempfilename As String = ""
    Private addfrom As String = ""
    Private addto As String = ""
    Private password As String = ""
    Private subject As String = ""
    Private body As String = ""
    Private calls As String = ""
    Private market As String = ""
    Private testdate As String = ""
    Private expires As String = ""

    Private splashlogo As String = ""

    ''' <summary>
    ''' Mirrors rbAvailable at send time. Only when it is set does SendTest put expiresDate on the
    ''' request.
    ''' </summary>
    Private keepalive As Boolean = False
    Private loggedin As Boolean = False
    ''' <summary>
    ''' Address whose received files are listed. getTests and remDLoad use it, and a login with a
    ''' different address replaces it.
    ''' </summary>
    Private strEmailAdd As String = ""
    ''' <summary>
    ''' Address written into the useremail column of sendfile.xml by every updateSendFile call, so
    ''' the next start can prefill it.
    ''' </summary>
    Private strEmailXML As String = ""
    ''' <summary>
    ''' Password from the last successful login, reused for each download request.
    ''' </summary>
    Private curUserPW As String = ""

    Private abFile As String = "addbook.xml"
    Private abSchemaFile As String = "addbook.xsd"

    Private abFileold As String = "address.xml"
    Private abSchemaFileold As String = "address.xsd"


    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As Integer) As Integer
    Private Const LB_SETTABSTOPS As Integer = &H192

    ''' <summary>
    ''' Builds the startup state in a fixed order: parse arguments, show the splash, read
    ''' sendfile.xml, check in, load the schema, list received files, then choose the panel. A
    ''' failed check-in or a missing tests.xsd records a status and closes the window.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        ReceivePanel.Visible = True
        ' All three panels sit at the same origin, so switching modes only changes which one is
        ' visible.
        ReceivePanel.Location = New Point(0, 0)
        SendPanel.Location = New Point(0, 0)
        HistoryPanel.Location = New Point(0, 0)
        HistoryPanel.Visible = False

        appPath = Application.StartupPath
        ' Command() returns the raw argument text. Slashes split it into a folder and options,
        ' where "s <image>" sets the splash and "hist" selects history mode. Example: "C:\Data /s
        ' logo.bmp /hist" splits to "C:\Data ", "s logo.bmp " and "hist", giving folder "C:\Data",
        ' splash "logo.bmp " and history mode.
        If Not Command() = "" Then
            Dim arg As String = Command()
            ' A slash at position 0 does not count, so such text is taken whole as the folder in
            ' the Else branch.
            If arg.IndexOf("/") > 0 Then
                Dim argvals As String() = arg.Split("/")
                sendfilePath = Trim(argvals(0))
                ' The splash and history options are each checked in the second piece, then in the
                ' third, so either order on the command line works.
                If argvals(1).StartsWith("s ") Then
                    splashlogo = argvals(1).Substring(2)
                ElseIf argvals.Count > 2 Then
                    If argvals(2).StartsWith("s ") Then
                        splashlogo = argvals(2).Substring(2)
                    End If
                End If
                If argvals(1).StartsWith("hist") Then
                    SendMode = "history"
                ElseIf argvals.Count > 2 Then
                    If argvals(2).StartsWith("hist") Then
                        SendMode = "history"
                    End If
                End If
            Else
                sendfilePath = Command()
            End If
        End If

        ' A folder from the command line becomes appPath as well, so the schema, send file and
        ' downloads all resolve there.
        If sendfilePath.Length > 0 Then
            appPath = sendfilePath
        Else
            sendfilePath = appPath
        End If

        Dim SplashStart As New SplashScreen

        If splashlogo.Length > 0 Then
            SplashStart.setSplash = splashlogo
        End If
        ' The splash is shown and painted before the slow service calls, because the form's
        ' message loop is not running yet.
        SplashStart.Show()
        SplashStart.Refresh()

        strUserName = SystemInformation.UserName
        strDomain = SystemInformation.UserDomainName
        strComputerName = SystemInformation.ComputerName

        ' Both service clients share one WebProxy that authenticates with the logged-on user's
        ' credentials, and each client also sends the user's default network credentials.
        Dim ws As New System.Net.WebProxy()
        ws.UseDefaultCredentials = True

        ADXcon.Proxy = ws
        HXcon.Proxy = ws

        ADXcon.Credentials = System.Net.CredentialCache.DefaultCredentials
        HXcon.Credentials = System.Net.CredentialCache.DefaultCredentials

        Me.Text = "Analyst Data Exchange"

        btnExit.Enabled = True

        ' Fills the "days, through" label from txtDays before the form is shown.
        updateUntil()

        txtURL.Text = "Analyst Data Exchange Web Service"

        Dim strPath As String = ""
        If sendfilePath = "" Then
            strPath = appPath
            sendfilePath = appPath
        Else
            strPath = sendfilePath
        End If

        ' sendfile.xml is read before the check-in, so that a failed start can record its status.
        getSendFiles()

        Dim strChkIn As String = ""

        ' An exception here is reported and leaves strChkIn empty. That empty reply then takes the
        ' failure branch below and closes the window.
        Try
            strChkIn = ADXcon.chkIn(strUserName, appVersion, strComputerName)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Information, "Analyst Data Exchange")
        End Try

        ' The connection counts as working only when the reply equals this exact string.
        If strChkIn = "123" Then
            lbChkInt.Text = "Status: Connected"
            wsAvail = True
        Else
            wsAvail = False
            Dim msg As String = "Analyst Data Exchange is having trouble contacting our web service, perhaps due to a firewall or a problem with your Internet connection.   "
            msg &= "If you have firewall software running, please add OBDELIX.EXE"
            ' WSLOGIN.EXE is named in the message only if that file exists in the working folder.
            Dim wschk As String = strPath & "\wslogin.exe"
            Dim fcheck3 As New FileInfo(wschk)
            If fcheck3.Exists Then
                msg &= " and WSLOGIN.EXE"
            End If

            msg &= " permission to use the Internet, or contact your IT support to do it."
            MsgBox(msg, MsgBoxStyle.Information, "Analyst Data Exchange Connection Issue")
            ' Records the failure in sendfile.xml when it has a row, so whatever reads that file
            ' can see why this window ended.
            updateSendFile("connection issue", "", "")
            Me.Close()
            Exit Sub
        End If

        lbCurStatus.Text = ""
        Try

            ' tests.xsd must be present in the working folder. Without it the window records
            ' "startup issue" and closes.
            Dim testsSchemaPath As String = strPath & "\tests.xsd"
            Dim fcheck2 As New FileInfo(testsSchemaPath)
            If fcheck2.Exists Then
                tds.ReadXmlSchema(testsSchemaPath)
            Else
                Me.Cursor = Cursors.Default
                MsgBox("Required OBDELIX files are not available.  Please re-install. " & testsSchemaPath, MsgBoxStyle.Information, "Analyst Data Exchange Startup")
                updateSendFile("startup issue", "", "")
                Me.Close()
                Exit Sub
            End If

            ' Reads row 0 of sendfile.xml. If that file was not loaded, this throws into the Catch
            ' below, and startup continues with empty fields.
            If Not IsDBNull(sendDS.Tables(0).Rows(0).Item("useremail")) Then
                strEmailXML = Trim(CStr(sendDS.Tables(0).Rows(0).Item("useremail")))
                ' The stored address is used only if it contains both "@" and ".". It then
                ' prefills the From and Receive boxes.
                If (strEmailXML.Length > 0) And (InStr(strEmailXML, "@") > 0) And (InStr(strEmailXML, ".") > 0) Then
                    txtFrom.Text = strEmailXML
                    txtReceiveEmail.Text = strEmailXML
                End If
            End If
            ' Builds the default subject from the calls and testdate columns of row 0, only when
            ' both are present.
            If Not IsDBNull(sendDS.Tables(0).Rows(0).Item("calls")) Then
                If Not IsDBNull(sendDS.Tables(0).Rows(0).Item("testdate")) Then
                    txtSubject.Text = "Analyst: " & sendDS.Tables(0).Rows(0).Item("calls") & " " & sendDS.Tables(0).Rows(0).Item("testdate")
                End If
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Information, "Analyst Data Exchange Startup")
        End Try

        ' Received files are listed only when an address is known. Apostrophes are doubled by
        ' chkStrInput before the address is sent.
        If txtFrom.Text.Length > 0 Then
            strEmailAdd = chkStrInput(txtFrom.Text)
            getTests(strEmailAdd)
        End If
        ' The form is painted before the mode is chosen, so it is visible under any dialog
        ' getNewUser opens.
        Me.Show()
        Me.Refresh()
        Application.DoEvents()

        ' Receive or history mode applies when sendfile.xml gave no tables or no "ready" rows;
        ' otherwise it is send mode. filesReadyCount is 0 whenever no tables were read.
        If sendDS.Tables.Count = 0 Or filesReadyCount = 0 Then
            If SendMode = "history" Then
                lbRMode.Text = "HISTORY MODE"
                txtReceiveEmail.ReadOnly = True
                btnSend.Text = "Login"
                Me.AcceptButton = btnSend
                ReceivePanel.Visible = True
                SendPanel.Visible = False
                ' With no address known, getNewUser asks for one; cancelling that dialog closes
                ' the window.
                If txtReceiveEmail.Text.Length = 0 Then
                    getNewUser()
                ElseIf testsAvail = 0 Or wsAvail = False Then
                End If

            Else
                SendMode = "receive"
                btnSend.Text = "Login"
                Me.AcceptButton = btnSend
                ReceivePanel.Visible = True
                SendPanel.Visible = False
                If txtReceiveEmail.Text.Length = 0 Then
                    getNewUser()
                ElseIf testsAvail = 0 Or wsAvail = False Then
                End If
            End If

        Else
            ' Send mode shows the file name and the calls/market/testdate line from row 0 of
            ' sendfile.xml.
            SendMode = "send"
            btnSend.Text = "Send"
            SendPanel.Visible = True
            ReceivePanel.Visible = False
            cmdRemove.Visible = False
            txtFileName.Text = sendDS.Tables(0).Rows(0).Item("filename")
            txtCalls.Text = sendDS.Tables(0).Rows(0).Item("calls") & " " & sendDS.Tables(0).Rows(0).Item("market") & " " & sendDS.Tables(0).Rows(0).Item("testdate")

            ' Without a working service the Send button stays disabled, though the panel is still
            ' shown.
            If wsAvail = False Then
                btnSend.Enabled = False
            End If

            If txtFrom.Text.Length = 0 Then
                getNewUser()
            End If
        End If
        Me.Cursor = Cursors.Default
        SplashStart.Dispose()

        ' Sets focus to the first field the user normally fills in for the chosen mode.
        If SendMode = "receive" Then
            txtReceivePW.Focus()
        ElseIf SendMode = "send" Then
            txtTo.Focus()
        ElseIf SendMode = "historyx" Then
        End If
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Asks the service for files addressed to email and rebuilds both grids. Rows never downloaded
    ''' go to fgNew, and downloaded rows with an unexpired date go to fgSaved. wsAvail and
    ''' testsAvail are set from the reply, and the hidden column 0 of each grid stores the fileid
    ''' that Receive and Remove read.
    ''' </summary>
    Private Sub getTests(ByVal email As String)


        Dim fileaddfrom As String = ""
        lbCurStatus.Text = ""
        ' Drops every data row and keeps only the header row before the new listing arrives.
        fgNew.Rows.Count = 1
        fgSaved.Rows.Count = 1
        Try
            ' If this call throws, the dataset from the previous call is dropped, so the Finally
            ' block below lists nothing and shows the service as not available.
            tds = ADXcon.chkInUser2(email, strUserName, strDomain, strComputerName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Analyst Data Exchange Checkin")
            wsAvail = False
            tds = New DataSet
            testsAvail = 0
        Finally
            ' A usable reply has exactly one table. A single row may be a marker rather than a
            ' file: "None found" means an empty list, and text starting with "Error" is shown and
            ' treated as failure.
            If tds.Tables.Count = 1 Then
                testsAvail = tds.Tables(0).Rows.Count
                If testsAvail = 0 Then
                    wsAvail = True
                ElseIf testsAvail = 1 Then
                    fileaddfrom = tds.Tables(0).Rows(0).Item("addfrom")
                    If fileaddfrom = "None found" Then
                        wsAvail = True
                        testsAvail = 0
                    Else
                        ' Example: an addfrom of "Error: no account" has "Error" as its first five
                        ' characters, so the message box shows it and the listing is emptied.
                        If fileaddfrom.Substring(0, 5) = "Error" Then
                            MsgBox(fileaddfrom, MsgBoxStyle.Information, "Analyst Data Exchange Checkin")
                            wsAvail = False
                            testsAvail = 0
                        Else
                            wsAvail = True
                        End If
                    End If
                Else
                    wsAvail = True
                End If
            Else
                wsAvail = False
            End If
            Dim strSender As String = ""
            Dim strCall As String = ""
            Dim strExpires As String = ""
            ' Clear also removes header text and layout, so the headers and column widths are set
            ' again on each call.
            fgNew.Clear()
            fgSaved.Clear()


            fgNew.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.Generic
            fgNew.AllowEditing = False
            ' Column 0 holds the fileid and is hidden; columns 1 to 4 are the visible sender,
            ' test, upload and expiry columns.
            fgNew.Cols(0).Visible = False
            fgNew.Cols(1).Width = 100
            fgNew.Cols(2).Width = 330
            fgNew.Cols(3).Width = 120
            fgNew.Cols(4).Width = 100


            fgNew(0, 1) = "From"
            fgNew(0, 2) = "Test Name"
            fgNew(0, 3) = "Uploaded"
            fgNew(0, 4) = "Available Until"


            fgSaved.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.Generic
            fgSaved.AllowEditing = False
            fgSaved.Cols(0).Visible = False
            fgSaved.Cols(1).Width = 100
            fgSaved.Cols(2).Width = 330
            fgSaved.Cols(3).Width = 120
            fgSaved.Cols(4).Width = 100

            fgSaved(0, 1) = "From"
            fgSaved(0, 2) = "Test Name"
            fgSaved(0, 3) = "Uploaded"
            fgSaved(0, 4) = "Available Until"

            ' Each counter is also the row index of the next added row, because row 0 is the
            ' header; the first file lands in row 1.
            Dim cpubStatus As Integer = 0
            Dim cntSentStatus As Integer = 0

            If testsAvail > 0 Then
                Dim c As Integer
                Dim fid As Integer

                For c = 0 To testsAvail - 1

                    fid = CInt(tds.Tables(0).Rows(c).Item("fileid"))

                    ' The sender shows as "first last" when both names are present, and as the raw
                    ' From address otherwise.
                    If IsDBNull(tds.Tables(0).Rows(c).Item("fname")) Or _
                       IsDBNull(tds.Tables(0).Rows(c).Item("lname")) Then
                        strSender = Trim(CStr(tds.Tables(0).Rows(c).Item("addfrom")))
                    Else
                        strSender = Trim(CStr(tds.Tables(0).Rows(c).Item("fname"))) & " " & _
                          Trim(CStr(tds.Tables(0).Rows(c).Item("lname")))
                    End If

                    ' Joins calls, market and testdate with single spaces. A null calls with
                    ' market "M" gives " M", with the leading space kept.
                    strCall = ""
                    If Not IsDBNull(tds.Tables(0).Rows(c).Item("calls")) Then
                        strCall = Trim(CStr(tds.Tables(0).Rows(c).Item("calls")))
                    End If
                    If Not IsDBNull(tds.Tables(0).Rows(c).Item("market")) Then
                        strCall = strCall & " " & _
                                Trim(CStr(tds.Tables(0).Rows(c).Item("market")))
                    End If

                    If Not IsDBNull(tds.Tables(0).Rows(c).Item("testdate")) Then
                        Dim tstring As String = CStr(tds.Tables(0).Rows(c).Item("testdate"))
                        strCall = strCall & " " & Trim(tstring)
                    End If
                    strExpires = ""
                    ' Expiry text is kept only when it parses as a date. Text containing "1900" or
                    ' "1899" is blanked as a placeholder value.
                    If IsDBNull(tds.Tables(0).Rows(c).Item("expires")) Then
                        strExpires = ""
                    Else
                        If IsDate(tds.Tables(0).Rows(c).Item("expires")) Then
                            strExpires = CStr(tds.Tables(0).Rows(c).Item("expires"))

                            If (strExpires.IndexOf("1900") >= 0) Or _
                                (strExpires.IndexOf("1899") >= 0) Then strExpires = ""
                        End If
                    End If

                    ' UpldDate stays Nothing when the upload value is not a date. The grid then
                    ' shows the raw text instead of a date value.
                    Dim UpldDate As Date = Nothing
                    Dim strUpldDate As String
                    If IsDBNull(tds.Tables(0).Rows(c).Item("uploaddate")) Then
                        strUpldDate = ""
                    Else
                        strUpldDate = tds.Tables(0).Rows(c).Item("uploaddate")
                        If IsDate(tds.Tables(0).Rows(c).Item("uploaddate")) Then
                            UpldDate = CDate(tds.Tables(0).Rows(c).Item("uploaddate"))
                        End If
                        If (strUpldDate.IndexOf("1900") >= 0) Or (strUpldDate.IndexOf("1899") >= 0) Then
                            strUpldDate = ""
                        End If
                    End If
                    ' A null download date marks a new file. A blank expiry there is shown as
                    ' "Downloaded Once".
                    If IsDBNull(tds.Tables(0).Rows(c).Item("dnloaddate")) Then
                        If strExpires = "" Then strExpires = "Downloaded Once"
                        cpubStatus += 1
                        fgNew.Rows.Add(1)
                        fgNew.Rows(cpubStatus).Item(0) = fid
                        fgNew.Rows(cpubStatus).Item(1) = strSender
                        fgNew.Rows(cpubStatus).Item(2) = strCall
                        If strUpldDate.Length > 0 Then
                            If UpldDate = Nothing Then
                                fgNew.Rows(cpubStatus).Item(3) = strUpldDate
                            Else
                                fgNew.Rows(cpubStatus).Item(3) = UpldDate
                            End If

                        Else
                            fgNew.Rows(cpubStatus).Item(3) = strUpldDate
                        End If

                        fgNew.Rows(cpubStatus).Item(4) = strExpires

                    Else
                        ' Downloaded files appear in Saved only with a parseable expiry. DateDiff
                        ' counts days from the expiry to today: an expiry of yesterday gives 1 and
                        ' the row is hidden, while an expiry of today gives 0 and the row is
                        ' listed.
                        If (strExpires <> "") Then
                            If IsDate(strExpires) Then
                                If DateDiff(DateInterval.Day, CDate(strExpires), Date.Today) >= 1 Then
                                    ' skip 
                                Else
                                    cntSentStatus += 1
                                    fgSaved.Rows.Add(1)
                                    fgSaved.Rows(cntSentStatus).Item(0) = fid
                                    fgSaved.Rows(cntSentStatus).Item(1) = strSender
                                    fgSaved.Rows(cntSentStatus).Item(2) = strCall
                                    If strUpldDate.Length > 0 And UpldDate <> Nothing Then
                                        fgSaved.Rows(cntSentStatus).Item(3) = UpldDate
                                    Else
                                        fgSaved.Rows(cntSentStatus).Item(3) = strUpldDate
                                    End If

                                    fgSaved.Rows(cntSentStatus).Item(4) = strExpires
                                End If
                            End If
                        End If
                    End If
                Next

            End If
            ' A RowSel of -1 leaves neither grid with a selected range after the rebuild.
            fgNew.RowSel = -1

            fgSaved.RowSel = -1


        End Try
        ' The status label reflects the final wsAvail, including the marker cases above.
        If wsAvail Then
            lbChkInt.Text = "Status: Connected"
        Else
            lbChkInt.Text = "Status: Not Available"
        End If
    End Sub
    ''' <summary>
    ''' Reads the keep-available day count from txtDays. A non-numeric value becomes 14, and a value
    ''' above 60 is capped at 60, so "90" becomes 60 and the expiry is 60 days from today. The
    ''' result is written back to txtDays and the label.
    ''' </summary>
    Private Sub updateUntil()
        Dim daycnt As Integer = 0
        If IsNumeric(txtDays.Text) Then
            daycnt = CInt(txtDays.Text)
            If daycnt > 60 Then daycnt = 60
        Else
            daycnt = 14
        End If
        alivedays = daycnt
        expiresDate = DateAdd(DateInterval.Day, daycnt, Date.Today)
        txtDays.Text = daycnt
        lblUntil.Text = "days, through " & expiresDate.ToShortDateString
    End Sub
    ''' <summary>
    ''' Loads sendfile.xml with its schema into sendDS and counts the "ready" rows. It adds to
    ''' filesReadyCount without resetting it, and frmMain_Load calls it once.
    ''' </summary>
    Private Sub getSendFiles()
        Dim strPath As String = ""
        If sendfilePath = "" Then
            strPath = appPath
        Else
            strPath = sendfilePath
        End If
        Dim scheck As New FileInfo(strPath & "\" & sendFile)
        ' Clear empties the rows of any tables already in the dataset before the file is read
        ' again.
        sendDS.Clear()
        If scheck.Exists Then
            Try
                sendDS.ReadXmlSchema(strPath & "\" & sendSchemaFile)
                sendDS.ReadXml(strPath & "\" & sendFile)
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBox(ex.Message, MsgBoxStyle.Information, "Analyst Data Exchange Get Send File")
            Finally
                ' Runs after a read error as well, counting whatever tables the schema or data
                ' read managed to create.
                If sendDS.Tables.Count > 0 Then
                    fileCount = sendDS.Tables(0).Rows.Count
                    Dim c As Integer
                    For c = 0 To sendDS.Tables(0).Rows.Count - 1
                        If sendDS.Tables(0).Rows(c).Item("status") = "ready" Then
                            filesReadyCount += 1
                        End If
                    Next
                End If
            End Try
        Else
            ' A missing sendfile.xml is reported but not fatal. frmMain_Load then falls into
            ' receive or history mode because no rows are ready.
            Me.Cursor = Cursors.Default
            MsgBox("Send file was not found at: " & strPath & "\" & sendSchemaFile, MsgBoxStyle.Information, "AnalystDE Send File")
        End If
    End Sub

    ''' <summary>
    ''' Does three jobs. In send mode it validates the form and starts the upload. In the other
    ''' modes it performs the account login while lblPW reads "Account Password:", and after login
    ''' it downloads the selected grid rows.
    ''' </summary>
    Private Sub btnSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSend.Click
        If SendMode = "send" Then
            ' The text must name an existing file. tempfilename keeps the text as typed, and
            ' filename becomes just the file name part.
            filename = Trim(txtFileName.Text)
            tempfilename = filename
            Dim fcheck As New IO.FileInfo(filename)
            If fcheck.Exists Then
                filename = fcheck.Name
            Else
                MsgBox("No file with that name was found.", MsgBoxStyle.Information, "Analyst Data Exchange Send File")
                Exit Sub
            End If

            'Get the FROM address
            addfrom = Trim(txtFrom.Text)

            'Get the TO address
            addto = Trim(txtTo.Text)
            ' A To value shorter than five characters ends the click without a message. emailCheck
            ' shows its own message and returns "Error" for a bad address.
            If addto.Length < 5 Then
                Exit Sub
            Else
                addto = emailCheck(addto)
                If addto = "Error" Or addto = "" Then
                    Exit Sub
                End If
            End If


            password = ""
            subject = Trim(txtSubject.Text)
            body = Trim(txtBody.Text)
            ' Test details come from row 0 of sendfile.xml. testdate is cut at its first space,
            ' since InStr is 1-based: "X Y" becomes "X".
            calls = sendDS.Tables(0).Rows(0).Item("calls")
            market = sendDS.Tables(0).Rows(0).Item("market")
            testdate = sendDS.Tables(0).Rows(0).Item("testdate")

            If InStr(testdate, " ") > 0 Then
                testdate = testdate.Substring(0, InStr(testdate, " ") - 1)
            End If

            ' The expiry is sent as text for the notice email only when "keep available" is
            ' chosen; otherwise it is empty.
            keepalive = rbAvailable.Checked
            If keepalive Then
                expires = expiresDate.ToShortDateString
            Else
                expires = ""
            End If
            If filename.Length = 0 Then
                MsgBox("No filename was provided.", MsgBoxStyle.Information, "Analyst Data Exchange Send File")
                Exit Sub
            End If


            ' The From address must be non-empty and contain both "@" and ".". The same checks
            ' follow for the To address, and then the subject must be non-empty.
            If addfrom.Length = 0 Then
                MsgBox("No From address was provided.", MsgBoxStyle.Information, "Analyst Data Exchange")
                txtFrom.Focus()
                Exit Sub
            End If
            If (InStr(addfrom, "@") = 0) Or (InStr(addfrom, ".") = 0) Then
                MsgBox("The From address provided is not a valid email address.", MsgBoxStyle.Information, "Analyst Data Exchange")
                txtFrom.Focus()
                Exit Sub
            End If
            If addto.Length = 0 Then
                MsgBox("No To address was provided.", MsgBoxStyle.Information, "Analyst Data Exchange")
                txtTo.Focus()
                Exit Sub
            End If
            If (InStr(addto, "@") = 0) Or (InStr(addto, ".") = 0) Then
                MsgBox("The To address provided is not a valid email address.", MsgBoxStyle.Information, "Analyst Data Exchange")
                txtTo.Focus()
                Exit Sub
            End If
            If subject.Length = 0 Then
                MsgBox("No email subject was provided.", MsgBoxStyle.Information, "Analyst Data Exchange")
                txtSubject.Focus()
                Exit Sub
            End If

            ' Identify FUS file send and add entry to fact log if necessary
            If tempfilename.IndexOf("\FUS-") > -1 Then
                ' FUS file
                Dim usrPos As Integer
                ' Reached only when the typed path contains "\FUS-". The sender and project are
                ' checked with the service before the upload begins.
                Dim projname As String = ""
                Dim projstat As String = ""
                Dim fusID As Integer
                Dim fusrstr As String = ""
                usrPos = filename.IndexOf("\FUS-") + 5
                projname = filename.Substring(usrPos, 8)
                ' A known sender leads to a project lookup. A non-empty reply that does not start
                ' with "Error:" is passed to addFUS as the project status, and an "Error:" reply
                ' is written to the fact log. An unknown sender is logged as "Sender not found".
                If addfrom.Length > 0 Then
                    ' find fus sender
                    If ADXcon.chkFUSender(addfrom, strComputerName) Then
                        ' find projname
                        projstat = ADXcon.chkFUSProj(projname, strComputerName)
                        If projstat.Length > 0 Then
                            If Not projstat.StartsWith("Error:") Then
                                ' addFUS call returns an fusid
                                fusID = ADXcon.addFUS(addfrom, "FUS", projstat, projname, addto, strComputerName)
                                If fusID = 0 Then
                                    ' error adding FUS
                                End If
                            Else
                                fusrstr = ADXcon.addFactLog(addfrom, "FUS", "ProjectName: " & projname & " not found", projstat)
                            End If

                        End If
                    Else
                        fusrstr = ADXcon.addFactLog(addfrom, "FUS", "Sender not found", strComputerName)
                    End If

                End If
            End If

            Me.ProgressBar.Value = 0

            Try
                ' The file is opened read-only from the full typed path. A failure to open it ends
                ' the click before any upload state changes.
                FileStream = File.Open(txtFileName.Text, FileMode.Open, FileAccess.Read)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Information, "Analyst Data Exchange Send File")
                Exit Sub
            End Try

            ' The client reads FileStream in 20000-byte chunks and posts them to the configured
            ' endpoint. Progress arrives through the Sending event, and completion through
            ' Uploaded, which continues with SendTest.
            With WsFileClient1
                sendfileInProgress = True
                .ChunkSize = 20000
                .URL = AnalystDEServer
                .SourceStream = FileStream
                .DestinationFileName = txtFileName.Text
                Try
                    .Upload()
                    ' Exit stays disabled while the upload runs. The Uploaded and Exception
                    ' handlers enable it again.
                    btnExit.Enabled = False
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Information, "Analyst Data Exchange Send File")
                    sendfileInProgress = False
                End Try
            End With
        Else
            ' The label text serves as the login-or-download switch. A successful receive login
            ' changes it to "File Password:", so the next click downloads.
            If lblPW.Text = "Account Password:" Then
                Dim strEadd As String = txtReceiveEmail.Text
                Dim pword As String = txtReceivePW.Text

                Dim uValid As New wsfileservice1.cOBDELIXUser
                Try
                    ' A thrown login call is shown and ends the click, leaving the window at the
                    ' login step.
                    uValid = ADXcon.chkLogin(strEadd, pword)
                Catch ex As Exception
                    MsgBox("Sorry, OBDELIX could not log you in:  " & ex.Message, MsgBoxStyle.Information, "Analyst Data Exchange Login")
                    Exit Sub
                End Try

                ' user not valid
                If uValid.val = -1 Then
                    MsgBox("There was a problem logging into OBDELIX: " & uValid.email)
                    Exit Sub
                ElseIf uValid.email = "not found" Then
                    lbChkInt.Text = "Status: Email account not found for: " & strEadd
                    txtReceiveEmail.Focus()
                    Exit Sub
                ElseIf uValid.pword = "not valid" Then
                    lbChkInt.Text = "Status: Password not valid for Email account: " & strEadd
                    txtReceivePW.Focus()
                    Exit Sub
                End If
                ' Kept for getDownload, which sends it with each chunk request.
                curUserPW = pword
                ' History mode replaces the receive panel with the history panel and loads the
                ' send history for the address in strEmailAdd.
                If SendMode = "history" Then
                    btnSend.Visible = False
                    HistoryPanel.Visible = True
                    HistoryPanel.Location = SendPanel.Location
                    HistoryPanel.BringToFront()
                    ReceivePanel.Visible = False
                    SendPanel.Visible = False
                    txtHistEmail.Text = strEmailAdd
                    HistoryPanel.BringToFront()
                    HistoryPanel.Visible = True
                    getFilesDataset()
                    Exit Sub

                Else
                    ' The listing is fetched again only when the login address differs from the
                    ' one listed at startup.
                    If strEmailAdd <> strEadd Then
                        getTests(strEadd)
                        strEmailAdd = strEadd
                    End If

                    lbChkInt.Text = "Status: Logged In"
                    ' Switches the panel to the download step: the file list is shown, Send
                    ' becomes "Receive", and the password box and address box are locked or
                    ' hidden.
                    panList.Visible = True
                    btnSend.Text = "Receive"
                    lblPWDesc.Text = "(or select one or more rows, then click Receive or Remove)"
                    cmdSelAll.Visible = True
                    lblPW.Text = "File Password:"
                    txtReceivePW.Visible = False
                    lblPW.Visible = False
                    txtReceiveEmail.ReadOnly = True
                    ' Remove is offered only when the listing has files.
                    If testsAvail > 0 And panList.Visible Then
                        cmdRemove.Visible = True
                    End If
                End If


            Else
                ' The download step reuses the password from the earlier login instead of reading
                ' the hidden box.
                Dim strEadd As String = txtReceiveEmail.Text
                Dim pword As String = curUserPW

                Dim fid As Integer = 0
                If strEadd.Length = 0 Then
                    MsgBox("No email address was provided.", MsgBoxStyle.Information, "Analyst Data Exchange")
                    txtReceiveEmail.Focus()
                    Exit Sub
                Else
                    If (InStr(strEadd, "@") = 0) Or (InStr(strEadd, ".") = 0) Then
                        MsgBox("The email address provided is not a valid email address.", MsgBoxStyle.Information, "Analyst Data Exchange")
                        txtReceiveEmail.Focus()
                        Exit Sub
                    End If
                End If

                Dim fidstr As String = ""
                Dim errstr As String = ""
                Dim lstRow As Integer = 0
                ' Tab 0 is the New grid and the other tab is Saved. The hidden column-0 fileids of
                ' the selected rows are collected into a comma list, and LastRowSelected ends as
                ' the index of the last selected row.
                If tabType.SelectedIndex = 0 Then
                    Dim pubCount As Integer = fgNew.Rows.Selected.Count

                    lstRow = fgNew.Rows.Count - 1
                    For c = 0 To pubCount - 1
                        Dim objRow As C1.Win.C1FlexGrid.Row = fgNew.Rows.Selected(c)
                        fidstr += objRow.Item(0) & ","
                        LastRowSelected = fgNew.Rows.Selected(c).Index
                    Next
                Else
                    Me.Refresh()
                    Dim sentCount As Integer = fgSaved.Rows.Selected.Count

                    lstRow = fgSaved.Rows.Count - 1

                    For c = 0 To sentCount - 1
                        Dim objRow As C1.Win.C1FlexGrid.Row = fgSaved.Rows.Selected(c)
                        fidstr += objRow.Item(0) & ","
                        LastRowSelected = fgSaved.Rows.Selected(c).Index
                    Next
                End If
                ' A grid with only its header row (count 1) makes the click do nothing.
                If lstRow >= 1 Then
                    If fidstr.Length = 0 Then
                        MsgBox("You must select a New or Saved Test to download.", MsgBoxStyle.Information, "Analyst Data Exchange Input Error")
                        fgSaved.Focus()
                        Exit Sub
                    Else
                        ' The trailing comma is removed before splitting, so "12,15," becomes "12"
                        ' and "15".
                        fidstr = fidstr.Substring(0, fidstr.Length - 1)
                        Dim fids As String() = fidstr.Split(",")
                        fid = 0
                        For c = 0 To fids.Length - 1
                            lbCurStatus.Text = "Downloading " & c + 1 & " of " & fids.Length
                            lbCurStatus.Refresh()
                            Me.Refresh()
                            If IsNumeric(fids(c)) Then
                                fid = CInt(fids(c))
                                ' A failed file sets the error text, but the loop still tries the
                                ' remaining files.
                                If getDownload(strEadd, pword, fid).id = 0 Then
                                    errstr = "One or more selected files failed to download."
                                End If
                            End If
                        Next c
                    End If
                    lbCurStatus.Text = ""
                    If errstr.Length > 0 Then
                        lbCurStatus.Text = errstr
                        lbCurStatus.ForeColor = Color.Red
                        lbCurStatus.Visible = True
                        Exit Sub
                    Else
                        ' When every file succeeded, the window closes if the checkbox is set.
                        ' Otherwise the list is rebuilt and a row is selected again, clamped to
                        ' the last row: if row 5 was selected and only 3 files remain (count 4),
                        ' row 3 is selected.
                        If cbCloseWin.Checked Then
                            Me.Close()
                        Else
                            getTests(strEmailAdd)

                            If tabType.SelectedIndex = 0 Then
                                For Each row As C1.Win.C1FlexGrid.Row In fgNew.Rows
                                    row.Selected = False
                                Next
                                If LastRowSelected <= fgNew.Rows.Count - 1 Then
                                    fgNew.Rows(LastRowSelected).Selected = True
                                Else
                                    fgNew.Rows(fgNew.Rows.Count - 1).Selected = True
                                End If
                            Else
                                For Each row As C1.Win.C1FlexGrid.Row In fgSaved.Rows
                                    row.Selected = False
                                Next
                                If LastRowSelected <= fgSaved.Rows.Count - 1 Then
                                    fgSaved.Rows(LastRowSelected).Selected = True
                                Else
                                    fgSaved.Rows(fgSaved.Rows.Count - 1).Selected = True
                                End If

                            End If
                        End If
                    End If

                End If

            End If


        End If

    End Sub

    ''' <summary>
    ''' Registers the uploaded file with HXcon.sendTest using the pending-send fields set in
    ''' btnSend_Click. The text fields are first cut to fixed lengths (80 for From, 100 for
    ''' tempfilename and calls, 50 for the rest). The reply's id and text are copied into a cReturn,
    ''' where an id of 0 means failure to the Uploaded handler.
    ''' </summary>
    Private Function SendTest() As cReturn
        Try
            ' Example: a 95-character From address is sent as its first 80 characters.
            If addfrom.Length > 80 Then addfrom = addfrom.Substring(0, 80)
            If password.Length > 50 Then password = password.Substring(0, 50)
            If filename.Length > 50 Then filename = filename.Substring(0, 50)
            If tempfilename.Length > 100 Then tempfilename = tempfilename.Substring(0, 100)
            If calls.Length > 100 Then calls = calls.Substring(0, 100)
            If market.Length > 50 Then market = market.Substring(0, 50)
            If testdate.Length > 50 Then testdate = testdate.Substring(0, 50)


        Catch ex As Exception

        End Try
        Dim cR As New cReturn
        Dim cRet As New wsfileservice2.cReturn
        Dim cOBDELIX As New wsfileservice2.cOBDELIX

        With cOBDELIX
            .addfrom = addfrom
            .addto = addto
            .pw = password
            .filename = filename
            .tempfilename = tempfilename
            .calls = calls
            .market = market
            .testdate = testdate
            ' expires is set only for "keep available"; otherwise cOBDELIX keeps its default.
            If keepalive Then
                .expires = expiresDate
            End If

        End With


        ' The service call has no Try of its own, so an exception from it reaches the Uploaded
        ' handler that called SendTest.
        cRet = HXcon.sendTest(cOBDELIX)
        cR.id = cRet.id
        cR.text = cRet.text

        Return cR
    End Function

    ''' <summary>
    ''' Records "cancel" with the current filename in sendfile.xml, then disposes the upload client
    ''' and the form, which closes the window.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click

        updateSendFile("cancel", "", filename)
        If Not WsFileClient1 Is Nothing Then WsFileClient1.Dispose()
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' An upload failure closes the source stream and enables both buttons again, so the user can
    ''' retry the send.
    ''' </summary>
    Private Sub WsFileClient1_Exception(ByVal sender As Object, ByVal e As WSFileExceptionEventArgs) Handles WsFileClient1.Exception
        FileStream.Close()
        btnSend.Enabled = True
        btnExit.Enabled = True
        sendfileInProgress = False
        MsgBox(e.ex.Message, MsgBoxStyle.Information, "Analyst Data Exchange Send File")
    End Sub

    Private Sub WsFileClient1_Sending(ByVal sender As Object, ByVal e As SendEventArgs) Handles WsFileClient1.Sending
        lbCurStatus.Text = ""
        lbCurStatus.Visible = True
        lbCurStatus.Refresh()
        ' The client's percent-complete value is copied straight to the progress bar.
        ProgressBar.Value = e.PercentComplete
        sendfileInProgress = True
    End Sub

    ''' <summary>
    ''' Runs after the last chunk is posted. It closes the stream, registers the file through
    ''' SendTest, and records "failed" or "sent" in sendfile.xml.
    ''' </summary>
    Private Sub WsFileClient1_Uploaded(ByVal sender As Object, ByVal e As System.EventArgs) Handles WsFileClient1.Uploaded
        lbCurStatus.Text = "Upload Complete"
        FileStream.Close()
        sendfileInProgress = False
        btnSend.Enabled = True
        btnExit.Enabled = True


        Dim cRet As New cReturn

        cRet = SendTest()


        ProgressBar.Value = 0

        Me.Refresh()
        If cRet.id = 0 Then

            ' On failure, the service's reply text is stored in the destination column and the
            ' current filename in the filename column.
            updateSendFile("failed", cRet.text, filename)
        Else

            updateSendFile("sent", "", "")

            'Send a ready to receive notice
            lbCurStatus.Text = "File Sent To: " & cRet.text
            lbCurStatus.Visible = True

            ' The notice email goes out only when the checkbox is set, using the fields captured
            ' in btnSend_Click. The window closes after a successful send with or without email,
            ' and stays open when the email fails so its error can be read.
            If cbSendEmail.Checked Then
                Dim sRet As New wsfileservice1.cReturn
                sRet = ADXcon.sendOBDELIXEmail("YOUR_SERVICE_USER", "YOUR_SERVICE_PASSWORD", addto, addfrom, subject, body, password, calls, market, testdate, expires)

                If sRet.id > 0 Then
                    lbCurStatus.Text &= " and Email Sent To: " & cRet.text
                    Me.Close()
                Else
                    lbCurStatus.Text = "File Sent To: " & cRet.text & " but email Failed: " & sRet.text
                End If
            Else
                Me.Close()
            End If

        End If
    End Sub


    Private Sub WsFileClient1_Uploading(ByVal sender As Object, ByVal e As System.EventArgs) Handles WsFileClient1.Uploading
        lbCurStatus.Text = "Uploading Test..."
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowse.Click

        Dim fbrowse As New System.Windows.Forms.OpenFileDialog
        fbrowse.Filter = "Zip Files (*.zip)|*.zip|Executables (*.exe)|*.exe|MP3 Files (*.mp3)|*.mp3|WMA Files (*.wma)|*.wma|WMV Files (*.wmv)|*.wmv|AVI Files(*.avi)|*.avi|All Files (*.*)|*.*"
        fbrowse.FileName = "*"

        ' FileName was just set to "*", so this always takes Case Else and opens on filter 7, All
        ' Files.
        Select Case fbrowse.FileName
            Case "*.zip"
                fbrowse.FilterIndex = 1
            Case "*.exe"
                fbrowse.FilterIndex = 2
            Case "*.mp3"
                fbrowse.FilterIndex = 3
            Case "*.wma"
                fbrowse.FilterIndex = 4
            Case "*.wmv"
                fbrowse.FilterIndex = 5
            Case "*.avi"
                fbrowse.FilterIndex = 6
            Case Else
                fbrowse.FilterIndex = 7
        End Select

        Dim sFolder As String
        sFolder = ""
        ' sFolder is always empty here, so the dialog always starts in the user's Documents
        ' folder.
        If sFolder = String.Empty Then
            sFolder = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        End If

        ' Set Initial Directory for Open Dialog Box
        fbrowse.InitialDirectory = sFolder

        Dim result As DialogResult = fbrowse.ShowDialog()



        If result = DialogResult.OK Then
            txtFileName.Text = fbrowse.FileName
        End If

        ' Saves the application settings after the dialog closes, whatever its result.
        My.Settings.Save()

        fbrowse = Nothing


    End Sub

    ''' <summary>
    ''' The expiry is recomputed when focus leaves the box, and only while "keep available" is
    ''' chosen.
    ''' </summary>
    Private Sub txtDays_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDays.LostFocus
        If rbAvailable.Checked Then

            updateUntil()
        End If

    End Sub

    Private Sub txtDays_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDays.TextChanged

    End Sub
    ''' <summary>
    ''' Doubles each apostrophe in the input, so "O'Neil" becomes "O''Neil". Text without an
    ''' apostrophe is returned unchanged.
    ''' </summary>
    Function chkStrInput(ByVal strInput As String) As String
        ' replace ' with ''
        Dim outStr As String = strInput
        If InStr(strInput, "'") > 0 Then
            outStr = ""
            For i = 1 To strInput.Length
                If Mid(strInput, i, 1) = "'" Then
                    outStr = outStr & "''"
                Else
                    outStr = outStr + Mid(strInput, i, 1)
                End If
            Next
        End If
        Return outStr
    End Function
    ''' <summary>
    ''' Opens the address book dialog seeded with the current To text and the program folder. A
    ''' valid pick is run through emailCheck before replacing To, and a trailing semicolon is then
    ''' removed.
    ''' </summary>
    Private Sub btnAddBook_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddBook.Click
        If appPath <> Application.StartupPath Then
            appPath = Application.StartupPath
        End If
        Dim addStr As String = txtTo.Text
        Dim frm2 As New Adxbook.frmMain
        frm2.addStr = addStr
        frm2.setPath = appPath
        frm2.setType = True

        Try
            frm2.ShowDialog()
            If frm2.isValid Then
                addStr = frm2.addStr
                addStr = emailCheck(addStr)
                If addStr <> "Error" Then txtTo.Text = addStr
            End If
            addStr = Trim(txtTo.Text)
            If addStr.EndsWith(";") Then
                addStr = addStr.Substring(0, addStr.Length - 1)
                txtTo.Text = addStr
            End If
        Catch ex As Exception
            ' Any exception from the address book is shown and closes this window.
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Information, "OBDELIX Address Book Startup Error")
            Me.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Downloads one file in up to 11 requests of chunk indexes 0 to 10 into a buffer, then writes
    ''' it to the downloads subfolder. On success it records "received" and marks the file
    ''' downloaded on the server. The result has id 1 and the file name on success, or id 0 and an
    ''' error text on failure, which is also written to sendfile.xml.
    ''' </summary>
    Private Function getDownload(ByVal strEadd As String, ByVal pword As String, ByVal fid As Integer) As cReturn

        getDownload = New cReturn
        Me.Cursor = Cursors.WaitCursor
        ProgressBar.Value = 0

        Dim strPath As String = ""
        If sendfilePath = "" Then
            strPath = appPath
        Else
            strPath = sendfilePath
        End If
        ' The downloads folder sits under the working folder and is created on first use.
        Dim dPath As String = strPath & "\downloads\"

        Dim infoD As New DirectoryInfo(dPath)
        If Not infoD.Exists Then infoD.Create()
        infoD = Nothing

        Dim strPath2 As String
        Dim errstr As String = ""

        ' With no timeout, each request waits as long as needed, so a slow chunk does not abort the
        ' download. The setting stays on HXcon for later calls as well.
        HXcon.Timeout = System.Threading.Timeout.Infinite
        Dim cnt As Integer

        Dim bytebuffer As Byte() = Nothing

        Dim chunksize As Integer = 0

        Dim lfile As New wsfileservice2.cLFile
        ' The bar advances 10 per chunk, from 10 at chunk 0 to 100 at chunk 9, and chunk 10 leaves
        ' it at 100.
        For cnt = 0 To 10
            If cnt < 10 Then ProgressBar.Value = cnt * 10 + 10
            Try
                lfile = HXcon.GetOBDELIXFile2(strEadd, pword, cnt, fid)
                ' Chunk 0 reports the total size (tbytes) and the chunk size (bbytes), which size
                ' the buffer and fix the offsets. A total of 0 ends the loop with chunksize 0, so
                ' the download counts as failed.
                If cnt = 0 Then
                    If lfile.tbytes > 0 Then
                        bytebuffer = New Byte(CInt(lfile.tbytes - 1)) {}
                        chunksize = lfile.bbytes
                    Else
                        chunksize = 0
                        lfile.bbytes = 0
                        Exit For
                    End If

                End If
                ' Example: a total of 1,050,000 bytes with 100,000-byte chunks fills chunks 0 to 9
                ' at offsets cnt × 100,000, and chunk 10 supplies the last 50,000. Chunks
                ' reporting 0 bytes are skipped.
                If lfile.bbytes > 0 Then
                    bytebuffer = putChunk(bytebuffer, cnt, chunksize, lfile.bbytes, lfile.fbytes)
                End If

            Catch ex As Exception
                ' A request error stops the loop and is reported, and the error text is kept for
                ' the result.
                Me.Cursor = Cursors.Default
                errstr = "Error: " & ex.Message
                MsgBox("Error downloading test file: [" & ex.Message & "]", MsgBoxStyle.Information, "Analyst Data Exchange Download")
                Exit For
            End Try
        Next
        If chunksize > 0 Then

            Dim c As Integer
            ' The saved name is the tempfilename of the listing row with this fileid. Without one,
            ' a timestamp name such as yyyyMMddHHmmss.zip is used.
            For c = 0 To testsAvail - 1
                If fid = tds.Tables(0).Rows(c).Item("fileid") Then
                    filename = Trim(CStr(tds.Tables(0).Rows(c).Item("tempfilename")))
                End If
            Next


            If filename.Length = 0 Then
                Dim dt As DateTime = DateTime.Now
                filename = Format(dt, "yyyyMMddHHmmss") & ".zip"
            End If

            ' Write2File returns the full saved path, or "" when the file could not be written;
            ' then the download fails below and the file is not marked as downloaded.
            strPath2 = Write2File(filename, dPath, bytebuffer)
            If strPath2.Length = 0 Then
                errstr = "Error: The file could not be saved: " & dPath & filename
                strPath2 = errstr
            Else
                ' Success enables the buttons again and stores the saved path as the destination
                ' in sendfile.xml.
                getDownload.id = 1
                getDownload.text = filename
                btnSend.Enabled = True
                btnExit.Enabled = True
                updateSendFile("received", strPath2, filename)
                Dim sRet As New wsfileservice2.cReturn
                ' Tells the server that this fileid was downloaded by this address. The reply is
                ' not acted on.
                sRet = HXcon.setDLoad(strEadd, fid)

                If sRet.id = 0 Then
                End If
            End If

        Else
            ' Reached when chunk 0 never reported a size, including when its request threw.
            errstr = "Error: Download Task Failed"
            strPath2 = errstr
        End If

        ' A set error text turns the result into a failure and writes it to sendfile.xml as the
        ' destination.
        If errstr.Length > 0 Then
            getDownload.id = 0
            getDownload.text = errstr
            updateSendFile("failed", strPath2, filename)

        End If

        ProgressBar.Value = 0
        Me.Cursor = Cursors.Default

        Return getDownload

    End Function

    ''' <summary>
    ''' Writes status into row 0 of sendfile.xml and saves the whole dataset back to disk.
    ''' Destination and filename change only when non-empty, and useremail is always replaced by
    ''' strEmailXML. Nothing happens when the file gave no table or no rows.
    ''' </summary>
    Private Sub updateSendFile(ByVal status As String, ByVal dest As String, ByVal file As String)
        If sendDS.Tables.Count > 0 Then
            fileCount = sendDS.Tables(0).Rows.Count
            If fileCount > 0 Then
                sendDS.Tables(0).Rows(0).Item("status") = status
                If dest.Length > 0 Then sendDS.Tables(0).Rows(0).Item("destination") = dest

                If file.Length > 0 Then sendDS.Tables(0).Rows(0).Item("filename") = file
                sendDS.Tables(0).Rows(0).Item("useremail") = strEmailXML

                Dim strPath As String = ""
                If sendfilePath = "" Then
                    strPath = appPath
                Else
                    strPath = sendfilePath
                End If
                sendDS.WriteXml(strPath & "\" & sendFile)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies one downloaded chunk into the shared buffer at offset fChunk × chunkSize. Chunks 0 to
    ''' 9 copy exactly chunkSize bytes, and chunk 10 copies its whole array, since it may be
    ''' shorter.
    ''' </summary>
    Private Function putChunk(ByVal byteBuffer As Byte(), _
                               ByVal fChunk As Integer, _
                               ByVal chunkSize As Integer, _
                               ByVal thisChunk As Integer, _
                               ByVal chunk As Byte()) As Byte()
        Dim c As Integer
        If fChunk < 10 Then
            For c = 0 To chunkSize - 1
                byteBuffer(fChunk * chunkSize + c) = chunk(c)
            Next
        Else
            For c = 0 To chunk.Length - 1
                byteBuffer(fChunk * chunkSize + c) = chunk(c)
            Next
        End If

        Return byteBuffer
    End Function

    ''' <summary>
    ''' Writes the buffer to PathName plus FileName. It returns the full path on success, or "" when
    ''' the folder is missing, the name resolves outside the folder, the write throws, or the file
    ''' ends up missing or empty.
    ''' </summary>
    Private Function Write2File(ByVal FileName As String, ByVal PathName As String, ByVal abytBuffer As Byte()) As String
        Write2File = ""
        Dim objFS As FileStream = Nothing
        Dim strFilePath As String = PathName & FileName
        Dim dcheck As New DirectoryInfo(PathName)

        If Not dcheck.Exists Then
            Return Write2File
        End If

        Try
            ' Both paths are made absolute and compared, with the folder forced to end in a
            ' separator. A name such as "..\x.zip" resolves outside the folder and is refused, as
            ' is a name that resolves to the folder itself.
            Dim baseFull As String = Path.GetFullPath(PathName)
            If Not baseFull.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
                baseFull &= Path.DirectorySeparatorChar
            End If
            Dim targetFull As String = Path.GetFullPath(strFilePath)
            If Not targetFull.StartsWith(baseFull, StringComparison.OrdinalIgnoreCase) OrElse _
               targetFull.Length = baseFull.Length Then
                Return Write2File
            End If
            strFilePath = targetFull
        Catch ex As Exception
            Return Write2File
        End Try

        ' An existing file of the same name is deleted first, so OpenWrite starts from an empty
        ' file.
        Dim fcheck As New FileInfo(strFilePath)
        If fcheck.Exists Then
            fcheck.Delete()

        End If
        Try
            objFS = File.OpenWrite(strFilePath)
            Dim numBytes As Long = abytBuffer.Length

            objFS.Write(abytBuffer, 0, numBytes)

        Catch objException As Exception
            Write2File = ""
            Return Write2File
        Finally
            ' The stream is closed in every case, including after a failed write.
            If objFS IsNot Nothing Then objFS.Close()
        End Try
        ' Reached only when the write did not throw; the checks below decide the final result.
        Write2File = strFilePath

        ' A zero-length result counts as failure, so an empty buffer returns "".
        Dim fcheck2 As New FileInfo(strFilePath)
        If Not fcheck2.Exists Then
            Write2File = ""
        Else
            If CInt(fcheck2.Length) = 0 Then
                Write2File = ""
            End If
        End If


    End Function


    Private Sub btnAddBook2_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Shows the new-user dialog and copies the entered address and password into the send and
    ''' receive boxes. chkUser then looks up or registers the user; a positive val replaces the
    ''' address with the service's copy in strEmailXML. Cancelling the dialog closes this window.
    ''' </summary>
    Private Sub getNewUser()
        Dim uValid As New frmUser
        uValid.ShowDialog()
        If uValid.isValid Then
            Dim uFname As String = uValid.getFName
            Dim uLname As String = uValid.getLName
            Dim uEmail As String = uValid.getEmail
            Dim uPW As String = uValid.getPW
            txtFrom.Text = uEmail
            txtReceiveEmail.Text = uEmail
            txtReceivePW.Text = uPW
            Dim nUser As New wsfileservice1.cOBDELIXUser
            nUser = ADXcon.chkUser(uEmail, uFname, uLname, uPW)
            If Not nUser.val = -1 Then
                If nUser.val > 0 Then
                    uEmail = nUser.email
                    strEmailXML = uEmail
                    uFname = nUser.fname
                    uLname = nUser.lname

                End If
            End If
        Else
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Choosing "keep available" recomputes the expiry from the current day count.
    ''' </summary>
    Private Sub rbAvailable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAvailable.CheckedChanged
        If rbAvailable.Checked Then
            updateUntil()
        End If
    End Sub
    ''' <summary>
    ''' Removes the selected files from the user's list on the server through remDLoad, one fileid
    ''' at a time. Confirmation is asked only when more than one file is selected. Afterwards the
    ''' list is rebuilt and the selection restored, as after a download.
    ''' </summary>
    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        Dim fidstr As String = ""
        Dim fid As Integer = 0
        Dim errstr As String = ""
        Dim curselRow As Integer = 0
        If tabType.SelectedIndex = 0 Then
            Dim pubCount As Integer = fgNew.Rows.Selected.Count
            curselRow = fgNew.Rows.Count - 1
            For c = 0 To pubCount - 1
                Dim objRow As C1.Win.C1FlexGrid.Row = fgNew.Rows.Selected(c)
                fidstr += objRow.Item(0) & ","
                LastRowSelected = fgNew.Rows.Selected(c).Index
            Next
        Else
            Dim sentCount As Integer = fgSaved.Rows.Selected.Count
            curselRow = fgSaved.Rows.Count - 1
            For c = 0 To sentCount - 1
                Dim objRow As C1.Win.C1FlexGrid.Row = fgSaved.Rows.Selected(c)
                fidstr += objRow.Item(0) & ","
                LastRowSelected = fgSaved.Rows.Selected(c).Index
            Next

        End If
        ' A grid with only its header row makes the click do nothing.
        If curselRow >= 1 Then
            If fidstr.Length = 0 Then
                MsgBox("You must select a New or Saved Test to remove.", MsgBoxStyle.Information, "Analyst Data Exchange Input Error")
                fgSaved.Focus()
                Exit Sub
            Else
                fidstr = fidstr.Substring(0, fidstr.Length - 1)
                Dim fids As String() = fidstr.Split(",")
                If fids.Length > 1 Then
                    Dim msg As String = "Are you sure you want to remove these files now?  There is no UNDO option.  "
                    Dim title As String = "Warning - Are you sure?"
                    Dim button As MessageBoxButtons = MessageBoxButtons.YesNo
                    If MessageBox.Show(msg, title, button) = DialogResult.No Then
                        Exit Sub
                    End If
                End If
                fid = 0
                For c = 0 To fids.Length - 1
                    If IsNumeric(fids(c)) Then
                        fid = CInt(fids(c))
                        Dim remRet As New wsfileservice2.cReturn
                        ' Removal uses the listed address, strEmailAdd. A reply id of 0 marks a
                        ' failure, and the loop continues with the next file.
                        remRet = HXcon.remDLoad(strEmailAdd, fid)
                        If remRet.id = 0 Then
                            errstr = "One or more selected files failed the process."
                        End If
                    End If
                Next c
            End If
            If errstr.Length > 0 Then
                lbCurStatus.Text = errstr
                lbCurStatus.ForeColor = Color.Red
                lbCurStatus.Visible = True
                Exit Sub
            Else
                getTests(strEmailAdd)
                If tabType.SelectedIndex = 0 Then
                    For Each row As C1.Win.C1FlexGrid.Row In fgNew.Rows
                        row.Selected = False
                    Next
                    If LastRowSelected <= fgNew.Rows.Count - 1 Then
                        fgNew.Rows(LastRowSelected).Selected = True
                    Else
                        fgNew.Rows(fgNew.Rows.Count - 1).Selected = True
                    End If
                Else
                    For Each row As C1.Win.C1FlexGrid.Row In fgSaved.Rows
                        row.Selected = False
                    Next
                    If LastRowSelected <= fgSaved.Rows.Count - 1 Then
                        fgSaved.Rows(LastRowSelected).Selected = True
                    Else
                        fgSaved.Rows(fgSaved.Rows.Count - 1).Selected = True
                    End If

                End If

            End If


        End If
    End Sub
    ''' <summary>
    ''' Selects or clears every row of the visible tab, decided by the button caption, then flips
    ''' the caption for the next click.
    ''' </summary>
    Private Sub cmdSelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelAll.Click
        Dim objRow As C1.Win.C1FlexGrid.Row = Nothing
        lbCurStatus.Text = ""
        If tabType.SelectedIndex = 0 Then

            For Each objRow In fgNew.Rows
                If cmdSelAll.Text = "Select All" Then
                    objRow.Selected = True
                Else
                    objRow.Selected = False
                End If
            Next objRow
        Else
            For Each objRow In fgSaved.Rows

                If cmdSelAll.Text = "Select All" Then
                    objRow.Selected = True
                Else
                    objRow.Selected = False
                End If
            Next objRow
        End If
        If cmdSelAll.Text = "Select All" Then
            cmdSelAll.Text = "Unselect All"
        Else
            cmdSelAll.Text = "Select All"
        End If

        lblPWDesc.Visible = False

    End Sub
    ''' <summary>
    ''' Returns False for an address containing #, space, ~, &amp;, * or +, lacking an "@" or a ".",
    ''' having more than one "@", or having its "@" after its last ".". An empty string returns
    ''' True. For example, "a.b@c" fails because its "@" at index 3 is after its last "." at index
    ''' 1.
    ''' </summary>
    Private Function valCheck(ByVal email As String) As Boolean
        Dim isVal As Boolean = True
        If email.Length > 0 Then
            If email.IndexOf("#") > -1 Then
                isVal = False
            ElseIf email.IndexOf(" ") > -1 Then
                isVal = False
            ElseIf email.IndexOf("~") > -1 Then
                isVal = False
            ElseIf email.IndexOf("&") > -1 Then
                isVal = False
            ElseIf email.IndexOf("*") > -1 Then
                isVal = False
            ElseIf email.IndexOf("+") > -1 Then
                isVal = False
            ElseIf email.IndexOf("@") = -1 Then
                isVal = False
            ElseIf email.IndexOf("@") <> email.LastIndexOf("@") Then
                isVal = False
            ElseIf email.IndexOf(".") = -1 Then
                isVal = False
            ElseIf email.IndexOf("@") > email.LastIndexOf(".") Then
                isVal = False
            End If
        End If

        Return isVal

    End Function
    ''' <summary>
    ''' Tells whether email already appears in a semicolon-separated list. In a list containing ";"
    ''' the match ignores case; a single entry without ";" must match exactly, case included.
    ''' </summary>
    Private Function dupCheck(ByVal email As String, ByVal curAdds As String) As Boolean
        Dim isDup As Boolean = False
        If curAdds.Length > 0 Then
            If curAdds.IndexOf(";") > -1 Then
                Dim curAdds2 As String() = curAdds.Split(";")
                For c = 0 To curAdds2.Length - 1
                    If UCase(curAdds2(c)) = UCase(email) Then
                        isDup = True
                        Exit For
                    End If
                Next
            Else
                If email = curAdds Then
                    isDup = True
                End If
            End If
        End If
        Return isDup
    End Function
    Private Function emailCheck(ByVal curAdds As String) As String
        Dim outAdds As String = ""
        Dim errFound As Boolean = False

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Remove any trailing semi-colons just in case. We'll add 
        'them back in a bit.
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If curAdds.EndsWith(";") Then
            curAdds = curAdds.Substring(0, curAdds.Length - 1)
        End If
        If curAdds.Length > 0 Then


            If curAdds.IndexOf(",") > -1 Then
                curAdds = curAdds.Replace(",", ";")
            End If
            If curAdds.IndexOf(";") > -1 Then
                Dim curAdds2 As String() = curAdds.Split(";")
                For c = 0 To curAdds2.Length - 1
                    ' outAdds ends in ";" after the first address, so dupCheck compares against a
                    ' split, case-insensitive list from then on.
                    If Not dupCheck(curAdds2(c), outAdds) Then
                        outAdds = outAdds & curAdds2(c) & ";"
                    End If
                    If Not valCheck(Trim(curAdds2(c))) Then
                        MsgBox(curAdds2(c) & " is not a valid email address.  " & vbCrLf & vbCrLf & "You may correct it by editing in the To field, or click the Address Book button and edit the address there.", MsgBoxStyle.Information, "Analyst Data Exchange")
                        errFound = True
                    End If
                Next
            Else
                If Not valCheck(curAdds) Then
                    MsgBox(curAdds & " is not a valid email address.  " & vbCrLf & vbCrLf & "You may correct it by editing in the To field, or click the Address Book button and edit the address there.", MsgBoxStyle.Information, "Analyst Data Exchange")
                    errFound = True
                End If

                outAdds = curAdds
            End If
        End If

        If errFound Then outAdds = "Error"

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '  Remove the last trailing ;
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If outAdds.EndsWith(";") Then
            outAdds = outAdds.Substring(0, outAdds.Length - 1)
        End If
        Return outAdds
    End Function
    ''' <summary>
    ''' Loads the send history for the address in txtHistEmail into fgHist. It then rewrites columns
    ''' 3 and 4 from parts of column 9 and shortens column 7, and hides columns 8 and 9. Column 8
    ''' keeps the fileid that cmdDeleteSend_Click reads.
    ''' </summary>
    Private Sub getUserHist()
        Dim strEadd As String = txtHistEmail.Text
        Dim ds As New DataSet
        Try
            ds = ADXcon.getSendHist("YOUR_SERVICE_USER", "YOUR_SERVICE_PASSWORD", strEadd)
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Information, "Analyst Data Exchange")
        End Try


        If ds.Tables.Count > 0 Then

            Dim dv As DataView = ds.Tables(0).DefaultView
            fgHist.DataSource = dv
            fgHist.Cols(1).Width = 70
            fgHist.Cols(2).Width = 160
            fgHist.Cols(3).Width = 50
            fgHist.Cols(4).Width = 40
            fgHist.Cols(5).Width = 70
            fgHist.Cols(6).Width = 70
            fgHist.Cols(7).Width = 200
            fgHist.Cols(8).Width = 80
            fgHist.Cols(9).Width = 80

            Dim c As Integer = 0
            For c = 1 To fgHist.Rows.Count - 1
                ' Column 3 gets characters 5 to 8 of the column 9 text, and column 4 its first
                ' three characters.
                Dim strDate As String = fgHist(c, 9)
                fgHist(c, 3) = strDate.Substring(4, 4)
                fgHist(c, 4) = strDate.Substring(0, 3)
                Dim thisval As String = fgHist(c, 7)
                ' Column 7 keeps the text before the word "sent", minus one more character: "x
                ' sent y" becomes "x".
                Dim newval As String = thisval.Substring(0, thisval.IndexOf("sent") - 1)
                fgHist(c, 7) = newval

            Next



            fgHist.Cols(8).Visible = False
            fgHist.Cols(9).Visible = False
        End If
    End Sub
    Private Sub getFilesDataset()
        ' History is fetched only for addresses of at least four characters.
        If txtHistEmail.Text.Length >= 4 Then
            getUserHist()
        End If

    End Sub
    ''' <summary>
    ''' Pressing Enter in the history address box reloads the history.
    ''' </summary>
    Private Sub txtHistEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHistEmail.KeyDown
        If e.KeyCode = Keys.Enter Then
            getFilesDataset()
        End If

    End Sub
    Private Sub txtTest_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            getFilesDataset()
        End If

    End Sub

    ''' <summary>
    ''' Asks the service to drop the selected history rows that are not yet downloaded, then reloads
    ''' the list. A row counts as downloaded when its column 5 is not null; such rows are left out
    ''' and reported afterwards. Rows with a fileid of 0 or less are also left out.
    ''' </summary>
    Private Sub cmdDeleteSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteSend.Click
        Dim flist As String = ""
        Dim urlPrev As Boolean = False
        For Each row As C1.Win.C1FlexGrid.Row In fgHist.Rows

            If row.Selected Then

                Dim fid As Integer = CInt(row(8))
                Dim urlDate As String = ""


                If IsDBNull(row(5)) Then
                    urlDate = ""
                Else
                    urlDate = CStr(row(5))
                    urlPrev = True

                End If


                If urlDate.Length = 0 Then
                    If fid > 0 Then flist = flist & CStr(fid) & ","
                End If
            End If
        Next
        ' The trailing comma is removed, so the service receives a list such as "4,9".
        If flist.Length > 0 Then
            flist = flist.Substring(0, flist.Length - 1)
            Dim msg As String = "Warning:  the files you have selected will be dropped from our system with no way to recover them.  Are you sure you want them dropped?"
            Dim title As String = "File Delete Warning"
            Dim button As MessageBoxButtons = MessageBoxButtons.YesNo
            If MessageBox.Show(Me, msg, title, button) = DialogResult.No Then
                Exit Sub
            Else
                ADXcon.dropSendFiles("YOUR_SERVICE_USER", "YOUR_SERVICE_PASSWORD", flist)
                getFilesDataset()

                If urlPrev Then MsgBox("One or more of the files you selected were already downloaded so we were unable to delete.  ", MsgBoxStyle.Information, "Analyst Data Exchange")

            End If
        Else
            ' Shown when no selected row was eligible, including when nothing was selected.
            MsgBox("You did not select any undownloaded files to delete.  ", MsgBoxStyle.Information, "Analyst Data Exchange")

        End If
    End Sub
End Class
