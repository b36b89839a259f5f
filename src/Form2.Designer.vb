<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form přepisuje metodu Dispose, aby vyčistila seznam součástí.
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

    'Vyžadováno Návrhářem formulářů systému Windows
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: Následující postup je vyžadován Návrhářem formulářů systému Windows.
    'Může být upraven pomocí Návrháře formulářů systému Windows.  
    'Neupravovat v editoru kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TxtMiliSec = New System.Windows.Forms.TextBox
        Me.TxtSec = New System.Windows.Forms.TextBox
        Me.TxtMin = New System.Windows.Forms.TextBox
        Me.TxtHod = New System.Windows.Forms.TextBox
        Me.LabMiliSec = New System.Windows.Forms.Label
        Me.LabSec = New System.Windows.Forms.Label
        Me.LabMin = New System.Windows.Forms.Label
        Me.LabHod = New System.Windows.Forms.Label
        Me.ButtOK = New System.Windows.Forms.Button
        Me.ButtStorno = New System.Windows.Forms.Button
        Me.LabUpozorneni = New System.Windows.Forms.Label
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.TSSLVyslednyCas = New System.Windows.Forms.ToolStripStatusLabel
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtMiliSec)
        Me.GroupBox1.Controls.Add(Me.TxtSec)
        Me.GroupBox1.Controls.Add(Me.TxtMin)
        Me.GroupBox1.Controls.Add(Me.TxtHod)
        Me.GroupBox1.Controls.Add(Me.LabMiliSec)
        Me.GroupBox1.Controls.Add(Me.LabSec)
        Me.GroupBox1.Controls.Add(Me.LabMin)
        Me.GroupBox1.Controls.Add(Me.LabHod)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(260, 127)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Zadejte dobu pro odpočítávání"
        '
        'TxtMiliSec
        '
        Me.TxtMiliSec.Location = New System.Drawing.Point(75, 97)
        Me.TxtMiliSec.Name = "TxtMiliSec"
        Me.TxtMiliSec.Size = New System.Drawing.Size(179, 20)
        Me.TxtMiliSec.TabIndex = 4
        Me.TxtMiliSec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSec
        '
        Me.TxtSec.Location = New System.Drawing.Point(75, 71)
        Me.TxtSec.Name = "TxtSec"
        Me.TxtSec.Size = New System.Drawing.Size(179, 20)
        Me.TxtSec.TabIndex = 3
        Me.TxtSec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtMin
        '
        Me.TxtMin.Location = New System.Drawing.Point(75, 45)
        Me.TxtMin.Name = "TxtMin"
        Me.TxtMin.Size = New System.Drawing.Size(179, 20)
        Me.TxtMin.TabIndex = 2
        Me.TxtMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtHod
        '
        Me.TxtHod.Location = New System.Drawing.Point(75, 19)
        Me.TxtHod.Name = "TxtHod"
        Me.TxtHod.Size = New System.Drawing.Size(179, 20)
        Me.TxtHod.TabIndex = 1
        Me.TxtHod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabMiliSec
        '
        Me.LabMiliSec.AutoSize = True
        Me.LabMiliSec.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabMiliSec.Location = New System.Drawing.Point(8, 100)
        Me.LabMiliSec.Name = "LabMiliSec"
        Me.LabMiliSec.Size = New System.Drawing.Size(61, 13)
        Me.LabMiliSec.TabIndex = 0
        Me.LabMiliSec.Text = "milisekundy"
        '
        'LabSec
        '
        Me.LabSec.AutoSize = True
        Me.LabSec.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabSec.Location = New System.Drawing.Point(22, 74)
        Me.LabSec.Name = "LabSec"
        Me.LabSec.Size = New System.Drawing.Size(47, 13)
        Me.LabSec.TabIndex = 0
        Me.LabSec.Text = "sekundy"
        '
        'LabMin
        '
        Me.LabMin.AutoSize = True
        Me.LabMin.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabMin.Location = New System.Drawing.Point(32, 48)
        Me.LabMin.Name = "LabMin"
        Me.LabMin.Size = New System.Drawing.Size(37, 13)
        Me.LabMin.TabIndex = 0
        Me.LabMin.Text = "minuty"
        '
        'LabHod
        '
        Me.LabHod.AutoSize = True
        Me.LabHod.Location = New System.Drawing.Point(31, 22)
        Me.LabHod.Name = "LabHod"
        Me.LabHod.Size = New System.Drawing.Size(38, 13)
        Me.LabHod.TabIndex = 0
        Me.LabHod.Text = "hodiny"
        '
        'ButtOK
        '
        Me.ButtOK.Location = New System.Drawing.Point(148, 177)
        Me.ButtOK.Name = "ButtOK"
        Me.ButtOK.Size = New System.Drawing.Size(124, 27)
        Me.ButtOK.TabIndex = 6
        Me.ButtOK.Text = "OK"
        Me.ButtOK.UseVisualStyleBackColor = True
        '
        'ButtStorno
        '
        Me.ButtStorno.Location = New System.Drawing.Point(12, 177)
        Me.ButtStorno.Name = "ButtStorno"
        Me.ButtStorno.Size = New System.Drawing.Size(124, 27)
        Me.ButtStorno.TabIndex = 5
        Me.ButtStorno.Text = "Storno"
        Me.ButtStorno.UseVisualStyleBackColor = True
        '
        'LabUpozorneni
        '
        Me.LabUpozorneni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabUpozorneni.ForeColor = System.Drawing.Color.Red
        Me.LabUpozorneni.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabUpozorneni.Location = New System.Drawing.Point(12, 142)
        Me.LabUpozorneni.Name = "LabUpozorneni"
        Me.LabUpozorneni.Size = New System.Drawing.Size(254, 32)
        Me.LabUpozorneni.TabIndex = 0
        Me.LabUpozorneni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSSLVyslednyCas})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 211)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(284, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TSSLVyslednyCas
        '
        Me.TSSLVyslednyCas.AutoSize = False
        Me.TSSLVyslednyCas.Name = "TSSLVyslednyCas"
        Me.TSSLVyslednyCas.Size = New System.Drawing.Size(280, 17)
        Me.TSSLVyslednyCas.Text = "0:00:00,000"
        Me.TSSLVyslednyCas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 233)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ButtStorno)
        Me.Controls.Add(Me.ButtOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LabUpozorneni)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Čas odpočítávání"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabHod As System.Windows.Forms.Label
    Friend WithEvents TxtHod As System.Windows.Forms.TextBox
    Friend WithEvents TxtSec As System.Windows.Forms.TextBox
    Friend WithEvents TxtMin As System.Windows.Forms.TextBox
    Friend WithEvents LabSec As System.Windows.Forms.Label
    Friend WithEvents LabMin As System.Windows.Forms.Label
    Friend WithEvents ButtOK As System.Windows.Forms.Button
    Friend WithEvents ButtStorno As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TSSLVyslednyCas As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TxtMiliSec As System.Windows.Forms.TextBox
    Friend WithEvents LabMiliSec As System.Windows.Forms.Label
    Friend WithEvents LabUpozorneni As System.Windows.Forms.Label
End Class
