Imports System.IO

Namespace Adxbook
    ''' <summary>
    ''' The address book: the entries of addbook.xml (first name, last name, email) in the folder
    ''' given by setPath, an empty book when the file is missing. Entries are added, edited and
    ''' deleted through frmUser in address mode, and the file is saved after each change. Opened to
    ''' choose (setType True), OK adds the chosen addresses to addStr, ";"-separated.
    ''' </summary>
    Partial Friend Class frmMain
        ''' <summary>
        ''' Holds the one table that addbook.xsd defines. Its row order is the order of lvBook's
        ''' items, and the edit, delete and OK handlers rely on that when they turn a list index
        ''' into a row.
        ''' </summary>
        Private book As New DataSet
        ''' <summary>
        ''' Folder without a trailing backslash, since "\addbook.xml" is appended to it: for
        ''' "C:\data" the file is "C:\data\addbook.xml".
        ''' </summary>
        Private bookPath As String = ""
        Private chooseMode As Boolean = False
        ''' <summary>
        ''' On OK in choose mode the chosen addresses are appended, not swapped in, so a caller can
        ''' preload addresses already typed.
        ''' </summary>
        Private addresses As String = ""
        ''' <summary>
        ''' Stays False on Cancel or when the window is closed any other way.
        ''' </summary>
        Private statValid As Boolean = False

        ' Friend, not Public, so that My.Forms.frmMain stays the program's main form.
        Friend Sub New()
            InitializeComponent()
        End Sub

        Friend Property addStr() As String
            Get
                Return addresses
            End Get
            Set(ByVal value As String)
                addresses = value
            End Set
        End Property

        Friend WriteOnly Property setPath() As String
            Set(ByVal value As String)
                bookPath = value
            End Set
        End Property

        Friend WriteOnly Property setType() As Boolean
            Set(ByVal value As Boolean)
                chooseMode = value
            End Set
        End Property

        ''' <summary>True only after OK.</summary>
        Friend ReadOnly Property isValid() As Boolean
            Get
                Return statValid
            End Get
        End Property

        Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            ' The schema must be present even for an empty book, because it supplies the columns
            ' that showBook and Rows.Add expect.
            book.ReadXmlSchema(bookPath & "\addbook.xsd")
            ' Checked first because ReadXml on a missing file would throw; the schema alone still
            ' gives a table with its columns.
            If New FileInfo(bookPath & "\addbook.xml").Exists Then book.ReadXml(bookPath & "\addbook.xml")
            showBook()
        End Sub

        Private Sub showBook()
            ' Rebuilt from scratch so that item indices match row indices again.
            lvBook.Items.Clear()
            For Each row As DataRow In book.Tables(0).Rows
                lvBook.Items.Add(New ListViewItem(New String() {row("fname").ToString(), row("lname").ToString(), row("email").ToString()}))
            Next
        End Sub

        Private Sub saveBook()
            ' Accepting first drops rows marked deleted, so the file, the table and the list hold
            ' the same rows in the same order.
            book.AcceptChanges()
            book.WriteXml(bookPath & "\addbook.xml")
            showBook()
        End Sub

        Private Sub cmdAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAdd.Click
            Dim entry As New frmUser
            entry.addMode = True
            entry.ShowDialog()
            If entry.isValid Then
                ' Values go in by column position, so the schema must list fname, lname and email
                ' in that order.
                book.Tables(0).Rows.Add(entry.getFName, entry.getLName, entry.getEmail)
                saveBook()
            End If
        End Sub

        Private Sub cmdEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdEdit.Click
            ' Only the first selected item is edited.
            If lvBook.SelectedIndices.Count = 0 Then Exit Sub
            Dim row As DataRow = book.Tables(0).Rows(lvBook.SelectedIndices(0))
            Dim entry As New frmUser
            entry.addMode = True
            entry.getFName = row("fname").ToString()
            entry.getLName = row("lname").ToString()
            entry.getEmail = row("email").ToString()
            entry.ShowDialog()
            If entry.isValid Then
                ' Values are written back only when the dialog reports isValid; cancelling leaves
                ' the row untouched.
                row("fname") = entry.getFName
                row("lname") = entry.getLName
                row("email") = entry.getEmail
                saveBook()
            End If
        End Sub

        Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDelete.Click
            If lvBook.SelectedIndices.Count = 0 Then Exit Sub
            ' Goes highest index first, so a row that Delete removes at once cannot shift the
            ' indices still waiting to be deleted.
            For Each index As Integer In lvBook.SelectedIndices.Cast(Of Integer)().OrderByDescending(Function(i) i).ToList()
                book.Tables(0).Rows(index).Delete()
            Next
            saveBook()
        End Sub

        Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
            If chooseMode Then
                For Each index As Integer In lvBook.SelectedIndices
                    ' Adds a separator only between entries. With addresses "a@x" and one choice
                    ' "b@y" the result is "a@x;b@y". Starting empty it is just "b@y", and "a@x;"
                    ' gets no second ";".
                    If addresses.Trim().Length > 0 AndAlso Not addresses.Trim().EndsWith(";") Then addresses &= ";"
                    addresses &= book.Tables(0).Rows(index)("email").ToString()
                Next
            End If
            ' Set even when nothing was chosen or the form is not in choose mode.
            statValid = True
            Me.Close()
        End Sub

        Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel.Click
            Me.Close()
        End Sub
    End Class
End Namespace
