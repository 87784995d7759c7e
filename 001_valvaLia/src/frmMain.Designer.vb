<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.panel = New System.Windows.Forms.Panel
        Me.pbReg = New System.Windows.Forms.PictureBox
        Me.lbldemo2 = New System.Windows.Forms.Label
        Me.lblDemo = New System.Windows.Forms.Label
        Me.UI = New valvaLia.FileIO.CopyUI
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.timerMove = New System.Windows.Forms.Timer(Me.components)
        Me.timerFade = New System.Windows.Forms.Timer(Me.components)
        Me.timerCheck = New System.Windows.Forms.Timer(Me.components)
        Me.timerLaunch = New System.Windows.Forms.Timer(Me.components)
        Me.panel.SuspendLayout()
        CType(Me.pbReg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel
        '
        Me.panel.BackColor = System.Drawing.Color.White
        Me.panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel.Controls.Add(Me.pbReg)
        Me.panel.Controls.Add(Me.lbldemo2)
        Me.panel.Controls.Add(Me.lblDemo)
        Me.panel.Controls.Add(Me.UI)
        Me.panel.Controls.Add(Me.PictureBox1)
        Me.panel.Location = New System.Drawing.Point(12, 12)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(419, 425)
        Me.panel.TabIndex = 2
        Me.panel.Visible = False
        '
        'pbReg
        '
        Me.pbReg.Image = Global.valvaLia.My.Resources.Resources.ccc_logo_tr100
        Me.pbReg.Location = New System.Drawing.Point(154, 378)
        Me.pbReg.Name = "pbReg"
        Me.pbReg.Size = New System.Drawing.Size(100, 42)
        Me.pbReg.TabIndex = 7
        Me.pbReg.TabStop = False
        '
        'lbldemo2
        '
        Me.lbldemo2.BackColor = System.Drawing.Color.Transparent
        Me.lbldemo2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldemo2.ForeColor = System.Drawing.Color.Red
        Me.lbldemo2.Location = New System.Drawing.Point(3, 397)
        Me.lbldemo2.Name = "lbldemo2"
        Me.lbldemo2.Size = New System.Drawing.Size(409, 19)
        Me.lbldemo2.TabIndex = 6
        Me.lbldemo2.Text = "Or visit www.backupsaver.example"
        Me.lbldemo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbldemo2.Visible = False
        '
        'lblDemo
        '
        Me.lblDemo.BackColor = System.Drawing.Color.Transparent
        Me.lblDemo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDemo.ForeColor = System.Drawing.Color.Red
        Me.lblDemo.Location = New System.Drawing.Point(3, 378)
        Me.lblDemo.Name = "lblDemo"
        Me.lblDemo.Size = New System.Drawing.Size(409, 19)
        Me.lblDemo.TabIndex = 5
        Me.lblDemo.Text = "Demo Version -- to purchase, see the screen saver settings window."
        Me.lblDemo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDemo.Visible = False
        '
        'UI
        '
        Me.UI.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.UI.FileDestination = Nothing
        Me.UI.FileSource = Nothing
        Me.UI.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UI.Location = New System.Drawing.Point(5, 106)
        Me.UI.Name = "UI"
        Me.UI.Size = New System.Drawing.Size(407, 269)
        Me.UI.TabIndex = 3
        Me.UI.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.valvaLia.My.Resources.Resources.LORRELIA_logo_257
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(5, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(407, 104)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'timerMove
        '
        Me.timerMove.Enabled = True
        Me.timerMove.Interval = 5000
        '
        'timerFade
        '
        '
        'timerCheck
        '
        Me.timerCheck.Interval = 1000
        '
        'timerLaunch
        '
        Me.timerLaunch.Interval = 5000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(443, 449)
        Me.Controls.Add(Me.panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.Opacity = 0
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panel.ResumeLayout(False)
        CType(Me.pbReg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panel As System.Windows.Forms.Panel
    Friend WithEvents UI As valvaLia.FileIO.CopyUI
    Friend WithEvents timerMove As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents timerFade As System.Windows.Forms.Timer
    Friend WithEvents lblDemo As System.Windows.Forms.Label
    Friend WithEvents timerCheck As System.Windows.Forms.Timer
    Friend WithEvents lbldemo2 As System.Windows.Forms.Label
    Friend WithEvents pbReg As System.Windows.Forms.PictureBox
    Friend WithEvents timerLaunch As System.Windows.Forms.Timer

End Class
