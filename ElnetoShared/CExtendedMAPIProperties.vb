''' <summary>
''' Reads what Outlook's object model keeps as extended MAPI properties.
''' </summary>
Public Class CExtendedMAPIProperties

	Public Const PR_SMTP_ADDRESS As String = "http://schemas.microsoft.com/mapi/proptag/0x39FE001E"

	''' <summary>
	''' The current user's display name and SMTP address joined by ";", an empty part left out.
	''' </summary>
	Public Function GetCurrentUser(theApp As Microsoft.Office.Interop.Outlook.Application) As String
		Dim theUser As Microsoft.Office.Interop.Outlook.Recipient = theApp.Session.CurrentUser
		Dim sAddress As String = ""
		Try
			sAddress = CStr(theUser.AddressEntry.PropertyAccessor.GetProperty(PR_SMTP_ADDRESS))
		Catch ex As System.Runtime.InteropServices.COMException
			' Outlook keeps no SMTP address for this user: the name alone is returned.
		End Try
		Return String.Join(";", {theUser.Name, sAddress}.Where(Function(sPart) sPart <> ""))
	End Function

End Class
