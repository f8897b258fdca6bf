Namespace Teachlendar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAddToets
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
		Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
		Me.OK_Button = New System.Windows.Forms.Button
		Me.Cancel_Button = New System.Windows.Forms.Button
		Me.lblStartOverhoren = New System.Windows.Forms.Label
		Me.nudStartVanTevoren = New System.Windows.Forms.NumericUpDown
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.txtVak = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.txtLijstPad = New System.Windows.Forms.TextBox
		Me.btnBrowse = New System.Windows.Forms.Button
		Me.dlgOpenLijst = New System.Windows.Forms.OpenFileDialog
		Me.Label4 = New System.Windows.Forms.Label
		Me.txtBeschrijving = New System.Windows.Forms.TextBox
		Me.TableLayoutPanel1.SuspendLayout()
		CType(Me.nudStartVanTevoren, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me.TableLayoutPanel1.Location = New System.Drawing.Point(99, 318)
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
		'lblStartOverhoren
		'
		Me.lblStartOverhoren.AutoSize = True
		Me.lblStartOverhoren.Location = New System.Drawing.Point(12, 9)
		Me.lblStartOverhoren.Name = "lblStartOverhoren"
		Me.lblStartOverhoren.Size = New System.Drawing.Size(103, 13)
		Me.lblStartOverhoren.TabIndex = 3
		Me.lblStartOverhoren.Text = "Start met overhoren:"
		'
		'nudStartVanTevoren
		'
		Me.nudStartVanTevoren.Location = New System.Drawing.Point(15, 25)
		Me.nudStartVanTevoren.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.nudStartVanTevoren.Name = "nudStartVanTevoren"
		Me.nudStartVanTevoren.Size = New System.Drawing.Size(47, 20)
		Me.nudStartVanTevoren.TabIndex = 4
		Me.nudStartVanTevoren.Value = New Decimal(New Integer() {3, 0, 0, 0})
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(64, 27)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(105, 13)
		Me.Label1.TabIndex = 5
		Me.Label1.Text = "dagen voor de toets."
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(12, 67)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(29, 13)
		Me.Label2.TabIndex = 6
		Me.Label2.Text = "Vak:"
		'
		'txtVak
		'
		Me.txtVak.AutoCompleteCustomSource.AddRange(New String() {"Frans", "Duits", "Engels", "Aardrijkskunde", "Geschiedenis", "Latijn", "Grieks", "Spaans", "Italiaans", "Biologie", "Economie", "Natuurkunde", "Scheikunde"})
		Me.txtVak.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
		Me.txtVak.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
		Me.txtVak.Location = New System.Drawing.Point(15, 83)
		Me.txtVak.Name = "txtVak"
		Me.txtVak.Size = New System.Drawing.Size(227, 20)
		Me.txtVak.TabIndex = 7
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(12, 127)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(82, 13)
		Me.Label3.TabIndex = 8
		Me.Label3.Text = "Teach2000-lijst:"
		'
		'txtLijstPad
		'
		Me.txtLijstPad.Location = New System.Drawing.Point(15, 143)
		Me.txtLijstPad.Name = "txtLijstPad"
		Me.txtLijstPad.Size = New System.Drawing.Size(141, 20)
		Me.txtLijstPad.TabIndex = 9
		'
		'btnBrowse
		'
		Me.btnBrowse.Location = New System.Drawing.Point(162, 142)
		Me.btnBrowse.Name = "btnBrowse"
		Me.btnBrowse.Size = New System.Drawing.Size(80, 23)
		Me.btnBrowse.TabIndex = 10
		Me.btnBrowse.Text = "Bladeren..."
		Me.btnBrowse.UseVisualStyleBackColor = True
		'
		'dlgOpenLijst
		'
		Me.dlgOpenLijst.Filter = "Teach2000 bestanden|*.t2k|Alle bestanden|*.*"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(12, 183)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(67, 13)
		Me.Label4.TabIndex = 11
		Me.Label4.Text = "Beschrijving:"
		'
		'txtBeschrijving
		'
		Me.txtBeschrijving.Location = New System.Drawing.Point(15, 199)
		Me.txtBeschrijving.Multiline = True
		Me.txtBeschrijving.Name = "txtBeschrijving"
		Me.txtBeschrijving.Size = New System.Drawing.Size(227, 90)
		Me.txtBeschrijving.TabIndex = 12
		'
		'dlgAddToets
		'
		Me.AcceptButton = Me.OK_Button
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.Cancel_Button
		Me.ClientSize = New System.Drawing.Size(257, 359)
		Me.Controls.Add(Me.txtBeschrijving)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.btnBrowse)
		Me.Controls.Add(Me.txtLijstPad)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.txtVak)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.nudStartVanTevoren)
		Me.Controls.Add(Me.lblStartOverhoren)
		Me.Controls.Add(Me.TableLayoutPanel1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "dlgAddToets"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Toets toevoegen"
		Me.TopMost = True
		Me.TableLayoutPanel1.ResumeLayout(False)
		CType(Me.nudStartVanTevoren, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents OK_Button As System.Windows.Forms.Button
	Friend WithEvents Cancel_Button As System.Windows.Forms.Button
	Friend WithEvents lblStartOverhoren As System.Windows.Forms.Label
	Friend WithEvents nudStartVanTevoren As System.Windows.Forms.NumericUpDown
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents txtVak As System.Windows.Forms.TextBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents txtLijstPad As System.Windows.Forms.TextBox
	Friend WithEvents btnBrowse As System.Windows.Forms.Button
	Friend WithEvents dlgOpenLijst As System.Windows.Forms.OpenFileDialog
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents txtBeschrijving As System.Windows.Forms.TextBox

End Class
End Namespace
