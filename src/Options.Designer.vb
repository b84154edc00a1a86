<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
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
        Me.WarningLevelLabel = New System.Windows.Forms.Label
        Me.WarningLevelBox = New System.Windows.Forms.NumericUpDown
        Me.TopLevelBox = New System.Windows.Forms.CheckBox
        Me.PlayWarningBox = New System.Windows.Forms.CheckBox
        Me.WarningPathBox = New System.Windows.Forms.TextBox
        Me.BrowseBtn = New System.Windows.Forms.Button
        Me.SaveBtn = New System.Windows.Forms.Button
        Me.CancelBtn = New System.Windows.Forms.Button
        Me.WarningFileDialog = New System.Windows.Forms.OpenFileDialog
        CType(Me.WarningLevelBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WarningLevelLabel
        '
        Me.WarningLevelLabel.AutoSize = True
        Me.WarningLevelLabel.Location = New System.Drawing.Point(6, 10)
        Me.WarningLevelLabel.Name = "WarningLevelLabel"
        Me.WarningLevelLabel.Size = New System.Drawing.Size(150, 13)
        Me.WarningLevelLabel.TabIndex = 0
        Me.WarningLevelLabel.Text = "Warn at battery percent:"
        '
        'WarningLevelBox
        '
        Me.WarningLevelBox.Location = New System.Drawing.Point(180, 8)
        Me.WarningLevelBox.Name = "WarningLevelBox"
        Me.WarningLevelBox.Size = New System.Drawing.Size(56, 20)
        Me.WarningLevelBox.TabIndex = 1
        '
        'TopLevelBox
        '
        Me.TopLevelBox.AutoSize = True
        Me.TopLevelBox.Location = New System.Drawing.Point(9, 36)
        Me.TopLevelBox.Name = "TopLevelBox"
        Me.TopLevelBox.Size = New System.Drawing.Size(180, 17)
        Me.TopLevelBox.TabIndex = 2
        Me.TopLevelBox.Text = "Keep the Power Plug window on top"
        '
        'PlayWarningBox
        '
        Me.PlayWarningBox.AutoSize = True
        Me.PlayWarningBox.Location = New System.Drawing.Point(9, 60)
        Me.PlayWarningBox.Name = "PlayWarningBox"
        Me.PlayWarningBox.Size = New System.Drawing.Size(180, 17)
        Me.PlayWarningBox.TabIndex = 3
        Me.PlayWarningBox.Text = "Play a sound with the warning"
        '
        'WarningPathBox
        '
        Me.WarningPathBox.Location = New System.Drawing.Point(9, 84)
        Me.WarningPathBox.Name = "WarningPathBox"
        Me.WarningPathBox.Size = New System.Drawing.Size(160, 20)
        Me.WarningPathBox.TabIndex = 4
        '
        'BrowseBtn
        '
        Me.BrowseBtn.Location = New System.Drawing.Point(175, 82)
        Me.BrowseBtn.Name = "BrowseBtn"
        Me.BrowseBtn.Size = New System.Drawing.Size(61, 23)
        Me.BrowseBtn.TabIndex = 5
        Me.BrowseBtn.Text = "Browse..."
        Me.BrowseBtn.UseVisualStyleBackColor = True
        '
        'SaveBtn
        '
        Me.SaveBtn.Location = New System.Drawing.Point(115, 116)
        Me.SaveBtn.Name = "SaveBtn"
        Me.SaveBtn.Size = New System.Drawing.Size(56, 23)
        Me.SaveBtn.TabIndex = 6
        Me.SaveBtn.Text = "Save"
        Me.SaveBtn.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.Location = New System.Drawing.Point(180, 116)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(56, 23)
        Me.CancelBtn.TabIndex = 7
        Me.CancelBtn.Text = "Cancel"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'WarningFileDialog
        '
        Me.WarningFileDialog.Filter = "Wave files (*.wav)|*.wav"
        '
        'Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(244, 148)
        Me.Controls.Add(Me.WarningLevelLabel)
        Me.Controls.Add(Me.WarningLevelBox)
        Me.Controls.Add(Me.TopLevelBox)
        Me.Controls.Add(Me.PlayWarningBox)
        Me.Controls.Add(Me.WarningPathBox)
        Me.Controls.Add(Me.BrowseBtn)
        Me.Controls.Add(Me.SaveBtn)
        Me.Controls.Add(Me.CancelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        CType(Me.WarningLevelBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WarningLevelLabel As System.Windows.Forms.Label
    Friend WithEvents WarningLevelBox As System.Windows.Forms.NumericUpDown
    Friend WithEvents TopLevelBox As System.Windows.Forms.CheckBox
    Friend WithEvents PlayWarningBox As System.Windows.Forms.CheckBox
    Friend WithEvents WarningPathBox As System.Windows.Forms.TextBox
    Friend WithEvents BrowseBtn As System.Windows.Forms.Button
    Friend WithEvents SaveBtn As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
    Friend WithEvents WarningFileDialog As System.Windows.Forms.OpenFileDialog
End Class
