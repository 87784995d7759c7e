<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetup))
        Me.cmdAbout = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmdRemove = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdEdit = New System.Windows.Forms.Button
        Me.lstDir = New System.Windows.Forms.ListBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.radioMonth = New System.Windows.Forms.RadioButton
        Me.radioNothing = New System.Windows.Forms.RadioButton
        Me.radioWeekday = New System.Windows.Forms.RadioButton
        Me.radioDate = New System.Windows.Forms.RadioButton
        Me.cmdClear = New System.Windows.Forms.Button
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDestination = New System.Windows.Forms.TextBox
        Me.cmdBrowseDestination = New System.Windows.Forms.Button
        Me.cmdBrowseSource = New System.Windows.Forms.Button
        Me.txtSource = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.tbLaunchTime = New System.Windows.Forms.TrackBar
        Me.lblLaunchTime = New System.Windows.Forms.Label
        Me.cmbSS = New System.Windows.Forms.ComboBox
        Me.chkSS = New System.Windows.Forms.CheckBox
        Me.lblMove = New System.Windows.Forms.Label
        Me.tbMove = New System.Windows.Forms.TrackBar
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtLog = New System.Windows.Forms.TextBox
        Me.chkGenerateLog = New System.Windows.Forms.CheckBox
        Me.chkOverWrite = New System.Windows.Forms.CheckBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.cmdUpgrade = New System.Windows.Forms.Button
        Me.cmdPurchase = New System.Windows.Forms.Button
        Me.FBD = New System.Windows.Forms.FolderBrowserDialog
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.cmdLog = New System.Windows.Forms.Button
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.lblMoveRate = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.tbLaunchTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbMove, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.BlendPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdAbout
        '
        Me.cmdAbout.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdAbout.Location = New System.Drawing.Point(89, 328)
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Size = New System.Drawing.Size(71, 23)
        Me.cmdAbout.TabIndex = 1
        Me.cmdAbout.Text = "&About"
        Me.cmdAbout.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(460, 328)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(71, 23)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(534, 328)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(71, 23)
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(593, 310)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(585, 284)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "     Paths     "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdRemove)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.cmdEdit)
        Me.GroupBox2.Controls.Add(Me.lstDir)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 142)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(585, 142)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Backup Event List"
        '
        'cmdRemove
        '
        Me.cmdRemove.Location = New System.Drawing.Point(3, 116)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(64, 23)
        Me.cmdRemove.TabIndex = 13
        Me.cmdRemove.Text = "&Remove"
        Me.cmdRemove.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(169, 127)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(281, 12)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Copyright © 2006-2007 by Example Software Corp."
        '
        'cmdEdit
        '
        Me.cmdEdit.Location = New System.Drawing.Point(73, 116)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(64, 23)
        Me.cmdEdit.TabIndex = 12
        Me.cmdEdit.Text = "&Edit"
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'lstDir
        '
        Me.lstDir.FormattingEnabled = True
        Me.lstDir.Location = New System.Drawing.Point(6, 18)
        Me.lstDir.Name = "lstDir"
        Me.lstDir.Size = New System.Drawing.Size(572, 95)
        Me.lstDir.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.cmdClear)
        Me.GroupBox1.Controls.Add(Me.cmdAdd)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtDestination)
        Me.GroupBox1.Controls.Add(Me.cmdBrowseDestination)
        Me.GroupBox1.Controls.Add(Me.cmdBrowseSource)
        Me.GroupBox1.Controls.Add(Me.txtSource)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(585, 136)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Source/Destination Directory"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.radioMonth)
        Me.GroupBox5.Controls.Add(Me.radioNothing)
        Me.GroupBox5.Controls.Add(Me.radioWeekday)
        Me.GroupBox5.Controls.Add(Me.radioDate)
        Me.GroupBox5.Location = New System.Drawing.Point(9, 76)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(264, 49)
        Me.GroupBox5.TabIndex = 15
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
        Me.radioWeekday.Size = New System.Drawing.Size(70, 17)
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
        'cmdClear
        '
        Me.cmdClear.Image = My.Resources._error
        Me.cmdClear.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdClear.Location = New System.Drawing.Point(444, 107)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(64, 23)
        Me.cmdClear.TabIndex = 12
        Me.cmdClear.Text = "&Clear"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(514, 107)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(64, 23)
        Me.cmdAdd.TabIndex = 11
        Me.cmdAdd.Text = "&Add"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Destination Folder:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Source Folder:"
        '
        'txtDestination
        '
        Me.txtDestination.Location = New System.Drawing.Point(110, 49)
        Me.txtDestination.Name = "txtDestination"
        Me.txtDestination.ReadOnly = True
        Me.txtDestination.Size = New System.Drawing.Size(398, 21)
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
        Me.txtSource.Size = New System.Drawing.Size(398, 21)
        Me.txtSource.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(585, 284)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "     Advanced      "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.tbLaunchTime)
        Me.GroupBox4.Controls.Add(Me.lblLaunchTime)
        Me.GroupBox4.Controls.Add(Me.cmbSS)
        Me.GroupBox4.Controls.Add(Me.chkSS)
        Me.GroupBox4.Controls.Add(Me.lblMove)
        Me.GroupBox4.Controls.Add(Me.tbMove)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Location = New System.Drawing.Point(291, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(294, 281)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Display Options"
        '
        'tbLaunchTime
        '
        Me.tbLaunchTime.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.tbLaunchTime.LargeChange = 5000
        Me.tbLaunchTime.Location = New System.Drawing.Point(10, 200)
        Me.tbLaunchTime.Maximum = 60000
        Me.tbLaunchTime.Minimum = 1000
        Me.tbLaunchTime.Name = "tbLaunchTime"
        Me.tbLaunchTime.Size = New System.Drawing.Size(278, 45)
        Me.tbLaunchTime.SmallChange = 1000
        Me.tbLaunchTime.TabIndex = 6
        Me.tbLaunchTime.TickFrequency = 5000
        Me.tbLaunchTime.Value = 5000
        '
        'lblLaunchTime
        '
        Me.lblLaunchTime.AutoSize = True
        Me.lblLaunchTime.Location = New System.Drawing.Point(7, 184)
        Me.lblLaunchTime.Name = "lblLaunchTime"
        Me.lblLaunchTime.Size = New System.Drawing.Size(87, 13)
        Me.lblLaunchTime.TabIndex = 5
        Me.lblLaunchTime.Text = "After 5 seconds:"
        '
        'cmbSS
        '
        Me.cmbSS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSS.Enabled = False
        Me.cmbSS.FormattingEnabled = True
        Me.cmbSS.Items.AddRange(New Object() {"ssstars.scr", "sspictures.scr"})
        Me.cmbSS.Location = New System.Drawing.Point(10, 150)
        Me.cmbSS.Name = "cmbSS"
        Me.cmbSS.Size = New System.Drawing.Size(224, 21)
        Me.cmbSS.TabIndex = 4
        '
        'chkSS
        '
        Me.chkSS.AutoSize = True
        Me.chkSS.Location = New System.Drawing.Point(10, 126)
        Me.chkSS.Name = "chkSS"
        Me.chkSS.Size = New System.Drawing.Size(224, 17)
        Me.chkSS.TabIndex = 3
        Me.chkSS.Text = "Run another screen saver on completion."
        Me.chkSS.UseVisualStyleBackColor = True
        '
        'lblMove
        '
        Me.lblMove.AutoSize = True
        Me.lblMove.Location = New System.Drawing.Point(101, 36)
        Me.lblMove.Name = "lblMove"
        Me.lblMove.Size = New System.Drawing.Size(64, 13)
        Me.lblMove.TabIndex = 2
        Me.lblMove.Text = "(5 Seconds)"
        '
        'tbMove
        '
        Me.tbMove.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.tbMove.LargeChange = 5000
        Me.tbMove.Location = New System.Drawing.Point(10, 59)
        Me.tbMove.Maximum = 20000
        Me.tbMove.Minimum = 1000
        Me.tbMove.Name = "tbMove"
        Me.tbMove.Size = New System.Drawing.Size(278, 45)
        Me.tbMove.SmallChange = 1000
        Me.tbMove.TabIndex = 1
        Me.tbMove.TickFrequency = 1000
        Me.tbMove.Value = 5000
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Movement Rate:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtLog)
        Me.GroupBox3.Controls.Add(Me.chkGenerateLog)
        Me.GroupBox3.Controls.Add(Me.chkOverWrite)
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(285, 281)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Backup Options"
        '
        'txtLog
        '
        Me.txtLog.Location = New System.Drawing.Point(9, 82)
        Me.txtLog.Name = "txtLog"
        Me.txtLog.Size = New System.Drawing.Size(259, 21)
        Me.txtLog.TabIndex = 12
        Me.txtLog.Text = "valvaLia.log"
        '
        'chkGenerateLog
        '
        Me.chkGenerateLog.AutoSize = True
        Me.chkGenerateLog.Checked = True
        Me.chkGenerateLog.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGenerateLog.Location = New System.Drawing.Point(9, 59)
        Me.chkGenerateLog.Name = "chkGenerateLog"
        Me.chkGenerateLog.Size = New System.Drawing.Size(110, 17)
        Me.chkGenerateLog.TabIndex = 11
        Me.chkGenerateLog.Text = "Generate Log File"
        Me.chkGenerateLog.UseVisualStyleBackColor = True
        '
        'chkOverWrite
        '
        Me.chkOverWrite.AutoSize = True
        Me.chkOverWrite.Location = New System.Drawing.Point(9, 36)
        Me.chkOverWrite.Name = "chkOverWrite"
        Me.chkOverWrite.Size = New System.Drawing.Size(246, 17)
        Me.chkOverWrite.TabIndex = 0
        Me.chkOverWrite.Text = "Overwrite existing files (even if date is older)."
        Me.chkOverWrite.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.cmdUpgrade)
        Me.TabPage4.Controls.Add(Me.cmdPurchase)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(585, 284)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "     Support     "
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'cmdUpgrade
        '
        Me.cmdUpgrade.Image = My.Resources.services
        Me.cmdUpgrade.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdUpgrade.Location = New System.Drawing.Point(245, 104)
        Me.cmdUpgrade.Name = "cmdUpgrade"
        Me.cmdUpgrade.Size = New System.Drawing.Size(92, 27)
        Me.cmdUpgrade.TabIndex = 4
        Me.cmdUpgrade.Text = "&Upgrade"
        Me.cmdUpgrade.UseVisualStyleBackColor = True
        '
        'cmdPurchase
        '
        Me.cmdPurchase.Enabled = False
        Me.cmdPurchase.Image = My.Resources.eventlogSuccessAudit
        Me.cmdPurchase.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdPurchase.Location = New System.Drawing.Point(245, 70)
        Me.cmdPurchase.Name = "cmdPurchase"
        Me.cmdPurchase.Size = New System.Drawing.Size(92, 28)
        Me.cmdPurchase.TabIndex = 3
        Me.cmdPurchase.Text = "&Purchase"
        Me.cmdPurchase.UseVisualStyleBackColor = True
        Me.cmdPurchase.Visible = False
        '
        'FBD
        '
        Me.FBD.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.SystemColors.InactiveCaption, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.cmdCancel)
        Me.BlendPanel1.Controls.Add(Me.cmdSave)
        Me.BlendPanel1.Controls.Add(Me.cmdLog)
        Me.BlendPanel1.Controls.Add(Me.cmdHelp)
        Me.BlendPanel1.Controls.Add(Me.cmdAbout)
        Me.BlendPanel1.Controls.Add(Me.TabControl1)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(617, 357)
        Me.BlendPanel1.TabIndex = 3
        '
        'cmdLog
        '
        Me.cmdLog.Location = New System.Drawing.Point(12, 328)
        Me.cmdLog.Name = "cmdLog"
        Me.cmdLog.Size = New System.Drawing.Size(71, 23)
        Me.cmdLog.TabIndex = 3
        Me.cmdLog.Text = "&View Log"
        Me.cmdLog.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdHelp.Location = New System.Drawing.Point(166, 328)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(71, 23)
        Me.cmdHelp.TabIndex = 2
        Me.cmdHelp.Text = "&Help"
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'lblMoveRate
        '
        Me.lblMoveRate.AutoSize = True
        Me.lblMoveRate.Location = New System.Drawing.Point(101, 36)
        Me.lblMoveRate.Name = "lblMoveRate"
        Me.lblMoveRate.Size = New System.Drawing.Size(64, 13)
        Me.lblMoveRate.TabIndex = 2
        Me.lblMoveRate.Text = "(5 Seconds)"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(10, 255)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(64, 23)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "&Remove"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(234, 119)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(92, 23)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "&Purchase"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(234, 148)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(92, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "&Upgrade"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Enabled = False
        Me.Button4.Location = New System.Drawing.Point(110, 328)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(92, 23)
        Me.Button4.TabIndex = 2
        Me.Button4.Text = "&Help"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(12, 328)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(92, 23)
        Me.Button5.TabIndex = 3
        Me.Button5.Text = "&View Log"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'frmSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(617, 357)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CCSFS Setup"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.tbLaunchTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbMove, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.BlendPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents txtDestination As System.Windows.Forms.TextBox
    Friend WithEvents txtSource As System.Windows.Forms.TextBox
    Friend WithEvents cmdBrowseDestination As System.Windows.Forms.Button
    Friend WithEvents cmdBrowseSource As System.Windows.Forms.Button
    Friend WithEvents FBD As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkOverWrite As System.Windows.Forms.CheckBox
    Friend WithEvents cmdAbout As System.Windows.Forms.Button
    Friend WithEvents txtLog As System.Windows.Forms.TextBox
    Friend WithEvents chkGenerateLog As System.Windows.Forms.CheckBox
    Friend WithEvents lstDir As System.Windows.Forms.ListBox
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdRemove As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdPurchase As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents cmdUpgrade As System.Windows.Forms.Button
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblMove As System.Windows.Forms.Label
    Friend WithEvents tbMove As System.Windows.Forms.TrackBar
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblMoveRate As System.Windows.Forms.Label
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents radioWeekday As System.Windows.Forms.RadioButton
    Friend WithEvents radioDate As System.Windows.Forms.RadioButton
    Friend WithEvents cmdLog As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents radioNothing As System.Windows.Forms.RadioButton
    Friend WithEvents radioMonth As System.Windows.Forms.RadioButton
    Friend WithEvents chkSS As System.Windows.Forms.CheckBox
    Friend WithEvents cmbSS As System.Windows.Forms.ComboBox
    Friend WithEvents tbLaunchTime As System.Windows.Forms.TrackBar
    Friend WithEvents lblLaunchTime As System.Windows.Forms.Label

End Class
