<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmedit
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmedit))
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.GroupBox5 = New System.Windows.Forms.GroupBox()
		Me.radioMonth = New System.Windows.Forms.RadioButton()
		Me.radioNothing = New System.Windows.Forms.RadioButton()
		Me.radioWeekday = New System.Windows.Forms.RadioButton()
		Me.radioDate = New System.Windows.Forms.RadioButton()
		Me.cmdCancel = New System.Windows.Forms.Button()
		Me.cmdSave = New System.Windows.Forms.Button()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.txtDestination = New System.Windows.Forms.TextBox()
		Me.cmdBrowseDestination = New System.Windows.Forms.Button()
		Me.cmdBrowseSource = New System.Windows.Forms.Button()
		Me.txtSource = New System.Windows.Forms.TextBox()
		Me.FBD = New System.Windows.Forms.FolderBrowserDialog()
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox5.SuspendLayout()
		Me.SuspendLayout()
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.GroupBox5)
		Me.GroupBox1.Controls.Add(Me.cmdCancel)
		Me.GroupBox1.Controls.Add(Me.cmdSave)
		Me.GroupBox1.Controls.Add(Me.Label4)
		Me.GroupBox1.Controls.Add(Me.Label3)
		Me.GroupBox1.Controls.Add(Me.txtDestination)
		Me.GroupBox1.Controls.Add(Me.cmdBrowseDestination)
		Me.GroupBox1.Controls.Add(Me.cmdBrowseSource)
		Me.GroupBox1.Controls.Add(Me.txtSource)
		Me.GroupBox1.Location = New System.Drawing.Point(3, 2)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(585, 136)
		Me.GroupBox1.TabIndex = 1
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Source/Destination Directory"
		'
		'GroupBox5
		'
		Me.GroupBox5.Controls.Add(Me.radioMonth)
		Me.GroupBox5.Controls.Add(Me.radioNothing)
		Me.GroupBox5.Controls.Add(Me.radioWeekday)
		Me.GroupBox5.Controls.Add(Me.radioDate)
		Me.GroupBox5.Location = New System.Drawing.Point(9, 81)
		Me.GroupBox5.Name = "GroupBox5"
		Me.GroupBox5.Size = New System.Drawing.Size(264, 49)
		Me.GroupBox5.TabIndex = 16
		Me.GroupBox5.TabStop = False
		Me.GroupBox5.Text = "Append Options"
		'
		'radioMonth
		'
		Me.radioMonth.AutoSize = True
		Me.radioMonth.Location = New System.Drawing.Point(140, 20)
		Me.radioMonth.Name = "radioMonth"
		Me.radioMonth.Size = New System.Drawing.Size(55, 17)
		Me.radioMonth.TabIndex = 3
		Me.radioMonth.Text = "Month"
		Me.radioMonth.UseVisualStyleBackColor = True
		'
		'radioNothing
		'
		Me.radioNothing.AutoSize = True
		Me.radioNothing.Checked = True
		Me.radioNothing.Location = New System.Drawing.Point(201, 20)
		Me.radioNothing.Name = "radioNothing"
		Me.radioNothing.Size = New System.Drawing.Size(62, 17)
		Me.radioNothing.TabIndex = 2
		Me.radioNothing.TabStop = True
		Me.radioNothing.Text = "Nothing"
		Me.radioNothing.UseVisualStyleBackColor = True
		'
		'radioWeekday
		'
		Me.radioWeekday.AutoSize = True
		Me.radioWeekday.Location = New System.Drawing.Point(64, 20)
		Me.radioWeekday.Name = "radioWeekday"
		Me.radioWeekday.Size = New System.Drawing.Size(71, 17)
		Me.radioWeekday.TabIndex = 1
		Me.radioWeekday.Text = "Weekday"
		Me.radioWeekday.UseVisualStyleBackColor = True
		'
		'radioDate
		'
		Me.radioDate.AutoSize = True
		Me.radioDate.Location = New System.Drawing.Point(6, 20)
		Me.radioDate.Name = "radioDate"
		Me.radioDate.Size = New System.Drawing.Size(48, 17)
		Me.radioDate.TabIndex = 0
		Me.radioDate.Text = "Date"
		Me.radioDate.UseVisualStyleBackColor = True
		'
		'cmdCancel
		'
		Me.cmdCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.cmdCancel.Location = New System.Drawing.Point(444, 107)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.Size = New System.Drawing.Size(64, 23)
		Me.cmdCancel.TabIndex = 12
		Me.cmdCancel.Text = "&Cancel"
		Me.cmdCancel.UseVisualStyleBackColor = True
		'
		'cmdSave
		'
		Me.cmdSave.Location = New System.Drawing.Point(514, 107)
		Me.cmdSave.Name = "cmdSave"
		Me.cmdSave.Size = New System.Drawing.Size(64, 23)
		Me.cmdSave.TabIndex = 11
		Me.cmdSave.Text = "&Save"
		Me.cmdSave.UseVisualStyleBackColor = True
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(6, 52)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(95, 13)
		Me.Label4.TabIndex = 10
		Me.Label4.Text = "Destination Folder:"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(6, 22)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(76, 13)
		Me.Label3.TabIndex = 9
		Me.Label3.Text = "Source Folder:"
		'
		'txtDestination
		'
		Me.txtDestination.Location = New System.Drawing.Point(110, 49)
		Me.txtDestination.Name = "txtDestination"
		Me.txtDestination.ReadOnly = True
		Me.txtDestination.Size = New System.Drawing.Size(398, 20)
		Me.txtDestination.TabIndex = 1
		'
		'cmdBrowseDestination
		'
		Me.cmdBrowseDestination.Location = New System.Drawing.Point(514, 47)
		Me.cmdBrowseDestination.Name = "cmdBrowseDestination"
		Me.cmdBrowseDestination.Size = New System.Drawing.Size(64, 23)
		Me.cmdBrowseDestination.TabIndex = 6
		Me.cmdBrowseDestination.Text = "&Browse"
		Me.cmdBrowseDestination.UseVisualStyleBackColor = True
		'
		'cmdBrowseSource
		'
		Me.cmdBrowseSource.Location = New System.Drawing.Point(514, 17)
		Me.cmdBrowseSource.Name = "cmdBrowseSource"
		Me.cmdBrowseSource.Size = New System.Drawing.Size(64, 23)
		Me.cmdBrowseSource.TabIndex = 7
		Me.cmdBrowseSource.Text = "&Browse"
		Me.cmdBrowseSource.UseVisualStyleBackColor = True
		'
		'txtSource
		'
		Me.txtSource.Location = New System.Drawing.Point(110, 19)
		Me.txtSource.Name = "txtSource"
		Me.txtSource.ReadOnly = True
		Me.txtSource.Size = New System.Drawing.Size(398, 20)
		Me.txtSource.TabIndex = 0
		'
		'FBD
		'
		Me.FBD.RootFolder = System.Environment.SpecialFolder.MyComputer
		'
		'frmedit
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(591, 141)
		Me.Controls.Add(Me.GroupBox1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmedit"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Edit Directory"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.GroupBox5.ResumeLayout(False)
		Me.GroupBox5.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents cmdCancel As System.Windows.Forms.Button
	Friend WithEvents cmdSave As System.Windows.Forms.Button
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents txtDestination As System.Windows.Forms.TextBox
	Friend WithEvents cmdBrowseDestination As System.Windows.Forms.Button
	Friend WithEvents cmdBrowseSource As System.Windows.Forms.Button
	Friend WithEvents txtSource As System.Windows.Forms.TextBox
	Friend WithEvents FBD As System.Windows.Forms.FolderBrowserDialog
	Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents radioMonth As System.Windows.Forms.RadioButton
    Friend WithEvents radioNothing As System.Windows.Forms.RadioButton
    Friend WithEvents radioWeekday As System.Windows.Forms.RadioButton
    Friend WithEvents radioDate As System.Windows.Forms.RadioButton

End Class
