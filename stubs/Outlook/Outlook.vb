' Stand-in for Outlook's interop assembly, which NuGet does not serve and which needs a running
' Outlook. It holds only the members the settings page reaches, and only the user its caller sets.

Public Class Application
	Public ReadOnly Property Session As New [NameSpace]
End Class

Public Class [NameSpace]
	Public ReadOnly Property CurrentUser As New Recipient
End Class

Public Class Recipient
	Public Property Name As String = ""
	Public ReadOnly Property AddressEntry As New AddressEntry
End Class

Public Class AddressEntry
	Public ReadOnly Property PropertyAccessor As New PropertyAccessor
End Class

Public Class PropertyAccessor
	Private ReadOnly m_values As New Dictionary(Of String, Object)

	''' <summary>Like Outlook, fails for a property that was never set.</summary>
	Public Function GetProperty(SchemaName As String) As Object
		If Not m_values.ContainsKey(SchemaName) Then
			Throw New System.Runtime.InteropServices.COMException("The property """ & SchemaName & """ is unknown or cannot be found.")
		End If
		Return m_values(SchemaName)
	End Function

	Public Sub SetProperty(SchemaName As String, Value As Object)
		m_values(SchemaName) = Value
	End Sub
End Class
