Namespace TLUserInterface
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgOptions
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabAlgemeen = New System.Windows.Forms.TabPage()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlRemember = New System.Windows.Forms.Panel()
        Me.rdoPartly = New System.Windows.Forms.RadioButton()
        Me.rdoAll = New System.Windows.Forms.RadioButton()
        Me.rdoRemember = New System.Windows.Forms.RadioButton()
        Me.rdoAskAllways = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTitleText = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbTestType = New System.Windows.Forms.ComboBox()
        Me.nudStartTesting = New System.Windows.Forms.NumericUpDown()
        Me.dlgPickColor = New System.Windows.Forms.ColorDialog()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabAlgemeen.SuspendLayout()
        Me.pnlRemember.SuspendLayout()
        CType(Me.nudStartTesting, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(234, 344)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Annuleren"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tabAlgemeen)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(368, 326)
        Me.TabControl1.TabIndex = 1
        '
        'tabAlgemeen
        '
        Me.tabAlgemeen.Controls.Add(Me.Label4)
        Me.tabAlgemeen.Controls.Add(Me.pnlRemember)
        Me.tabAlgemeen.Controls.Add(Me.rdoRemember)
        Me.tabAlgemeen.Controls.Add(Me.rdoAskAllways)
        Me.tabAlgemeen.Controls.Add(Me.Label8)
        Me.tabAlgemeen.Controls.Add(Me.txtTitleText)
        Me.tabAlgemeen.Controls.Add(Me.Label3)
        Me.tabAlgemeen.Controls.Add(Me.Label2)
        Me.tabAlgemeen.Controls.Add(Me.Label1)
        Me.tabAlgemeen.Controls.Add(Me.cmbTestType)
        Me.tabAlgemeen.Controls.Add(Me.nudStartTesting)
        Me.tabAlgemeen.Location = New System.Drawing.Point(4, 22)
        Me.tabAlgemeen.Name = "tabAlgemeen"
        Me.tabAlgemeen.Padding = New System.Windows.Forms.Padding(3)
        Me.tabAlgemeen.Size = New System.Drawing.Size(360, 300)
        Me.tabAlgemeen.TabIndex = 1
        Me.tabAlgemeen.Text = "Algemeen"
        Me.tabAlgemeen.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Manier overhoring starten:"
        '
        'pnlRemember
        '
        Me.pnlRemember.Controls.Add(Me.rdoPartly)
        Me.pnlRemember.Controls.Add(Me.rdoAll)
        Me.pnlRemember.Location = New System.Drawing.Point(201, 131)
        Me.pnlRemember.Name = "pnlRemember"
        Me.pnlRemember.Size = New System.Drawing.Size(150, 50)
        Me.pnlRemember.TabIndex = 18
        '
        'rdoPartly
        '
        Me.rdoPartly.AutoSize = True
        Me.rdoPartly.Location = New System.Drawing.Point(3, 26)
        Me.rdoPartly.Name = "rdoPartly"
        Me.rdoPartly.Size = New System.Drawing.Size(119, 17)
        Me.rdoPartly.TabIndex = 1
        Me.rdoPartly.TabStop = True
        Me.rdoPartly.Text = "Gedeelte overhoren"
        Me.rdoPartly.UseVisualStyleBackColor = True
        '
        'rdoAll
        '
        Me.rdoAll.AutoSize = True
        Me.rdoAll.Location = New System.Drawing.Point(3, 3)
        Me.rdoAll.Name = "rdoAll"
        Me.rdoAll.Size = New System.Drawing.Size(98, 17)
        Me.rdoAll.TabIndex = 0
        Me.rdoAll.TabStop = True
        Me.rdoAll.Text = "Alles overhoren"
        Me.rdoAll.UseVisualStyleBackColor = True
        '
        'rdoRemember
        '
        Me.rdoRemember.AutoSize = True
        Me.rdoRemember.Location = New System.Drawing.Point(186, 108)
        Me.rdoRemember.Name = "rdoRemember"
        Me.rdoRemember.Size = New System.Drawing.Size(120, 17)
        Me.rdoRemember.TabIndex = 17
        Me.rdoRemember.TabStop = True
        Me.rdoRemember.Text = "Altijd hetzelfde doen"
        Me.rdoRemember.UseVisualStyleBackColor = True
        '
        'rdoAskAllways
        '
        Me.rdoAskAllways.AutoSize = True
        Me.rdoAskAllways.Location = New System.Drawing.Point(186, 85)
        Me.rdoAskAllways.Name = "rdoAskAllways"
        Me.rdoAskAllways.Size = New System.Drawing.Size(94, 17)
        Me.rdoAskAllways.TabIndex = 16
        Me.rdoAskAllways.TabStop = True
        Me.rdoAskAllways.Text = "Steeds vragen"
        Me.rdoAskAllways.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Tekst in titel:"
        '
        'txtTitleText
        '
        Me.txtTitleText.Location = New System.Drawing.Point(186, 59)
        Me.txtTitleText.Name = "txtTitleText"
        Me.txtTitleText.Size = New System.Drawing.Size(165, 20)
        Me.txtTitleText.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(121, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Standaardoverhoortype:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(246, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "dagen voor de toets."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(158, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Begin standaard met overhoren:"
        '
        'cmbTestType
        '
        Me.cmbTestType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTestType.FormattingEnabled = True
        Me.cmbTestType.Items.AddRange(New Object() {"Altijd alles", "Alles tot nu", "In stukjes"})
        Me.cmbTestType.Location = New System.Drawing.Point(186, 32)
        Me.cmbTestType.Name = "cmbTestType"
        Me.cmbTestType.Size = New System.Drawing.Size(165, 21)
        Me.cmbTestType.TabIndex = 1
        '
        'nudStartTesting
        '
        Me.nudStartTesting.Location = New System.Drawing.Point(186, 6)
        Me.nudStartTesting.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudStartTesting.Name = "nudStartTesting"
        Me.nudStartTesting.Size = New System.Drawing.Size(54, 20)
        Me.nudStartTesting.TabIndex = 0
        Me.nudStartTesting.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'dlgPickColor
        '
        '
        'dlgOptions
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(392, 385)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Opties"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tabAlgemeen.ResumeLayout(False)
        Me.tabAlgemeen.PerformLayout()
        Me.pnlRemember.ResumeLayout(False)
        Me.pnlRemember.PerformLayout()
        CType(Me.nudStartTesting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabAlgemeen As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbTestType As System.Windows.Forms.ComboBox
    Friend WithEvents nudStartTesting As System.Windows.Forms.NumericUpDown
    Friend WithEvents dlgPickColor As System.Windows.Forms.ColorDialog
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTitleText As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnlRemember As System.Windows.Forms.Panel
    Friend WithEvents rdoPartly As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAll As System.Windows.Forms.RadioButton
    Friend WithEvents rdoRemember As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAskAllways As System.Windows.Forms.RadioButton

End Class
End Namespace
