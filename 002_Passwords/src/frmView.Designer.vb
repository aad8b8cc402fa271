<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmView
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdAceptar = New System.Windows.Forms.Button()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.lblUser = New System.Windows.Forms.Label()
        Me.lblDetail = New System.Windows.Forms.Label()
        Me.txtDetail = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.chkHide = New System.Windows.Forms.CheckBox()
        Me.cmdCopyName = New System.Windows.Forms.Button()
        Me.cmdCopyDetail = New System.Windows.Forms.Button()
        Me.cmdCopyUser = New System.Windows.Forms.Button()
        Me.cmdCopyPass = New System.Windows.Forms.Button()
        Me.txtExtraInfo = New System.Windows.Forms.TextBox()
        Me.lblExtraInfo = New System.Windows.Forms.Label()
        Me.cmdCopyExtraInfo = New System.Windows.Forms.Button()
        Me.chkHideExtraInfo = New System.Windows.Forms.CheckBox()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmdAceptar
        '
        Me.cmdAceptar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAceptar.Location = New System.Drawing.Point(276, 209)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(75, 23)
        Me.cmdAceptar.TabIndex = 6
        Me.cmdAceptar.Text = "OK"
        Me.cmdAceptar.UseVisualStyleBackColor = True
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(82, 84)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.ReadOnly = True
        Me.txtUser.Size = New System.Drawing.Size(109, 20)
        Me.txtUser.TabIndex = 8
        '
        'lblUser
        '
        Me.lblUser.AutoSize = True
        Me.lblUser.Location = New System.Drawing.Point(9, 84)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(29, 13)
        Me.lblUser.TabIndex = 16
        Me.lblUser.Text = "User"
        '
        'lblDetail
        '
        Me.lblDetail.AutoSize = True
        Me.lblDetail.Location = New System.Drawing.Point(9, 41)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Size = New System.Drawing.Size(67, 13)
        Me.lblDetail.TabIndex = 14
        Me.lblDetail.Text = "Detail / URL"
        '
        'txtDetail
        '
        Me.txtDetail.Location = New System.Drawing.Point(82, 38)
        Me.txtDetail.Multiline = True
        Me.txtDetail.Name = "txtDetail"
        Me.txtDetail.ReadOnly = True
        Me.txtDetail.Size = New System.Drawing.Size(211, 40)
        Me.txtDetail.TabIndex = 7
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(82, 110)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.ReadOnly = True
        Me.txtPassword.Size = New System.Drawing.Size(109, 20)
        Me.txtPassword.TabIndex = 9
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(9, 113)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(53, 13)
        Me.lblPassword.TabIndex = 11
        Me.lblPassword.Text = "Password"
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(82, 12)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.ReadOnly = True
        Me.txtNombre.Size = New System.Drawing.Size(211, 20)
        Me.txtNombre.TabIndex = 6
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(9, 15)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(35, 13)
        Me.lblName.TabIndex = 9
        Me.lblName.Text = "Name"
        '
        'chkHide
        '
        Me.chkHide.AutoSize = True
        Me.chkHide.Checked = True
        Me.chkHide.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHide.Location = New System.Drawing.Point(197, 112)
        Me.chkHide.Name = "chkHide"
        Me.chkHide.Size = New System.Drawing.Size(96, 17)
        Me.chkHide.TabIndex = 11
        Me.chkHide.Text = "Hide password"
        Me.chkHide.UseVisualStyleBackColor = True
        '
        'cmdCopyName
        '
        Me.cmdCopyName.Location = New System.Drawing.Point(299, 10)
        Me.cmdCopyName.Name = "cmdCopyName"
        Me.cmdCopyName.Size = New System.Drawing.Size(52, 23)
        Me.cmdCopyName.TabIndex = 0
        Me.cmdCopyName.Text = "Copy"
        Me.cmdCopyName.UseVisualStyleBackColor = True
        '
        'cmdCopyDetail
        '
        Me.cmdCopyDetail.Location = New System.Drawing.Point(299, 39)
        Me.cmdCopyDetail.Name = "cmdCopyDetail"
        Me.cmdCopyDetail.Size = New System.Drawing.Size(52, 23)
        Me.cmdCopyDetail.TabIndex = 1
        Me.cmdCopyDetail.Text = "Copy"
        Me.cmdCopyDetail.UseVisualStyleBackColor = True
        '
        'cmdCopyUser
        '
        Me.cmdCopyUser.Location = New System.Drawing.Point(299, 80)
        Me.cmdCopyUser.Name = "cmdCopyUser"
        Me.cmdCopyUser.Size = New System.Drawing.Size(52, 23)
        Me.cmdCopyUser.TabIndex = 2
        Me.cmdCopyUser.Text = "Copy"
        Me.cmdCopyUser.UseVisualStyleBackColor = True
        '
        'cmdCopyPass
        '
        Me.cmdCopyPass.Location = New System.Drawing.Point(299, 108)
        Me.cmdCopyPass.Name = "cmdCopyPass"
        Me.cmdCopyPass.Size = New System.Drawing.Size(52, 23)
        Me.cmdCopyPass.TabIndex = 3
        Me.cmdCopyPass.Text = "Copy"
        Me.cmdCopyPass.UseVisualStyleBackColor = True
        '
        'txtExtraInfo
        '
        Me.txtExtraInfo.Location = New System.Drawing.Point(82, 136)
        Me.txtExtraInfo.Multiline = True
        Me.txtExtraInfo.Name = "txtExtraInfo"
        Me.txtExtraInfo.ReadOnly = True
        Me.txtExtraInfo.Size = New System.Drawing.Size(211, 67)
        Me.txtExtraInfo.TabIndex = 10
        '
        'lblExtraInfo
        '
        Me.lblExtraInfo.AutoSize = True
        Me.lblExtraInfo.Location = New System.Drawing.Point(9, 149)
        Me.lblExtraInfo.Name = "lblExtraInfo"
        Me.lblExtraInfo.Size = New System.Drawing.Size(51, 13)
        Me.lblExtraInfo.TabIndex = 23
        Me.lblExtraInfo.Text = "Extra info"
        '
        'cmdCopyExtraInfo
        '
        Me.cmdCopyExtraInfo.Location = New System.Drawing.Point(299, 144)
        Me.cmdCopyExtraInfo.Name = "cmdCopyExtraInfo"
        Me.cmdCopyExtraInfo.Size = New System.Drawing.Size(52, 23)
        Me.cmdCopyExtraInfo.TabIndex = 4
        Me.cmdCopyExtraInfo.Text = "Copy"
        Me.cmdCopyExtraInfo.UseVisualStyleBackColor = True
        '
        'chkHideExtraInfo
        '
        Me.chkHideExtraInfo.AutoSize = True
        Me.chkHideExtraInfo.Checked = True
        Me.chkHideExtraInfo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHideExtraInfo.Location = New System.Drawing.Point(82, 209)
        Me.chkHideExtraInfo.Name = "chkHideExtraInfo"
        Me.chkHideExtraInfo.Size = New System.Drawing.Size(94, 17)
        Me.chkHideExtraInfo.TabIndex = 24
        Me.chkHideExtraInfo.Text = "Hide extra info"
        Me.chkHideExtraInfo.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdEdit.Location = New System.Drawing.Point(195, 209)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(75, 23)
        Me.cmdEdit.TabIndex = 5
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'frmView
        '
        Me.AcceptButton = Me.cmdAceptar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdAceptar
        Me.ClientSize = New System.Drawing.Size(359, 247)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.chkHideExtraInfo)
        Me.Controls.Add(Me.cmdCopyExtraInfo)
        Me.Controls.Add(Me.lblExtraInfo)
        Me.Controls.Add(Me.txtExtraInfo)
        Me.Controls.Add(Me.cmdCopyPass)
        Me.Controls.Add(Me.cmdCopyUser)
        Me.Controls.Add(Me.cmdCopyDetail)
        Me.Controls.Add(Me.cmdCopyName)
        Me.Controls.Add(Me.chkHide)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.lblUser)
        Me.Controls.Add(Me.lblDetail)
        Me.Controls.Add(Me.txtDetail)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.cmdAceptar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmView"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "View pass"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdAceptar As System.Windows.Forms.Button
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents lblDetail As System.Windows.Forms.Label
    Friend WithEvents txtDetail As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents chkHide As System.Windows.Forms.CheckBox
    Friend WithEvents cmdCopyName As System.Windows.Forms.Button
    Friend WithEvents cmdCopyDetail As System.Windows.Forms.Button
    Friend WithEvents cmdCopyUser As System.Windows.Forms.Button
    Friend WithEvents cmdCopyPass As System.Windows.Forms.Button
    Friend WithEvents txtExtraInfo As System.Windows.Forms.TextBox
    Friend WithEvents lblExtraInfo As System.Windows.Forms.Label
    Friend WithEvents cmdCopyExtraInfo As System.Windows.Forms.Button
    Friend WithEvents chkHideExtraInfo As System.Windows.Forms.CheckBox
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
End Class
