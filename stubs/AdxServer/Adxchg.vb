' Stand-in for the adxchg service (/ADXchg.asmx): the operations that the two programs call,
' working on the stand-in's own data. Each Public Function is an operation of the same name.
Public Class Adxchg
    Private ReadOnly store As StubStore

    Public Sub New(store As StubStore)
        Me.store = store
    End Sub

    ''' <summary>123 is the service's "available" code.</summary>
    Public Function chkIn(userName As String, userDomain As String, userMachine As String) As Integer
        Return 123
    End Function

    Public Function chkLogin(userEmail As String, userPW As String) As cOBDELIXUser
        If String.IsNullOrEmpty(userEmail) Then
            Return New cOBDELIXUser With {.val = -1, .email = "No email address was given."}
        End If
        Dim user As StubUser = store.FindUser(userEmail)
        If user Is Nothing Then Return New cOBDELIXUser With {.email = "not found"}
        If user.Password <> userPW Then Return New cOBDELIXUser With {.email = user.Email, .pword = "not valid"}
        Return New cOBDELIXUser With {.val = user.Id, .email = user.Email, .fname = user.FName, .lname = user.LName}
    End Function

    ''' <summary>Registers a new user, then answers as chkLogin does.</summary>
    Public Function chkUser(userEmail As String, userFName As String, userLName As String, userPW As String) As cOBDELIXUser
        If String.IsNullOrEmpty(userEmail) OrElse String.IsNullOrEmpty(userPW) Then
            Return New cOBDELIXUser With {.val = -1, .email = "An email address and a password are needed."}
        End If
        If store.FindUser(userEmail) Is Nothing Then store.AddUser(userEmail, userFName, userLName, userPW)
        Return chkLogin(userEmail, userPW)
    End Function

    Public Function projChkIn(projName As String, email As String, userMachine As String) As AdxReturn
        Dim index As Integer = store.FindProject(projName)
        If index < 0 Then Return New AdxReturn With {.text = "Project not found: " & projName & "."}
        If store.FindUser(email) Is Nothing Then Return New AdxReturn With {.text = "Email not registered: " & email & "."}
        Return New AdxReturn With {.id = index + 1, .text = "Access granted"}
    End Function

    ''' <summary>The files sent to userEmail and not removed, or one "None found" row.</summary>
    Public Function chkInUser2(userEmail As String, userName As String, userDomain As String, userMachine As String) As DataSet
        Dim table As New DataTable("tests")
        table.Columns.Add("fileid", GetType(Integer))
        For Each name As String In {"addfrom", "fname", "lname", "calls", "market", "testdate"}
            table.Columns.Add(name)
        Next
        For Each name As String In {"expires", "uploaddate", "dnloaddate"}
            table.Columns.Add(name, GetType(Date))
        Next
        table.Columns.Add("tempfilename")
        For Each f As StubFile In store.Files.Where(Function(x) Not x.Removed AndAlso StubStore.SameAddress(x.AddTo, userEmail))
            Dim sender As StubUser = store.FindUser(f.AddFrom)
            table.Rows.Add(f.Id, f.AddFrom, If(sender Is Nothing, DBNull.Value, sender.FName), If(sender Is Nothing, DBNull.Value, sender.LName),
                           f.Calls, f.Market, f.TestDate, If(f.Expires.HasValue, f.Expires.Value, DBNull.Value), f.UploadDate,
                           If(f.DnloadDate.HasValue, f.DnloadDate.Value, DBNull.Value), f.TempFileName)
        Next
        If table.Rows.Count = 0 Then
            Dim none As DataRow = table.NewRow()
            none("addfrom") = "None found"
            table.Rows.Add(none)
        End If
        Return InDataSet(table)
    End Function

    Public Function chkFUSender(useremail As String, MachineName As String) As Boolean
        Return store.FindUser(useremail) IsNot Nothing
    End Function

    Public Function chkFUSProj(pname As String, MachineName As String) As String
        Dim index As Integer = store.FindProject(pname)
        If index < 0 Then Return "Error: project not found: " & pname
        Return store.Projects(index).Value
    End Function

    Public Function addFUS(strLogin As String, pword As String, gname As String, pname As String, addto As String, MachineName As String) As Integer
        Return store.Log("FUS " & pname & " (" & gname & ") from " & strLogin & " to " & addto)
    End Function

    Public Function addFactLog(strLogin As String, pword As String, msg As String, item As String) As Integer
        Return store.Log("FACT " & strLogin & ": " & msg & " [" & item & "]")
    End Function

    ''' <summary>Writes the notice into the outbox, one mail file per address.</summary>
    Public Function sendOBDELIXEmail(strLogin As String, strInputPW As String, addTo As String, addFrom As String, Subject As String, Body As String,
                                     pw As String, calls As String, mrkt As String, tdate As String, expires As String) As AdxReturn
        Dim addresses As String() = StubStore.SplitList(addTo)
        If addresses.Length = 0 Then Return New AdxReturn With {.text = "No address to send the notice to."}
        For Each address As String In addresses
            Dim mailName As String = (Directory.GetFiles(store.OutboxFolder).Length + 1).ToString("0000") & "-" & address & ".txt"
            File.WriteAllText(Path.Combine(store.OutboxFolder, mailName),
                              "To: " & address & vbCrLf & "From: " & addFrom & vbCrLf & "Subject: " & Subject & vbCrLf & vbCrLf & Body & vbCrLf &
                              vbCrLf & calls & " " & mrkt & " " & tdate & vbCrLf & "Available until: " & If(String.IsNullOrEmpty(expires), "downloaded once", expires) & vbCrLf)
        Next
        Return New AdxReturn With {.id = addresses.Length, .text = String.Join(";", addresses)}
    End Function

    ''' <summary>
    ''' The files useremail sent, in ten columns: upload date, address, expiry, year and month (for
    ''' the client to fill), download date, upload time, "name sent to address", file id, and the
    ''' upload date as "MMM yyyy dd".
    ''' </summary>
    Public Function getSendHist(strLogin As String, strInputPW As String, useremail As String) As DataSet
        Dim table As New DataTable("history")
        table.Columns.Add("uploaddate", GetType(Date))
        table.Columns.Add("addto")
        table.Columns.Add("expires", GetType(Date))
        table.Columns.Add("year")
        table.Columns.Add("month")
        table.Columns.Add("dnloaddate", GetType(Date))
        table.Columns.Add("uploadtime")
        table.Columns.Add("sentto")
        table.Columns.Add("fileid", GetType(Integer))
        table.Columns.Add("monthyear")
        Dim en As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        For Each f As StubFile In store.Files.Where(Function(x) StubStore.SameAddress(x.AddFrom, useremail))
            table.Rows.Add(f.UploadDate, f.AddTo, If(f.Expires.HasValue, f.Expires.Value, DBNull.Value), "", "",
                           If(f.DnloadDate.HasValue, f.DnloadDate.Value, DBNull.Value), f.UploadDate.ToString("HH:mm", en),
                           f.FileName & " sent to " & f.AddTo, f.Id, f.UploadDate.ToString("MMM yyyy dd", en))
        Next
        Return InDataSet(table)
    End Function

    ''' <summary>Deletes the listed files (a comma list) that are not yet downloaded.</summary>
    Public Function dropSendFiles(strLogin As String, strInputPW As String, fileids As String) As String
        Dim ids As String() = StubStore.SplitList(fileids)
        Dim dropped As Integer = store.Files.RemoveAll(Function(f) ids.Contains(CStr(f.Id)) AndAlso Not f.DnloadDate.HasValue)
        Return dropped & " of " & ids.Length & " files dropped."
    End Function

    Private Shared Function InDataSet(table As DataTable) As DataSet
        Dim ds As New DataSet("NewDataSet")
        ds.Tables.Add(table)
        Return ds
    End Function
End Class
