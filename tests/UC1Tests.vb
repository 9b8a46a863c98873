''' <summary>What the host's options dialog hands the page: it records what the page tells it.</summary>
Public Class TestHost
	''' <summary>
	''' Counts OnStatusChange calls; EditAfterLoad_MakesDirtyAndTellsHost expects none after opening
	''' and exactly one after a single text edit.
	''' </summary>
	Public StatusChanges As Integer
	''' <summary>
	''' Each entry is the help text and the error state joined by "|", so a help with no error state
	''' is recorded as the help followed by "|", and whole sequences can be compared.
	''' </summary>
	Public HotHelps As New List(Of String)
	''' <summary>
	''' Each host gets its own Outlook application, so a name or SMTP property one test sets before
	''' OpenPage is not seen by the other tests.
	''' </summary>
	Public ReadOnly Property OutlookApplication As New Microsoft.Office.Interop.Outlook.Application

	Public Sub OnStatusChange()
		StatusChanges += 1
	End Sub

	Public Sub SetHotHelp(theHelp As String, theErrorState As String)
		HotHelps.Add(theHelp & "|" & theErrorState)
	End Sub
End Class

''' <summary>
''' xUnit builds a new instance for each Fact, so the constructor and Dispose run around every test:
''' stored settings are cleared on both sides and the section log is deleted afterwards.
''' </summary>
Public Class UC1Tests
	Implements IDisposable

	''' <summary>
	''' One name serves as the settings section, the language-file section and the log file's base
	''' name.
	''' </summary>
	Private Const SECTION As String = "ReplyToAllMonitor"

	''' <summary>
	''' Every form OpenPage creates: Dispose disposes them, and CloseMessageBoxes leaves them open
	''' so that only dialogs the page raises are closed.
	''' </summary>
	Private ReadOnly m_forms As New List(Of Form)
	''' <summary>
	''' Filled through the ByRef argument in the constructor; keys are the language section's keys,
	''' e.g. "13" is the title expected from the first Apply.
	''' </summary>
	Private ReadOnly m_strings As Dictionary(Of String, String)
	''' <summary>
	''' The same path CLog.SaveMessage builds: the app-data folder, the app title, then the section
	''' plus ".log".
	''' </summary>
	Private ReadOnly m_logFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), _
		YSUtil_GetAppTitle(), SECTION & ".log")

	Public Sub New()
		' Clearing before the strings are loaded keeps a setting left by an earlier failed run
		' from changing the defaults a test expects.
		ClearSettings()
		YSUtil_LoadLanguageStrings(m_strings, SECTION)
	End Sub

	Public Sub Dispose() Implements IDisposable.Dispose
		For Each theForm As Form In m_forms
			theForm.Dispose()
		Next
		ClearSettings()
		' File.Delete does nothing when the file is absent, so tests that write no log still
		' dispose without error.
		File.Delete(m_logFile)
	End Sub

	Private Shared Sub ClearSettings()
		Try
			' DeleteSetting throws ArgumentException when the section was never stored, which is
			' the usual case on a clean run.
			DeleteSetting(YSUtil_GetAppTitle(), SECTION)
		Catch ex As ArgumentException
			' Nothing was stored.
		End Try
	End Sub

	''' <summary>Creates the page by its ProgId and shows it on a form, as the host does.</summary>
	Private Function OpenPage(theHost As TestHost) As Object
		' Created late-bound by ProgId as HostForm does, so SetHost, Dirty, Apply and the other
		' page members are resolved at run time.
		Dim page As Object = CreateObject("UC1_NET.UC1")
		' The host is handed over before the page is shown, in the same order HostForm uses.
		page.SetHost(theHost)
		Dim theForm As New Form
		m_forms.Add(theForm)
		theForm.Controls.Add(page)
		' Once Show returns, the tests expect captions, defaults and the LoadValues log entry to
		' be in place.
		theForm.Show()
		Return page
	End Function

	Private Shared Function Find(page As Object, theName As String) As Control
		' Searches all descendants, so controls inside frmSettings are found; an unknown name
		' throws IndexOutOfRangeException from the (0).
		Return CType(page, Control).Controls.Find(theName, True)(0)
	End Function

	Private Shared Sub SetChecked(page As Object, theName As String, isChecked As Boolean)
		' Mono raises CheckStateChanged for CheckState, not for Checked.
		CType(Find(page, theName), CheckBox).CheckState = If(isChecked, CheckState.Checked, CheckState.Unchecked)
	End Sub

	Private Shared Sub AssertEnabled(page As Object, isEnabled As Boolean, ParamArray theNames() As String)
		For Each theName As String In theNames
			Assert.True(Find(page, theName).Enabled = isEnabled, theName & " should be " & If(isEnabled, "enabled", "disabled"))
		Next
	End Sub

	Private Shared Sub Hover(theControl As Control)
		' OnMouseMove is protected, so reflection calls it to raise MouseMove without a real
		' pointer, at position (1,1) with no button pressed.
		GetType(Control).GetMethod("OnMouseMove", BindingFlags.NonPublic Or BindingFlags.Instance) _
			.Invoke(theControl, {New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0)})
	End Sub

	''' <summary>Runs theAction, closing each message box it shows; returns their titles.</summary>
	Private Function CloseMessageBoxes(theAction As Action) As List(Of String)
		Dim titles As New List(Of String)
		' A WinForms timer ticks only through a message loop; a modal message box runs its own, so
		' Tick fires while theAction is blocked inside the box.
		Using theTimer As New Timer With {.Interval = 100}
			AddHandler theTimer.Tick, Sub()
										  ' Any open form that OpenPage did not create is taken
										  ' for a message box; ToList copies the set before Close
										  ' changes OpenForms.
										  For Each box As Form In Application.OpenForms.Cast(Of Form).Except(m_forms).ToList()
											  titles.Add(box.Text)
											  box.Close()
										  Next
									  End Sub
			theTimer.Start()
			' When theAction returns, Using disposes the timer, so no later tick can close a form.
			theAction()
		End Using
		Return titles
	End Function

	<Fact>
	Public Sub Opening_ShowsCaptionsAndDefaults()
		Dim page As Object = OpenPage(New TestHost)

		' Each entry is a control name and a language key, e.g. "chkEnabled=3" expects that
		' checkbox's Text to equal m_strings("3").
		For Each caption As String In {"frmSettings=1", "chkEnabled=3", "chkOutsideDomainsWanted=22", "chkSelfRemovalEnabled=6", _
			"lblMessage=9", "lblSelfRemovalInstructions=11", "chkBCCWarning=23", "chkMultipleRecipients=24", _
			"lblMultipleRecipients=25", "lblBCCWarning=26"}
			Dim parts() As String = caption.Split("="c)
			Assert.Equal(m_strings(parts(1)), Find(page, parts(0)).Text)
		Next

		' The three prompt boxes open with language strings 15, 18 and 19, while the
		' outside-domains box opens empty.
		Assert.Equal(m_strings("15"), Find(page, "txtMessage").Text)
		Assert.Equal(m_strings("18"), Find(page, "txtBCCWarningPrompt").Text)
		Assert.Equal(m_strings("19"), Find(page, "txtMultipleRecipientsPrompt").Text)
		Assert.Equal("", Find(page, "txtOutsideDomains").Text)
		Assert.True(CType(Find(page, "chkEnabled"), CheckBox).Checked)
		Assert.True(CType(Find(page, "chkSelfRemovalEnabled"), CheckBox).Checked)
		Assert.False(CType(Find(page, "chkOutsideDomainsWanted"), CheckBox).Checked)
		Assert.False(CType(Find(page, "chkBCCWarning"), CheckBox).Checked)
		Assert.False(CType(Find(page, "chkMultipleRecipients"), CheckBox).Checked)
	End Sub

	<Fact>
	Public Sub SelfRemoval_FilledFromOutlookUserAndLockable()
		Dim theHost As New TestHost
		theHost.OutlookApplication.Session.CurrentUser.Name = "Jane Doe"
		' Only a name is set here, so GetProperty throws COMException and the expected text is the
		' name alone, with no ";".
		Assert.Equal("Jane Doe", Find(OpenPage(theHost), "txtSelfRemovalNames").Text)

		theHost.OutlookApplication.Session.CurrentUser.AddressEntry.PropertyAccessor.SetProperty(CExtendedMAPIProperties.PR_SMTP_ADDRESS, "jane@example.com")
		Dim page As Object = OpenPage(theHost)
		Assert.Equal("Jane Doe;jane@example.com", Find(page, "txtSelfRemovalNames").Text)
		AssertEnabled(page, True, "chkSelfRemovalEnabled", "txtSelfRemovalNames", "lblSelfRemovalInstructions")

		' With SelfRemovalModify stored as "0", the next page opened is expected to lock all three
		' self-removal controls.
		SaveSetting(YSUtil_GetAppTitle(), SECTION, "SelfRemovalModify", "0")
		AssertEnabled(OpenPage(theHost), False, "chkSelfRemovalEnabled", "txtSelfRemovalNames", "lblSelfRemovalInstructions")
	End Sub

	<Fact>
	Public Sub Checkboxes_EnableTheirBoxes()
		Dim page As Object = OpenPage(New TestHost)
		AssertEnabled(page, False, "txtOutsideDomains", "txtBCCWarningPrompt", "lblBCCWarning", "txtMultipleRecipientsPrompt", "lblMultipleRecipients")

		SetChecked(page, "chkOutsideDomainsWanted", True)
		AssertEnabled(page, True, "txtOutsideDomains")
		SetChecked(page, "chkEnabled", False)
		' Unchecking chkEnabled disables txtOutsideDomains even though its own box is still
		' checked; checking it again restores both.
		AssertEnabled(page, False, "txtMessage", "lblMessage", "chkOutsideDomainsWanted", "txtOutsideDomains")
		SetChecked(page, "chkEnabled", True)
		AssertEnabled(page, True, "txtMessage", "lblMessage", "chkOutsideDomainsWanted", "txtOutsideDomains")
		SetChecked(page, "chkOutsideDomainsWanted", False)
		AssertEnabled(page, False, "txtOutsideDomains")

		SetChecked(page, "chkSelfRemovalEnabled", False)
		AssertEnabled(page, False, "txtSelfRemovalNames", "lblSelfRemovalInstructions")
		SetChecked(page, "chkSelfRemovalEnabled", True)
		AssertEnabled(page, True, "txtSelfRemovalNames", "lblSelfRemovalInstructions")

		SetChecked(page, "chkBCCWarning", True)
		SetChecked(page, "chkMultipleRecipients", True)
		AssertEnabled(page, True, "txtBCCWarningPrompt", "lblBCCWarning", "txtMultipleRecipientsPrompt", "lblMultipleRecipients")
		SetChecked(page, "chkBCCWarning", False)
		SetChecked(page, "chkMultipleRecipients", False)
		AssertEnabled(page, False, "txtBCCWarningPrompt", "lblBCCWarning", "txtMultipleRecipientsPrompt", "lblMultipleRecipients")
	End Sub

	<Fact>
	Public Sub EditAfterLoad_MakesDirtyAndTellsHost()
		Dim theHost As New TestHost
		Dim page As Object = OpenPage(theHost)
		Assert.False(page.Dirty)
		Assert.Equal(0, theHost.StatusChanges)

		Find(page, "txtMessage").Text = "Really?"
		Assert.True(page.Dirty)
		Assert.Equal(1, theHost.StatusChanges)
	End Sub

	<Fact>
	Public Sub Apply_StoresValuesAndNoticesRestartOnce()
		Dim page As Object = OpenPage(New TestHost)
		Find(page, "txtMessage").Text = "Send to all?"
		SetChecked(page, "chkOutsideDomainsWanted", True)
		Find(page, "txtOutsideDomains").Text = "example.com"
		Find(page, "txtSelfRemovalNames").Text = "Me;me@example.com"
		SetChecked(page, "chkBCCWarning", True)
		Find(page, "txtBCCWarningPrompt").Text = "You were BCC'ed."
		SetChecked(page, "chkMultipleRecipients", True)
		Find(page, "txtMultipleRecipientsPrompt").Text = "Others got it too."

		' Only the first Apply is expected to show a message box, titled string 13, and to store
		' InitializeValuesWanted as "0"; later Applies show none, even after a checkbox change.
		Assert.Equal({m_strings("13")}, CloseMessageBoxes(Sub() page.Apply()))
		Assert.False(page.Dirty)
		Assert.Equal("0", GetSetting(YSUtil_GetAppTitle(), SECTION, "InitializeValuesWanted"))
		Assert.Empty(CloseMessageBoxes(Sub() page.Apply()))
		SetChecked(page, "chkSelfRemovalEnabled", False)
		Assert.Empty(CloseMessageBoxes(Sub() page.Apply()))

		' A page with a fresh host reads everything back from the stored settings, including
		' enabled states that follow the stored checkboxes.
		Dim reopened As Object = OpenPage(New TestHost)
		Assert.Equal("Send to all?", Find(reopened, "txtMessage").Text)
		Assert.Equal("example.com", Find(reopened, "txtOutsideDomains").Text)
		Assert.Equal("Me;me@example.com", Find(reopened, "txtSelfRemovalNames").Text)
		Assert.Equal("You were BCC'ed.", Find(reopened, "txtBCCWarningPrompt").Text)
		Assert.Equal("Others got it too.", Find(reopened, "txtMultipleRecipientsPrompt").Text)
		Assert.True(CType(Find(reopened, "chkOutsideDomainsWanted"), CheckBox).Checked)
		Assert.False(CType(Find(reopened, "chkSelfRemovalEnabled"), CheckBox).Checked)
		Assert.True(CType(Find(reopened, "chkBCCWarning"), CheckBox).Checked)
		Assert.True(CType(Find(reopened, "chkMultipleRecipients"), CheckBox).Checked)
		AssertEnabled(reopened, True, "txtOutsideDomains", "txtBCCWarningPrompt", "txtMultipleRecipientsPrompt")
		AssertEnabled(reopened, False, "txtSelfRemovalNames")
	End Sub

	<Fact>
	Public Sub Enabled_SwitchesPageUnlessStoredOtherwise()
		Dim page As Object = OpenPage(New TestHost)
		page.Enabled = False
		AssertEnabled(page, False, "frmSettings")
		page.Enabled = True
		AssertEnabled(page, True, "frmSettings", "chkEnabled")

		' With UIMainCheckboxEnabled stored as "False", Enabled = True enables the frame but not
		' chkEnabled; stored UIEnabled "False" then keeps the whole frame disabled.
		SaveSetting(YSUtil_GetAppTitle(), SECTION, "UIMainCheckboxEnabled", "False")
		page.Enabled = True
		AssertEnabled(page, True, "frmSettings", "txtMessage")
		AssertEnabled(page, False, "chkEnabled")

		SaveSetting(YSUtil_GetAppTitle(), SECTION, "UIEnabled", "False")
		page.Enabled = True
		AssertEnabled(page, False, "frmSettings")
	End Sub

	<Fact>
	Public Sub Hover_SendsHelpOncePerControl()
		Dim theHost As New TestHost
		Dim page As Object = OpenPage(theHost)
		' Drops any help the page sent while opening, so only the hovers below are counted.
		theHost.HotHelps.Clear()

		Hover(Find(page, "chkEnabled"))
		Hover(Find(page, "chkEnabled"))
		Hover(Find(page, "lblMessage"))
		Hover(Find(page, "txtBCCWarningPrompt"))
		' Four hovers are expected to give two entries, strings 2 and 20, each with an empty error
		' state.
		Assert.Equal({m_strings("2") & "|", m_strings("20") & "|"}, theHost.HotHelps)

		' ResetHelpText answers "ok" and lets the same control send its help again, making a third
		' entry; any other message is also answered "ok".
		Assert.Equal("ok", page.SendPropMessage("ResetHelpText", ""))
		Hover(Find(page, "txtBCCWarningPrompt"))
		Assert.Equal(3, theHost.HotHelps.Count)
		Assert.Equal("ok", page.SendPropMessage("Anything", "else"))
	End Sub

	<Fact>
	Public Sub LoadValues_WritesToSectionLog()
		' Deleting first means the assertions see only this opening's lines.
		File.Delete(m_logFile)
		OpenPage(New TestHost)
		Dim sLog As String = File.ReadAllText(m_logFile)
		' CLog separates the time, the module name and the message with tabs, so this matches the
		' message field that follows the module name.
		Assert.Contains(vbTab & "LoadValues" & vbTab & "m_section: " & SECTION, sLog)
		Assert.Contains("BCCWarning: 0", sLog)
	End Sub

	<Fact>
	Public Sub LoadValues_ReportsStoredValueThatDoesNotParse()
		' "many" does not parse, so opening is expected to show one box titled with the section
		' and "LoadValues", yet still show the default message text.
		SaveSetting(YSUtil_GetAppTitle(), SECTION, "SelfRemovalModify", "many")
		Dim page As Object = Nothing
		Assert.Equal({"ReplyToAllMonitor.LoadValues"}, CloseMessageBoxes(Sub() page = OpenPage(New TestHost)))
		Assert.Equal(m_strings("15"), Find(page, "txtMessage").Text)
	End Sub

End Class
