<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.LevelMonitor = New System.Windows.Forms.Timer(Me.components)
        Me.RegCheck = New System.Windows.Forms.Timer(Me.components)
        Me.DelayTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TrayTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ToTray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TrayMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowStatusCM = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsCM = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutCM = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseCM = New System.Windows.Forms.ToolStripMenuItem()
        Me.PowerIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.BattCheck = New System.Windows.Forms.Timer(Me.components)
        Me.BatteryInfoGroup = New System.Windows.Forms.GroupBox()
        Me.OkBtn = New System.Windows.Forms.Button()
        Me.PowerSourceBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.BatteryChargeStatusBox = New System.Windows.Forms.TextBox()
        Me.RefreshPower = New System.Windows.Forms.Button()
        Me.label3 = New System.Windows.Forms.Label()
        Me.BatteryLifePercentBox = New System.Windows.Forms.TextBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.BatteryLifeRemainingBox = New System.Windows.Forms.TextBox()
        Me.TrayMenu.SuspendLayout()
        Me.BatteryInfoGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'LevelMonitor
        '
        Me.LevelMonitor.Interval = 1000
        '
        'RegCheck
        '
        Me.RegCheck.Interval = 1000
        '
        'DelayTimer
        '
        Me.DelayTimer.Interval = 5000
        '
        'TrayTimer
        '
        '
        'ToTray
        '
        Me.ToTray.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Warning
        Me.ToTray.ContextMenuStrip = Me.TrayMenu
        Me.ToTray.Icon = CType(resources.GetObject("ToTray.Icon"), System.Drawing.Icon)
        Me.ToTray.Visible = True
        '
        'TrayMenu
        '
        Me.TrayMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowStatusCM, Me.OptionsCM, Me.AboutCM, Me.CloseCM})
        Me.TrayMenu.Name = "TrayMenu"
        Me.TrayMenu.Size = New System.Drawing.Size(156, 92)
        '
        'ShowStatusCM
        '
        Me.ShowStatusCM.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ShowStatusCM.Name = "ShowStatusCM"
        Me.ShowStatusCM.Size = New System.Drawing.Size(155, 22)
        Me.ShowStatusCM.Text = "Show Status"
        '
        'OptionsCM
        '
        Me.OptionsCM.Name = "OptionsCM"
        Me.OptionsCM.Size = New System.Drawing.Size(155, 22)
        Me.OptionsCM.Text = "Options"
        '
        'AboutCM
        '
        Me.AboutCM.Name = "AboutCM"
        Me.AboutCM.Size = New System.Drawing.Size(155, 22)
        Me.AboutCM.Text = "About"
        '
        'CloseCM
        '
        Me.CloseCM.Name = "CloseCM"
        Me.CloseCM.Size = New System.Drawing.Size(155, 22)
        Me.CloseCM.Text = "Close"
        '
        'PowerIcons
        '
        Me.PowerIcons.ImageStream = CType(resources.GetObject("PowerIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.PowerIcons.TransparentColor = System.Drawing.Color.Transparent
        Me.PowerIcons.Images.SetKeyName(0, "AC3.ico")
        Me.PowerIcons.Images.SetKeyName(1, "0.ico")
        Me.PowerIcons.Images.SetKeyName(2, "10.ico")
        Me.PowerIcons.Images.SetKeyName(3, "20.ico")
        Me.PowerIcons.Images.SetKeyName(4, "30.ico")
        Me.PowerIcons.Images.SetKeyName(5, "40.ico")
        Me.PowerIcons.Images.SetKeyName(6, "50.ico")
        Me.PowerIcons.Images.SetKeyName(7, "60.ico")
        Me.PowerIcons.Images.SetKeyName(8, "70.ico")
        Me.PowerIcons.Images.SetKeyName(9, "80.ico")
        Me.PowerIcons.Images.SetKeyName(10, "90.ico")
        Me.PowerIcons.Images.SetKeyName(11, "100.ico")
        '
        'BattCheck
        '
        Me.BattCheck.Interval = 1000
        '
        'BatteryInfoGroup
        '
        Me.BatteryInfoGroup.Controls.Add(Me.OkBtn)
        Me.BatteryInfoGroup.Controls.Add(Me.PowerSourceBox)
        Me.BatteryInfoGroup.Controls.Add(Me.Label5)
        Me.BatteryInfoGroup.Controls.Add(Me.label1)
        Me.BatteryInfoGroup.Controls.Add(Me.BatteryChargeStatusBox)
        Me.BatteryInfoGroup.Controls.Add(Me.RefreshPower)
        Me.BatteryInfoGroup.Controls.Add(Me.label3)
        Me.BatteryInfoGroup.Controls.Add(Me.BatteryLifePercentBox)
        Me.BatteryInfoGroup.Controls.Add(Me.label4)
        Me.BatteryInfoGroup.Controls.Add(Me.BatteryLifeRemainingBox)
        Me.BatteryInfoGroup.Location = New System.Drawing.Point(2, 1)
        Me.BatteryInfoGroup.Name = "BatteryInfoGroup"
        Me.BatteryInfoGroup.Size = New System.Drawing.Size(247, 160)
        Me.BatteryInfoGroup.TabIndex = 14
        Me.BatteryInfoGroup.TabStop = False
        Me.BatteryInfoGroup.Text = "Battery Info"
        '
        'OkBtn
        '
        Me.OkBtn.Location = New System.Drawing.Point(187, 125)
        Me.OkBtn.Name = "OkBtn"
        Me.OkBtn.Size = New System.Drawing.Size(49, 23)
        Me.OkBtn.TabIndex = 9
        Me.OkBtn.Text = "Ok"
        Me.OkBtn.UseVisualStyleBackColor = True
        '
        'PowerSourceBox
        '
        Me.PowerSourceBox.Enabled = False
        Me.PowerSourceBox.Location = New System.Drawing.Point(136, 91)
        Me.PowerSourceBox.Name = "PowerSourceBox"
        Me.PowerSourceBox.Size = New System.Drawing.Size(100, 21)
        Me.PowerSourceBox.TabIndex = 7
        Me.PowerSourceBox.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 94)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Power Source:"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(4, 16)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(119, 13)
        Me.label1.TabIndex = 0
        Me.label1.Text = "Battery Charge Status:"
        '
        'BatteryChargeStatusBox
        '
        Me.BatteryChargeStatusBox.Enabled = False
        Me.BatteryChargeStatusBox.Location = New System.Drawing.Point(136, 13)
        Me.BatteryChargeStatusBox.Name = "BatteryChargeStatusBox"
        Me.BatteryChargeStatusBox.Size = New System.Drawing.Size(100, 21)
        Me.BatteryChargeStatusBox.TabIndex = 1
        Me.BatteryChargeStatusBox.TabStop = False
        '
        'RefreshPower
        '
        Me.RefreshPower.Location = New System.Drawing.Point(127, 125)
        Me.RefreshPower.Name = "RefreshPower"
        Me.RefreshPower.Size = New System.Drawing.Size(54, 23)
        Me.RefreshPower.TabIndex = 8
        Me.RefreshPower.Text = "Refresh"
        Me.RefreshPower.UseVisualStyleBackColor = True
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(4, 42)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(107, 13)
        Me.label3.TabIndex = 2
        Me.label3.Text = "Battery Life Percent:"
        '
        'BatteryLifePercentBox
        '
        Me.BatteryLifePercentBox.Enabled = False
        Me.BatteryLifePercentBox.Location = New System.Drawing.Point(136, 39)
        Me.BatteryLifePercentBox.Name = "BatteryLifePercentBox"
        Me.BatteryLifePercentBox.Size = New System.Drawing.Size(100, 21)
        Me.BatteryLifePercentBox.TabIndex = 3
        Me.BatteryLifePercentBox.TabStop = False
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(4, 68)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(119, 13)
        Me.label4.TabIndex = 4
        Me.label4.Text = "Battery Life Remaining:"
        '
        'BatteryLifeRemainingBox
        '
        Me.BatteryLifeRemainingBox.Enabled = False
        Me.BatteryLifeRemainingBox.Location = New System.Drawing.Point(136, 65)
        Me.BatteryLifeRemainingBox.Name = "BatteryLifeRemainingBox"
        Me.BatteryLifeRemainingBox.Size = New System.Drawing.Size(100, 21)
        Me.BatteryLifeRemainingBox.TabIndex = 5
        Me.BatteryLifeRemainingBox.TabStop = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(249, 159)
        Me.Controls.Add(Me.BatteryInfoGroup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Main"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Power Plug"
        Me.TrayMenu.ResumeLayout(False)
        Me.BatteryInfoGroup.ResumeLayout(False)
        Me.BatteryInfoGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LevelMonitor As System.Windows.Forms.Timer
    Friend WithEvents RegCheck As System.Windows.Forms.Timer
    Friend WithEvents DelayTimer As System.Windows.Forms.Timer
    Friend WithEvents TrayTimer As System.Windows.Forms.Timer
    Friend WithEvents ToTray As System.Windows.Forms.NotifyIcon
    Friend WithEvents TrayMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowStatusCM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsCM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutCM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseCM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PowerIcons As System.Windows.Forms.ImageList
    Friend WithEvents BattCheck As System.Windows.Forms.Timer
    Private WithEvents BatteryInfoGroup As System.Windows.Forms.GroupBox
    Private WithEvents OkBtn As System.Windows.Forms.Button
    Private WithEvents PowerSourceBox As System.Windows.Forms.TextBox
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents BatteryChargeStatusBox As System.Windows.Forms.TextBox
    Private WithEvents RefreshPower As System.Windows.Forms.Button
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents BatteryLifePercentBox As System.Windows.Forms.TextBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents BatteryLifeRemainingBox As System.Windows.Forms.TextBox

End Class
