Namespace FileIO

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class CopyUI
        Inherits System.Windows.Forms.UserControl

        'UserControl overrides dispose to clean up the component list.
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
            Me.lblStatus = New System.Windows.Forms.Label
            Me.lblFile = New System.Windows.Forms.Label
            Me.pbProgress = New System.Windows.Forms.ProgressBar
            Me.SuspendLayout()
            '
            'lblStatus
            '
            Me.lblStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblStatus.Location = New System.Drawing.Point(8, 10)
            Me.lblStatus.Name = "lblStatus"
            Me.lblStatus.Size = New System.Drawing.Size(387, 60)
            Me.lblStatus.TabIndex = 0
            '
            'lblFile
            '
            Me.lblFile.Location = New System.Drawing.Point(8, 80)
            Me.lblFile.Name = "lblFile"
            Me.lblFile.Size = New System.Drawing.Size(387, 100)
            Me.lblFile.TabIndex = 1
            '
            'pbProgress
            '
            Me.pbProgress.Location = New System.Drawing.Point(8, 190)
            Me.pbProgress.Name = "pbProgress"
            Me.pbProgress.Size = New System.Drawing.Size(387, 20)
            Me.pbProgress.TabIndex = 2
            '
            'CopyUI
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.BackColor = System.Drawing.Color.White
            Me.Controls.Add(Me.lblStatus)
            Me.Controls.Add(Me.lblFile)
            Me.Controls.Add(Me.pbProgress)
            Me.Name = "CopyUI"
            Me.Size = New System.Drawing.Size(407, 269)
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents lblStatus As System.Windows.Forms.Label
        Friend WithEvents lblFile As System.Windows.Forms.Label
        Friend WithEvents pbProgress As System.Windows.Forms.ProgressBar

    End Class

End Namespace
