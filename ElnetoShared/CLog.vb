''' <summary>
''' Appends messages to a section's log file in the user's application-data folder.
''' </summary>
Public Class CLog

	''' <param name="flag">The callers pass False; every message is written whatever it says.</param>
	Public Sub SaveMessage(theSection As String, theModuleName As String, theMessage As String, flag As Boolean)
		Dim sFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), YSUtil_GetAppTitle())
		Directory.CreateDirectory(sFolder)
		File.AppendAllText(Path.Combine(sFolder, theSection & ".log"), _
			Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & theModuleName & vbTab & theMessage & Environment.NewLine)
	End Sub

End Class
