<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingsDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingsDialog))
        Me.grpData = New System.Windows.Forms.GroupBox
        Me.rdoAlleData = New System.Windows.Forms.RadioButton
        Me.rdoVanVoorVandaag = New System.Windows.Forms.RadioButton
        Me.dtpVanVoorDatum = New System.Windows.Forms.DateTimePicker
        Me.rdoVanVoorDatum = New System.Windows.Forms.RadioButton
        Me.grpCijfers = New System.Windows.Forms.GroupBox
        Me.rdoAlleCijfers = New System.Windows.Forms.RadioButton
        Me.nudLagerDan = New System.Windows.Forms.NumericUpDown
        Me.nudHogerDan = New System.Windows.Forms.NumericUpDown
        Me.rdoLagerDan = New System.Windows.Forms.RadioButton
        Me.rdoHogerDan = New System.Windows.Forms.RadioButton
        Me.grpVakken = New System.Windows.Forms.GroupBox
        Me.rdoAlleVakken = New System.Windows.Forms.RadioButton
        Me.chkCaseSensitive = New System.Windows.Forms.CheckBox
        Me.txtVak = New System.Windows.Forms.TextBox
        Me.rdoEenVak = New System.Windows.Forms.RadioButton
        Me.btnVerwijderen = New System.Windows.Forms.Button
        Me.btnAnnuleren = New System.Windows.Forms.Button
        Me.btnOptions = New System.Windows.Forms.Button
        Me.grpData.SuspendLayout()
        Me.grpCijfers.SuspendLayout()
        CType(Me.nudLagerDan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudHogerDan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpVakken.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpData
        '
        Me.grpData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpData.Controls.Add(Me.rdoAlleData)
        Me.grpData.Controls.Add(Me.rdoVanVoorVandaag)
        Me.grpData.Controls.Add(Me.dtpVanVoorDatum)
        Me.grpData.Controls.Add(Me.rdoVanVoorDatum)
        Me.grpData.Location = New System.Drawing.Point(12, 12)
        Me.grpData.Name = "grpData"
        Me.grpData.Size = New System.Drawing.Size(297, 117)
        Me.grpData.TabIndex = 1
        Me.grpData.TabStop = False
        Me.grpData.Text = "Data"
        '
        'rdoAlleData
        '
        Me.rdoAlleData.AutoSize = True
        Me.rdoAlleData.Location = New System.Drawing.Point(6, 91)
        Me.rdoAlleData.Name = "rdoAlleData"
        Me.rdoAlleData.Size = New System.Drawing.Size(111, 17)
        Me.rdoAlleData.TabIndex = 3
        Me.rdoAlleData.Text = "Verwijder alle data"
        Me.rdoAlleData.UseVisualStyleBackColor = True
        '
        'rdoVanVoorVandaag
        '
        Me.rdoVanVoorVandaag.AutoSize = True
        Me.rdoVanVoorVandaag.Checked = True
        Me.rdoVanVoorVandaag.Location = New System.Drawing.Point(6, 68)
        Me.rdoVanVoorVandaag.Name = "rdoVanVoorVandaag"
        Me.rdoVanVoorVandaag.Size = New System.Drawing.Size(158, 17)
        Me.rdoVanVoorVandaag.TabIndex = 2
        Me.rdoVanVoorVandaag.TabStop = True
        Me.rdoVanVoorVandaag.Text = "Verwijder van voor vandaag"
        Me.rdoVanVoorVandaag.UseVisualStyleBackColor = True
        '
        'dtpVanVoorDatum
        '
        Me.dtpVanVoorDatum.Enabled = False
        Me.dtpVanVoorDatum.Location = New System.Drawing.Point(25, 42)
        Me.dtpVanVoorDatum.Name = "dtpVanVoorDatum"
        Me.dtpVanVoorDatum.Size = New System.Drawing.Size(200, 20)
        Me.dtpVanVoorDatum.TabIndex = 1
        '
        'rdoVanVoorDatum
        '
        Me.rdoVanVoorDatum.AutoSize = True
        Me.rdoVanVoorDatum.Location = New System.Drawing.Point(6, 19)
        Me.rdoVanVoorDatum.Name = "rdoVanVoorDatum"
        Me.rdoVanVoorDatum.Size = New System.Drawing.Size(148, 17)
        Me.rdoVanVoorDatum.TabIndex = 0
        Me.rdoVanVoorDatum.Text = "Verwijder van voor datum:"
        Me.rdoVanVoorDatum.UseVisualStyleBackColor = True
        '
        'grpCijfers
        '
        Me.grpCijfers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpCijfers.Controls.Add(Me.rdoAlleCijfers)
        Me.grpCijfers.Controls.Add(Me.nudLagerDan)
        Me.grpCijfers.Controls.Add(Me.nudHogerDan)
        Me.grpCijfers.Controls.Add(Me.rdoLagerDan)
        Me.grpCijfers.Controls.Add(Me.rdoHogerDan)
        Me.grpCijfers.Location = New System.Drawing.Point(12, 259)
        Me.grpCijfers.Name = "grpCijfers"
        Me.grpCijfers.Size = New System.Drawing.Size(297, 134)
        Me.grpCijfers.TabIndex = 2
        Me.grpCijfers.TabStop = False
        Me.grpCijfers.Text = "Cijfers"
        '
        'rdoAlleCijfers
        '
        Me.rdoAlleCijfers.AutoSize = True
        Me.rdoAlleCijfers.Checked = True
        Me.rdoAlleCijfers.Location = New System.Drawing.Point(6, 110)
        Me.rdoAlleCijfers.Name = "rdoAlleCijfers"
        Me.rdoAlleCijfers.Size = New System.Drawing.Size(137, 17)
        Me.rdoAlleCijfers.TabIndex = 5
        Me.rdoAlleCijfers.TabStop = True
        Me.rdoAlleCijfers.Text = "Verwijder met alle cijfers"
        Me.rdoAlleCijfers.UseVisualStyleBackColor = True
        '
        'nudLagerDan
        '
        Me.nudLagerDan.Enabled = False
        Me.nudLagerDan.Location = New System.Drawing.Point(25, 84)
        Me.nudLagerDan.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudLagerDan.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudLagerDan.Name = "nudLagerDan"
        Me.nudLagerDan.Size = New System.Drawing.Size(68, 20)
        Me.nudLagerDan.TabIndex = 4
        Me.nudLagerDan.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'nudHogerDan
        '
        Me.nudHogerDan.Enabled = False
        Me.nudHogerDan.Location = New System.Drawing.Point(25, 38)
        Me.nudHogerDan.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudHogerDan.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudHogerDan.Name = "nudHogerDan"
        Me.nudHogerDan.Size = New System.Drawing.Size(68, 20)
        Me.nudHogerDan.TabIndex = 3
        Me.nudHogerDan.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'rdoLagerDan
        '
        Me.rdoLagerDan.AutoSize = True
        Me.rdoLagerDan.Location = New System.Drawing.Point(6, 64)
        Me.rdoLagerDan.Name = "rdoLagerDan"
        Me.rdoLagerDan.Size = New System.Drawing.Size(197, 17)
        Me.rdoLagerDan.TabIndex = 1
        Me.rdoLagerDan.Text = "Verwijder met laatste cijfer lager dan:"
        Me.rdoLagerDan.UseVisualStyleBackColor = True
        '
        'rdoHogerDan
        '
        Me.rdoHogerDan.AutoSize = True
        Me.rdoHogerDan.Location = New System.Drawing.Point(6, 19)
        Me.rdoHogerDan.Name = "rdoHogerDan"
        Me.rdoHogerDan.Size = New System.Drawing.Size(201, 17)
        Me.rdoHogerDan.TabIndex = 0
        Me.rdoHogerDan.Text = "Verwijder met laatste cijfer hoger dan:"
        Me.rdoHogerDan.UseVisualStyleBackColor = True
        '
        'grpVakken
        '
        Me.grpVakken.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpVakken.Controls.Add(Me.rdoAlleVakken)
        Me.grpVakken.Controls.Add(Me.chkCaseSensitive)
        Me.grpVakken.Controls.Add(Me.txtVak)
        Me.grpVakken.Controls.Add(Me.rdoEenVak)
        Me.grpVakken.Location = New System.Drawing.Point(12, 135)
        Me.grpVakken.Name = "grpVakken"
        Me.grpVakken.Size = New System.Drawing.Size(297, 118)
        Me.grpVakken.TabIndex = 3
        Me.grpVakken.TabStop = False
        Me.grpVakken.Text = "Vakken"
        '
        'rdoAlleVakken
        '
        Me.rdoAlleVakken.AutoSize = True
        Me.rdoAlleVakken.Checked = True
        Me.rdoAlleVakken.Location = New System.Drawing.Point(6, 91)
        Me.rdoAlleVakken.Name = "rdoAlleVakken"
        Me.rdoAlleVakken.Size = New System.Drawing.Size(126, 17)
        Me.rdoAlleVakken.TabIndex = 3
        Me.rdoAlleVakken.TabStop = True
        Me.rdoAlleVakken.Text = "Verwijder alle vakken"
        Me.rdoAlleVakken.UseVisualStyleBackColor = True
        '
        'chkCaseSensitive
        '
        Me.chkCaseSensitive.AutoSize = True
        Me.chkCaseSensitive.Enabled = False
        Me.chkCaseSensitive.Location = New System.Drawing.Point(25, 68)
        Me.chkCaseSensitive.Name = "chkCaseSensitive"
        Me.chkCaseSensitive.Size = New System.Drawing.Size(118, 17)
        Me.chkCaseSensitive.TabIndex = 2
        Me.chkCaseSensitive.Text = "Hoofdlettergevoelig"
        Me.chkCaseSensitive.UseVisualStyleBackColor = True
        '
        'txtVak
        '
        Me.txtVak.Enabled = False
        Me.txtVak.Location = New System.Drawing.Point(25, 42)
        Me.txtVak.Name = "txtVak"
        Me.txtVak.Size = New System.Drawing.Size(200, 20)
        Me.txtVak.TabIndex = 1
        '
        'rdoEenVak
        '
        Me.rdoEenVak.AutoSize = True
        Me.rdoEenVak.Location = New System.Drawing.Point(6, 19)
        Me.rdoEenVak.Name = "rdoEenVak"
        Me.rdoEenVak.Size = New System.Drawing.Size(92, 17)
        Me.rdoEenVak.TabIndex = 0
        Me.rdoEenVak.Text = "Verwijder vak:"
        Me.rdoEenVak.UseVisualStyleBackColor = True
        '
        'btnVerwijderen
        '
        Me.btnVerwijderen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVerwijderen.Location = New System.Drawing.Point(137, 399)
        Me.btnVerwijderen.Name = "btnVerwijderen"
        Me.btnVerwijderen.Size = New System.Drawing.Size(91, 23)
        Me.btnVerwijderen.TabIndex = 4
        Me.btnVerwijderen.Text = "Verwijderen"
        Me.btnVerwijderen.UseVisualStyleBackColor = True
        '
        'btnAnnuleren
        '
        Me.btnAnnuleren.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuleren.Location = New System.Drawing.Point(234, 399)
        Me.btnAnnuleren.Name = "btnAnnuleren"
        Me.btnAnnuleren.Size = New System.Drawing.Size(75, 23)
        Me.btnAnnuleren.TabIndex = 5
        Me.btnAnnuleren.Text = "Annuleren"
        Me.btnAnnuleren.UseVisualStyleBackColor = True
        '
        'btnOptions
        '
        Me.btnOptions.Location = New System.Drawing.Point(12, 399)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(75, 23)
        Me.btnOptions.TabIndex = 6
        Me.btnOptions.Text = "Opties"
        Me.btnOptions.UseVisualStyleBackColor = True
        '
        'SettingsDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(322, 428)
        Me.Controls.Add(Me.btnOptions)
        Me.Controls.Add(Me.btnAnnuleren)
        Me.Controls.Add(Me.btnVerwijderen)
        Me.Controls.Add(Me.grpVakken)
        Me.Controls.Add(Me.grpCijfers)
        Me.Controls.Add(Me.grpData)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "SettingsDialog"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Overhoringen verwijderen"
        Me.grpData.ResumeLayout(False)
        Me.grpData.PerformLayout()
        Me.grpCijfers.ResumeLayout(False)
        Me.grpCijfers.PerformLayout()
        CType(Me.nudLagerDan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudHogerDan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpVakken.ResumeLayout(False)
        Me.grpVakken.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpData As System.Windows.Forms.GroupBox
    Friend WithEvents rdoVanVoorVandaag As System.Windows.Forms.RadioButton
    Friend WithEvents dtpVanVoorDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents rdoVanVoorDatum As System.Windows.Forms.RadioButton
    Friend WithEvents grpCijfers As System.Windows.Forms.GroupBox
    Friend WithEvents nudHogerDan As System.Windows.Forms.NumericUpDown
    Friend WithEvents rdoLagerDan As System.Windows.Forms.RadioButton
    Friend WithEvents rdoHogerDan As System.Windows.Forms.RadioButton
    Friend WithEvents grpVakken As System.Windows.Forms.GroupBox
    Friend WithEvents rdoAlleVakken As System.Windows.Forms.RadioButton
    Friend WithEvents chkCaseSensitive As System.Windows.Forms.CheckBox
    Friend WithEvents txtVak As System.Windows.Forms.TextBox
    Friend WithEvents rdoEenVak As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAlleCijfers As System.Windows.Forms.RadioButton
    Friend WithEvents nudLagerDan As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnVerwijderen As System.Windows.Forms.Button
    Friend WithEvents btnAnnuleren As System.Windows.Forms.Button
    Friend WithEvents rdoAlleData As System.Windows.Forms.RadioButton
    Friend WithEvents btnOptions As System.Windows.Forms.Button

End Class
