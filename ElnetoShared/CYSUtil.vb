''' <summary>
''' Helpers that the modules' settings pages call unqualified.
''' </summary>
Public Module CYSUtil

	' The language strings of all sections, beside the built assemblies, one "[section]" of
	' "key=text" lines each.
	Private Const LANGUAGE_FILE As String = "Language.ini"

	''' <summary>The title that GetSetting/SaveSetting and the logs keep values under.</summary>
	Public Function YSUtil_GetAppTitle() As String
		Return GetType(CYSUtil).Assembly.GetName().Name
	End Function

	Public Sub YSUtil_LoadLanguageStrings(ByRef theStrings As Dictionary(Of String, String), theSection As String)
		Dim sFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, LANGUAGE_FILE)
		Dim inSection As Boolean = False
		theStrings = New Dictionary(Of String, String)
		For Each sLine As String In File.ReadAllLines(sFile)
			Dim sTrimmed As String = sLine.Trim()
			Dim iEquals As Integer = sTrimmed.IndexOf("="c)
			If sTrimmed.StartsWith("[") Then
				inSection = (sTrimmed = "[" & theSection & "]")
			ElseIf inSection And iEquals > 0 Then
				theStrings(sTrimmed.Substring(0, iEquals).Trim()) = sTrimmed.Substring(iEquals + 1).Trim()
			End If
		Next
	End Sub

	''' <summary>The string under theKey, "" when there is none.</summary>
	Public Function YSUtil_GetHelpForControl(theStrings As Dictionary(Of String, String), theKey As String) As String
		Dim sText As String = ""
		If theStrings.TryGetValue(theKey, sText) Then
			Return sText
		End If
		Return ""
	End Function

	Public Function YSUtil_MsgBox(thePrompt As String, Optional theButtons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional theTitle As String = Nothing) As MsgBoxResult
		Return MsgBox(thePrompt, theButtons, theTitle)
	End Function

	''' <summary>Puts the pages' background colour on theControl and its child controls.</summary>
	Public Sub YSUtil_SetTheme(theControl As Control)
		Dim themeColor As Color = Color.FromArgb(234, 241, 250)
		theControl.BackColor = themeColor
		For Each child As Control In theControl.Controls
			child.BackColor = themeColor
		Next
	End Sub

End Module
