Namespace Adxbook
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Friend Class frmMain
        Inherits System.Windows.Forms.Form

        'Form overrides dispose to clean up the component list.
        <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            Try
                If disposing AndAlso components IsNot Nothing Then
                    components.Dispose()
                End If
            Finally
                MyBase.Dispose(disposing)
            End Try
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.lvBook = New System.Windows.Forms.ListView
            Me.colFName = New System.Windows.Forms.ColumnHeader
            Me.colLName = New System.Windows.Forms.ColumnHeader
            Me.colEmail = New System.Windows.Forms.ColumnHeader
            Me.cmdAdd = New System.Windows.Forms.Button
            Me.cmdEdit = New System.Windows.Forms.Button
            Me.cmdDelete = New System.Windows.Forms.Button
            Me.cmdOK = New System.Windows.Forms.Button
            Me.cmdCancel = New System.Windows.Forms.Button
            Me.SuspendLayout()
            '
            'lvBook
            '
            Me.lvBook.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colFName, Me.colLName, Me.colEmail})
            Me.lvBook.FullRowSelect = True
            Me.lvBook.HideSelection = False
            Me.lvBook.Location = New System.Drawing.Point(12, 12)
            Me.lvBook.MultiSelect = True
            Me.lvBook.Name = "lvBook"
            Me.lvBook.Size = New System.Drawing.Size(440, 220)
            Me.lvBook.TabIndex = 0
            Me.lvBook.View = System.Windows.Forms.View.Details
            Me.colFName.Text = "First Name"
            Me.colFName.Width = 100
            Me.colLName.Text = "Last Name"
            Me.colLName.Width = 100
            Me.colEmail.Text = "Email"
            Me.colEmail.Width = 220
            '
            'cmdAdd
            '
            Me.cmdAdd.Location = New System.Drawing.Point(12, 240)
            Me.cmdAdd.Name = "cmdAdd"
            Me.cmdAdd.Size = New System.Drawing.Size(75, 23)
            Me.cmdAdd.TabIndex = 1
            Me.cmdAdd.Text = "&Add"
            '
            'cmdEdit
            '
            Me.cmdEdit.Location = New System.Drawing.Point(93, 240)
            Me.cmdEdit.Name = "cmdEdit"
            Me.cmdEdit.Size = New System.Drawing.Size(75, 23)
            Me.cmdEdit.TabIndex = 2
            Me.cmdEdit.Text = "&Edit"
            '
            'cmdDelete
            '
            Me.cmdDelete.Location = New System.Drawing.Point(174, 240)
            Me.cmdDelete.Name = "cmdDelete"
            Me.cmdDelete.Size = New System.Drawing.Size(75, 23)
            Me.cmdDelete.TabIndex = 3
            Me.cmdDelete.Text = "&Delete"
            '
            'cmdOK
            '
            Me.cmdOK.Location = New System.Drawing.Point(296, 240)
            Me.cmdOK.Name = "cmdOK"
            Me.cmdOK.Size = New System.Drawing.Size(75, 23)
            Me.cmdOK.TabIndex = 4
            Me.cmdOK.Text = "OK"
            '
            'cmdCancel
            '
            Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.cmdCancel.Location = New System.Drawing.Point(377, 240)
            Me.cmdCancel.Name = "cmdCancel"
            Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
            Me.cmdCancel.TabIndex = 5
            Me.cmdCancel.Text = "Cancel"
            '
            'frmMain
            '
            Me.AcceptButton = Me.cmdOK
            Me.CancelButton = Me.cmdCancel
            Me.ClientSize = New System.Drawing.Size(464, 275)
            Me.Controls.Add(Me.lvBook)
            Me.Controls.Add(Me.cmdAdd)
            Me.Controls.Add(Me.cmdEdit)
            Me.Controls.Add(Me.cmdDelete)
            Me.Controls.Add(Me.cmdOK)
            Me.Controls.Add(Me.cmdCancel)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "frmMain"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Address Book"
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents lvBook As System.Windows.Forms.ListView
        Friend WithEvents colFName As System.Windows.Forms.ColumnHeader
        Friend WithEvents colLName As System.Windows.Forms.ColumnHeader
        Friend WithEvents colEmail As System.Windows.Forms.ColumnHeader
        Friend WithEvents cmdAdd As System.Windows.Forms.Button
        Friend WithEvents cmdEdit As System.Windows.Forms.Button
        Friend WithEvents cmdDelete As System.Windows.Forms.Button
        Friend WithEvents cmdOK As System.Windows.Forms.Button
        Friend WithEvents cmdCancel As System.Windows.Forms.Button
    End Class
End Namespace
