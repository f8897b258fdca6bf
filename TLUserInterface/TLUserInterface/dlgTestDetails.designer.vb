Namespace TLUserInterface
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTestDetails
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Nog niet geleerd", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Al geleerd", System.Windows.Forms.HorizontalAlignment.Left)
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.crtGraph = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.lblVak = New System.Windows.Forms.Label()
        Me.txtBeschrijving = New System.Windows.Forms.TextBox()
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.lstItems = New System.Windows.Forms.ListView()
        Me.clmVraag = New System.Windows.Forms.ColumnHeader()
        Me.clmAntwoord = New System.Windows.Forms.ColumnHeader()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lblCijfer = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.crtGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'crtGraph
        '
        Me.crtGraph.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.DiagonalLeft
        Me.crtGraph.BackSecondaryColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.crtGraph.BorderlineColor = System.Drawing.Color.Black
        Me.crtGraph.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.crtGraph.BorderSkin.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.crtGraph.BorderSkin.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.DiagonalLeft
        Me.crtGraph.BorderSkin.BackSecondaryColor = System.Drawing.Color.Blue
        Me.crtGraph.BorderSkin.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.crtGraph.BorderSkin.PageColor = System.Drawing.Color.Transparent
        ChartArea1.BackColor = System.Drawing.Color.Transparent
        ChartArea1.BorderColor = System.Drawing.Color.Transparent
        ChartArea1.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea1.BorderWidth = 0
        ChartArea1.Name = "ChartArea1"
        Me.crtGraph.ChartAreas.Add(ChartArea1)
        Legend1.BackColor = System.Drawing.Color.Transparent
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.Name = "Legend1"
        Me.crtGraph.Legends.Add(Legend1)
        Me.crtGraph.Location = New System.Drawing.Point(391, 13)
        Me.crtGraph.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.crtGraph.Name = "crtGraph"
        Me.crtGraph.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.None
        Me.crtGraph.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.Maroon, System.Drawing.Color.Green}
        Series1.BorderColor = System.Drawing.Color.Black
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series1.CustomProperties = "DoughnutRadius=10, PieLabelStyle=Disabled, PieDrawingStyle=Concave, PieLineColor" & _
            "=Transparent"
        Series1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series1.LabelBackColor = System.Drawing.Color.Transparent
        Series1.LabelBorderColor = System.Drawing.Color.Transparent
        Series1.LabelBorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        Series1.LabelBorderWidth = 0
        Series1.Legend = "Legend1"
        Series1.Name = "Vragen"
        Series1.ShadowOffset = 5
        Series1.YValuesPerPoint = 2
        Me.crtGraph.Series.Add(Series1)
        Me.crtGraph.Size = New System.Drawing.Size(209, 209)
        Me.crtGraph.SuppressExceptions = True
        Me.crtGraph.TabIndex = 0
        Me.crtGraph.Text = "Resultaten"
        Title1.Alignment = System.Drawing.ContentAlignment.BottomCenter
        Title1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.Name = "Title1"
        Title1.Text = "Overzicht"
        Title1.TextStyle = System.Windows.Forms.DataVisualization.Charting.TextStyle.Shadow
        Me.crtGraph.Titles.Add(Title1)
        '
        'lblVak
        '
        Me.lblVak.AutoSize = True
        Me.lblVak.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVak.Location = New System.Drawing.Point(13, 13)
        Me.lblVak.Name = "lblVak"
        Me.lblVak.Size = New System.Drawing.Size(41, 24)
        Me.lblVak.TabIndex = 1
        Me.lblVak.Text = "Vak"
        '
        'txtBeschrijving
        '
        Me.txtBeschrijving.Location = New System.Drawing.Point(17, 102)
        Me.txtBeschrijving.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBeschrijving.Multiline = True
        Me.txtBeschrijving.Name = "txtBeschrijving"
        Me.txtBeschrijving.ReadOnly = True
        Me.txtBeschrijving.Size = New System.Drawing.Size(368, 120)
        Me.txtBeschrijving.TabIndex = 2
        Me.txtBeschrijving.Text = "Beschrijving"
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.Location = New System.Drawing.Point(14, 37)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(40, 16)
        Me.lblDatum.TabIndex = 3
        Me.lblDatum.Text = "Datum"
        '
        'lstItems
        '
        Me.lstItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmVraag, Me.clmAntwoord})
        Me.lstItems.FullRowSelect = True
        ListViewGroup1.Header = "Nog niet geleerd"
        ListViewGroup1.Name = "grpNogNietGeleerd"
        ListViewGroup2.Header = "Al geleerd"
        ListViewGroup2.Name = "grpAlGeleerd"
        Me.lstItems.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2})
        Me.lstItems.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstItems.Location = New System.Drawing.Point(17, 229)
        Me.lstItems.Name = "lstItems"
        Me.lstItems.Size = New System.Drawing.Size(583, 212)
        Me.lstItems.TabIndex = 4
        Me.lstItems.UseCompatibleStateImageBehavior = False
        Me.lstItems.View = System.Windows.Forms.View.Details
        '
        'clmVraag
        '
        Me.clmVraag.Text = "Vraag"
        Me.clmVraag.Width = 261
        '
        'clmAntwoord
        '
        Me.clmAntwoord.Text = "Antwoord"
        Me.clmAntwoord.Width = 314
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(525, 447)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lblCijfer
        '
        Me.lblCijfer.BackColor = System.Drawing.SystemColors.Window
        Me.lblCijfer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCijfer.Font = New System.Drawing.Font("Trebuchet MS", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCijfer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCijfer.Location = New System.Drawing.Point(300, 29)
        Me.lblCijfer.Name = "lblCijfer"
        Me.lblCijfer.Size = New System.Drawing.Size(85, 69)
        Me.lblCijfer.TabIndex = 7
        Me.lblCijfer.Text = "10"
        Me.lblCijfer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(297, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Laatste cijfer:"
        '
        'dlgTestDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(610, 481)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblCijfer)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lstItems)
        Me.Controls.Add(Me.lblDatum)
        Me.Controls.Add(Me.txtBeschrijving)
        Me.Controls.Add(Me.lblVak)
        Me.Controls.Add(Me.crtGraph)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgTestDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Overhoringsdetails"
        CType(Me.crtGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents crtGraph As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents lblVak As System.Windows.Forms.Label
    Friend WithEvents txtBeschrijving As System.Windows.Forms.TextBox
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents lstItems As System.Windows.Forms.ListView
    Friend WithEvents clmVraag As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmAntwoord As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblCijfer As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
End Namespace
