<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUsersOptions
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
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabGebruikers = New System.Windows.Forms.TabPage
        Me.picDisplayPicture = New System.Windows.Forms.PictureBox
        Me.btnRemoveUser = New System.Windows.Forms.Button
        Me.btnAddUser = New System.Windows.Forms.Button
        Me.lstUsers = New System.Windows.Forms.ListView
        Me.clmUserName = New System.Windows.Forms.ColumnHeader
        Me.clmPath = New System.Windows.Forms.ColumnHeader
        Me.tabOpties = New System.Windows.Forms.TabPage
        Me.grpLoginStyle = New System.Windows.Forms.GroupBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.rdoLoginStyleList = New System.Windows.Forms.RadioButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.rdoLoginStyleDP = New System.Windows.Forms.RadioButton
        Me.chkEnableUserAccounts = New System.Windows.Forms.CheckBox
        Me.btnSubmit = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.tabGebruikers.SuspendLayout()
        CType(Me.picDisplayPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOpties.SuspendLayout()
        Me.grpLoginStyle.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tabOpties)
        Me.TabControl1.Controls.Add(Me.tabGebruikers)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(379, 278)
        Me.TabControl1.TabIndex = 0
        '
        'tabGebruikers
        '
        Me.tabGebruikers.Controls.Add(Me.picDisplayPicture)
        Me.tabGebruikers.Controls.Add(Me.btnRemoveUser)
        Me.tabGebruikers.Controls.Add(Me.btnAddUser)
        Me.tabGebruikers.Controls.Add(Me.lstUsers)
        Me.tabGebruikers.Location = New System.Drawing.Point(4, 22)
        Me.tabGebruikers.Name = "tabGebruikers"
        Me.tabGebruikers.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGebruikers.Size = New System.Drawing.Size(371, 252)
        Me.tabGebruikers.TabIndex = 0
        Me.tabGebruikers.Text = "Gebruikers"
        Me.tabGebruikers.UseVisualStyleBackColor = True
        '
        'picDisplayPicture
        '
        Me.picDisplayPicture.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picDisplayPicture.Location = New System.Drawing.Point(268, 64)
        Me.picDisplayPicture.Name = "picDisplayPicture"
        Me.picDisplayPicture.Size = New System.Drawing.Size(96, 96)
        Me.picDisplayPicture.TabIndex = 3
        Me.picDisplayPicture.TabStop = False
        '
        'btnRemoveUser
        '
        Me.btnRemoveUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveUser.Location = New System.Drawing.Point(268, 35)
        Me.btnRemoveUser.Name = "btnRemoveUser"
        Me.btnRemoveUser.Size = New System.Drawing.Size(96, 23)
        Me.btnRemoveUser.TabIndex = 2
        Me.btnRemoveUser.Text = "Verwijderen"
        Me.btnRemoveUser.UseVisualStyleBackColor = True
        '
        'btnAddUser
        '
        Me.btnAddUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddUser.Location = New System.Drawing.Point(268, 6)
        Me.btnAddUser.Name = "btnAddUser"
        Me.btnAddUser.Size = New System.Drawing.Size(96, 23)
        Me.btnAddUser.TabIndex = 1
        Me.btnAddUser.Text = "Toevoegen"
        Me.btnAddUser.UseVisualStyleBackColor = True
        '
        'lstUsers
        '
        Me.lstUsers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstUsers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmUserName, Me.clmPath})
        Me.lstUsers.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstUsers.Location = New System.Drawing.Point(6, 6)
        Me.lstUsers.Name = "lstUsers"
        Me.lstUsers.Size = New System.Drawing.Size(256, 240)
        Me.lstUsers.TabIndex = 0
        Me.lstUsers.UseCompatibleStateImageBehavior = False
        Me.lstUsers.View = System.Windows.Forms.View.Details
        '
        'clmUserName
        '
        Me.clmUserName.Text = "Gebruikersnaam"
        Me.clmUserName.Width = 118
        '
        'clmPath
        '
        Me.clmPath.Text = "Locatie"
        Me.clmPath.Width = 121
        '
        'tabOpties
        '
        Me.tabOpties.Controls.Add(Me.grpLoginStyle)
        Me.tabOpties.Controls.Add(Me.chkEnableUserAccounts)
        Me.tabOpties.Location = New System.Drawing.Point(4, 22)
        Me.tabOpties.Name = "tabOpties"
        Me.tabOpties.Padding = New System.Windows.Forms.Padding(3)
        Me.tabOpties.Size = New System.Drawing.Size(371, 252)
        Me.tabOpties.TabIndex = 1
        Me.tabOpties.Text = "Opties"
        Me.tabOpties.UseVisualStyleBackColor = True
        '
        'grpLoginStyle
        '
        Me.grpLoginStyle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpLoginStyle.Controls.Add(Me.PictureBox3)
        Me.grpLoginStyle.Controls.Add(Me.rdoLoginStyleList)
        Me.grpLoginStyle.Controls.Add(Me.PictureBox1)
        Me.grpLoginStyle.Controls.Add(Me.rdoLoginStyleDP)
        Me.grpLoginStyle.Location = New System.Drawing.Point(6, 29)
        Me.grpLoginStyle.Name = "grpLoginStyle"
        Me.grpLoginStyle.Size = New System.Drawing.Size(359, 88)
        Me.grpLoginStyle.TabIndex = 1
        Me.grpLoginStyle.TabStop = False
        Me.grpLoginStyle.Text = "Indeling loginscherm"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = Global.UserAccounts.My.Resources.Resources.opt_loginstyle_2
        Me.PictureBox3.Location = New System.Drawing.Point(145, 42)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(54, 22)
        Me.PictureBox3.TabIndex = 5
        Me.PictureBox3.TabStop = False
        '
        'rdoLoginStyleList
        '
        Me.rdoLoginStyleList.AutoSize = True
        Me.rdoLoginStyleList.Location = New System.Drawing.Point(145, 19)
        Me.rdoLoginStyleList.Name = "rdoLoginStyleList"
        Me.rdoLoginStyleList.Size = New System.Drawing.Size(111, 17)
        Me.rdoLoginStyleList.TabIndex = 4
        Me.rdoLoginStyleList.TabStop = True
        Me.rdoLoginStyleList.Text = "Zonder afbeelding"
        Me.rdoLoginStyleList.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.UserAccounts.My.Resources.Resources.opt_loginstyle_1
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(24, 42)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(54, 29)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'rdoLoginStyleDP
        '
        Me.rdoLoginStyleDP.AutoSize = True
        Me.rdoLoginStyleDP.Location = New System.Drawing.Point(6, 19)
        Me.rdoLoginStyleDP.Name = "rdoLoginStyleDP"
        Me.rdoLoginStyleDP.Size = New System.Drawing.Size(95, 17)
        Me.rdoLoginStyleDP.TabIndex = 0
        Me.rdoLoginStyleDP.TabStop = True
        Me.rdoLoginStyleDP.Text = "Met afbeelding"
        Me.rdoLoginStyleDP.UseVisualStyleBackColor = True
        '
        'chkEnableUserAccounts
        '
        Me.chkEnableUserAccounts.AutoSize = True
        Me.chkEnableUserAccounts.Location = New System.Drawing.Point(6, 6)
        Me.chkEnableUserAccounts.Name = "chkEnableUserAccounts"
        Me.chkEnableUserAccounts.Size = New System.Drawing.Size(153, 17)
        Me.chkEnableUserAccounts.TabIndex = 0
        Me.chkEnableUserAccounts.Text = "UserAccounts inschakelen"
        Me.chkEnableUserAccounts.UseVisualStyleBackColor = True
        '
        'btnSubmit
        '
        Me.btnSubmit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSubmit.Location = New System.Drawing.Point(316, 296)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(75, 23)
        Me.btnSubmit.TabIndex = 1
        Me.btnSubmit.Text = "OK"
        Me.btnSubmit.UseVisualStyleBackColor = True
        '
        'frmUsersOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(403, 331)
        Me.Controls.Add(Me.btnSubmit)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUsersOptions"
        Me.ShowInTaskbar = False
        Me.Text = "UserAccounts"
        Me.TabControl1.ResumeLayout(False)
        Me.tabGebruikers.ResumeLayout(False)
        CType(Me.picDisplayPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOpties.ResumeLayout(False)
        Me.tabOpties.PerformLayout()
        Me.grpLoginStyle.ResumeLayout(False)
        Me.grpLoginStyle.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabGebruikers As System.Windows.Forms.TabPage
    Friend WithEvents tabOpties As System.Windows.Forms.TabPage
    Friend WithEvents btnRemoveUser As System.Windows.Forms.Button
    Friend WithEvents btnAddUser As System.Windows.Forms.Button
    Friend WithEvents lstUsers As System.Windows.Forms.ListView
    Friend WithEvents picDisplayPicture As System.Windows.Forms.PictureBox
    Friend WithEvents clmUserName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents grpLoginStyle As System.Windows.Forms.GroupBox
    Friend WithEvents chkEnableUserAccounts As System.Windows.Forms.CheckBox
    Friend WithEvents rdoLoginStyleDP As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents rdoLoginStyleList As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
End Class
