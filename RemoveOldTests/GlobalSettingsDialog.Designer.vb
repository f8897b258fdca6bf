<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GlobalSettingsDialog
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.chkAddEditItem = New System.Windows.Forms.CheckBox()
        Me.chkRememberSelected = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdoAlwaysCreateBackup = New System.Windows.Forms.RadioButton()
        Me.rdoAskCreateBackup = New System.Windows.Forms.RadioButton()
        Me.rdoNeverCreateBackup = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(185, 159)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(170, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(79, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cancel_Button.Location = New System.Drawing.Point(88, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(79, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Annuleren"
        '
        'chkAddEditItem
        '
        Me.chkAddEditItem.AutoSize = True
        Me.chkAddEditItem.Location = New System.Drawing.Point(6, 19)
        Me.chkAddEditItem.Name = "chkAddEditItem"
        Me.chkAddEditItem.Size = New System.Drawing.Size(192, 17)
        Me.chkAddEditItem.TabIndex = 1
        Me.chkAddEditItem.Text = "Voeg item toe aan menu Bewerken"
        Me.chkAddEditItem.UseVisualStyleBackColor = True
        '
        'chkRememberSelected
        '
        Me.chkRememberSelected.AutoSize = True
        Me.chkRememberSelected.Location = New System.Drawing.Point(6, 42)
        Me.chkRememberSelected.Name = "chkRememberSelected"
        Me.chkRememberSelected.Size = New System.Drawing.Size(183, 17)
        Me.chkRememberSelected.TabIndex = 2
        Me.chkRememberSelected.Text = "Onthoud wat ik heb geselecteerd"
        Me.chkRememberSelected.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.rdoNeverCreateBackup)
        Me.GroupBox1.Controls.Add(Me.rdoAskCreateBackup)
        Me.GroupBox1.Controls.Add(Me.rdoAlwaysCreateBackup)
        Me.GroupBox1.Controls.Add(Me.chkAddEditItem)
        Me.GroupBox1.Controls.Add(Me.chkRememberSelected)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(343, 138)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opties"
        '
        'rdoAlwaysCreateBackup
        '
        Me.rdoAlwaysCreateBackup.AutoSize = True
        Me.rdoAlwaysCreateBackup.Location = New System.Drawing.Point(6, 65)
        Me.rdoAlwaysCreateBackup.Name = "rdoAlwaysCreateBackup"
        Me.rdoAlwaysCreateBackup.Size = New System.Drawing.Size(336, 17)
        Me.rdoAlwaysCreateBackup.TabIndex = 3
        Me.rdoAlwaysCreateBackup.TabStop = True
        Me.rdoAlwaysCreateBackup.Text = "Maak altijd een backup voor het verwijderen van de overhoringen"
        Me.rdoAlwaysCreateBackup.UseVisualStyleBackColor = True
        '
        'rdoAskCreateBackup
        '
        Me.rdoAskCreateBackup.AutoSize = True
        Me.rdoAskCreateBackup.Location = New System.Drawing.Point(6, 88)
        Me.rdoAskCreateBackup.Name = "rdoAskCreateBackup"
        Me.rdoAskCreateBackup.Size = New System.Drawing.Size(260, 17)
        Me.rdoAskCreateBackup.TabIndex = 4
        Me.rdoAskCreateBackup.TabStop = True
        Me.rdoAskCreateBackup.Text = "Vraag mij of er een backup gemaakt moet worden"
        Me.rdoAskCreateBackup.UseVisualStyleBackColor = True
        '
        'rdoNeverCreateBackup
        '
        Me.rdoNeverCreateBackup.AutoSize = True
        Me.rdoNeverCreateBackup.Location = New System.Drawing.Point(6, 111)
        Me.rdoNeverCreateBackup.Name = "rdoNeverCreateBackup"
        Me.rdoNeverCreateBackup.Size = New System.Drawing.Size(138, 17)
        Me.rdoNeverCreateBackup.TabIndex = 5
        Me.rdoNeverCreateBackup.TabStop = True
        Me.rdoNeverCreateBackup.Text = "Maak nooit een backup"
        Me.rdoNeverCreateBackup.UseVisualStyleBackColor = True
        '
        'GlobalSettingsDialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(367, 200)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GlobalSettingsDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Overhoringen verwijderen Opties"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents chkAddEditItem As System.Windows.Forms.CheckBox
    Friend WithEvents chkRememberSelected As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoNeverCreateBackup As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAskCreateBackup As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAlwaysCreateBackup As System.Windows.Forms.RadioButton

End Class
