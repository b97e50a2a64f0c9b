Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmUser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUser))
        Me.tbEName = New System.Windows.Forms.TextBox()
        Me.lblEmailName = New System.Windows.Forms.Label()
        Me.tbLName = New System.Windows.Forms.TextBox()
        Me.lblLastName = New System.Windows.Forms.Label()
        Me.tbFName = New System.Windows.Forms.TextBox()
        Me.lblFName = New System.Windows.Forms.Label()
        Me.lblDisplayMsg = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.tbPW = New System.Windows.Forms.TextBox()
        Me.lblPW = New System.Windows.Forms.Label()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'tbEName
        '
        Me.tbEName.Location = New System.Drawing.Point(127, 174)
        Me.tbEName.Name = "tbEName"
        Me.tbEName.Size = New System.Drawing.Size(193, 20)
        Me.tbEName.TabIndex = 3
        '
        'lblEmailName
        '
        Me.lblEmailName.AutoSize = True
        Me.lblEmailName.Location = New System.Drawing.Point(26, 177)
        Me.lblEmailName.Name = "lblEmailName"
        Me.lblEmailName.Size = New System.Drawing.Size(76, 13)
        Me.lblEmailName.TabIndex = 10
        Me.lblEmailName.Text = "Email Address:"
        '
        'tbLName
        '
        Me.tbLName.Location = New System.Drawing.Point(127, 149)
        Me.tbLName.Name = "tbLName"
        Me.tbLName.Size = New System.Drawing.Size(193, 20)
        Me.tbLName.TabIndex = 2
        '
        'lblLastName
        '
        Me.lblLastName.AutoSize = True
        Me.lblLastName.Location = New System.Drawing.Point(26, 151)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(61, 13)
        Me.lblLastName.TabIndex = 5
        Me.lblLastName.Text = "Last Name:"
        '
        'tbFName
        '
        Me.tbFName.Location = New System.Drawing.Point(127, 123)
        Me.tbFName.Name = "tbFName"
        Me.tbFName.Size = New System.Drawing.Size(193, 20)
        Me.tbFName.TabIndex = 1
        '
        'lblFName
        '
        Me.lblFName.AutoSize = True
        Me.lblFName.Location = New System.Drawing.Point(26, 125)
        Me.lblFName.Name = "lblFName"
        Me.lblFName.Size = New System.Drawing.Size(60, 13)
        Me.lblFName.TabIndex = 6
        Me.lblFName.Text = "First Name:"
        '
        'lblDisplayMsg
        '
        Me.lblDisplayMsg.Location = New System.Drawing.Point(17, 9)
        Me.lblDisplayMsg.Name = "lblDisplayMsg"
        Me.lblDisplayMsg.Size = New System.Drawing.Size(263, 75)
        Me.lblDisplayMsg.TabIndex = 11
        Me.lblDisplayMsg.Text = resources.GetString("lblDisplayMsg.Text")
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(158, 232)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 5
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(245, 232)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'tbPW
        '
        Me.tbPW.Location = New System.Drawing.Point(127, 200)
        Me.tbPW.Name = "tbPW"
        Me.tbPW.Size = New System.Drawing.Size(193, 20)
        Me.tbPW.TabIndex = 4
        '
        'lblPW
        '
        Me.lblPW.AutoSize = True
        Me.lblPW.Location = New System.Drawing.Point(26, 203)
        Me.lblPW.Name = "lblPW"
        Me.lblPW.Size = New System.Drawing.Size(99, 13)
        Me.lblPW.TabIndex = 13
        Me.lblPW.Text = "Account Password:"
        '
        'lblNote
        '
        Me.lblNote.Location = New System.Drawing.Point(18, 84)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(263, 36)
        Me.lblNote.TabIndex = 14
        Me.lblNote.Text = "When you send files to other Analyst Data Exchange users, this name will be displa" & _
    "yed:"
        '
        'frmUser
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(359, 267)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.tbPW)
        Me.Controls.Add(Me.lblPW)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lblDisplayMsg)
        Me.Controls.Add(Me.tbEName)
        Me.Controls.Add(Me.lblEmailName)
        Me.Controls.Add(Me.tbLName)
        Me.Controls.Add(Me.lblLastName)
        Me.Controls.Add(Me.tbFName)
        Me.Controls.Add(Me.lblFName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUser"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New User Setup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbEName As System.Windows.Forms.TextBox
    Friend WithEvents lblEmailName As System.Windows.Forms.Label
    Friend WithEvents tbLName As System.Windows.Forms.TextBox
    Friend WithEvents lblLastName As System.Windows.Forms.Label
    Friend WithEvents tbFName As System.Windows.Forms.TextBox
    Friend WithEvents lblFName As System.Windows.Forms.Label
    Friend WithEvents lblDisplayMsg As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tbPW As System.Windows.Forms.TextBox
    Friend WithEvents lblPW As System.Windows.Forms.Label
    Friend WithEvents lblNote As System.Windows.Forms.Label
End Class
