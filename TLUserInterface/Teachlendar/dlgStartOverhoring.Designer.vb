Namespace Teachlendar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgStartOverhoring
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
        Me.btnStartGeselecteerd = New System.Windows.Forms.Button
        Me.btnAnnuleren = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lstOverhoringen = New System.Windows.Forms.CheckedListBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnStartGeselecteerd, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAnnuleren, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(15, 284)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(266, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'btnStartGeselecteerd
        '
        Me.btnStartGeselecteerd.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnStartGeselecteerd.Location = New System.Drawing.Point(3, 3)
        Me.btnStartGeselecteerd.Name = "btnStartGeselecteerd"
        Me.btnStartGeselecteerd.Size = New System.Drawing.Size(127, 23)
        Me.btnStartGeselecteerd.TabIndex = 0
        Me.btnStartGeselecteerd.Text = "Start geselecteerd"
        '
        'btnAnnuleren
        '
        Me.btnAnnuleren.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnAnnuleren.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuleren.Location = New System.Drawing.Point(136, 3)
        Me.btnAnnuleren.Name = "btnAnnuleren"
        Me.btnAnnuleren.Size = New System.Drawing.Size(127, 23)
        Me.btnAnnuleren.TabIndex = 1
        Me.btnAnnuleren.Text = "Annuleren"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(269, 33)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Er is opgegeven dat het volgende vandaag overhoord moet worden:"
        '
        'lstOverhoringen
        '
        Me.lstOverhoringen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstOverhoringen.CheckOnClick = True
        Me.lstOverhoringen.FormattingEnabled = True
        Me.lstOverhoringen.Location = New System.Drawing.Point(15, 45)
        Me.lstOverhoringen.Name = "lstOverhoringen"
        Me.lstOverhoringen.Size = New System.Drawing.Size(266, 214)
        Me.lstOverhoringen.TabIndex = 2
        '
        'dlgStartOverhoring
        '
        Me.AcceptButton = Me.btnStartGeselecteerd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnuleren
        Me.ClientSize = New System.Drawing.Size(293, 325)
        Me.Controls.Add(Me.lstOverhoringen)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgStartOverhoring"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Overhoringen"
        Me.TopMost = True
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnStartGeselecteerd As System.Windows.Forms.Button
    Friend WithEvents btnAnnuleren As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstOverhoringen As System.Windows.Forms.CheckedListBox
End Class
End Namespace
