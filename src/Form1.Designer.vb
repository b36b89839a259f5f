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
        Me.RenderTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PicHod1 = New System.Windows.Forms.PictureBox()
        Me.PicStart = New System.Windows.Forms.PictureBox()
        Me.PicPause = New System.Windows.Forms.PictureBox()
        Me.PicStop = New System.Windows.Forms.PictureBox()
        Me.PicTimer = New System.Windows.Forms.PictureBox()
        Me.PicCountdown = New System.Windows.Forms.PictureBox()
        Me.CountdownTimer = New System.Windows.Forms.Timer(Me.components)
        Me.RenderCountdown = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TSSLJmeno = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSLHelp = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSLInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PicTecka = New System.Windows.Forms.PictureBox()
        Me.PicDvojtecky2 = New System.Windows.Forms.PictureBox()
        Me.PicDvojtecky1 = New System.Windows.Forms.PictureBox()
        Me.PicMiliSec3 = New System.Windows.Forms.PictureBox()
        Me.PicMiliSec2 = New System.Windows.Forms.PictureBox()
        Me.PicMiliSec1 = New System.Windows.Forms.PictureBox()
        Me.PicSec2 = New System.Windows.Forms.PictureBox()
        Me.PicSec1 = New System.Windows.Forms.PictureBox()
        Me.PicMin2 = New System.Windows.Forms.PictureBox()
        Me.PicMin1 = New System.Windows.Forms.PictureBox()
        Me.PicHod2 = New System.Windows.Forms.PictureBox()
        CType(Me.PicHod1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicPause, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCountdown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PicTecka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDvojtecky2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDvojtecky1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicMiliSec3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicMiliSec2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicMiliSec1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSec2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSec1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicMin2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicMin1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHod2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RenderTimer
        '
        Me.RenderTimer.Interval = 1
        '
        'PicHod1
        '
        Me.PicHod1.BackColor = System.Drawing.Color.Transparent
        Me.PicHod1.ErrorImage = Nothing
        Me.PicHod1.InitialImage = Nothing
        Me.PicHod1.Location = New System.Drawing.Point(21, 18)
        Me.PicHod1.Name = "PicHod1"
        Me.PicHod1.Size = New System.Drawing.Size(88, 139)
        Me.PicHod1.TabIndex = 2
        Me.PicHod1.TabStop = False
        '
        'PicStart
        '
        Me.PicStart.BackColor = System.Drawing.Color.Transparent
        Me.PicStart.ErrorImage = Nothing
        Me.PicStart.InitialImage = Nothing
        Me.PicStart.Location = New System.Drawing.Point(24, 182)
        Me.PicStart.Name = "PicStart"
        Me.PicStart.Size = New System.Drawing.Size(134, 45)
        Me.PicStart.TabIndex = 2
        Me.PicStart.TabStop = False
        '
        'PicPause
        '
        Me.PicPause.BackColor = System.Drawing.Color.Transparent
        Me.PicPause.ErrorImage = Nothing
        Me.PicPause.InitialImage = Nothing
        Me.PicPause.Location = New System.Drawing.Point(331, 182)
        Me.PicPause.Name = "PicPause"
        Me.PicPause.Size = New System.Drawing.Size(137, 45)
        Me.PicPause.TabIndex = 2
        Me.PicPause.TabStop = False
        '
        'PicStop
        '
        Me.PicStop.BackColor = System.Drawing.Color.Transparent
        Me.PicStop.ErrorImage = Nothing
        Me.PicStop.InitialImage = Nothing
        Me.PicStop.Location = New System.Drawing.Point(662, 182)
        Me.PicStop.Name = "PicStop"
        Me.PicStop.Size = New System.Drawing.Size(112, 45)
        Me.PicStop.TabIndex = 2
        Me.PicStop.TabStop = False
        '
        'PicTimer
        '
        Me.PicTimer.BackColor = System.Drawing.Color.Transparent
        Me.PicTimer.ErrorImage = Nothing
        Me.PicTimer.InitialImage = Nothing
        Me.PicTimer.Location = New System.Drawing.Point(716, 19)
        Me.PicTimer.Name = "PicTimer"
        Me.PicTimer.Size = New System.Drawing.Size(64, 25)
        Me.PicTimer.TabIndex = 2
        Me.PicTimer.TabStop = False
        '
        'PicCountdown
        '
        Me.PicCountdown.BackColor = System.Drawing.Color.Transparent
        Me.PicCountdown.ErrorImage = Nothing
        Me.PicCountdown.InitialImage = Nothing
        Me.PicCountdown.Location = New System.Drawing.Point(653, 44)
        Me.PicCountdown.Name = "PicCountdown"
        Me.PicCountdown.Size = New System.Drawing.Size(127, 25)
        Me.PicCountdown.TabIndex = 2
        Me.PicCountdown.TabStop = False
        '
        'CountdownTimer
        '
        Me.CountdownTimer.Interval = 1000
        '
        'RenderCountdown
        '
        Me.RenderCountdown.Interval = 1
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSSLJmeno, Me.TSSLHelp, Me.TSSLInfo})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 245)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(800, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TSSLJmeno
        '
        Me.TSSLJmeno.AutoSize = False
        Me.TSSLJmeno.Name = "TSSLJmeno"
        Me.TSSLJmeno.Size = New System.Drawing.Size(266, 17)
        Me.TSSLJmeno.Text = "Sample Soft"
        Me.TSSLJmeno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TSSLHelp
        '
        Me.TSSLHelp.AutoSize = False
        Me.TSSLHelp.Name = "TSSLHelp"
        Me.TSSLHelp.Size = New System.Drawing.Size(264, 17)
        Me.TSSLHelp.Text = "[Mezerník - Start/Pause; ESC - Stop]"
        '
        'TSSLInfo
        '
        Me.TSSLInfo.AutoSize = False
        Me.TSSLInfo.Name = "TSSLInfo"
        Me.TSSLInfo.Size = New System.Drawing.Size(264, 17)
        Me.TSSLInfo.Text = "Dosud nebyla provedena žádná akce"
        Me.TSSLInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PicTecka
        '
        Me.PicTecka.BackColor = System.Drawing.Color.Transparent
        Me.PicTecka.ErrorImage = Nothing
        Me.PicTecka.Image = Global.TimerCountdownApp.My.Resources.Resources.Tecka
        Me.PicTecka.InitialImage = Nothing
        Me.PicTecka.Location = New System.Drawing.Point(621, 137)
        Me.PicTecka.Name = "PicTecka"
        Me.PicTecka.Size = New System.Drawing.Size(15, 16)
        Me.PicTecka.TabIndex = 2
        Me.PicTecka.TabStop = False
        '
        'PicDvojtecky2
        '
        Me.PicDvojtecky2.BackColor = System.Drawing.Color.Transparent
        Me.PicDvojtecky2.ErrorImage = Nothing
        Me.PicDvojtecky2.Image = Global.TimerCountdownApp.My.Resources.Resources.Dvojtecka
        Me.PicDvojtecky2.InitialImage = Nothing
        Me.PicDvojtecky2.Location = New System.Drawing.Point(411, 44)
        Me.PicDvojtecky2.Name = "PicDvojtecky2"
        Me.PicDvojtecky2.Size = New System.Drawing.Size(30, 113)
        Me.PicDvojtecky2.TabIndex = 2
        Me.PicDvojtecky2.TabStop = False
        '
        'PicDvojtecky1
        '
        Me.PicDvojtecky1.BackColor = System.Drawing.Color.Transparent
        Me.PicDvojtecky1.ErrorImage = Nothing
        Me.PicDvojtecky1.Image = Global.TimerCountdownApp.My.Resources.Resources.Dvojtecka
        Me.PicDvojtecky1.InitialImage = Nothing
        Me.PicDvojtecky1.Location = New System.Drawing.Point(200, 44)
        Me.PicDvojtecky1.Name = "PicDvojtecky1"
        Me.PicDvojtecky1.Size = New System.Drawing.Size(30, 113)
        Me.PicDvojtecky1.TabIndex = 2
        Me.PicDvojtecky1.TabStop = False
        '
        'PicMiliSec3
        '
        Me.PicMiliSec3.BackColor = System.Drawing.Color.Transparent
        Me.PicMiliSec3.ErrorImage = Nothing
        Me.PicMiliSec3.Image = CType(resources.GetObject("PicMiliSec3.Image"), System.Drawing.Image)
        Me.PicMiliSec3.InitialImage = Nothing
        Me.PicMiliSec3.Location = New System.Drawing.Point(732, 78)
        Me.PicMiliSec3.Name = "PicMiliSec3"
        Me.PicMiliSec3.Size = New System.Drawing.Size(47, 75)
        Me.PicMiliSec3.TabIndex = 2
        Me.PicMiliSec3.TabStop = False
        '
        'PicMiliSec2
        '
        Me.PicMiliSec2.BackColor = System.Drawing.Color.Transparent
        Me.PicMiliSec2.ErrorImage = Nothing
        Me.PicMiliSec2.Image = CType(resources.GetObject("PicMiliSec2.Image"), System.Drawing.Image)
        Me.PicMiliSec2.InitialImage = Nothing
        Me.PicMiliSec2.Location = New System.Drawing.Point(685, 78)
        Me.PicMiliSec2.Name = "PicMiliSec2"
        Me.PicMiliSec2.Size = New System.Drawing.Size(47, 75)
        Me.PicMiliSec2.TabIndex = 2
        Me.PicMiliSec2.TabStop = False
        '
        'PicMiliSec1
        '
        Me.PicMiliSec1.BackColor = System.Drawing.Color.Transparent
        Me.PicMiliSec1.ErrorImage = Nothing
        Me.PicMiliSec1.Image = CType(resources.GetObject("PicMiliSec1.Image"), System.Drawing.Image)
        Me.PicMiliSec1.InitialImage = Nothing
        Me.PicMiliSec1.Location = New System.Drawing.Point(638, 78)
        Me.PicMiliSec1.Name = "PicMiliSec1"
        Me.PicMiliSec1.Size = New System.Drawing.Size(47, 75)
        Me.PicMiliSec1.TabIndex = 2
        Me.PicMiliSec1.TabStop = False
        '
        'PicSec2
        '
        Me.PicSec2.BackColor = System.Drawing.Color.Transparent
        Me.PicSec2.ErrorImage = Nothing
        Me.PicSec2.Image = CType(resources.GetObject("PicSec2.Image"), System.Drawing.Image)
        Me.PicSec2.InitialImage = Nothing
        Me.PicSec2.Location = New System.Drawing.Point(533, 18)
        Me.PicSec2.Name = "PicSec2"
        Me.PicSec2.Size = New System.Drawing.Size(88, 139)
        Me.PicSec2.TabIndex = 2
        Me.PicSec2.TabStop = False
        '
        'PicSec1
        '
        Me.PicSec1.BackColor = System.Drawing.Color.Transparent
        Me.PicSec1.ErrorImage = Nothing
        Me.PicSec1.Image = CType(resources.GetObject("PicSec1.Image"), System.Drawing.Image)
        Me.PicSec1.InitialImage = Nothing
        Me.PicSec1.Location = New System.Drawing.Point(443, 18)
        Me.PicSec1.Name = "PicSec1"
        Me.PicSec1.Size = New System.Drawing.Size(88, 139)
        Me.PicSec1.TabIndex = 2
        Me.PicSec1.TabStop = False
        '
        'PicMin2
        '
        Me.PicMin2.BackColor = System.Drawing.Color.Transparent
        Me.PicMin2.ErrorImage = Nothing
        Me.PicMin2.Image = CType(resources.GetObject("PicMin2.Image"), System.Drawing.Image)
        Me.PicMin2.InitialImage = Nothing
        Me.PicMin2.Location = New System.Drawing.Point(322, 18)
        Me.PicMin2.Name = "PicMin2"
        Me.PicMin2.Size = New System.Drawing.Size(88, 139)
        Me.PicMin2.TabIndex = 2
        Me.PicMin2.TabStop = False
        '
        'PicMin1
        '
        Me.PicMin1.BackColor = System.Drawing.Color.Transparent
        Me.PicMin1.ErrorImage = Nothing
        Me.PicMin1.Image = CType(resources.GetObject("PicMin1.Image"), System.Drawing.Image)
        Me.PicMin1.InitialImage = Nothing
        Me.PicMin1.Location = New System.Drawing.Point(232, 18)
        Me.PicMin1.Name = "PicMin1"
        Me.PicMin1.Size = New System.Drawing.Size(88, 139)
        Me.PicMin1.TabIndex = 2
        Me.PicMin1.TabStop = False
        '
        'PicHod2
        '
        Me.PicHod2.BackColor = System.Drawing.Color.Transparent
        Me.PicHod2.ErrorImage = Nothing
        Me.PicHod2.Image = CType(resources.GetObject("PicHod2.Image"), System.Drawing.Image)
        Me.PicHod2.InitialImage = Nothing
        Me.PicHod2.Location = New System.Drawing.Point(111, 18)
        Me.PicHod2.Name = "PicHod2"
        Me.PicHod2.Size = New System.Drawing.Size(88, 139)
        Me.PicHod2.TabIndex = 2
        Me.PicHod2.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.TimerCountdownApp.My.Resources.Resources.Background3
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(800, 267)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.PicTecka)
        Me.Controls.Add(Me.PicDvojtecky2)
        Me.Controls.Add(Me.PicDvojtecky1)
        Me.Controls.Add(Me.PicMiliSec3)
        Me.Controls.Add(Me.PicMiliSec2)
        Me.Controls.Add(Me.PicCountdown)
        Me.Controls.Add(Me.PicTimer)
        Me.Controls.Add(Me.PicStop)
        Me.Controls.Add(Me.PicPause)
        Me.Controls.Add(Me.PicStart)
        Me.Controls.Add(Me.PicMiliSec1)
        Me.Controls.Add(Me.PicSec2)
        Me.Controls.Add(Me.PicSec1)
        Me.Controls.Add(Me.PicMin2)
        Me.Controls.Add(Me.PicMin1)
        Me.Controls.Add(Me.PicHod2)
        Me.Controls.Add(Me.PicHod1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Stopky, Odpočítávání"
        CType(Me.PicHod1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicPause, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicTimer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicCountdown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PicTecka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDvojtecky2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDvojtecky1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicMiliSec3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicMiliSec2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicMiliSec1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSec2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSec1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicMin2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicMin1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHod2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RenderTimer As System.Windows.Forms.Timer
    Friend WithEvents PicHod1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicHod2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicMin1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicMin2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSec1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSec2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicDvojtecky1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicDvojtecky2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicTecka As System.Windows.Forms.PictureBox
    Friend WithEvents PicMiliSec1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicMiliSec2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicMiliSec3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicStart As System.Windows.Forms.PictureBox
    Friend WithEvents PicPause As System.Windows.Forms.PictureBox
    Friend WithEvents PicStop As System.Windows.Forms.PictureBox
    Friend WithEvents PicTimer As System.Windows.Forms.PictureBox
    Friend WithEvents PicCountdown As System.Windows.Forms.PictureBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TSSLJmeno As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CountdownTimer As System.Windows.Forms.Timer
    Friend WithEvents TSSLInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents RenderCountdown As System.Windows.Forms.Timer
    Friend WithEvents TSSLHelp As System.Windows.Forms.ToolStripStatusLabel

End Class
