<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.lst = New System.Windows.Forms.ListBox
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.cmdConfig = New System.Windows.Forms.Button
        Me.lblAuthor = New System.Windows.Forms.Label
        Me.mnu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenURLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGetDetail = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyUserNameToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGetPassword = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRemove = New System.Windows.Forms.ToolStripMenuItem
        Me.chkAlwaysOnTop = New System.Windows.Forms.CheckBox
        Me.tim = New System.Windows.Forms.Timer(Me.components)
        Me.cmdToDo = New System.Windows.Forms.Button
        Me.lblSearch = New System.Windows.Forms.Label
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.lnkCheckForUpdates = New System.Windows.Forms.LinkLabel
        Me.btnImpExp = New System.Windows.Forms.Button
        Me.mnu.SuspendLayout()
        Me.SuspendLayout()
        '
        'lst
        '
        Me.lst.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lst.FormattingEnabled = True
        Me.lst.Location = New System.Drawing.Point(13, 56)
        Me.lst.Name = "lst"
        Me.lst.Size = New System.Drawing.Size(251, 524)
        Me.lst.TabIndex = 5
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(12, 5)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(41, 23)
        Me.cmdAdd.TabIndex = 1
        Me.cmdAdd.Text = "Add"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'cmdConfig
        '
        Me.cmdConfig.Location = New System.Drawing.Point(205, 5)
        Me.cmdConfig.Name = "cmdConfig"
        Me.cmdConfig.Size = New System.Drawing.Size(58, 23)
        Me.cmdConfig.TabIndex = 3
        Me.cmdConfig.Text = "Config"
        Me.cmdConfig.UseVisualStyleBackColor = True
        '
        'lblAuthor
        '
        Me.lblAuthor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAuthor.AutoSize = True
        Me.lblAuthor.Location = New System.Drawing.Point(10, 611)
        Me.lblAuthor.Name = "lblAuthor"
        Me.lblAuthor.Size = New System.Drawing.Size(37, 13)
        Me.lblAuthor.TabIndex = 5
        Me.lblAuthor.Text = "v1.7.2"
        '
        'mnu
        '
        Me.mnu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewToolStripMenuItem, Me.OpenURLToolStripMenuItem, Me.mnuEdit, Me.mnuGetDetail, Me.CopyUserNameToClipboardToolStripMenuItem, Me.mnuGetPassword, Me.mnuRemove})
        Me.mnu.Name = "mnu"
        Me.mnu.Size = New System.Drawing.Size(230, 158)
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'OpenURLToolStripMenuItem
        '
        Me.OpenURLToolStripMenuItem.Name = "OpenURLToolStripMenuItem"
        Me.OpenURLToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.OpenURLToolStripMenuItem.Text = "Open URL"
        '
        'mnuEdit
        '
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(229, 22)
        Me.mnuEdit.Text = "Edit"
        '
        'mnuGetDetail
        '
        Me.mnuGetDetail.Name = "mnuGetDetail"
        Me.mnuGetDetail.Size = New System.Drawing.Size(229, 22)
        Me.mnuGetDetail.Text = "Copy detail to Clipboard"
        '
        'CopyUserNameToClipboardToolStripMenuItem
        '
        Me.CopyUserNameToClipboardToolStripMenuItem.Name = "CopyUserNameToClipboardToolStripMenuItem"
        Me.CopyUserNameToClipboardToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.CopyUserNameToClipboardToolStripMenuItem.Text = "Copy user name to Clipboard"
        '
        'mnuGetPassword
        '
        Me.mnuGetPassword.Name = "mnuGetPassword"
        Me.mnuGetPassword.Size = New System.Drawing.Size(229, 22)
        Me.mnuGetPassword.Text = "Copy password to Clipboard"
        '
        'mnuRemove
        '
        Me.mnuRemove.Name = "mnuRemove"
        Me.mnuRemove.Size = New System.Drawing.Size(229, 22)
        Me.mnuRemove.Text = "Remove"
        '
        'chkAlwaysOnTop
        '
        Me.chkAlwaysOnTop.AutoSize = True
        Me.chkAlwaysOnTop.Checked = True
        Me.chkAlwaysOnTop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAlwaysOnTop.Location = New System.Drawing.Point(205, 33)
        Me.chkAlwaysOnTop.Name = "chkAlwaysOnTop"
        Me.chkAlwaysOnTop.Size = New System.Drawing.Size(58, 17)
        Me.chkAlwaysOnTop.TabIndex = 6
        Me.chkAlwaysOnTop.Text = "On top"
        Me.chkAlwaysOnTop.UseVisualStyleBackColor = True
        '
        'tim
        '
        Me.tim.Interval = 5000
        '
        'cmdToDo
        '
        Me.cmdToDo.Location = New System.Drawing.Point(150, 5)
        Me.cmdToDo.Name = "cmdToDo"
        Me.cmdToDo.Size = New System.Drawing.Size(49, 23)
        Me.cmdToDo.TabIndex = 2
        Me.cmdToDo.Text = "Notes"
        Me.cmdToDo.UseVisualStyleBackColor = True
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Location = New System.Drawing.Point(10, 37)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(44, 13)
        Me.lblSearch.TabIndex = 9
        Me.lblSearch.Text = "Search:"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(59, 33)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(140, 20)
        Me.txtSearch.TabIndex = 0
        '
        'lnkCheckForUpdates
        '
        Me.lnkCheckForUpdates.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkCheckForUpdates.AutoSize = True
        Me.lnkCheckForUpdates.Location = New System.Drawing.Point(170, 611)
        Me.lnkCheckForUpdates.Name = "lnkCheckForUpdates"
        Me.lnkCheckForUpdates.Size = New System.Drawing.Size(94, 13)
        Me.lnkCheckForUpdates.TabIndex = 10
        Me.lnkCheckForUpdates.TabStop = True
        Me.lnkCheckForUpdates.Text = "Check for updates"
        '
        'btnImpExp
        '
        Me.btnImpExp.Location = New System.Drawing.Point(59, 5)
        Me.btnImpExp.Name = "btnImpExp"
        Me.btnImpExp.Size = New System.Drawing.Size(85, 23)
        Me.btnImpExp.TabIndex = 12
        Me.btnImpExp.Text = "Im / Ex port"
        Me.btnImpExp.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(276, 629)
        Me.Controls.Add(Me.btnImpExp)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.cmdToDo)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.lnkCheckForUpdates)
        Me.Controls.Add(Me.lblAuthor)
        Me.Controls.Add(Me.lst)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.chkAlwaysOnTop)
        Me.Controls.Add(Me.cmdConfig)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(265, 268)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Passwords"
        Me.TopMost = True
        Me.mnu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lst As System.Windows.Forms.ListBox
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdConfig As System.Windows.Forms.Button
    Friend WithEvents lblAuthor As System.Windows.Forms.Label
    Friend WithEvents mnu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuGetDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGetPassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRemove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkAlwaysOnTop As System.Windows.Forms.CheckBox
    Friend WithEvents tim As System.Windows.Forms.Timer
    Friend WithEvents cmdToDo As System.Windows.Forms.Button
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents lnkCheckForUpdates As System.Windows.Forms.LinkLabel
    Friend WithEvents CopyUserNameToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenURLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnImpExp As System.Windows.Forms.Button
End Class
