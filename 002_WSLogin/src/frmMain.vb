''' <summary>
''' Checks in with the ADXws service when the form loads, pre-fills the email from a local send
''' file, then logs the user in and records the outcome in a local result file. Load parses the
''' command line into appPath and projname, which the click handlers reuse later, along with the
''' computer name. A cancel, or a login that reaches the project check-in, reads result.xsd and
''' result.xml from appPath, sets status and error on the first row of the first table, writes
''' result.xml back and closes the form. If the first check-in fails, Login is disabled and only
''' Cancel can write a result.
''' </summary>
Public Class frmMain
    Dim emailaddress As String = ""
    Dim appPath As String = ""
    Dim projname As String = ""
    Dim strUserName As String = ""
    Dim strDomain As String = ""
    Dim strComputerName As String = ""
    ''' <summary>
    ''' One service proxy, created with the form and shared by the load check-in and both login
    ''' calls.
    ''' </summary>
    Dim ADXcon As New ADXws.adxchg

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        ' The current directory is the default folder, and the command line can replace it.
        appPath = System.Environment.CurrentDirectory()
        If Command() <> "" Then
            Dim ln As String = Command()
            ' Text before the first slash is the folder for the local files, and text after it may
            ' name the project. For example, "C:\data /p Alpha" gives appPath "C:\data" and
            ' projname "Alpha". A leading slash falls to the Else branch, which drops it, so
            ' "/p Alpha" also gives "Alpha".
            If ln.IndexOf("/") > 0 Then
                Dim param() As String = ln.Split("/"c)
                ' Only the first two slash-separated pieces are read, so text after a second slash
                ' is ignored.
                appPath = Trim(param(0))
                If param(1).StartsWith("p ") Then
                    projname = param(1).Substring(2)
                End If
            Else
                projname = Command().TrimStart("/"c)
                If projname.StartsWith("p ") Then
                    projname = projname.Substring(2)
                End If
            End If
        End If
        strUserName = System.Windows.Forms.SystemInformation.UserName
        strDomain = System.Windows.Forms.SystemInformation.UserDomainName
        strComputerName = System.Windows.Forms.SystemInformation.ComputerName
        Dim result As String = ""
        Dim errstr As String = ""
        Try
            result = ADXcon.chkIn(strUserName, strDomain, strComputerName)
        Catch excp As Exception
            errstr = excp.Message
        Finally
            ' The Finally block runs after either outcome. If chkIn threw, result is still empty,
            ' so success needs both the "123" reply and no exception.
            If result = "123" And errstr.Length = 0 Then
                ' getSendFile fills emailaddress. If the file is missing or has no rows, the
                ' address stays empty and focus stays where it was.
                Call getSendFile()
                tbEmail.Text = emailaddress
                If emailaddress.Length > 0 Then
                    tbPW.Focus()
                End If
            Else
                lbMsg.Text = errstr
                lbShowMsg.Text = "Analyst Data Exchange is not available right now."
                cmdLogin.Enabled = False
            End If
        End Try
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
     
        Dim dsRet As New DataSet()
        dsRet.ReadXmlSchema(appPath & "\result.xsd")
        dsRet.ReadXml(appPath & "\result.xml")
        ' Requires result.xml to hold at least one row in the first table, otherwise Rows(0)
        ' throws.
        dsRet.Tables(0).Rows(0)("status") = "cancel"
        dsRet.Tables(0).Rows(0)("error") = "User Cancelled"
        dsRet.WriteXml(appPath & "\result.xml")

        Me.Close()

    End Sub
   
    Private Sub cmdLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogin.Click

        Dim obdelixLogin As String = Trim(tbEmail.Text)
        Dim obdelixPW As String = Trim(tbPW.Text)
        If obdelixLogin.IndexOf("@") < 1 Or obdelixLogin.IndexOf(".") < 1 Then
            MsgBox("Please enter a valid email address.", MsgBoxStyle.Information, "Analyst Data Exchange Login Error")
            tbEmail.Focus()
            Exit Sub
        End If
        If obdelixPW.Length = 0 Then
            MsgBox("Please enter your OBDELIX password.", MsgBoxStyle.Information, "Analyst Data Exchange Login Error")
            tbPW.Focus()
            Exit Sub
        End If
        Dim user As New ADXws.cOBDELIXUser()
        Dim errstr As String = ""
        Try
            user = ADXcon.chkLogin(obdelixLogin, obdelixPW)
            ' The checks run in this order. For val -1 the email field carries the error text.
            ' Each early exit leaves result.xml unwritten and the form open, so the user can try
            ' again.
            If user.val = -1 Then
                MsgBox("There was a problem logging into OBDELIX: " & user.email)
                Exit Sub
            ElseIf user.email = "not found" Then
                lbMsg.Text = "Status: Email account not found for: " & obdelixLogin
                tbEmail.Focus()
                Exit Sub
            ElseIf user.pword = "not valid" Then
                lbMsg.Text = "Status: Password not valid for Email account: " & obdelixLogin
                tbPW.Focus()
                Exit Sub
            End If
        Catch excp As Exception
            ' A failed login call also leaves the form open without writing a result.
            errstr = excp.Message
            lbMsg.Text = errstr
            Exit Sub
        End Try
        Dim dsRet As New DataSet()
        dsRet.ReadXmlSchema(appPath & "\result.xsd")
        dsRet.ReadXml(appPath & "\result.xml")
        Dim cRet As New ADXws.cReturn
        Try
            cRet = ADXcon.projChkIn(projname, obdelixLogin, strComputerName)
        Catch excp As Exception
            cRet.text = excp.Message
        End Try
        ' An id of 0 is a failure, as is a check-in that throws: its id stays 0 and its message
        ' is the error. A nonzero id succeeds only when the text is exactly "Access granted".
        If cRet.id = 0 Then
            If projname.Length = 0 Then
                ' An empty projname means the command line gave no project, so the reason is added
                ' to the error text.
                cRet.text &= " No OBDELIX Project was defined."
            End If
            dsRet.Tables(0).Rows(0)("status") = "failed"
            dsRet.Tables(0).Rows(0)("error") = cRet.text
        Else
            If cRet.text = "Access granted" Then
                dsRet.Tables(0).Rows(0)("status") = "success"
                dsRet.Tables(0).Rows(0)("error") = ""
            Else
                dsRet.Tables(0).Rows(0)("status") = "failed"
                dsRet.Tables(0).Rows(0)("error") = cRet.text
            End If
        End If
        ' Written for every check-in outcome, then the form closes.
        dsRet.WriteXml(appPath & "\result.xml")
        Me.Close()
     

    End Sub 
    Private Sub getSendFile()
        Dim sendfile As String = appPath & "\sendfile.xml"
        Dim sendschema As String = appPath & "\sendfile.xsd"
        Dim ds As New DataSet()
        Dim cnt As Integer = 0
        Dim fi As New System.IO.FileInfo(sendfile)
        ds.Clear()
        If fi.Exists Then
            Try
                ds.ReadXmlSchema(sendschema)
                ds.ReadXml(sendfile)
            Catch excp As Exception
                MsgBox(excp.Message, MsgBoxStyle.Information, "Analyst Data Exchange Login Error")
            Finally
                ' Runs even when reading failed partway. A schema that loaded without data gives a
                ' table with zero rows, which the row count guards against.
                If ds.Tables.Count > 0 Then
                    cnt = ds.Tables(0).Rows.Count
                    If cnt > 0 Then
                        ' Only the first row's useremail is used.
                        emailaddress = ds.Tables(0).Rows(0)("useremail")
                    End If
                End If
            End Try
        Else
            ' Load set the wait cursor, so it is restored before the message box appears.
            Me.Cursor = Cursors.Default
            MsgBox("Send file was not found: " & appPath, MsgBoxStyle.Information, "AnalystDE Send File")
        End If
    End Sub
End Class
