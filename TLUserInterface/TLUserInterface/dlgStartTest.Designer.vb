Namespace TLUserInterface
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgStartTest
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
        Me.pnlParts = New System.Windows.Forms.Panel()
        Me.pnlAll = New System.Windows.Forms.Panel()
        Me.chkRemember = New System.Windows.Forms.CheckBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'pnlParts
        '
        Me.pnlParts.BackgroundImage = My.Resources.Resources.StartPart
        Me.pnlParts.Location = New System.Drawing.Point(12, 12)
        Me.pnlParts.Name = "pnlParts"
        Me.pnlParts.Size = New System.Drawing.Size(302, 64)
        Me.pnlParts.TabIndex = 0
        Me.pnlParts.Tag = "False"
        '
        'pnlAll
        '
        Me.pnlAll.BackgroundImage = My.Resources.Resources.StartComplete
        Me.pnlAll.Location = New System.Drawing.Point(12, 82)
        Me.pnlAll.Name = "pnlAll"
        Me.pnlAll.Size = New System.Drawing.Size(302, 64)
        Me.pnlAll.TabIndex = 3
        Me.pnlAll.Tag = "False"
        '
        'chkRemember
        '
        Me.chkRemember.AutoSize = True
        Me.chkRemember.ForeColor = System.Drawing.Color.Black
        Me.chkRemember.Location = New System.Drawing.Point(12, 152)
        Me.chkRemember.Name = "chkRemember"
        Me.chkRemember.Size = New System.Drawing.Size(158, 17)
        Me.chkRemember.TabIndex = 5
        Me.chkRemember.Text = "Altijd op deze manier starten"
        Me.chkRemember.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(239, 148)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Annuleren"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'dlgStartTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(326, 173)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.chkRemember)
        Me.Controls.Add(Me.pnlAll)
        Me.Controls.Add(Me.pnlParts)
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgStartTest"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Overhoring starten"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlParts As System.Windows.Forms.Panel
    Friend WithEvents pnlAll As System.Windows.Forms.Panel
    Friend WithEvents chkRemember As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
End Namespace
