<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ProgressBar = New System.Windows.Forms.ProgressBar
        Me.btnExit = New System.Windows.Forms.Button
        Me.lbChkInt = New System.Windows.Forms.Label
        Me.btnSend = New System.Windows.Forms.Button
        Me.txtURL = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbCurStatus = New System.Windows.Forms.Label
        Me.txtDays = New System.Windows.Forms.TextBox
        Me.rbAvailable = New System.Windows.Forms.RadioButton
        Me.rbAlive = New System.Windows.Forms.RadioButton
        Me.lblUntil = New System.Windows.Forms.Label
        Me.txtCalls = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtTo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtFrom = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnAddBook = New System.Windows.Forms.Button
        Me.txtBody = New System.Windows.Forms.TextBox
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.txtSubject = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.DivLine = New System.Windows.Forms.Label
        Me.lblPWDesc = New System.Windows.Forms.Label
        Me.panList = New System.Windows.Forms.Panel
        Me.cbCloseWin = New System.Windows.Forms.CheckBox
        Me.tabType = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.fgNew = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.fgSaved = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.lblPW = New System.Windows.Forms.Label
        Me.txtReceivePW = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtReceiveEmail = New System.Windows.Forms.TextBox
        Me.SendPanel = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbMode = New System.Windows.Forms.Label
        Me.cbSendEmail = New System.Windows.Forms.CheckBox
        Me.HistoryPanel = New System.Windows.Forms.Panel
        Me.cmdDeleteSend = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtHistEmail = New System.Windows.Forms.TextBox
        Me.fgHist = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.Label11 = New System.Windows.Forms.Label
        Me.ReceivePanel = New System.Windows.Forms.Panel
        Me.cmdSelAll = New System.Windows.Forms.Button
        Me.lbRMode = New System.Windows.Forms.Label
        Me.cmdRemove = New System.Windows.Forms.Button
        Me.WsFileClient1 = New WSFileClient(Me.components)
        Me.panList.SuspendLayout()
        Me.tabType.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.fgNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.fgSaved, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SendPanel.SuspendLayout()
        Me.HistoryPanel.SuspendLayout()
        CType(Me.fgHist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReceivePanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProgressBar
        '
        Me.ProgressBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar.Location = New System.Drawing.Point(0, 501)
        Me.ProgressBar.Margin = New System.Windows.Forms.Padding(4)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(750, 17)
        Me.ProgressBar.TabIndex = 5
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Enabled = False
        Me.btnExit.Location = New System.Drawing.Point(621, 424)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 28)
        Me.btnExit.TabIndex = 11
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'lbChkInt
        '
        Me.lbChkInt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbChkInt.AutoSize = True
        Me.lbChkInt.Location = New System.Drawing.Point(273, 407)
        Me.lbChkInt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbChkInt.Name = "lbChkInt"
        Me.lbChkInt.Size = New System.Drawing.Size(13, 13)
        Me.lbChkInt.TabIndex = 20
        Me.lbChkInt.Text = "0"
        '
        'btnSend
        '
        Me.btnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSend.Location = New System.Drawing.Point(513, 424)
        Me.btnSend.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(100, 28)
        Me.btnSend.TabIndex = 10
        Me.btnSend.Text = "Send"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'txtURL
        '
        Me.txtURL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtURL.BackColor = System.Drawing.Color.LightGray
        Me.txtURL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtURL.Location = New System.Drawing.Point(58, 407)
        Me.txtURL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.ReadOnly = True
        Me.txtURL.Size = New System.Drawing.Size(207, 13)
        Me.txtURL.TabIndex = 10
        Me.txtURL.TabStop = False
        Me.txtURL.Text = "server name"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 407)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Server:"
        '
        'lbCurStatus
        '
        Me.lbCurStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbCurStatus.AutoSize = True
        Me.lbCurStatus.Location = New System.Drawing.Point(9, 455)
        Me.lbCurStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbCurStatus.Name = "lbCurStatus"
        Me.lbCurStatus.Size = New System.Drawing.Size(13, 13)
        Me.lbCurStatus.TabIndex = 22
        Me.lbCurStatus.Text = "0"
        '
        'txtDays
        '
        Me.txtDays.BackColor = System.Drawing.Color.White
        Me.txtDays.Location = New System.Drawing.Point(119, 312)
        Me.txtDays.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDays.Name = "txtDays"
        Me.txtDays.Size = New System.Drawing.Size(25, 20)
        Me.txtDays.TabIndex = 9
        Me.txtDays.Text = "14"
        '
        'rbAvailable
        '
        Me.rbAvailable.AutoSize = True
        Me.rbAvailable.Checked = True
        Me.rbAvailable.Location = New System.Drawing.Point(12, 314)
        Me.rbAvailable.Name = "rbAvailable"
        Me.rbAvailable.Size = New System.Drawing.Size(108, 17)
        Me.rbAvailable.TabIndex = 40
        Me.rbAvailable.TabStop = True
        Me.rbAvailable.Text = "Or keep available"
        Me.rbAvailable.UseVisualStyleBackColor = True
        '
        'rbAlive
        '
        Me.rbAlive.AutoSize = True
        Me.rbAlive.Location = New System.Drawing.Point(12, 293)
        Me.rbAlive.Name = "rbAlive"
        Me.rbAlive.Size = New System.Drawing.Size(102, 17)
        Me.rbAlive.TabIndex = 39
        Me.rbAlive.Text = "Download Once"
        Me.rbAlive.UseVisualStyleBackColor = True
        '
        'lblUntil
        '
        Me.lblUntil.AutoSize = True
        Me.lblUntil.Location = New System.Drawing.Point(143, 316)
        Me.lblUntil.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUntil.Name = "lblUntil"
        Me.lblUntil.Size = New System.Drawing.Size(108, 13)
        Me.lblUntil.TabIndex = 35
        Me.lblUntil.Text = "days, through 1/1/06"
        '
        'txtCalls
        '
        Me.txtCalls.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalls.Location = New System.Drawing.Point(146, 26)
        Me.txtCalls.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCalls.Name = "txtCalls"
        Me.txtCalls.ReadOnly = True
        Me.txtCalls.Size = New System.Drawing.Size(523, 20)
        Me.txtCalls.TabIndex = 37
        Me.txtCalls.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(9, 29)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 13)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "Test Name:"
        '
        'txtTo
        '
        Me.txtTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTo.BackColor = System.Drawing.Color.White
        Me.txtTo.Location = New System.Drawing.Point(146, 128)
        Me.txtTo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(523, 20)
        Me.txtTo.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 99)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 13)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "From (Email Address):"
        '
        'txtFrom
        '
        Me.txtFrom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFrom.BackColor = System.Drawing.Color.White
        Me.txtFrom.Location = New System.Drawing.Point(146, 96)
        Me.txtFrom.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Size = New System.Drawing.Size(523, 20)
        Me.txtFrom.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 131)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 13)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "To (Email Address):"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 222)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "Email Body:"
        '
        'btnAddBook
        '
        Me.btnAddBook.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddBook.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnAddBook.Image = My.Resources.Resources.NOTEBOOK
        Me.btnAddBook.Location = New System.Drawing.Point(677, 125)
        Me.btnAddBook.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAddBook.Name = "btnAddBook"
        Me.btnAddBook.Size = New System.Drawing.Size(26, 24)
        Me.btnAddBook.TabIndex = 3
        Me.btnAddBook.Text = "..."
        Me.btnAddBook.UseVisualStyleBackColor = False
        '
        'txtBody
        '
        Me.txtBody.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBody.BackColor = System.Drawing.Color.White
        Me.txtBody.Location = New System.Drawing.Point(146, 219)
        Me.txtBody.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBody.Multiline = True
        Me.txtBody.Name = "txtBody"
        Me.txtBody.Size = New System.Drawing.Size(523, 71)
        Me.txtBody.TabIndex = 6
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnBrowse.Enabled = False
        Me.btnBrowse.Image = My.Resources.Resources.FIND
        Me.btnBrowse.Location = New System.Drawing.Point(677, 52)
        Me.btnBrowse.Margin = New System.Windows.Forms.Padding(4)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(24, 24)
        Me.btnBrowse.TabIndex = 7
        Me.btnBrowse.TabStop = False
        Me.btnBrowse.Text = "..."
        Me.btnBrowse.UseVisualStyleBackColor = False
        Me.btnBrowse.Visible = False
        '
        'txtSubject
        '
        Me.txtSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubject.BackColor = System.Drawing.Color.White
        Me.txtSubject.Location = New System.Drawing.Point(146, 187)
        Me.txtSubject.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(523, 20)
        Me.txtSubject.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 162)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Email:"
        '
        'txtFileName
        '
        Me.txtFileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFileName.Location = New System.Drawing.Point(146, 54)
        Me.txtFileName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.Size = New System.Drawing.Size(523, 20)
        Me.txtFileName.TabIndex = 11
        Me.txtFileName.TabStop = False
        Me.txtFileName.Text = "sendfile.xml"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(9, 190)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 13)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Email Subject:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 58)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "File to Send:"
        '
        'DivLine
        '
        Me.DivLine.AutoSize = True
        Me.DivLine.Location = New System.Drawing.Point(9, 76)
        Me.DivLine.Name = "DivLine"
        Me.DivLine.Size = New System.Drawing.Size(649, 13)
        Me.DivLine.TabIndex = 38
        Me.DivLine.Text = "______________________________________________________________________________" & _
            "___________________________________"
        '
        'lblPWDesc
        '
        Me.lblPWDesc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPWDesc.AutoSize = True
        Me.lblPWDesc.Location = New System.Drawing.Point(299, 57)
        Me.lblPWDesc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPWDesc.Name = "lblPWDesc"
        Me.lblPWDesc.Size = New System.Drawing.Size(256, 13)
        Me.lblPWDesc.TabIndex = 35
        Me.lblPWDesc.Text = "(Provided in notification email as: Account Password)"
        '
        'panList
        '
        Me.panList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panList.Controls.Add(Me.cbCloseWin)
        Me.panList.Controls.Add(Me.tabType)
        Me.panList.Location = New System.Drawing.Point(16, 81)
        Me.panList.Name = "panList"
        Me.panList.Size = New System.Drawing.Size(703, 298)
        Me.panList.TabIndex = 34
        Me.panList.Visible = False
        '
        'cbCloseWin
        '
        Me.cbCloseWin.AutoSize = True
        Me.cbCloseWin.Checked = True
        Me.cbCloseWin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbCloseWin.Location = New System.Drawing.Point(14, 275)
        Me.cbCloseWin.Name = "cbCloseWin"
        Me.cbCloseWin.Size = New System.Drawing.Size(182, 17)
        Me.cbCloseWin.TabIndex = 34
        Me.cbCloseWin.Text = "Close when download completed"
        Me.cbCloseWin.UseVisualStyleBackColor = True
        '
        'tabType
        '
        Me.tabType.Controls.Add(Me.TabPage1)
        Me.tabType.Controls.Add(Me.TabPage2)
        Me.tabType.Location = New System.Drawing.Point(3, 3)
        Me.tabType.Name = "tabType"
        Me.tabType.SelectedIndex = 0
        Me.tabType.Size = New System.Drawing.Size(676, 266)
        Me.tabType.TabIndex = 33
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.fgNew)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(668, 240)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "New Files"
        '
        'fgNew
        '
        Me.fgNew.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.fgNew.AllowEditing = False
        Me.fgNew.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fgNew.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.fgNew.BackColor = System.Drawing.Color.OldLace
        Me.fgNew.ColumnInfo = "5,1,0,0,0,85,Columns:0{Width:28;Visible:False;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fgNew.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None
        Me.fgNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.fgNew.Location = New System.Drawing.Point(7, 7)
        Me.fgNew.Name = "fgNew"
        Me.fgNew.Rows.Count = 1
        Me.fgNew.Rows.DefaultSize = 17
        Me.fgNew.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.fgNew.Size = New System.Drawing.Size(655, 230)
        Me.fgNew.StyleInfo = resources.GetString("fgNew.StyleInfo")
        Me.fgNew.TabIndex = 27
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.fgSaved)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(668, 240)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Saved Files"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'fgSaved
        '
        Me.fgSaved.AllowEditing = False
        Me.fgSaved.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fgSaved.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.fgSaved.BackColor = System.Drawing.Color.Linen
        Me.fgSaved.ColumnInfo = "5,1,0,0,0,85,Columns:0{Width:28;Visible:False;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fgSaved.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None
        Me.fgSaved.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.fgSaved.Location = New System.Drawing.Point(7, 7)
        Me.fgSaved.Name = "fgSaved"
        Me.fgSaved.Rows.Count = 1
        Me.fgSaved.Rows.DefaultSize = 17
        Me.fgSaved.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.fgSaved.Size = New System.Drawing.Size(655, 230)
        Me.fgSaved.StyleInfo = resources.GetString("fgSaved.StyleInfo")
        Me.fgSaved.TabIndex = 28
        '
        'lblPW
        '
        Me.lblPW.AutoSize = True
        Me.lblPW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPW.Location = New System.Drawing.Point(13, 57)
        Me.lblPW.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPW.Name = "lblPW"
        Me.lblPW.Size = New System.Drawing.Size(116, 13)
        Me.lblPW.TabIndex = 27
        Me.lblPW.Text = "Account Password:"
        '
        'txtReceivePW
        '
        Me.txtReceivePW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtReceivePW.BackColor = System.Drawing.Color.White
        Me.txtReceivePW.Location = New System.Drawing.Point(150, 54)
        Me.txtReceivePW.Margin = New System.Windows.Forms.Padding(4)
        Me.txtReceivePW.Name = "txtReceivePW"
        Me.txtReceivePW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtReceivePW.Size = New System.Drawing.Size(141, 20)
        Me.txtReceivePW.TabIndex = 25
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(13, 29)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 13)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Your Email Address:"
        '
        'txtReceiveEmail
        '
        Me.txtReceiveEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtReceiveEmail.BackColor = System.Drawing.Color.White
        Me.txtReceiveEmail.Location = New System.Drawing.Point(150, 26)
        Me.txtReceiveEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.txtReceiveEmail.Name = "txtReceiveEmail"
        Me.txtReceiveEmail.Size = New System.Drawing.Size(493, 20)
        Me.txtReceiveEmail.TabIndex = 24
        '
        'SendPanel
        '
        Me.SendPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SendPanel.Controls.Add(Me.Label9)
        Me.SendPanel.Controls.Add(Me.lbMode)
        Me.SendPanel.Controls.Add(Me.txtDays)
        Me.SendPanel.Controls.Add(Me.txtCalls)
        Me.SendPanel.Controls.Add(Me.rbAvailable)
        Me.SendPanel.Controls.Add(Me.DivLine)
        Me.SendPanel.Controls.Add(Me.rbAlive)
        Me.SendPanel.Controls.Add(Me.lblUntil)
        Me.SendPanel.Controls.Add(Me.Label2)
        Me.SendPanel.Controls.Add(Me.Label7)
        Me.SendPanel.Controls.Add(Me.txtFileName)
        Me.SendPanel.Controls.Add(Me.txtBody)
        Me.SendPanel.Controls.Add(Me.Label10)
        Me.SendPanel.Controls.Add(Me.txtSubject)
        Me.SendPanel.Controls.Add(Me.Label6)
        Me.SendPanel.Controls.Add(Me.Label4)
        Me.SendPanel.Controls.Add(Me.txtTo)
        Me.SendPanel.Controls.Add(Me.btnBrowse)
        Me.SendPanel.Controls.Add(Me.Label3)
        Me.SendPanel.Controls.Add(Me.btnAddBook)
        Me.SendPanel.Controls.Add(Me.txtFrom)
        Me.SendPanel.Controls.Add(Me.Label5)
        Me.SendPanel.Controls.Add(Me.cbSendEmail)
        Me.SendPanel.Location = New System.Drawing.Point(0, 23)
        Me.SendPanel.Name = "SendPanel"
        Me.SendPanel.Size = New System.Drawing.Size(748, 377)
        Me.SendPanel.TabIndex = 37
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 147)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(134, 13)
        Me.Label9.TabIndex = 43
        Me.Label9.Text = "(separate with semi-colons)"
        '
        'lbMode
        '
        Me.lbMode.AutoSize = True
        Me.lbMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMode.Location = New System.Drawing.Point(7, 7)
        Me.lbMode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbMode.Name = "lbMode"
        Me.lbMode.Size = New System.Drawing.Size(81, 13)
        Me.lbMode.TabIndex = 41
        Me.lbMode.Text = "SEND MODE"
        '
        'cbSendEmail
        '
        Me.cbSendEmail.AutoSize = True
        Me.cbSendEmail.Checked = True
        Me.cbSendEmail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSendEmail.Location = New System.Drawing.Point(146, 161)
        Me.cbSendEmail.Name = "cbSendEmail"
        Me.cbSendEmail.Size = New System.Drawing.Size(113, 17)
        Me.cbSendEmail.TabIndex = 42
        Me.cbSendEmail.Text = "Send Email Notice"
        Me.cbSendEmail.UseVisualStyleBackColor = True
        '
        'HistoryPanel
        '
        Me.HistoryPanel.BackColor = System.Drawing.Color.LightGray
        Me.HistoryPanel.Controls.Add(Me.cmdDeleteSend)
        Me.HistoryPanel.Controls.Add(Me.Label13)
        Me.HistoryPanel.Controls.Add(Me.Label12)
        Me.HistoryPanel.Controls.Add(Me.txtHistEmail)
        Me.HistoryPanel.Controls.Add(Me.fgHist)
        Me.HistoryPanel.Controls.Add(Me.Label11)
        Me.HistoryPanel.Location = New System.Drawing.Point(82, 3)
        Me.HistoryPanel.Name = "HistoryPanel"
        Me.HistoryPanel.Size = New System.Drawing.Size(748, 397)
        Me.HistoryPanel.TabIndex = 40
        '
        'cmdDeleteSend
        '
        Me.cmdDeleteSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDeleteSend.Location = New System.Drawing.Point(646, 355)
        Me.cmdDeleteSend.Name = "cmdDeleteSend"
        Me.cmdDeleteSend.Size = New System.Drawing.Size(75, 23)
        Me.cmdDeleteSend.TabIndex = 48
        Me.cmdDeleteSend.Text = "Delete"
        Me.cmdDeleteSend.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(12, 360)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(513, 31)
        Me.Label13.TabIndex = 47
        Me.Label13.Text = "Use Ctrl + click to select/deselect rows and then click Delete button to recall r" & _
            "ows before they are downloaded."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(35, 25)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 13)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "Your Email Address:"
        '
        'txtHistEmail
        '
        Me.txtHistEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHistEmail.BackColor = System.Drawing.Color.White
        Me.txtHistEmail.Enabled = False
        Me.txtHistEmail.Location = New System.Drawing.Point(172, 22)
        Me.txtHistEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHistEmail.Name = "txtHistEmail"
        Me.txtHistEmail.ReadOnly = True
        Me.txtHistEmail.Size = New System.Drawing.Size(440, 20)
        Me.txtHistEmail.TabIndex = 45
        '
        'fgHist
        '
        Me.fgHist.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.fgHist.AllowEditing = False
        Me.fgHist.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fgHist.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.fgHist.BackColor = System.Drawing.Color.OldLace
        Me.fgHist.ColumnInfo = "5,1,0,0,0,85,Columns:0{Width:28;Visible:False;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fgHist.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None
        Me.fgHist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.fgHist.Location = New System.Drawing.Point(14, 52)
        Me.fgHist.Name = "fgHist"
        Me.fgHist.Rows.Count = 1
        Me.fgHist.Rows.DefaultSize = 17
        Me.fgHist.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.fgHist.Size = New System.Drawing.Size(714, 299)
        Me.fgHist.StyleInfo = resources.GetString("fgHist.StyleInfo")
        Me.fgHist.TabIndex = 44
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(12, 7)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(102, 13)
        Me.Label11.TabIndex = 43
        Me.Label11.Text = "HISTORY MODE"
        '
        'ReceivePanel
        '
        Me.ReceivePanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReceivePanel.Controls.Add(Me.cmdSelAll)
        Me.ReceivePanel.Controls.Add(Me.lblPWDesc)
        Me.ReceivePanel.Controls.Add(Me.Label8)
        Me.ReceivePanel.Controls.Add(Me.panList)
        Me.ReceivePanel.Controls.Add(Me.txtReceiveEmail)
        Me.ReceivePanel.Controls.Add(Me.lblPW)
        Me.ReceivePanel.Controls.Add(Me.txtReceivePW)
        Me.ReceivePanel.Controls.Add(Me.lbRMode)
        Me.ReceivePanel.Location = New System.Drawing.Point(15, 12)
        Me.ReceivePanel.Name = "ReceivePanel"
        Me.ReceivePanel.Size = New System.Drawing.Size(748, 382)
        Me.ReceivePanel.TabIndex = 38
        '
        'cmdSelAll
        '
        Me.cmdSelAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdSelAll.Location = New System.Drawing.Point(150, 52)
        Me.cmdSelAll.Name = "cmdSelAll"
        Me.cmdSelAll.Size = New System.Drawing.Size(141, 23)
        Me.cmdSelAll.TabIndex = 43
        Me.cmdSelAll.Text = "Select All"
        Me.cmdSelAll.UseVisualStyleBackColor = True
        Me.cmdSelAll.Visible = False
        '
        'lbRMode
        '
        Me.lbRMode.AutoSize = True
        Me.lbRMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRMode.Location = New System.Drawing.Point(7, 7)
        Me.lbRMode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbRMode.Name = "lbRMode"
        Me.lbRMode.Size = New System.Drawing.Size(100, 13)
        Me.lbRMode.TabIndex = 42
        Me.lbRMode.Text = "RECEIVE MODE"
        '
        'cmdRemove
        '
        Me.cmdRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdRemove.Location = New System.Drawing.Point(39, 424)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(75, 23)
        Me.cmdRemove.TabIndex = 39
        Me.cmdRemove.Text = "Remove"
        Me.cmdRemove.UseVisualStyleBackColor = True
        Me.cmdRemove.Visible = False
        '
        'WsFileClient1
        '
        Me.WsFileClient1.ChunkSize = 20000
        Me.WsFileClient1.DestinationFileName = Nothing
        Me.WsFileClient1.SourceStream = Nothing
        Me.WsFileClient1.State = State.Dormant
        Me.WsFileClient1.URL = Nothing
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(750, 518)
        Me.ControlBox = False
        Me.Controls.Add(Me.HistoryPanel)
        Me.Controls.Add(Me.cmdRemove)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.txtURL)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ReceivePanel)
        Me.Controls.Add(Me.lbChkInt)
        Me.Controls.Add(Me.lbCurStatus)
        Me.Controls.Add(Me.SendPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(741, 463)
        Me.Name = "frmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Analyst Data Exchange"
        Me.panList.ResumeLayout(False)
        Me.panList.PerformLayout()
        Me.tabType.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.fgNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.fgSaved, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SendPanel.ResumeLayout(False)
        Me.SendPanel.PerformLayout()
        Me.HistoryPanel.ResumeLayout(False)
        Me.HistoryPanel.PerformLayout()
        CType(Me.fgHist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReceivePanel.ResumeLayout(False)
        Me.ReceivePanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents lbCurStatus As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lbChkInt As System.Windows.Forms.Label
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtURL As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WsFileClient1 As WSFileClient
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFrom As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents txtBody As System.Windows.Forms.TextBox
    Friend WithEvents btnAddBook As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtDays As System.Windows.Forms.TextBox
    Friend WithEvents lblUntil As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtReceiveEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblPW As System.Windows.Forms.Label
    Friend WithEvents txtReceivePW As System.Windows.Forms.TextBox
    Friend WithEvents txtCalls As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DivLine As System.Windows.Forms.Label
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents panList As System.Windows.Forms.Panel
    Friend WithEvents lblPWDesc As System.Windows.Forms.Label
    Friend WithEvents rbAlive As System.Windows.Forms.RadioButton
    Friend WithEvents rbAvailable As System.Windows.Forms.RadioButton
    Friend WithEvents tabType As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents SendPanel As System.Windows.Forms.Panel
    Friend WithEvents ReceivePanel As System.Windows.Forms.Panel
    Friend WithEvents lbMode As System.Windows.Forms.Label
    Friend WithEvents lbRMode As System.Windows.Forms.Label
    Friend WithEvents cbSendEmail As System.Windows.Forms.CheckBox
    Friend WithEvents cmdRemove As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents fgNew As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents fgSaved As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents cbCloseWin As System.Windows.Forms.CheckBox
    Friend WithEvents cmdSelAll As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents HistoryPanel As System.Windows.Forms.Panel
    Friend WithEvents fgHist As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtHistEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmdDeleteSend As System.Windows.Forms.Button

End Class
