' A settings page that a host loads through IModulePropAPI for the ReplyToAllMonitor module: it
' reads stored values into check boxes and text boxes, tracks user edits, and writes the values
' back when the host calls Apply. On Load it applies the theme, loads language strings, builds the
' hover-help table, sets captions and only then loads stored values, so the stored values replace
' the captions. While m_initializing is True, change handlers neither mark the page dirty nor
' request a restart notice. SetHost must be called first for dirty notification, hover help and
' the Outlook user lookup to reach the host; every host call is skipped while m_host is Nothing.
Imports Microsoft.Office.Interop
Imports ElnetoInterfaceEngine
Imports ElnetoShared
Imports ElnetoShared.CYSUtil

<System.Runtime.InteropServices.ProgId("UC1_NET.UC1")> _
Public Class UC1
	Implements IModulePropAPI

	Private Const HKEY_LOCAL_MACHINE As Int32 = &H80000002
	Private Const KEY_ALL_ACCESS As Int32 = &H3F

	Private Const m_section As String = "ReplyToAllMonitor" 'For user in the registry [x] section

	''' <summary>
	''' Late-bound host; OnStatusChange, SetHotHelp and OutlookApplication are resolved at run time,
	''' so a host lacking them fails only when the call is made.
	''' </summary>
	Private m_host As Object
	''' <summary>
	''' Set by SetDirty once loading is over; cleared after Load and by Apply, and reported to the
	''' host through Dirty.
	''' </summary>
	Private m_isDirty As Boolean
	''' <summary>
	''' True during Load and LoadValues so that control changes made by code are not counted as
	''' edits.
	''' </summary>
	Private m_initializing As Boolean
	''' <summary>
	''' Name of the control whose help was last sent; it stops repeated MouseMove events from
	''' resending the same help.
	''' </summary>
	Private m_lastHotHelp As String
	''' <summary>
	''' Sent to the host together with each help text.
	''' </summary>
	Private m_errorState As String
	Private m_helpTexts As Dictionary(Of String, String)
	Private m_langStrings As Dictionary(Of String, String)
    ''' <summary>
    ''' Raised only when the main, BCC or multiple-recipients box is turned on by the user; Apply
    ''' shows the notice once and then clears it.
    ''' </summary>
    Private m_displayRestartMessage As Boolean

    ''' <summary>
    ''' Marks the page dirty and notifies the host only outside loading, but always clears the help
    ''' state, so the next hover sends its help again.
    ''' </summary>
    Private Sub SetDirty()
		If Not m_initializing Then
			m_isDirty = True
			If m_host IsNot Nothing Then
				m_host.OnStatusChange()
			End If
		End If
		RefreshErrorState()
	End Sub

	Private Sub chkDebug_Click()
		SetDirty()
	End Sub

	Private Sub chkEnabled_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles chkEnabled.CheckStateChanged
		' Only turning the feature on requests the restart notice; turning it off does not.
		If chkEnabled.CheckState = CheckState.Checked Then
			If Not m_initializing Then
				m_displayRestartMessage = True
			End If
			txtMessage.Enabled = True
			lblMessage.Enabled = True
			chkOutsideDomainsWanted.Enabled = True
			' The domains box follows both check boxes: it is editable only when the main box and
			' the outside-domains box are both checked.
			If chkOutsideDomainsWanted.CheckState = CheckState.Checked Then
				txtOutsideDomains.Enabled = True
			Else
				txtOutsideDomains.Enabled = False
			End If
		Else
			txtMessage.Enabled = False
			lblMessage.Enabled = False
			chkOutsideDomainsWanted.Enabled = False
			txtOutsideDomains.Enabled = False
		End If
		SetDirty()
	End Sub

	Private Sub txtMessage_TextChanged(eventSender As Object, eventArgs As EventArgs) Handles txtMessage.TextChanged
		SetDirty()
	End Sub

	Private Sub chkOutsideDomainsWanted_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles chkOutsideDomainsWanted.CheckStateChanged
		' This does not look at chkEnabled; while chkEnabled is unchecked, chkOutsideDomainsWanted
		' is disabled, so the user cannot reach this path.
		If chkOutsideDomainsWanted.CheckState = CheckState.Checked Then
			txtOutsideDomains.Enabled = True
		Else
			txtOutsideDomains.Enabled = False
		End If
		SetDirty()
	End Sub

	Private Sub txtOutsideDomains_TextChanged(eventSender As Object, eventArgs As EventArgs) Handles txtOutsideDomains.TextChanged
		SetDirty()
	End Sub

	Private Sub chkSelfRemovalEnabled_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles chkSelfRemovalEnabled.CheckStateChanged
		If chkSelfRemovalEnabled.CheckState = CheckState.Checked Then
			txtSelfRemovalNames.Enabled = True
            lblSelfRemovalInstructions.Enabled = True
        Else
			txtSelfRemovalNames.Enabled = False
            lblSelfRemovalInstructions.Enabled = False
        End If
		SetDirty()
	End Sub

	Private Sub txtSelfRemovalNames_TextChanged(eventSender As Object, eventArgs As EventArgs) Handles txtSelfRemovalNames.TextChanged
		SetDirty()
	End Sub

	Private Sub chkBCCWarning_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles chkBCCWarning.CheckStateChanged
		If chkBCCWarning.CheckState = CheckState.Checked Then
			If Not m_initializing Then
				m_displayRestartMessage = True
			End If
            txtBCCWarningPrompt.Enabled = True
            lblBCCWarning.Enabled = True
        Else
            txtBCCWarningPrompt.Enabled = False
            lblBCCWarning.Enabled = False
        End If
		SetDirty()
	End Sub

	Private Sub txtBCCWarningPrompt_TextChanged(eventSender As Object, eventArgs As EventArgs) Handles txtBCCWarningPrompt.TextChanged
		SetDirty()
	End Sub

	Private Sub chkMultipleRecipients_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles chkMultipleRecipients.CheckStateChanged
		If chkMultipleRecipients.CheckState = CheckState.Checked Then
			If Not m_initializing Then
				m_displayRestartMessage = True
			End If
            txtMultipleRecipientsPrompt.Enabled = True
            lblMultipleRecipients.Enabled = True
        Else
            txtMultipleRecipientsPrompt.Enabled = False
            lblMultipleRecipients.Enabled = False
        End If
		SetDirty()
	End Sub

	Private Sub txtMultipleRecipientsPrompt_TextChanged(eventSender As Object, eventArgs As EventArgs) Handles txtMultipleRecipientsPrompt.TextChanged
		SetDirty()
	End Sub

	''' <summary>
	''' Runs on Load; each step sets lErrLine first (2 to 12), so an error message names the step
	''' that failed.
	''' </summary>
	Private Sub UserControl_Show() Handles MyBase.Load

		On Error GoTo ErrorHandler

		Dim lErrLine As Integer

		m_initializing = True

		YSUtil_SetTheme(Me)

		lErrLine = 2
		YSUtil_LoadLanguageStrings(m_langStrings, m_section)

		lErrLine = 4
		LoadHelpText()

		lErrLine = 6
		' Captions must come after the language strings are loaded and before LoadValues, which
		' replaces the placeholder text in txtSelfRemovalNames.
		SetControlsWithLocalStrings()

		lErrLine = 8
		LoadValues()

		lErrLine = 10
		RefreshErrorState()

		lErrLine = 12
		' Cleared after LoadValues and RefreshErrorState, so loading never leaves the page dirty.
		m_isDirty = False

		m_initializing = False

		Exit Sub

ErrorHandler:

		YSUtil_MsgBox("Error occurred at line " & CStr(lErrLine) & ".  Reason: " & Err.Description, _
						MsgBoxResult.Ok, "ReplyToAllMonitor.UserControl.Show")
		' The error path clears m_initializing so that later user edits still count, but it leaves
		' m_isDirty as it was.
		m_initializing = False

	End Sub

	Private Sub UserControl_Terminate() Handles Me.Disposed
		m_helpTexts = Nothing
		m_langStrings = Nothing
		m_host = Nothing
	End Sub


	''' <summary>
	''' Returns "" when no host is set; otherwise asks CExtendedMAPIProperties for the current user
	''' of the host's Outlook application.
	''' </summary>
	Private Function InitializeAddresses() As String

		Dim sUsers As String = ""
		Dim theAppPtr As Microsoft.Office.Interop.Outlook.Application

		If Not (m_host Is Nothing) Then

			theAppPtr = CType(m_host.OutlookApplication, Microsoft.Office.Interop.Outlook.Application)
			Dim theMAPIProps As New CExtendedMAPIProperties

			sUsers = theMAPIProps.GetCurrentUser(theAppPtr)
			theMAPIProps = Nothing
			theAppPtr = Nothing

		End If

		Return sUsers

	End Function

    ''' <summary>
    ''' A new CLog is created for each message, with the section name as the source.
    ''' </summary>
    Private Sub WriteToLog(ByRef moduleName As String, ByRef message As String)
        Dim theLog As CLog = New CLog
        theLog.SaveMessage(m_section, moduleName, message, False)
        theLog = Nothing
    End Sub

    Public Sub SetHost(ByRef theHost As Object) Implements IModulePropAPI.SetHost
		m_host = theHost
	End Sub

	Public ReadOnly Property Dirty As Boolean Implements IModulePropAPI.Dirty
		Get
			Return m_isDirty
		End Get
	End Property

	''' <summary>
	''' Each control's state comes from the stored "UIEnabled" setting; Value is used only as the
	''' default when nothing is stored. For example, Value True with "False" stored disables every
	''' control in Me.Controls, whatever the check boxes imply.
	''' </summary>
	Public WriteOnly Property Enabled As Boolean Implements IModulePropAPI.Enabled

		Set(Value As Boolean)

			On Error GoTo ErrHandler

			Dim ctl As Object

			For Each ctl In Me.Controls

				' The same setting is read again on each pass, so every control in the loop gets
				' the same value.
				ctl.Enabled = CBool(GetSetting(YSUtil_GetAppTitle(), m_section, "UIEnabled", CStr(Value)))

			Next ctl

			'Special setting for main check box 
			chkEnabled.Enabled = CBool(GetSetting(YSUtil_GetAppTitle(), m_section, "UIMainCheckboxEnabled", CStr(Value)))

			Exit Property

ErrHandler:

			YSUtil_MsgBox("Error occurred in SetEnabled.  Reason: " & Err.Description, , m_section)

		End Set

	End Property


	''' <summary>
	''' Check states are saved as their numeric strings ("0" unchecked, "1" checked), the same form
	''' that LoadValues reads back and converts to CheckState.
	''' </summary>
	Public Sub Apply() Implements IModulePropAPI.Apply

		SaveSetting(YSUtil_GetAppTitle(), m_section, "Enabled", CStr(chkEnabled.CheckState))
		SaveSetting(YSUtil_GetAppTitle(), m_section, "Message", txtMessage.Text)
		SaveSetting(YSUtil_GetAppTitle(), m_section, "OutsideDomainsWanted", CStr(chkOutsideDomainsWanted.CheckState))
		SaveSetting(YSUtil_GetAppTitle(), m_section, "OutsideDomains", txtOutsideDomains.Text)
		SaveSetting(YSUtil_GetAppTitle(), m_section, "SelfRemovalEnabled", CStr(chkSelfRemovalEnabled.CheckState))
		SaveSetting(YSUtil_GetAppTitle(), m_section, "SelfRemovalNames", txtSelfRemovalNames.Text)
		SaveSetting(YSUtil_GetAppTitle(), m_section, "BCCWarning", CStr(chkBCCWarning.CheckState))
		SaveSetting(YSUtil_GetAppTitle(), m_section, "BCCWarningPrompt", txtBCCWarningPrompt.Text)
		SaveSetting(YSUtil_GetAppTitle(), m_section, "MultipleRecipients", CStr(chkMultipleRecipients.CheckState))
		SaveSetting(YSUtil_GetAppTitle(), m_section, "MultipleRecipientsPrompt", txtMultipleRecipientsPrompt.Text)

		'Tell the CModule not to initialize the values
		SaveSetting(YSUtil_GetAppTitle(), m_section, "InitializeValuesWanted", "0") 'Don't initialize values when the module is instantiated

		' Shown at most once per Apply. The strings keyed "12" and "13" give the text and the
		' title.
		If m_displayRestartMessage Then
			MsgBox(YSUtil_GetHelpForControl(m_langStrings, "12"), MsgBoxStyle.OkOnly, YSUtil_GetHelpForControl(m_langStrings, "13"))
		End If
		m_displayRestartMessage = False

		' The host is not told of this change; it reads Dirty when it needs the state.
		m_isDirty = False

	End Sub

	Public Sub LoadValues() Implements IModulePropAPI.LoadValues

		On Error GoTo ErrHandler

		' A host may call this again to revert to the stored values; its Changed handlers must
		' not count that as an edit.
		m_initializing = True
		m_displayRestartMessage = False

		' wMark records which block was reached, and the error message reports it.
		Dim wMark As Short = 1

		txtMessage.Text = GetSetting(YSUtil_GetAppTitle(), m_section, "Message", YSUtil_GetHelpForControl(m_langStrings, "15"))
		wMark = 2

		' Assigning CheckState raises the change handler only when the state actually changes, so
		' the lines below set the dependent controls directly rather than relying on that handler.
		chkEnabled.CheckState = GetSetting(YSUtil_GetAppTitle(), m_section, "Enabled", "1")
		If chkEnabled.CheckState = CheckState.Checked Then
			txtMessage.Enabled = True
			lblMessage.Enabled = True
		Else
			txtMessage.Enabled = False
			lblMessage.Enabled = False
		End If

		txtOutsideDomains.Text = GetSetting(YSUtil_GetAppTitle(), m_section, "OutsideDomains", "")
		wMark = 20

		' This assignment may raise the handler, which enables the domains box from this check box
		' alone; the lines that follow then apply the rule that both boxes must be checked.
		chkOutsideDomainsWanted.CheckState = GetSetting(YSUtil_GetAppTitle(), m_section, "OutsideDomainsWanted", "0")
		If chkOutsideDomainsWanted.CheckState = CheckState.Checked And chkEnabled.CheckState = CheckState.Checked Then
			txtOutsideDomains.Enabled = True
		Else
			txtOutsideDomains.Enabled = False
		End If

		wMark = 3

		txtSelfRemovalNames.Text = GetSetting(YSUtil_GetAppTitle(), m_section, "SelfRemovalNames", "")

		WriteToLog("LoadValues", "YSUtil_GetAppTitle: " & YSUtil_GetAppTitle())
		WriteToLog("LoadValues", "m_section: " & m_section)
		WriteToLog("LoadValues", "SelfRemovalNames.Text: " & txtSelfRemovalNames.Text)

		' If no names are stored, the current Outlook user is filled in; because m_initializing is
		' True, this does not make the page dirty.
		If txtSelfRemovalNames.Text = "" Then
			txtSelfRemovalNames.Text = InitializeAddresses()
		End If

		wMark = 5
		' The stored value is read as a number: any nonzero value allows the user to change
		' self-removal, and "0" locks it.
		Dim isTextModifiable As Integer = CInt(GetSetting(YSUtil_GetAppTitle(), m_section, "SelfRemovalModify", "1"))
		WriteToLog("LoadValues", "SelfRemovalText: " & isTextModifiable.ToString)
		' The lock check uses the Integer as a Boolean, so any nonzero value lets the user edit.
		If isTextModifiable Then
			chkSelfRemovalEnabled.CheckState = CInt(GetSetting(YSUtil_GetAppTitle(), m_section, "SelfRemovalEnabled", "1"))
			If chkSelfRemovalEnabled.CheckState = CheckState.Checked Then
				txtSelfRemovalNames.Enabled = True
                lblSelfRemovalInstructions.Enabled = True
            Else
                txtSelfRemovalNames.Enabled = False
                lblSelfRemovalInstructions.Enabled = False
            End If
		Else
			chkSelfRemovalEnabled.Enabled = False
            lblSelfRemovalInstructions.Enabled = False
            txtSelfRemovalNames.Enabled = False
        End If

		wMark = 7


		txtBCCWarningPrompt.Text = GetSetting(YSUtil_GetAppTitle(), m_section, "BCCWarningPrompt", YSUtil_GetHelpForControl(m_langStrings, "18"))
		WriteToLog("LoadValues", "BCCWarningPrompt.Text: " & txtBCCWarningPrompt.Text)

		chkBCCWarning.CheckState = GetSetting(YSUtil_GetAppTitle(), m_section, "BCCWarning", "0")
		WriteToLog("LoadValues", "BCCWarning: " & GetSetting(YSUtil_GetAppTitle(), m_section, "BCCWarning", "0"))
		' This tests Unchecked rather than Checked, so an indeterminate state leaves the prompt
		' enabled; the multiple-recipients block below does the same.
		If chkBCCWarning.CheckState = CheckState.Unchecked Then
			txtBCCWarningPrompt.Enabled = False
            lblBCCWarning.Enabled = False
        Else
			txtBCCWarningPrompt.Enabled = True
            lblBCCWarning.Enabled = True
        End If

		wMark = 9
		' The prompt defaults to the language string keyed "19" when none is stored.
		txtMultipleRecipientsPrompt.Text = GetSetting(YSUtil_GetAppTitle(), m_section, "MultipleRecipientsPrompt", YSUtil_GetHelpForControl(m_langStrings, "19"))

		chkMultipleRecipients.CheckState = GetSetting(YSUtil_GetAppTitle(), m_section, "MultipleRecipients", "0")
		If chkMultipleRecipients.CheckState = CheckState.Unchecked Then
			txtMultipleRecipientsPrompt.Enabled = False
            lblMultipleRecipients.Enabled = False
        Else
			txtMultipleRecipientsPrompt.Enabled = True
            lblMultipleRecipients.Enabled = True
        End If

		m_initializing = False
		Exit Sub

ErrHandler:

        YSUtil_MsgBox("Error occurred at " & CStr(wMark) & ".  Reason: " & Err.Description, , "ReplyToAllMonitor.LoadValues")
		' On error the blocks that follow are skipped and their controls keep their earlier
		' values, but initializing is ended so that later edits register.
		m_initializing = False

	End Sub

	''' <summary>
	''' Only "ResetHelpText" has an effect: clearing m_lastHotHelp makes the next hover resend help
	''' even for the same control. Every message returns "ok".
	''' </summary>
	Public Function SendPropMessage(ByRef theMessage As String, ByRef theData As String) As String Implements IModulePropAPI.SendPropMessage

		If theMessage = "ResetHelpText" Then
			m_lastHotHelp = ""
			Return "ok"
		End If

		Return "ok"

	End Function


	Private Sub RefreshErrorState()

		m_errorState = ""
		HandleMouseMove("")

	End Sub

	''' <summary>
	''' An empty name clears the help, sending the host an empty text. A named control sends its
	''' help only when it differs from the last control sent, so moving within one control calls the
	''' host once.
	''' </summary>
	Private Sub HandleMouseMove(ByRef theControlName As String)

		Dim sHelp As String = ""

		If Not (m_host Is Nothing) Then

			If theControlName = "" Then
				m_lastHotHelp = ""
				m_host.SetHotHelp(sHelp, m_errorState)

			Else
				If m_lastHotHelp <> theControlName Then
					m_lastHotHelp = theControlName
					' The help table is keyed by control Name, so renaming a control in the
					' designer changes which entry is found.
					sHelp = YSUtil_GetHelpForControl(m_helpTexts, theControlName)
					m_host.SetHotHelp(sHelp, m_errorState)
				End If
			End If
		End If

	End Sub

	''' <summary>
	''' Keys refer to entries in m_langStrings, and these captions depend on
	''' YSUtil_LoadLanguageStrings having filled that table first.
	''' </summary>
	Private Sub SetControlsWithLocalStrings()

		frmSettings.Text = YSUtil_GetHelpForControl(m_langStrings, "1")
		chkEnabled.Text = YSUtil_GetHelpForControl(m_langStrings, "3")
		chkOutsideDomainsWanted.Text = YSUtil_GetHelpForControl(m_langStrings, "22")
		chkSelfRemovalEnabled.Text = YSUtil_GetHelpForControl(m_langStrings, "6")
		txtSelfRemovalNames.Text = YSUtil_GetHelpForControl(m_langStrings, "7")
		lblMessage.Text = YSUtil_GetHelpForControl(m_langStrings, "9")
		lblSelfRemovalInstructions.Text = YSUtil_GetHelpForControl(m_langStrings, "11")
		chkBCCWarning.Text = YSUtil_GetHelpForControl(m_langStrings, "23")
		chkMultipleRecipients.Text = YSUtil_GetHelpForControl(m_langStrings, "24")
		lblMultipleRecipients.Text = YSUtil_GetHelpForControl(m_langStrings, "25")
		lblBCCWarning.Text = YSUtil_GetHelpForControl(m_langStrings, "26")
	End Sub

	Private Sub LoadHelpText()

		' A new dictionary is built on each call, so Add never meets a key left from before; two
		' controls with the same Name would make Add throw.
		m_helpTexts = New Dictionary(Of String, String)

		m_helpTexts.Add(frmSettings.Name, YSUtil_GetHelpForControl(m_langStrings, "0"))
		m_helpTexts.Add(chkEnabled.Name, YSUtil_GetHelpForControl(m_langStrings, "2"))
		m_helpTexts.Add(txtMessage.Name, YSUtil_GetHelpForControl(m_langStrings, "4"))
		m_helpTexts.Add(chkSelfRemovalEnabled.Name, YSUtil_GetHelpForControl(m_langStrings, "5"))
		m_helpTexts.Add(txtSelfRemovalNames.Name, YSUtil_GetHelpForControl(m_langStrings, "10"))
		m_helpTexts.Add(chkBCCWarning.Name, YSUtil_GetHelpForControl(m_langStrings, "20"))
		' A label and prompt share their check box's help string; the outside-domains controls
		' have no entries here.
		m_helpTexts.Add(lblBCCWarning.Name, YSUtil_GetHelpForControl(m_langStrings, "20"))
		m_helpTexts.Add(txtBCCWarningPrompt.Name, YSUtil_GetHelpForControl(m_langStrings, "20"))
		m_helpTexts.Add(chkMultipleRecipients.Name, YSUtil_GetHelpForControl(m_langStrings, "21"))
		m_helpTexts.Add(lblMultipleRecipients.Name, YSUtil_GetHelpForControl(m_langStrings, "21"))
		m_helpTexts.Add(txtMultipleRecipientsPrompt.Name, YSUtil_GetHelpForControl(m_langStrings, "21"))

	End Sub

	Private Sub chkEnabled_MouseMove(eventSender As Object, eventArgs As MouseEventArgs) Handles chkEnabled.MouseMove
		HandleMouseMove(chkEnabled.Name)
	End Sub

	Private Sub txtMessage_MouseMove(eventSender As Object, eventArgs As MouseEventArgs) Handles txtMessage.MouseMove
		HandleMouseMove(txtMessage.Name)
	End Sub

    Private Sub lblMessage_MouseMove(eventSender As Object, eventArgs As MouseEventArgs) Handles lblMessage.MouseMove
        ' The label shows the help of the check box it belongs to; the other labels below follow
        ' the same pattern.
        HandleMouseMove(chkEnabled.Name)
    End Sub

	Private Sub chkSelfRemovalEnabled_MouseMove(eventSender As Object, eventArgs As MouseEventArgs) Handles chkSelfRemovalEnabled.MouseMove
		HandleMouseMove(chkSelfRemovalEnabled.Name)
	End Sub

	Private Sub txtSelfRemovalNames_MouseMove(eventSender As Object, eventArgs As MouseEventArgs) Handles txtSelfRemovalNames.MouseMove
		HandleMouseMove(txtSelfRemovalNames.Name)
	End Sub

    Private Sub lblSelfRemovalInstructions_MouseMove(eventSender As Object, eventArgs As MouseEventArgs) Handles lblSelfRemovalInstructions.MouseMove
        HandleMouseMove(chkSelfRemovalEnabled.Name)
    End Sub

	Private Sub chkBCCWarning_MouseMove(eventSender As Object, eventArgs As MouseEventArgs) Handles chkBCCWarning.MouseMove
        HandleMouseMove(chkBCCWarning.Name)
    End Sub

    Private Sub txtBCCWarningPrompt_MouseMove(eventSender As Object, eventArgs As MouseEventArgs) Handles txtBCCWarningPrompt.MouseMove
        HandleMouseMove(txtBCCWarningPrompt.Name)
    End Sub

    Private Sub lblBCCWarning_MouseMove(eventSender As Object, eventArgs As MouseEventArgs) Handles lblBCCWarning.MouseMove
        HandleMouseMove(chkBCCWarning.Name)
    End Sub

    Private Sub chkMultipleRecipients_MouseMove(eventSender As Object, eventArgs As MouseEventArgs) Handles chkMultipleRecipients.MouseMove
		HandleMouseMove(chkMultipleRecipients.Name)
	End Sub

    Private Sub txtMultipleRecipientsPrompt_MouseMove(eventSender As Object, eventArgs As MouseEventArgs) Handles txtMultipleRecipientsPrompt.MouseMove
        HandleMouseMove(txtMultipleRecipientsPrompt.Name)
    End Sub

    Private Sub lblMultipleRecipients_MouseMove(eventSender As Object, eventArgs As MouseEventArgs) Handles lblMultipleRecipients.MouseMove
        HandleMouseMove(chkMultipleRecipients.Name)
    End Sub

    Private Sub frmSettings_MouseMove(eventSender As Object, eventArgs As MouseEventArgs) Handles frmSettings.MouseMove
        HandleMouseMove(frmSettings.Name)
    End Sub

End Class
