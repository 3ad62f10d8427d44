<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class horizon_preSim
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.End_Task_Combo_Box = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Square_Button = New System.Windows.Forms.RadioButton
        Me.Left_Sided_Button = New System.Windows.Forms.RadioButton
        Me.Right_Sided_Button = New System.Windows.Forms.RadioButton
        Me.Normal_Button = New System.Windows.Forms.RadioButton
        Me.Pyramid_Button = New System.Windows.Forms.RadioButton
        Me.Double_Pyramid_Button = New System.Windows.Forms.RadioButton
        Me.DistributionLabel = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Left_Tail = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.right_tail = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.Requested_Iterations = New System.Windows.Forms.NumericUpDown
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Run_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.Left_Tail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.right_tail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Requested_Iterations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Active tasks:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(250, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "End task:"
        '
        'End_Task_Combo_Box
        '
        Me.End_Task_Combo_Box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.End_Task_Combo_Box.Location = New System.Drawing.Point(120, 39)
        Me.End_Task_Combo_Box.Name = "End_Task_Combo_Box"
        Me.End_Task_Combo_Box.Size = New System.Drawing.Size(300, 21)
        Me.End_Task_Combo_Box.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Square_Button)
        Me.GroupBox1.Controls.Add(Me.Left_Sided_Button)
        Me.GroupBox1.Controls.Add(Me.Right_Sided_Button)
        Me.GroupBox1.Controls.Add(Me.Normal_Button)
        Me.GroupBox1.Controls.Add(Me.Pyramid_Button)
        Me.GroupBox1.Controls.Add(Me.Double_Pyramid_Button)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 75)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(408, 100)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Duration curve"
        '
        'Square_Button
        '
        Me.Square_Button.AutoSize = True
        Me.Square_Button.Location = New System.Drawing.Point(12, 20)
        Me.Square_Button.Name = "Square_Button"
        Me.Square_Button.TabIndex = 0
        Me.Square_Button.Text = "Square"
        Me.Square_Button.UseVisualStyleBackColor = True
        '
        'Left_Sided_Button
        '
        Me.Left_Sided_Button.AutoSize = True
        Me.Left_Sided_Button.Location = New System.Drawing.Point(12, 43)
        Me.Left_Sided_Button.Name = "Left_Sided_Button"
        Me.Left_Sided_Button.TabIndex = 1
        Me.Left_Sided_Button.Text = "Left Sided Right-Angle Triangle"
        Me.Left_Sided_Button.UseVisualStyleBackColor = True
        '
        'Right_Sided_Button
        '
        Me.Right_Sided_Button.AutoSize = True
        Me.Right_Sided_Button.Location = New System.Drawing.Point(12, 66)
        Me.Right_Sided_Button.Name = "Right_Sided_Button"
        Me.Right_Sided_Button.TabIndex = 2
        Me.Right_Sided_Button.Text = "Right Sided Right-Angle Triangle"
        Me.Right_Sided_Button.UseVisualStyleBackColor = True
        '
        'Normal_Button
        '
        Me.Normal_Button.AutoSize = True
        Me.Normal_Button.Checked = True
        Me.Normal_Button.Location = New System.Drawing.Point(220, 20)
        Me.Normal_Button.Name = "Normal_Button"
        Me.Normal_Button.TabIndex = 3
        Me.Normal_Button.TabStop = True
        Me.Normal_Button.Text = "Normal Distribution"
        Me.Normal_Button.UseVisualStyleBackColor = True
        '
        'Pyramid_Button
        '
        Me.Pyramid_Button.AutoSize = True
        Me.Pyramid_Button.Location = New System.Drawing.Point(220, 43)
        Me.Pyramid_Button.Name = "Pyramid_Button"
        Me.Pyramid_Button.TabIndex = 4
        Me.Pyramid_Button.Text = "Pyramid"
        Me.Pyramid_Button.UseVisualStyleBackColor = True
        '
        'Double_Pyramid_Button
        '
        Me.Double_Pyramid_Button.AutoSize = True
        Me.Double_Pyramid_Button.Location = New System.Drawing.Point(220, 66)
        Me.Double_Pyramid_Button.Name = "Double_Pyramid_Button"
        Me.Double_Pyramid_Button.TabIndex = 5
        Me.Double_Pyramid_Button.Text = "Double Pyramid"
        Me.Double_Pyramid_Button.UseVisualStyleBackColor = True
        '
        'DistributionLabel
        '
        Me.DistributionLabel.AutoSize = True
        Me.DistributionLabel.Location = New System.Drawing.Point(12, 186)
        Me.DistributionLabel.Name = "DistributionLabel"
        Me.DistributionLabel.TabIndex = 5
        Me.DistributionLabel.Text = "Normal Distribution"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 213)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Shortest duration (% of planned):"
        '
        'Left_Tail
        '
        Me.Left_Tail.Location = New System.Drawing.Point(250, 211)
        Me.Left_Tail.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.Left_Tail.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Left_Tail.Name = "Left_Tail"
        Me.Left_Tail.Size = New System.Drawing.Size(100, 20)
        Me.Left_Tail.TabIndex = 7
        Me.Left_Tail.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 239)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Longest duration (% of planned):"
        '
        'right_tail
        '
        Me.right_tail.Location = New System.Drawing.Point(250, 237)
        Me.right_tail.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.right_tail.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.right_tail.Name = "right_tail"
        Me.right_tail.Size = New System.Drawing.Size(100, 20)
        Me.right_tail.TabIndex = 9
        Me.right_tail.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 265)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Iterations:"
        '
        'Requested_Iterations
        '
        Me.Requested_Iterations.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.Requested_Iterations.Location = New System.Drawing.Point(250, 263)
        Me.Requested_Iterations.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.Requested_Iterations.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.Requested_Iterations.Name = "Requested_Iterations"
        Me.Requested_Iterations.Size = New System.Drawing.Size(100, 20)
        Me.Requested_Iterations.TabIndex = 11
        Me.Requested_Iterations.ThousandsSeparator = True
        Me.Requested_Iterations.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Run_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(274, 298)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 12
        '
        'Run_Button
        '
        Me.Run_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Run_Button.Location = New System.Drawing.Point(3, 3)
        Me.Run_Button.Name = "Run_Button"
        Me.Run_Button.Size = New System.Drawing.Size(67, 23)
        Me.Run_Button.TabIndex = 0
        Me.Run_Button.Text = "Run"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'horizon_preSim
        '
        Me.AcceptButton = Me.Run_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(432, 339)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Requested_Iterations)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.right_tail)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Left_Tail)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DistributionLabel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.End_Task_Combo_Box)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "horizon_preSim"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Project Confidence 1.1 - Simulation Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Left_Tail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.right_tail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Requested_Iterations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents End_Task_Combo_Box As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Square_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Left_Sided_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Right_Sided_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Normal_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Pyramid_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Double_Pyramid_Button As System.Windows.Forms.RadioButton
    Friend WithEvents DistributionLabel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Left_Tail As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents right_tail As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Requested_Iterations As System.Windows.Forms.NumericUpDown
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Run_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class
