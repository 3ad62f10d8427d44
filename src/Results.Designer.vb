<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Results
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
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CopyDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProbabilityGraphToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProbabilityReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CriticalityReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProbabilityGraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProbabilityDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CriticalityDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProbabilityGraphToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintProbabilityReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintCritReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ResultsChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ProbabilityResults = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.CriticalityResults = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.ResultsChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyDataToolStripMenuItem, Me.SaveToolStripMenuItem, Me.PrintToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1124, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CopyDataToolStripMenuItem
        '
        Me.CopyDataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProbabilityGraphToolStripMenuItem2, Me.ProbabilityReportToolStripMenuItem, Me.CriticalityReportToolStripMenuItem})
        Me.CopyDataToolStripMenuItem.Name = "CopyDataToolStripMenuItem"
        Me.CopyDataToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.CopyDataToolStripMenuItem.Text = "&Copy"
        '
        'ProbabilityGraphToolStripMenuItem2
        '
        Me.ProbabilityGraphToolStripMenuItem2.Name = "ProbabilityGraphToolStripMenuItem2"
        Me.ProbabilityGraphToolStripMenuItem2.Size = New System.Drawing.Size(169, 22)
        Me.ProbabilityGraphToolStripMenuItem2.Text = "Probability Graph"
        Me.ProbabilityGraphToolStripMenuItem2.Visible = False
        '
        'ProbabilityReportToolStripMenuItem
        '
        Me.ProbabilityReportToolStripMenuItem.Name = "ProbabilityReportToolStripMenuItem"
        Me.ProbabilityReportToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ProbabilityReportToolStripMenuItem.Text = "Probability Report"
        '
        'CriticalityReportToolStripMenuItem
        '
        Me.CriticalityReportToolStripMenuItem.Name = "CriticalityReportToolStripMenuItem"
        Me.CriticalityReportToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.CriticalityReportToolStripMenuItem.Text = "Criticality Report"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProbabilityGraphToolStripMenuItem, Me.ProbabilityDataToolStripMenuItem, Me.CriticalityDataToolStripMenuItem})
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'ProbabilityGraphToolStripMenuItem
        '
        Me.ProbabilityGraphToolStripMenuItem.Name = "ProbabilityGraphToolStripMenuItem"
        Me.ProbabilityGraphToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ProbabilityGraphToolStripMenuItem.Text = "Probability Graph"
        '
        'ProbabilityDataToolStripMenuItem
        '
        Me.ProbabilityDataToolStripMenuItem.Name = "ProbabilityDataToolStripMenuItem"
        Me.ProbabilityDataToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ProbabilityDataToolStripMenuItem.Text = "Probability Report"
        '
        'CriticalityDataToolStripMenuItem
        '
        Me.CriticalityDataToolStripMenuItem.Name = "CriticalityDataToolStripMenuItem"
        Me.CriticalityDataToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.CriticalityDataToolStripMenuItem.Text = "Criticality Report"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProbabilityGraphToolStripMenuItem1, Me.PrintProbabilityReport, Me.PrintCritReport})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.PrintToolStripMenuItem.Text = "&Print"
        '
        'ProbabilityGraphToolStripMenuItem1
        '
        Me.ProbabilityGraphToolStripMenuItem1.Name = "ProbabilityGraphToolStripMenuItem1"
        Me.ProbabilityGraphToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.ProbabilityGraphToolStripMenuItem1.Text = "Probability Graph"
        '
        'PrintProbabilityReport
        '
        Me.PrintProbabilityReport.Name = "PrintProbabilityReport"
        Me.PrintProbabilityReport.Size = New System.Drawing.Size(169, 22)
        Me.PrintProbabilityReport.Text = "Probability Report"
        '
        'PrintCritReport
        '
        Me.PrintCritReport.Name = "PrintCritReport"
        Me.PrintCritReport.Size = New System.Drawing.Size(169, 22)
        Me.PrintCritReport.Text = "Criticality Report"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Orange
        Me.Button1.Location = New System.Drawing.Point(977, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(135, 20)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(0, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1124, 618)
        Me.TabControl1.TabIndex = 11
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.ResultsChart)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1116, 592)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Probability Graph"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(-1, -2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 25)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Probability"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(509, 534)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 25)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Date"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(236, -127)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Probability"
        '
        'ResultsChart
        '
        ChartArea1.Name = "ChartArea1"
        Me.ResultsChart.ChartAreas.Add(ChartArea1)
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.Name = "Legend1"
        Me.ResultsChart.Legends.Add(Legend1)
        Me.ResultsChart.Location = New System.Drawing.Point(6, 6)
        Me.ResultsChart.Name = "ResultsChart"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Date
        Me.ResultsChart.Series.Add(Series1)
        Me.ResultsChart.Size = New System.Drawing.Size(1108, 599)
        Me.ResultsChart.TabIndex = 10
        Me.ResultsChart.Text = "Chart1"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.Controls.Add(Me.ProbabilityResults)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1116, 592)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Probability Report"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ProbabilityResults
        '
        Me.ProbabilityResults.Location = New System.Drawing.Point(0, 3)
        Me.ProbabilityResults.Multiline = True
        Me.ProbabilityResults.Name = "ProbabilityResults"
        Me.ProbabilityResults.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ProbabilityResults.Size = New System.Drawing.Size(1113, 583)
        Me.ProbabilityResults.TabIndex = 2
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.CriticalityResults)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1116, 592)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Criticality Report"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'CriticalityResults
        '
        Me.CriticalityResults.Location = New System.Drawing.Point(0, 3)
        Me.CriticalityResults.Multiline = True
        Me.CriticalityResults.Name = "CriticalityResults"
        Me.CriticalityResults.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.CriticalityResults.Size = New System.Drawing.Size(1108, 593)
        Me.CriticalityResults.TabIndex = 4
        Me.CriticalityResults.Text = "z"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(480, 632)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Label4 - Do not remove"
        Me.Label4.Visible = False
        '
        'Results
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1124, 651)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Results"
        Me.Text = "Project Confidence 1.1 - View Results"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.ResultsChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents CopyDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProbabilityGraphToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProbabilityDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CriticalityDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProbabilityGraphToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintProbabilityReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintCritReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProbabilityReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CriticalityReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ProbabilityGraphToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ResultsChart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ProbabilityResults As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CriticalityResults As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
