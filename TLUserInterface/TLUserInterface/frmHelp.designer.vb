Namespace TLUserInterface
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHelp))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lstTopics = New System.Windows.Forms.ListBox()
        Me.webContent = New System.Windows.Forms.WebBrowser()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lstTopics)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.webContent)
        Me.SplitContainer1.Size = New System.Drawing.Size(494, 293)
        Me.SplitContainer1.SplitterDistance = 161
        Me.SplitContainer1.TabIndex = 0
        '
        'lstTopics
        '
        Me.lstTopics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTopics.FormattingEnabled = True
        Me.lstTopics.Location = New System.Drawing.Point(0, 0)
        Me.lstTopics.Name = "lstTopics"
        Me.lstTopics.Size = New System.Drawing.Size(161, 290)
        Me.lstTopics.TabIndex = 0
        '
        'webContent
        '
        Me.webContent.AllowWebBrowserDrop = False
        Me.webContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webContent.IsWebBrowserContextMenuEnabled = False
        Me.webContent.Location = New System.Drawing.Point(0, 0)
        Me.webContent.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webContent.Name = "webContent"
        Me.webContent.Size = New System.Drawing.Size(329, 293)
        Me.webContent.TabIndex = 0
        Me.webContent.WebBrowserShortcutsEnabled = False
        '
        'frmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 293)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHelp"
        Me.ShowIcon = False
        Me.Text = "Teachlendar Help"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lstTopics As System.Windows.Forms.ListBox
    Friend WithEvents webContent As System.Windows.Forms.WebBrowser
End Class
End Namespace
