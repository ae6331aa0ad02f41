<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Normal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Normal))
        Me.PlayerMenu = New System.Windows.Forms.MenuStrip
        Me.PlayerMI = New System.Windows.Forms.ToolStripMenuItem
        Me.RepeatMI = New System.Windows.Forms.ToolStripMenuItem
        Me.FullScreenMI = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsMI = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMI = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutMI = New System.Windows.Forms.ToolStripMenuItem
        Me.Screen = New AxWMPLib.AxWindowsMediaPlayer
        Me.PlayBtn = New System.Windows.Forms.Button
        Me.OpenSongBtn = New System.Windows.Forms.Button
        Me.StopBtn = New System.Windows.Forms.Button
        Me.PauseBtn = New System.Windows.Forms.Button
        Me.PlayBar = New System.Windows.Forms.HScrollBar
        Me.VolumeBar = New System.Windows.Forms.TrackBar
        Me.CtlPanel = New System.Windows.Forms.Panel
        Me.FileLbl = New System.Windows.Forms.Label
        Me.BalanceBar = New System.Windows.Forms.TrackBar
        Me.PauseBtnn = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Duration = New System.Windows.Forms.Label
        Me.DurationTimer = New System.Windows.Forms.Timer(Me.components)
        Me.OpenSong = New System.Windows.Forms.OpenFileDialog
        Me.PlayTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.PauseTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.StopTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.VolumeTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BalanceTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PlayerMenu.SuspendLayout()
        CType(Me.Screen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VolumeBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CtlPanel.SuspendLayout()
        CType(Me.BalanceBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PlayerMenu
        '
        Me.PlayerMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlayerMI, Me.HelpMI})
        Me.PlayerMenu.Location = New System.Drawing.Point(0, 0)
        Me.PlayerMenu.Name = "PlayerMenu"
        Me.PlayerMenu.Size = New System.Drawing.Size(1025, 24)
        Me.PlayerMenu.TabIndex = 0
        Me.PlayerMenu.Text = "MenuStrip1"
        '
        'PlayerMI
        '
        Me.PlayerMI.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RepeatMI, Me.FullScreenMI, Me.OptionsMI})
        Me.PlayerMI.Name = "PlayerMI"
        Me.PlayerMI.Size = New System.Drawing.Size(49, 20)
        Me.PlayerMI.Text = "Player"
        '
        'RepeatMI
        '
        Me.RepeatMI.CheckOnClick = True
        Me.RepeatMI.Image = CType(resources.GetObject("RepeatMI.Image"), System.Drawing.Image)
        Me.RepeatMI.Name = "RepeatMI"
        Me.RepeatMI.Size = New System.Drawing.Size(137, 22)
        Me.RepeatMI.Text = "Continous"
        '
        'FullScreenMI
        '
        Me.FullScreenMI.Checked = True
        Me.FullScreenMI.CheckOnClick = True
        Me.FullScreenMI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FullScreenMI.Name = "FullScreenMI"
        Me.FullScreenMI.Size = New System.Drawing.Size(137, 22)
        Me.FullScreenMI.Text = "Full Screen"
        '
        'OptionsMI
        '
        Me.OptionsMI.Name = "OptionsMI"
        Me.OptionsMI.Size = New System.Drawing.Size(137, 22)
        Me.OptionsMI.Text = "Options"
        '
        'HelpMI
        '
        Me.HelpMI.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutMI})
        Me.HelpMI.Name = "HelpMI"
        Me.HelpMI.Size = New System.Drawing.Size(40, 20)
        Me.HelpMI.Text = "Help"
        '
        'AboutMI
        '
        Me.AboutMI.Image = CType(resources.GetObject("AboutMI.Image"), System.Drawing.Image)
        Me.AboutMI.Name = "AboutMI"
        Me.AboutMI.Size = New System.Drawing.Size(114, 22)
        Me.AboutMI.Text = "About"
        '
        'Screen
        '
        Me.Screen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Screen.Enabled = True
        Me.Screen.Location = New System.Drawing.Point(0, 24)
        Me.Screen.Name = "Screen"
        Me.Screen.OcxState = CType(resources.GetObject("Screen.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Screen.Size = New System.Drawing.Size(1025, 635)
        Me.Screen.TabIndex = 1
        '
        'PlayBtn
        '
        Me.PlayBtn.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PlayBtn.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.PlayBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.PlayBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.PlayBtn.Image = CType(resources.GetObject("PlayBtn.Image"), System.Drawing.Image)
        Me.PlayBtn.Location = New System.Drawing.Point(3, 26)
        Me.PlayBtn.Name = "PlayBtn"
        Me.PlayBtn.Size = New System.Drawing.Size(28, 25)
        Me.PlayBtn.TabIndex = 0
        Me.PlayTip.SetToolTip(Me.PlayBtn, "Play")
        Me.PlayBtn.UseVisualStyleBackColor = True
        '
        'OpenSongBtn
        '
        Me.OpenSongBtn.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OpenSongBtn.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.OpenSongBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.OpenSongBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.OpenSongBtn.Image = CType(resources.GetObject("OpenSongBtn.Image"), System.Drawing.Image)
        Me.OpenSongBtn.Location = New System.Drawing.Point(105, 26)
        Me.OpenSongBtn.Name = "OpenSongBtn"
        Me.OpenSongBtn.Size = New System.Drawing.Size(28, 25)
        Me.OpenSongBtn.TabIndex = 1
        Me.OpenTip.SetToolTip(Me.OpenSongBtn, "Open")
        Me.OpenSongBtn.UseVisualStyleBackColor = True
        '
        'StopBtn
        '
        Me.StopBtn.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.StopBtn.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.StopBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.StopBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.StopBtn.Image = CType(resources.GetObject("StopBtn.Image"), System.Drawing.Image)
        Me.StopBtn.Location = New System.Drawing.Point(71, 26)
        Me.StopBtn.Name = "StopBtn"
        Me.StopBtn.Size = New System.Drawing.Size(28, 25)
        Me.StopBtn.TabIndex = 2
        Me.StopTip.SetToolTip(Me.StopBtn, "Stop")
        Me.StopBtn.UseVisualStyleBackColor = True
        '
        'PauseBtn
        '
        Me.PauseBtn.Image = CType(resources.GetObject("PauseBtn.Image"), System.Drawing.Image)
        Me.PauseBtn.Location = New System.Drawing.Point(3, 26)
        Me.PauseBtn.Name = "PauseBtn"
        Me.PauseBtn.Size = New System.Drawing.Size(28, 25)
        Me.PauseBtn.TabIndex = 3
        Me.PauseBtn.UseVisualStyleBackColor = True
        '
        'PlayBar
        '
        Me.PlayBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PlayBar.LargeChange = 5
        Me.PlayBar.Location = New System.Drawing.Point(0, 0)
        Me.PlayBar.Name = "PlayBar"
        Me.PlayBar.Size = New System.Drawing.Size(1021, 14)
        Me.PlayBar.TabIndex = 4
        '
        'VolumeBar
        '
        Me.VolumeBar.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "VolumeSet", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.VolumeBar.Location = New System.Drawing.Point(139, 26)
        Me.VolumeBar.Maximum = 100
        Me.VolumeBar.Name = "VolumeBar"
        Me.VolumeBar.Size = New System.Drawing.Size(161, 45)
        Me.VolumeBar.TabIndex = 5
        Me.VolumeBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.VolumeTip.SetToolTip(Me.VolumeBar, "Volume")
        Me.VolumeBar.Value = My.MySettings.Default.VolumeSet
        '
        'CtlPanel
        '
        Me.CtlPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CtlPanel.Controls.Add(Me.FileLbl)
        Me.CtlPanel.Controls.Add(Me.BalanceBar)
        Me.CtlPanel.Controls.Add(Me.PauseBtnn)
        Me.CtlPanel.Controls.Add(Me.Panel2)
        Me.CtlPanel.Controls.Add(Me.PlayBtn)
        Me.CtlPanel.Controls.Add(Me.PlayBar)
        Me.CtlPanel.Controls.Add(Me.StopBtn)
        Me.CtlPanel.Controls.Add(Me.VolumeBar)
        Me.CtlPanel.Controls.Add(Me.OpenSongBtn)
        Me.CtlPanel.Controls.Add(Me.PauseBtn)
        Me.CtlPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CtlPanel.Location = New System.Drawing.Point(0, 659)
        Me.CtlPanel.Name = "CtlPanel"
        Me.CtlPanel.Size = New System.Drawing.Size(1025, 55)
        Me.CtlPanel.TabIndex = 5
        '
        'FileLbl
        '
        Me.FileLbl.AutoSize = True
        Me.FileLbl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileLbl.Location = New System.Drawing.Point(472, 31)
        Me.FileLbl.Name = "FileLbl"
        Me.FileLbl.Size = New System.Drawing.Size(0, 14)
        Me.FileLbl.TabIndex = 12
        '
        'BalanceBar
        '
        Me.BalanceBar.Location = New System.Drawing.Point(306, 26)
        Me.BalanceBar.Maximum = 100
        Me.BalanceBar.Name = "BalanceBar"
        Me.BalanceBar.Size = New System.Drawing.Size(57, 45)
        Me.BalanceBar.TabIndex = 11
        Me.BalanceBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.BalanceTip.SetToolTip(Me.BalanceBar, "Balance")
        Me.BalanceBar.Value = 50
        '
        'PauseBtnn
        '
        Me.PauseBtnn.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PauseBtnn.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.PauseBtnn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.PauseBtnn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.PauseBtnn.Image = CType(resources.GetObject("PauseBtnn.Image"), System.Drawing.Image)
        Me.PauseBtnn.Location = New System.Drawing.Point(37, 26)
        Me.PauseBtnn.Name = "PauseBtnn"
        Me.PauseBtnn.Size = New System.Drawing.Size(28, 25)
        Me.PauseBtnn.TabIndex = 10
        Me.PauseTip.SetToolTip(Me.PauseBtnn, "Pause")
        Me.PauseBtnn.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Duration)
        Me.Panel2.Location = New System.Drawing.Point(369, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(81, 27)
        Me.Panel2.TabIndex = 9
        '
        'Duration
        '
        Me.Duration.AutoSize = True
        Me.Duration.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Duration.Location = New System.Drawing.Point(-2, -3)
        Me.Duration.Name = "Duration"
        Me.Duration.Size = New System.Drawing.Size(82, 29)
        Me.Duration.TabIndex = 5
        Me.Duration.Text = "00:00"
        '
        'DurationTimer
        '
        '
        'OpenSong
        '
        Me.OpenSong.FileName = "OpenFileDialog1"
        '
        'CheckTimer
        '
        Me.CheckTimer.Interval = 500
        '
        'Normal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1025, 714)
        Me.Controls.Add(Me.Screen)
        Me.Controls.Add(Me.PlayerMenu)
        Me.Controls.Add(Me.CtlPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.PlayerMenu
        Me.Name = "Normal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Theater"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PlayerMenu.ResumeLayout(False)
        Me.PlayerMenu.PerformLayout()
        CType(Me.Screen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VolumeBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CtlPanel.ResumeLayout(False)
        Me.CtlPanel.PerformLayout()
        CType(Me.BalanceBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PlayerMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents HelpMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Screen As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents PlayBtn As System.Windows.Forms.Button
    Friend WithEvents PauseBtn As System.Windows.Forms.Button
    Friend WithEvents StopBtn As System.Windows.Forms.Button
    Friend WithEvents OpenSongBtn As System.Windows.Forms.Button
    Friend WithEvents PlayBar As System.Windows.Forms.HScrollBar
    Friend WithEvents VolumeBar As System.Windows.Forms.TrackBar
    Friend WithEvents DurationTimer As System.Windows.Forms.Timer
    Friend WithEvents OpenSong As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Duration As System.Windows.Forms.Label
    Friend WithEvents BalanceBar As System.Windows.Forms.TrackBar
    Friend WithEvents PauseBtnn As System.Windows.Forms.Button
    Friend WithEvents FileLbl As System.Windows.Forms.Label
    Friend WithEvents PlayTip As System.Windows.Forms.ToolTip
    Friend WithEvents PauseTip As System.Windows.Forms.ToolTip
    Friend WithEvents StopTip As System.Windows.Forms.ToolTip
    Friend WithEvents OpenTip As System.Windows.Forms.ToolTip
    Friend WithEvents VolumeTip As System.Windows.Forms.ToolTip
    Friend WithEvents BalanceTip As System.Windows.Forms.ToolTip
    Friend WithEvents CtlPanel As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PlayerMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RepeatMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FullScreenMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckTimer As System.Windows.Forms.Timer
End Class
