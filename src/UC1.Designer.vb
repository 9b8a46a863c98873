<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC1
	Inherits System.Windows.Forms.UserControl
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'UserControl overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents frmSettings As System.Windows.Forms.GroupBox
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Friend WithEvents chkEnabled As System.Windows.Forms.CheckBox
	Friend WithEvents chkSelfRemovalEnabled As System.Windows.Forms.CheckBox
	Friend WithEvents txtSelfRemovalNames As System.Windows.Forms.TextBox
	Friend WithEvents chkBCCWarning As System.Windows.Forms.CheckBox
	Friend WithEvents chkMultipleRecipients As System.Windows.Forms.CheckBox
	Friend WithEvents txtBCCWarningPrompt As System.Windows.Forms.TextBox
	Friend WithEvents txtMultipleRecipientsPrompt As System.Windows.Forms.TextBox
	Friend WithEvents chkOutsideDomainsWanted As System.Windows.Forms.CheckBox
	Friend WithEvents txtOutsideDomains As System.Windows.Forms.TextBox
	Friend WithEvents lblMessage As System.Windows.Forms.Label
	Friend WithEvents lblSelfRemovalInstructions As System.Windows.Forms.Label
	Friend WithEvents lblBCCWarning As System.Windows.Forms.Label
	Friend WithEvents lblMultipleRecipients As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.frmSettings = New System.Windows.Forms.GroupBox()
		Me.txtMessage = New System.Windows.Forms.TextBox()
		Me.chkEnabled = New System.Windows.Forms.CheckBox()
		Me.chkSelfRemovalEnabled = New System.Windows.Forms.CheckBox()
		Me.txtSelfRemovalNames = New System.Windows.Forms.TextBox()
		Me.chkBCCWarning = New System.Windows.Forms.CheckBox()
		Me.chkMultipleRecipients = New System.Windows.Forms.CheckBox()
		Me.txtBCCWarningPrompt = New System.Windows.Forms.TextBox()
		Me.txtMultipleRecipientsPrompt = New System.Windows.Forms.TextBox()
		Me.chkOutsideDomainsWanted = New System.Windows.Forms.CheckBox()
		Me.txtOutsideDomains = New System.Windows.Forms.TextBox()
		Me.lblMessage = New System.Windows.Forms.Label()
		Me.lblSelfRemovalInstructions = New System.Windows.Forms.Label()
		Me.lblBCCWarning = New System.Windows.Forms.Label()
		Me.lblMultipleRecipients = New System.Windows.Forms.Label()
		Me.frmSettings.SuspendLayout()
		Me.SuspendLayout()
		'
		'frmSettings
		'
		Me.frmSettings.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
		Me.frmSettings.Controls.Add(Me.txtMessage)
		Me.frmSettings.Controls.Add(Me.chkEnabled)
		Me.frmSettings.Controls.Add(Me.chkSelfRemovalEnabled)
		Me.frmSettings.Controls.Add(Me.txtSelfRemovalNames)
		Me.frmSettings.Controls.Add(Me.chkBCCWarning)
		Me.frmSettings.Controls.Add(Me.chkMultipleRecipients)
		Me.frmSettings.Controls.Add(Me.txtBCCWarningPrompt)
		Me.frmSettings.Controls.Add(Me.txtMultipleRecipientsPrompt)
		Me.frmSettings.Controls.Add(Me.chkOutsideDomainsWanted)
		Me.frmSettings.Controls.Add(Me.txtOutsideDomains)
		Me.frmSettings.Controls.Add(Me.lblMessage)
		Me.frmSettings.Controls.Add(Me.lblSelfRemovalInstructions)
		Me.frmSettings.Controls.Add(Me.lblBCCWarning)
		Me.frmSettings.Controls.Add(Me.lblMultipleRecipients)
		Me.frmSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frmSettings.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frmSettings.Location = New System.Drawing.Point(10, 10)
		Me.frmSettings.Name = "frmSettings"
		Me.frmSettings.Padding = New System.Windows.Forms.Padding(0)
		Me.frmSettings.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmSettings.Size = New System.Drawing.Size(461, 354)
		Me.frmSettings.TabIndex = 1
		Me.frmSettings.TabStop = False
		Me.frmSettings.Text = "Settings"
		'
		'txtMessage
		'
		Me.txtMessage.AcceptsReturn = True
		Me.txtMessage.BackColor = System.Drawing.SystemColors.Window
		Me.txtMessage.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMessage.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMessage.Location = New System.Drawing.Point(28, 57)
		Me.txtMessage.MaxLength = 0
		Me.txtMessage.Name = "txtMessage"
		Me.txtMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMessage.Size = New System.Drawing.Size(424, 20)
		Me.txtMessage.TabIndex = 17
		'
		'chkEnabled
		'
		Me.chkEnabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
		Me.chkEnabled.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkEnabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkEnabled.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkEnabled.Location = New System.Drawing.Point(13, 22)
		Me.chkEnabled.Name = "chkEnabled"
		Me.chkEnabled.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkEnabled.Size = New System.Drawing.Size(287, 19)
		Me.chkEnabled.TabIndex = 16
		Me.chkEnabled.Text = "Confirm all emails which are sent with Reply To All"
		Me.chkEnabled.UseVisualStyleBackColor = False
		'
		'chkSelfRemovalEnabled
		'
		Me.chkSelfRemovalEnabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
		Me.chkSelfRemovalEnabled.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkSelfRemovalEnabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkSelfRemovalEnabled.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSelfRemovalEnabled.Location = New System.Drawing.Point(13, 133)
		Me.chkSelfRemovalEnabled.Name = "chkSelfRemovalEnabled"
		Me.chkSelfRemovalEnabled.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkSelfRemovalEnabled.Size = New System.Drawing.Size(354, 22)
		Me.chkSelfRemovalEnabled.TabIndex = 20
		Me.chkSelfRemovalEnabled.Text = "Automatically remove yourself after clicking Reply To All"
		Me.chkSelfRemovalEnabled.UseVisualStyleBackColor = False
		'
		'txtSelfRemovalNames
		'
		Me.txtSelfRemovalNames.AcceptsReturn = True
		Me.txtSelfRemovalNames.BackColor = System.Drawing.SystemColors.Window
		Me.txtSelfRemovalNames.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSelfRemovalNames.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSelfRemovalNames.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSelfRemovalNames.Location = New System.Drawing.Point(28, 175)
		Me.txtSelfRemovalNames.MaxLength = 0
		Me.txtSelfRemovalNames.Name = "txtSelfRemovalNames"
		Me.txtSelfRemovalNames.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSelfRemovalNames.Size = New System.Drawing.Size(424, 20)
		Me.txtSelfRemovalNames.TabIndex = 21
		'
		'chkBCCWarning
		'
		Me.chkBCCWarning.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
		Me.chkBCCWarning.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkBCCWarning.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBCCWarning.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkBCCWarning.Location = New System.Drawing.Point(9, 205)
		Me.chkBCCWarning.Name = "chkBCCWarning"
		Me.chkBCCWarning.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkBCCWarning.Size = New System.Drawing.Size(425, 17)
		Me.chkBCCWarning.TabIndex = 22
		Me.chkBCCWarning.Text = "Warn when clicking Reply To All from a BCC'ed message"
		Me.chkBCCWarning.UseVisualStyleBackColor = False
		'
		'chkMultipleRecipients
		'
		Me.chkMultipleRecipients.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
		Me.chkMultipleRecipients.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkMultipleRecipients.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkMultipleRecipients.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMultipleRecipients.Location = New System.Drawing.Point(9, 273)
		Me.chkMultipleRecipients.Name = "chkMultipleRecipients"
		Me.chkMultipleRecipients.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkMultipleRecipients.Size = New System.Drawing.Size(417, 20)
		Me.chkMultipleRecipients.TabIndex = 24
		Me.chkMultipleRecipients.Text = "Warn when clicking Reply to messages that have multiple recipients"
		Me.chkMultipleRecipients.UseVisualStyleBackColor = False
		'
		'txtBCCWarningPrompt
		'
		Me.txtBCCWarningPrompt.AcceptsReturn = True
		Me.txtBCCWarningPrompt.BackColor = System.Drawing.SystemColors.Window
		Me.txtBCCWarningPrompt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtBCCWarningPrompt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtBCCWarningPrompt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtBCCWarningPrompt.Location = New System.Drawing.Point(28, 243)
		Me.txtBCCWarningPrompt.MaxLength = 0
		Me.txtBCCWarningPrompt.Name = "txtBCCWarningPrompt"
		Me.txtBCCWarningPrompt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtBCCWarningPrompt.Size = New System.Drawing.Size(424, 20)
		Me.txtBCCWarningPrompt.TabIndex = 23
		'
		'txtMultipleRecipientsPrompt
		'
		Me.txtMultipleRecipientsPrompt.AcceptsReturn = True
		Me.txtMultipleRecipientsPrompt.BackColor = System.Drawing.SystemColors.Window
		Me.txtMultipleRecipientsPrompt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMultipleRecipientsPrompt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMultipleRecipientsPrompt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMultipleRecipientsPrompt.Location = New System.Drawing.Point(28, 313)
		Me.txtMultipleRecipientsPrompt.MaxLength = 0
		Me.txtMultipleRecipientsPrompt.Name = "txtMultipleRecipientsPrompt"
		Me.txtMultipleRecipientsPrompt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMultipleRecipientsPrompt.Size = New System.Drawing.Size(424, 20)
		Me.txtMultipleRecipientsPrompt.TabIndex = 25
		'
		'chkOutsideDomainsWanted
		'
		Me.chkOutsideDomainsWanted.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
		Me.chkOutsideDomainsWanted.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkOutsideDomainsWanted.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkOutsideDomainsWanted.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkOutsideDomainsWanted.Location = New System.Drawing.Point(29, 81)
		Me.chkOutsideDomainsWanted.Name = "chkOutsideDomainsWanted"
		Me.chkOutsideDomainsWanted.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkOutsideDomainsWanted.Size = New System.Drawing.Size(412, 18)
		Me.chkOutsideDomainsWanted.TabIndex = 18
		Me.chkOutsideDomainsWanted.Text = "Only prompt when replying to emails that do not belong to these domains:"
		Me.chkOutsideDomainsWanted.UseVisualStyleBackColor = False
		'
		'txtOutsideDomains
		'
		Me.txtOutsideDomains.AcceptsReturn = True
		Me.txtOutsideDomains.BackColor = System.Drawing.SystemColors.Window
		Me.txtOutsideDomains.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtOutsideDomains.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtOutsideDomains.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtOutsideDomains.Location = New System.Drawing.Point(42, 100)
		Me.txtOutsideDomains.MaxLength = 0
		Me.txtOutsideDomains.Name = "txtOutsideDomains"
		Me.txtOutsideDomains.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtOutsideDomains.Size = New System.Drawing.Size(409, 20)
		Me.txtOutsideDomains.TabIndex = 19
		'
		'lblMessage
		'
		Me.lblMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
		Me.lblMessage.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMessage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMessage.Location = New System.Drawing.Point(31, 42)
		Me.lblMessage.Name = "lblMessage"
		Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMessage.Size = New System.Drawing.Size(225, 14)
		Me.lblMessage.TabIndex = 29
		Me.lblMessage.Text = "Confirmation message:"
		'
		'lblSelfRemovalInstructions
		'
		Me.lblSelfRemovalInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
		Me.lblSelfRemovalInstructions.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSelfRemovalInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSelfRemovalInstructions.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSelfRemovalInstructions.Location = New System.Drawing.Point(31, 157)
		Me.lblSelfRemovalInstructions.Name = "lblSelfRemovalInstructions"
		Me.lblSelfRemovalInstructions.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSelfRemovalInstructions.Size = New System.Drawing.Size(375, 14)
		Me.lblSelfRemovalInstructions.TabIndex = 28
		Me.lblSelfRemovalInstructions.Text = "Your name(s) and email address(es) separated by semicolons:"
		'
		'lblBCCWarning
		'
		Me.lblBCCWarning.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
		Me.lblBCCWarning.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblBCCWarning.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBCCWarning.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblBCCWarning.Location = New System.Drawing.Point(29, 225)
		Me.lblBCCWarning.Name = "lblBCCWarning"
		Me.lblBCCWarning.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBCCWarning.Size = New System.Drawing.Size(263, 14)
		Me.lblBCCWarning.TabIndex = 27
		Me.lblBCCWarning.Text = "Replying to BCC warning message:"
		'
		'lblMultipleRecipients
		'
		Me.lblMultipleRecipients.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
		Me.lblMultipleRecipients.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMultipleRecipients.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMultipleRecipients.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMultipleRecipients.Location = New System.Drawing.Point(28, 295)
		Me.lblMultipleRecipients.Name = "lblMultipleRecipients"
		Me.lblMultipleRecipients.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMultipleRecipients.Size = New System.Drawing.Size(261, 14)
		Me.lblMultipleRecipients.TabIndex = 26
		Me.lblMultipleRecipients.Text = "Replying to a single sender warning message:"
		'
		'UC1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.AutoSize = True
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
		Me.Controls.Add(Me.frmSettings)
		Me.Name = "UC1"
		Me.Size = New System.Drawing.Size(480, 400)
		Me.frmSettings.ResumeLayout(False)
		Me.frmSettings.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
