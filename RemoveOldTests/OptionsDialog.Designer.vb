<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsDialog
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
        Me.grpAutoRemove = New System.Windows.Forms.GroupBox()
        Me.nudAutoRemoveDayCount = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkAutoRemove = New System.Windows.Forms.CheckBox()
        Me.grpOther = New System.Windows.Forms.GroupBox()
        Me.chkRememberNotes = New System.Windows.Forms.CheckBox()
        Me.chkRememberSubjects = New System.Windows.Forms.CheckBox()
        Me.chkRememberDates = New System.Windows.Forms.CheckBox()
        Me.chkRememberSettings = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grpAutoRemove.SuspendLayout()
        CType(Me.nudAutoRemoveDayCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOther.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(164, 213)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(168, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(78, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cancel_Button.Location = New System.Drawing.Point(87, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(78, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Annuleren"
        '
        'grpAutoRemove
        '
        Me.grpAutoRemove.Controls.Add(Me.nudAutoRemoveDayCount)
        Me.grpAutoRemove.Controls.Add(Me.Label1)
        Me.grpAutoRemove.Controls.Add(Me.chkAutoRemove)
        Me.grpAutoRemove.Location = New System.Drawing.Point(12, 12)
        Me.grpAutoRemove.Name = "grpAutoRemove"
        Me.grpAutoRemove.Size = New System.Drawing.Size(320, 68)
        Me.grpAutoRemove.TabIndex = 1
        Me.grpAutoRemove.TabStop = False
        Me.grpAutoRemove.Text = "Automatisch verwijderen"
        '
        'nudAutoRemoveDayCount
        '
        Me.nudAutoRemoveDayCount.Location = New System.Drawing.Point(115, 37)
        Me.nudAutoRemoveDayCount.Name = "nudAutoRemoveDayCount"
        Me.nudAutoRemoveDayCount.Size = New System.Drawing.Size(47, 20)
        Me.nudAutoRemoveDayCount.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(203, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Verwijderen vanaf                   dagen oud."
        '
        'chkAutoRemove
        '
        Me.chkAutoRemove.AutoSize = True
        Me.chkAutoRemove.Location = New System.Drawing.Point(6, 19)
        Me.chkAutoRemove.Name = "chkAutoRemove"
        Me.chkAutoRemove.Size = New System.Drawing.Size(279, 17)
        Me.chkAutoRemove.TabIndex = 0
        Me.chkAutoRemove.Text = "Oude overhoringen verwijderen als Teachlendar start."
        Me.chkAutoRemove.UseVisualStyleBackColor = True
        '
        'grpOther
        '
        Me.grpOther.Controls.Add(Me.chkRememberNotes)
        Me.grpOther.Controls.Add(Me.chkRememberSubjects)
        Me.grpOther.Controls.Add(Me.chkRememberDates)
        Me.grpOther.Controls.Add(Me.chkRememberSettings)
        Me.grpOther.Location = New System.Drawing.Point(12, 86)
        Me.grpOther.Name = "grpOther"
        Me.grpOther.Size = New System.Drawing.Size(320, 114)
        Me.grpOther.TabIndex = 2
        Me.grpOther.TabStop = False
        Me.grpOther.Text = "Overig"
        '
        'chkRememberNotes
        '
        Me.chkRememberNotes.AutoSize = True
        Me.chkRememberNotes.Location = New System.Drawing.Point(25, 88)
        Me.chkRememberNotes.Name = "chkRememberNotes"
        Me.chkRememberNotes.Size = New System.Drawing.Size(128, 17)
        Me.chkRememberNotes.TabIndex = 3
        Me.chkRememberNotes.Text = "Onthoud welke cijfers"
        Me.chkRememberNotes.UseVisualStyleBackColor = True
        '
        'chkRememberSubjects
        '
        Me.chkRememberSubjects.AutoSize = True
        Me.chkRememberSubjects.Location = New System.Drawing.Point(25, 65)
        Me.chkRememberSubjects.Name = "chkRememberSubjects"
        Me.chkRememberSubjects.Size = New System.Drawing.Size(137, 17)
        Me.chkRememberSubjects.TabIndex = 2
        Me.chkRememberSubjects.Text = "Onthoud welke vakken"
        Me.chkRememberSubjects.UseVisualStyleBackColor = True
        '
        'chkRememberDates
        '
        Me.chkRememberDates.AutoSize = True
        Me.chkRememberDates.Location = New System.Drawing.Point(25, 42)
        Me.chkRememberDates.Name = "chkRememberDates"
        Me.chkRememberDates.Size = New System.Drawing.Size(122, 17)
        Me.chkRememberDates.TabIndex = 1
        Me.chkRememberDates.Text = "Onthoud welke data"
        Me.chkRememberDates.UseVisualStyleBackColor = True
        '
        'chkRememberSettings
        '
        Me.chkRememberSettings.AutoSize = True
        Me.chkRememberSettings.Location = New System.Drawing.Point(6, 19)
        Me.chkRememberSettings.Name = "chkRememberSettings"
        Me.chkRememberSettings.Size = New System.Drawing.Size(293, 17)
        Me.chkRememberSettings.TabIndex = 0
        Me.chkRememberSettings.Text = "Onthoud welke overhoringen verwijderd moeten worden."
        Me.chkRememberSettings.UseVisualStyleBackColor = True
        '
        'OptionsDialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(344, 254)
        Me.Controls.Add(Me.grpOther)
        Me.Controls.Add(Me.grpAutoRemove)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OptionsDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Opties"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.grpAutoRemove.ResumeLayout(False)
        Me.grpAutoRemove.PerformLayout()
        CType(Me.nudAutoRemoveDayCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOther.ResumeLayout(False)
        Me.grpOther.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents grpAutoRemove As System.Windows.Forms.GroupBox
    Friend WithEvents nudAutoRemoveDayCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkAutoRemove As System.Windows.Forms.CheckBox
    Friend WithEvents grpOther As System.Windows.Forms.GroupBox
    Friend WithEvents chkRememberNotes As System.Windows.Forms.CheckBox
    Friend WithEvents chkRememberSubjects As System.Windows.Forms.CheckBox
    Friend WithEvents chkRememberDates As System.Windows.Forms.CheckBox
    Friend WithEvents chkRememberSettings As System.Windows.Forms.CheckBox

End Class
