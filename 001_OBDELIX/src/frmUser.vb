' Dialog that collects a first name, last name and email, plus a password outside address mode.
' Callers set addMode and any prefill values before showing it, then read isValid and the getters
' after it closes. statValid turns True only when OK passes every check, so Cancel or closing the
' window leaves it False.
Partial Friend Class frmUser
    Private statValid As Boolean = False
    Private email As String = ""
    Private fname As String = ""
    Private lname As String = ""
    Private pw As String = ""
    Private addAddressee As Boolean = False

    Private Sub frmUser_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' In address mode the password field is hidden and the prefill values are copied into the
        ' boxes. In user mode the prefill values are not shown.
        If addAddressee = True Then
            Me.Text = "New Address Setup"
            lblDisplayMsg.Text = "Please enter something in each field.  This is your address book so First and Last name entries are NOT shared with anyone else."
            lblNote.Text = "Email address must be formatted correctly."
            lblPW.Visible = False
            tbPW.Visible = False
            If fname.Length > 0 Then
                tbFName.Text = fname
            End If
            If lname.Length > 0 Then
                tbLName.Text = lname
            End If
            If email.Length > 0 Then
                tbEName.Text = email
            End If
        End If
        tbFName.Focus()
    End Sub

    Friend ReadOnly Property isValid() As Boolean
        Get
            Return statValid
        End Get
    End Property

    Friend Property getEmail() As String
        Get
            Return email
        End Get
        Set(value As String)
            email = value
        End Set
    End Property

    Friend Property getFName() As String
        Get
            Return fname
        End Get
        Set(value As String)
            fname = value
        End Set
    End Property

    Friend Property getLName() As String
        Get
            Return lname
        End Get
        Set(value As String)
            lname = value
        End Set
    End Property

    ''' <summary>
    ''' Set only by OK, after trimming. It may be empty in address mode.
    ''' </summary>
    Friend ReadOnly Property getPW() As String
        Get
            Return pw
        End Get
    End Property

    ''' <summary>
    ''' Any assignment, even False, turns address mode on, and nothing here turns it back off.
    ''' </summary>
    Friend WriteOnly Property addMode() As Boolean
        Set(value As Boolean)
            addAddressee = True
        End Set
    End Property

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        statValid = False
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' Each field is trimmed and stored as it is checked, so when a later check fails, the
        ' earlier fields are already updated in the getters.
        fname = Trim(tbFName.Text)
        If fname.Length = 0 Then
            MsgBox("Please enter a first name.", MsgBoxStyle.Information, "Analyst Data Exchange New User Setup")
            tbFName.Focus()
            Exit Sub
        End If

        lname = Trim(tbLName.Text)
        If lname.Length = 0 Then
            MsgBox("Please enter a last name.", MsgBoxStyle.Information, "Analyst Data Exchange New User Setup")
            tbLName.Focus()
            Exit Sub
        End If

        email = Trim(tbEName.Text)
        If email.Length = 0 Then
            MsgBox("Please enter an email name (address).", MsgBoxStyle.Information, "Analyst Data Exchange New User Setup")
            tbEName.Focus()
            Exit Sub
        End If

        ' Only checks that an "@" and a "." appear somewhere; for example, "a.b@c" passes.
        If InStr(email, "@") = 0 Or InStr(email, ".") = 0 Then
            MsgBox("The email name provided is not a valid email address.", MsgBoxStyle.Information, "Analyst Data Exchange New User Setup")
            tbEName.Focus()
            Exit Sub
        End If

        pw = Trim(tbPW.Text)
        ' A password is required only outside address mode, so in address mode an empty pw is
        ' accepted.
        If pw.Length = 0 And addAddressee = False Then
            MsgBox("Please enter a password.", MsgBoxStyle.Information, "Analyst Data Exchange New User Setup")
            tbPW.Focus()
            Exit Sub
        End If
        statValid = True
        Me.Close()
    End Sub
End Class
