''' <summary>
''' Plays the host's part: an options dialog that opens the settings page by its ProgId, with an
''' Apply button and a help line. Arguments 1 and 2 are the Outlook user's name and SMTP address.
''' </summary>
Module Program

	Sub Main(args() As String)
		Dim outlookApp As New Microsoft.Office.Interop.Outlook.Application
		If args.Length > 0 Then outlookApp.Session.CurrentUser.Name = args(0)
		If args.Length > 1 Then outlookApp.Session.CurrentUser.AddressEntry.PropertyAccessor.SetProperty( _
			ElnetoShared.CExtendedMAPIProperties.PR_SMTP_ADDRESS, args(1))
		Application.Run(New HostForm(outlookApp))
	End Sub

End Module

''' <summary>The host object the page late-binds OnStatusChange, SetHotHelp and OutlookApplication on.</summary>
Public Class HostForm
	Inherits Form

	Private ReadOnly m_page As Object = CreateObject("UC1_NET.UC1")
	Private ReadOnly m_help As New Label With {.Dock = DockStyle.Bottom, .Height = 40}
	Private WithEvents m_apply As New Button With {.Text = "Apply", .Dock = DockStyle.Bottom, .Enabled = False}

	Public ReadOnly Property OutlookApplication As Object

	Public Sub New(theOutlookApp As Object)
		OutlookApplication = theOutlookApp
		Text = "Options"
		ClientSize = New Size(480, 470)
		m_page.SetHost(Me)
		m_page.Enabled = True
		m_page.Dock = DockStyle.Fill
		Controls.AddRange({m_page, m_help, m_apply})
		' The pointer is off the page when it moves over the form, the help line or the button.
		For Each outside As Control In {Me, m_help, m_apply}
			AddHandler outside.MouseMove, AddressOf PointerLeftPage
		Next
	End Sub

	Public Sub OnStatusChange()
		m_apply.Enabled = m_page.Dirty
	End Sub

	Public Sub SetHotHelp(theHelp As String, theErrorState As String)
		m_help.Text = If(theErrorState = "", theHelp, theHelp & "  " & theErrorState)
	End Sub

	Private Sub m_apply_Click(sender As Object, e As EventArgs) Handles m_apply.Click
		m_page.Apply()
		m_apply.Enabled = m_page.Dirty
	End Sub

	Private Sub PointerLeftPage(sender As Object, e As MouseEventArgs)
		m_help.Text = ""
		m_page.SendPropMessage("ResetHelpText", "")
	End Sub

End Class
