<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.lblNum = New System.Windows.Forms.Label()
        Me.lblCaps = New System.Windows.Forms.Label()
        Me.lblScroll = New System.Windows.Forms.Label()
        Me.UpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TrayIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TrayRightClick = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TrayShowHide = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TraySettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.traySettingsDir = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayWebsite = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayDebug = New System.Windows.Forms.ToolStripMenuItem()
        Me.trayClock = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayRightClick.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblNum
        '
        Me.lblNum.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblNum.ForeColor = System.Drawing.Color.White
        Me.lblNum.Location = New System.Drawing.Point(12, 9)
        Me.lblNum.Name = "lblNum"
        Me.lblNum.Size = New System.Drawing.Size(83, 20)
        Me.lblNum.TabIndex = 0
        Me.lblNum.Text = "Num"
        Me.lblNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaps
        '
        Me.lblCaps.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblCaps.ForeColor = System.Drawing.Color.White
        Me.lblCaps.Location = New System.Drawing.Point(101, 9)
        Me.lblCaps.Name = "lblCaps"
        Me.lblCaps.Size = New System.Drawing.Size(83, 20)
        Me.lblCaps.TabIndex = 0
        Me.lblCaps.Text = "Caps"
        Me.lblCaps.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScroll
        '
        Me.lblScroll.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblScroll.ForeColor = System.Drawing.Color.White
        Me.lblScroll.Location = New System.Drawing.Point(190, 9)
        Me.lblScroll.Name = "lblScroll"
        Me.lblScroll.Size = New System.Drawing.Size(83, 20)
        Me.lblScroll.TabIndex = 0
        Me.lblScroll.Text = "Scroll"
        Me.lblScroll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UpdateTimer
        '
        Me.UpdateTimer.Enabled = True
        '
        'TrayIcon
        '
        Me.TrayIcon.ContextMenuStrip = Me.TrayRightClick
        Me.TrayIcon.Icon = CType(resources.GetObject("TrayIcon.Icon"), System.Drawing.Icon)
        Me.TrayIcon.Text = "Keyboard Lights"
        Me.TrayIcon.Visible = True
        '
        'TrayRightClick
        '
        Me.TrayRightClick.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TrayShowHide, Me.ToolStripSeparator2, Me.TraySettings, Me.traySettingsDir, Me.TrayWebsite, Me.trayClock, Me.ToolStripSeparator1, Me.MenuExit, Me.TrayDebug})
        Me.TrayRightClick.Name = "TrayRightClick"
        Me.TrayRightClick.Size = New System.Drawing.Size(167, 192)
        '
        'TrayShowHide
        '
        Me.TrayShowHide.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrayShowHide.Name = "TrayShowHide"
        Me.TrayShowHide.Size = New System.Drawing.Size(166, 22)
        Me.TrayShowHide.Text = "Hide"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(163, 6)
        '
        'TraySettings
        '
        Me.TraySettings.Name = "TraySettings"
        Me.TraySettings.Size = New System.Drawing.Size(166, 22)
        Me.TraySettings.Text = "Settings"
        '
        'traySettingsDir
        '
        Me.traySettingsDir.Name = "traySettingsDir"
        Me.traySettingsDir.Size = New System.Drawing.Size(166, 22)
        Me.traySettingsDir.Text = "Open Settings Dir"
        '
        'TrayWebsite
        '
        Me.TrayWebsite.Name = "TrayWebsite"
        Me.TrayWebsite.Size = New System.Drawing.Size(166, 22)
        Me.TrayWebsite.Text = "Gallavex.co.uk"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(163, 6)
        '
        'MenuExit
        '
        Me.MenuExit.Name = "MenuExit"
        Me.MenuExit.Size = New System.Drawing.Size(166, 22)
        Me.MenuExit.Text = "Exit"
        '
        'TrayDebug
        '
        Me.TrayDebug.Enabled = False
        Me.TrayDebug.Name = "TrayDebug"
        Me.TrayDebug.Size = New System.Drawing.Size(166, 22)
        Me.TrayDebug.Text = "Debug"
        Me.TrayDebug.Visible = False
        '
        'trayClock
        '
        Me.trayClock.Name = "trayClock"
        Me.trayClock.Size = New System.Drawing.Size(166, 22)
        Me.trayClock.Text = "Show Clock"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Green
        Me.ClientSize = New System.Drawing.Size(281, 38)
        Me.Controls.Add(Me.lblNum)
        Me.Controls.Add(Me.lblScroll)
        Me.Controls.Add(Me.lblCaps)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.ShowInTaskbar = False
        Me.Text = "Form1"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Green
        Me.TrayRightClick.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblNum As System.Windows.Forms.Label
    Friend WithEvents lblCaps As System.Windows.Forms.Label
    Friend WithEvents lblScroll As System.Windows.Forms.Label
    Friend WithEvents UpdateTimer As System.Windows.Forms.Timer
    Friend WithEvents TrayIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents TrayRightClick As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayShowHide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TraySettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayDebug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TrayWebsite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents traySettingsDir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents trayClock As System.Windows.Forms.ToolStripMenuItem
End Class
