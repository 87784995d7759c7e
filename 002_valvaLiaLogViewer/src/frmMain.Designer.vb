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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.RTB = New System.Windows.Forms.RichTextBox
        Me.TaskPane1 = New VbPowerPack.TaskPane
        Me.TaskFrame1 = New VbPowerPack.TaskFrame
        Me.lblPrint = New System.Windows.Forms.Label
        Me.lblClear = New System.Windows.Forms.Label
        Me.lblSave = New System.Windows.Forms.Label
        Me.lblOpen = New System.Windows.Forms.Label
        Me.TaskFrame2 = New VbPowerPack.TaskFrame
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblCount = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TaskFrame3 = New VbPowerPack.TaskFrame
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdSendReport = New System.Windows.Forms.Button
        Me.SFD = New System.Windows.Forms.SaveFileDialog
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.BlendPanel1.SuspendLayout()
        Me.TaskPane1.SuspendLayout()
        Me.TaskFrame1.SuspendLayout()
        Me.TaskFrame2.SuspendLayout()
        Me.TaskFrame3.SuspendLayout()
        Me.SuspendLayout()
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.SystemColors.InactiveCaption, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.RTB)
        Me.BlendPanel1.Controls.Add(Me.TaskPane1)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(665, 534)
        Me.BlendPanel1.TabIndex = 0
        '
        'RTB
        '
        Me.RTB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RTB.Location = New System.Drawing.Point(204, 12)
        Me.RTB.Name = "RTB"
        Me.RTB.ReadOnly = True
        Me.RTB.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        Me.RTB.Size = New System.Drawing.Size(445, 505)
        Me.RTB.TabIndex = 1
        Me.RTB.Text = ""
        '
        'TaskPane1
        '
        Me.TaskPane1.AutoScroll = True
        Me.TaskPane1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.TaskPane1.Controls.Add(Me.TaskFrame1)
        Me.TaskPane1.Controls.Add(Me.TaskFrame2)
        Me.TaskPane1.Controls.Add(Me.TaskFrame3)
        Me.TaskPane1.CornerStyle = VbPowerPack.TaskFrameCornerStyle.Square
        Me.TaskPane1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TaskPane1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaskPane1.Location = New System.Drawing.Point(0, 0)
        Me.TaskPane1.Name = "TaskPane1"
        Me.TaskPane1.Size = New System.Drawing.Size(187, 534)
        Me.TaskPane1.TabIndex = 0
        '
        'TaskFrame1
        '
        Me.TaskFrame1.AllowDrop = True
        Me.TaskFrame1.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TaskFrame1.CaptionBlend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.SystemColors.Window, System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(255, Byte), Integer)))
        Me.TaskFrame1.CaptionHighlightColor = System.Drawing.SystemColors.ActiveCaption
        Me.TaskFrame1.Controls.Add(Me.lblPrint)
        Me.TaskFrame1.Controls.Add(Me.lblClear)
        Me.TaskFrame1.Controls.Add(Me.lblSave)
        Me.TaskFrame1.Controls.Add(Me.lblOpen)
        Me.TaskFrame1.Location = New System.Drawing.Point(12, 34)
        Me.TaskFrame1.Name = "TaskFrame1"
        Me.TaskFrame1.Size = New System.Drawing.Size(163, 100)
        Me.TaskFrame1.TabIndex = 1
        Me.TaskFrame1.Text = "File"
        '
        'lblPrint
        '
        Me.lblPrint.AutoSize = True
        Me.lblPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrint.Location = New System.Drawing.Point(12, 77)
        Me.lblPrint.Name = "lblPrint"
        Me.lblPrint.Size = New System.Drawing.Size(61, 13)
        Me.lblPrint.TabIndex = 3
        Me.lblPrint.Text = "&Print Log..."
        '
        'lblClear
        '
        Me.lblClear.AutoSize = True
        Me.lblClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblClear.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClear.Location = New System.Drawing.Point(12, 54)
        Me.lblClear.Name = "lblClear"
        Me.lblClear.Size = New System.Drawing.Size(64, 13)
        Me.lblClear.TabIndex = 2
        Me.lblClear.Text = "&Clear Log..."
        '
        'lblSave
        '
        Me.lblSave.AutoSize = True
        Me.lblSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSave.Location = New System.Drawing.Point(12, 31)
        Me.lblSave.Name = "lblSave"
        Me.lblSave.Size = New System.Drawing.Size(78, 13)
        Me.lblSave.TabIndex = 1
        Me.lblSave.Text = "&Save Log As..."
        '
        'lblOpen
        '
        Me.lblOpen.AutoSize = True
        Me.lblOpen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOpen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen.Location = New System.Drawing.Point(12, 9)
        Me.lblOpen.Name = "lblOpen"
        Me.lblOpen.Size = New System.Drawing.Size(77, 13)
        Me.lblOpen.TabIndex = 0
        Me.lblOpen.Text = "&Refresh Log..."
        '
        'TaskFrame2
        '
        Me.TaskFrame2.AllowDrop = True
        Me.TaskFrame2.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TaskFrame2.CaptionBlend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.SystemColors.Window, System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(255, Byte), Integer)))
        Me.TaskFrame2.CaptionHighlightColor = System.Drawing.SystemColors.ActiveCaption
        Me.TaskFrame2.Controls.Add(Me.lblDate)
        Me.TaskFrame2.Controls.Add(Me.lblTime)
        Me.TaskFrame2.Controls.Add(Me.lblCount)
        Me.TaskFrame2.Controls.Add(Me.Label1)
        Me.TaskFrame2.Location = New System.Drawing.Point(12, 168)
        Me.TaskFrame2.Name = "TaskFrame2"
        Me.TaskFrame2.Size = New System.Drawing.Size(163, 100)
        Me.TaskFrame2.TabIndex = 3
        Me.TaskFrame2.Text = "Statistics"
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(12, 76)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(80, 13)
        Me.lblDate.TabIndex = 3
        Me.lblDate.Text = "On 11/12/2006"
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.Location = New System.Drawing.Point(12, 54)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(49, 13)
        Me.lblTime.TabIndex = 2
        Me.lblTime.Text = "At 12:00"
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.lblCount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.Location = New System.Drawing.Point(12, 31)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(107, 13)
        Me.lblCount.TabIndex = 1
        Me.lblCount.Text = "0 file(s) backed up..."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(-2, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Last Backup"
        '
        'TaskFrame3
        '
        Me.TaskFrame3.AllowDrop = True
        Me.TaskFrame3.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TaskFrame3.CaptionBlend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.SystemColors.Window, System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(255, Byte), Integer)))
        Me.TaskFrame3.CaptionHighlightColor = System.Drawing.SystemColors.ActiveCaption
        Me.TaskFrame3.Controls.Add(Me.Label5)
        Me.TaskFrame3.Controls.Add(Me.cmdSendReport)
        Me.TaskFrame3.IsExpanded = False
        Me.TaskFrame3.Location = New System.Drawing.Point(12, 302)
        Me.TaskFrame3.Name = "TaskFrame3"
        Me.TaskFrame3.Size = New System.Drawing.Size(163, 100)
        Me.TaskFrame3.TabIndex = 5
        Me.TaskFrame3.Text = "Reporting"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(157, 60)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Clicking the button will send a copy of your log file to Northwind Tools for " & _
            "error diagnosis."
        '
        'cmdSendReport
        '
        Me.cmdSendReport.Location = New System.Drawing.Point(15, 74)
        Me.cmdSendReport.Name = "cmdSendReport"
        Me.cmdSendReport.Size = New System.Drawing.Size(132, 23)
        Me.cmdSendReport.TabIndex = 0
        Me.cmdSendReport.Text = "Send Report"
        Me.cmdSendReport.UseVisualStyleBackColor = True
        '
        'SFD
        '
        Me.SFD.DefaultExt = "txt"
        Me.SFD.Filter = "Text Document|*.txt"
        Me.SFD.InitialDirectory = "My Documents"
        Me.SFD.RestoreDirectory = True
        Me.SFD.ShowHelp = True
        '
        'PrintDocument
        '
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "0 file's backed up..."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "At 12:00"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "On 11/12/2006"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(665, 534)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Log Viewer"
        Me.BlendPanel1.ResumeLayout(False)
        Me.TaskPane1.ResumeLayout(False)
        Me.TaskFrame1.ResumeLayout(False)
        Me.TaskFrame1.PerformLayout()
        Me.TaskFrame2.ResumeLayout(False)
        Me.TaskFrame2.PerformLayout()
        Me.TaskFrame3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents TaskPane1 As VbPowerPack.TaskPane
    Friend WithEvents TaskFrame1 As VbPowerPack.TaskFrame
    Friend WithEvents TaskFrame2 As VbPowerPack.TaskFrame
    Friend WithEvents RTB As System.Windows.Forms.RichTextBox
    Friend WithEvents lblOpen As System.Windows.Forms.Label
    Friend WithEvents lblPrint As System.Windows.Forms.Label
    Friend WithEvents lblClear As System.Windows.Forms.Label
    Friend WithEvents lblSave As System.Windows.Forms.Label
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TaskFrame3 As VbPowerPack.TaskFrame
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdSendReport As System.Windows.Forms.Button

End Class
