Namespace Teachlendar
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.clnCalendar = New System.Windows.Forms.MonthCalendar
        Me.pnlInfo = New System.Windows.Forms.Panel
        Me.lstOverhoringen = New System.Windows.Forms.ListView
        Me.clmVak = New System.Windows.Forms.ColumnHeader
        Me.Beschrijving = New System.Windows.Forms.ColumnHeader
        Me.btnToevoegen = New System.Windows.Forms.Button
        Me.btnOverhoren = New System.Windows.Forms.Button
        Me.lblDezeDatum = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnMinimize = New System.Windows.Forms.Button
        Me.nfiTray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.mnuTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuTrayOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrayOverhoringen = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuTrayAfsluiten = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuMainOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMainOverhoringen = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuMainMinimize = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMainClose = New System.Windows.Forms.ToolStripMenuItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.imlOverhoringen = New System.Windows.Forms.ImageList(Me.components)
        Me.lblPluginStatus = New System.Windows.Forms.Label
        Me.pnlInfo.SuspendLayout()
        Me.mnuTray.SuspendLayout()
        Me.mnuMain.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'clnCalendar
        '
        Me.clnCalendar.BackColor = System.Drawing.Color.White
        Me.clnCalendar.FirstDayOfWeek = System.Windows.Forms.Day.Monday
        Me.clnCalendar.Location = New System.Drawing.Point(10, 43)
        Me.clnCalendar.MaxSelectionCount = 1
        Me.clnCalendar.Name = "clnCalendar"
        Me.clnCalendar.ShowToday = False
        Me.clnCalendar.ShowWeekNumbers = True
        Me.clnCalendar.TabIndex = 0
        '
        'pnlInfo
        '
        Me.pnlInfo.BackColor = System.Drawing.Color.White
        Me.pnlInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlInfo.Controls.Add(Me.lstOverhoringen)
        Me.pnlInfo.Controls.Add(Me.btnToevoegen)
        Me.pnlInfo.Controls.Add(Me.btnOverhoren)
        Me.pnlInfo.Controls.Add(Me.lblDezeDatum)
        Me.pnlInfo.Location = New System.Drawing.Point(183, 43)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(163, 155)
        Me.pnlInfo.TabIndex = 1
        '
        'lstOverhoringen
        '
        Me.lstOverhoringen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstOverhoringen.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmVak, Me.Beschrijving})
        Me.lstOverhoringen.Location = New System.Drawing.Point(6, 16)
        Me.lstOverhoringen.MultiSelect = False
        Me.lstOverhoringen.Name = "lstOverhoringen"
        Me.lstOverhoringen.Size = New System.Drawing.Size(150, 105)
        Me.lstOverhoringen.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lstOverhoringen.TabIndex = 4
        Me.lstOverhoringen.UseCompatibleStateImageBehavior = False
        Me.lstOverhoringen.View = System.Windows.Forms.View.Details
        '
        'clmVak
        '
        Me.clmVak.Text = "Vak"
        Me.clmVak.Width = 49
        '
        'Beschrijving
        '
        Me.Beschrijving.Text = "Beschrijving"
        Me.Beschrijving.Width = 95
        '
        'btnToevoegen
        '
        Me.btnToevoegen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnToevoegen.BackColor = System.Drawing.Color.Gainsboro
        Me.btnToevoegen.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnToevoegen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnToevoegen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnToevoegen.Location = New System.Drawing.Point(82, 127)
        Me.btnToevoegen.Name = "btnToevoegen"
        Me.btnToevoegen.Size = New System.Drawing.Size(74, 23)
        Me.btnToevoegen.TabIndex = 3
        Me.btnToevoegen.Tag = "T"
        Me.btnToevoegen.Text = "Toevoegen"
        Me.btnToevoegen.UseVisualStyleBackColor = False
        '
        'btnOverhoren
        '
        Me.btnOverhoren.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOverhoren.BackColor = System.Drawing.Color.Gainsboro
        Me.btnOverhoren.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnOverhoren.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnOverhoren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOverhoren.Location = New System.Drawing.Point(6, 127)
        Me.btnOverhoren.Name = "btnOverhoren"
        Me.btnOverhoren.Size = New System.Drawing.Size(74, 23)
        Me.btnOverhoren.TabIndex = 2
        Me.btnOverhoren.Text = "Overhoren"
        Me.btnOverhoren.UseVisualStyleBackColor = False
        '
        'lblDezeDatum
        '
        Me.lblDezeDatum.AutoSize = True
        Me.lblDezeDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDezeDatum.Location = New System.Drawing.Point(3, 0)
        Me.lblDezeDatum.Name = "lblDezeDatum"
        Me.lblDezeDatum.Size = New System.Drawing.Size(86, 13)
        Me.lblDezeDatum.TabIndex = 0
        Me.lblDezeDatum.Text = "Overhoringen op"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Gainsboro
        Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Location = New System.Drawing.Point(320, 10)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(26, 23)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "X"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnMinimize
        '
        Me.btnMinimize.BackColor = System.Drawing.Color.Gainsboro
        Me.btnMinimize.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnMinimize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnMinimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimize.Location = New System.Drawing.Point(288, 10)
        Me.btnMinimize.Name = "btnMinimize"
        Me.btnMinimize.Size = New System.Drawing.Size(26, 23)
        Me.btnMinimize.TabIndex = 5
        Me.btnMinimize.Text = "-"
        Me.btnMinimize.UseVisualStyleBackColor = False
        '
        'nfiTray
        '
        Me.nfiTray.ContextMenuStrip = Me.mnuTray
        Me.nfiTray.Icon = CType(resources.GetObject("nfiTray.Icon"), System.Drawing.Icon)
        Me.nfiTray.Text = "Teachlendar"
        Me.nfiTray.Visible = True
        '
        'mnuTray
        '
        Me.mnuTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTrayOpen, Me.mnuTrayOverhoringen, Me.ToolStripSeparator1, Me.mnuTrayAfsluiten})
        Me.mnuTray.Name = "ContextMenuStrip1"
        Me.mnuTray.Size = New System.Drawing.Size(179, 76)
        '
        'mnuTrayOpen
        '
        Me.mnuTrayOpen.Enabled = False
        Me.mnuTrayOpen.Image = CType(resources.GetObject("mnuTrayOpen.Image"), System.Drawing.Image)
        Me.mnuTrayOpen.Name = "mnuTrayOpen"
        Me.mnuTrayOpen.Size = New System.Drawing.Size(178, 22)
        Me.mnuTrayOpen.Text = "Open Teachlendar"
        '
        'mnuTrayOverhoringen
        '
        Me.mnuTrayOverhoringen.Image = CType(resources.GetObject("mnuTrayOverhoringen.Image"), System.Drawing.Image)
        Me.mnuTrayOverhoringen.Name = "mnuTrayOverhoringen"
        Me.mnuTrayOverhoringen.Size = New System.Drawing.Size(178, 22)
        Me.mnuTrayOverhoringen.Text = "Open overhoringen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(175, 6)
        '
        'mnuTrayAfsluiten
        '
        Me.mnuTrayAfsluiten.Image = CType(resources.GetObject("mnuTrayAfsluiten.Image"), System.Drawing.Image)
        Me.mnuTrayAfsluiten.Name = "mnuTrayAfsluiten"
        Me.mnuTrayAfsluiten.Size = New System.Drawing.Size(178, 22)
        Me.mnuTrayAfsluiten.Text = "Afsluiten"
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMainOptions, Me.mnuMainOverhoringen, Me.ToolStripSeparator2, Me.mnuMainMinimize, Me.mnuMainClose})
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(152, 98)
        '
        'mnuMainOptions
        '
        Me.mnuMainOptions.Image = CType(resources.GetObject("mnuMainOptions.Image"), System.Drawing.Image)
        Me.mnuMainOptions.Name = "mnuMainOptions"
        Me.mnuMainOptions.Size = New System.Drawing.Size(151, 22)
        Me.mnuMainOptions.Text = "Opties"
        '
        'mnuMainOverhoringen
        '
        Me.mnuMainOverhoringen.Image = CType(resources.GetObject("mnuMainOverhoringen.Image"), System.Drawing.Image)
        Me.mnuMainOverhoringen.Name = "mnuMainOverhoringen"
        Me.mnuMainOverhoringen.Size = New System.Drawing.Size(151, 22)
        Me.mnuMainOverhoringen.Text = "Overhoringen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(148, 6)
        '
        'mnuMainMinimize
        '
        Me.mnuMainMinimize.Name = "mnuMainMinimize"
        Me.mnuMainMinimize.Size = New System.Drawing.Size(151, 22)
        Me.mnuMainMinimize.Text = "Minimaliseren"
        '
        'mnuMainClose
        '
        Me.mnuMainClose.Image = CType(resources.GetObject("mnuMainClose.Image"), System.Drawing.Image)
        Me.mnuMainClose.Name = "mnuMainClose"
        Me.mnuMainClose.Size = New System.Drawing.Size(151, 22)
        Me.mnuMainClose.Text = "Afsluiten"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Enabled = False
        Me.PictureBox1.Location = New System.Drawing.Point(5, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(119, 31)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'imlOverhoringen
        '
        Me.imlOverhoringen.ImageStream = CType(resources.GetObject("imlOverhoringen.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlOverhoringen.TransparentColor = System.Drawing.Color.Transparent
        Me.imlOverhoringen.Images.SetKeyName(0, "book_open.png")
        '
        'lblPluginStatus
        '
        Me.lblPluginStatus.AutoSize = True
        Me.lblPluginStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblPluginStatus.Location = New System.Drawing.Point(130, 16)
        Me.lblPluginStatus.Name = "lblPluginStatus"
        Me.lblPluginStatus.Size = New System.Drawing.Size(0, 13)
        Me.lblPluginStatus.TabIndex = 7
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.BackgroundImage = My.Resources.Resources.back_xp
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(356, 208)
        Me.ContextMenuStrip = Me.mnuMain
        Me.Controls.Add(Me.lblPluginStatus)
        Me.Controls.Add(Me.btnMinimize)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.pnlInfo)
        Me.Controls.Add(Me.clnCalendar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.ShowInTaskbar = False
        Me.Text = "Teachlendar"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.SystemColors.HotTrack
        Me.pnlInfo.ResumeLayout(False)
        Me.pnlInfo.PerformLayout()
        Me.mnuTray.ResumeLayout(False)
        Me.mnuMain.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents clnCalendar As System.Windows.Forms.MonthCalendar
    Friend WithEvents pnlInfo As System.Windows.Forms.Panel
    Friend WithEvents lblDezeDatum As System.Windows.Forms.Label
    Friend WithEvents btnToevoegen As System.Windows.Forms.Button
    Friend WithEvents btnOverhoren As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnMinimize As System.Windows.Forms.Button
    Friend WithEvents nfiTray As System.Windows.Forms.NotifyIcon
    Friend WithEvents mnuTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuTrayOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrayAfsluiten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrayOverhoringen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuMainOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMainMinimize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMainClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuMainOverhoringen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lstOverhoringen As System.Windows.Forms.ListView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents clmVak As System.Windows.Forms.ColumnHeader
    Friend WithEvents Beschrijving As System.Windows.Forms.ColumnHeader
    Friend WithEvents imlOverhoringen As System.Windows.Forms.ImageList
    Friend WithEvents lblPluginStatus As System.Windows.Forms.Label

End Class
End Namespace
