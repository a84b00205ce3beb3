''' <summary>
''' Compone il titolo dell'applicazione
''' </summary>
Public NotInheritable Class TitleBuilder
	''' <summary>
	''' Restituisce il titolo con il file del database e l'intestatario della licenza
	''' </summary>
	Friend Shared Function BuildTitle() As String
		Dim necRevisonNumber = LicenseManager.GetLicenseeName()
		' A null or empty licensee name falls back to a resource string; otherwise surrounding
		' whitespace is trimmed.
		If String.IsNullOrEmpty(necRevisonNumber) Then
			necRevisonNumber = ResourceStringResolver.GetString(358658474)
		Else
			necRevisonNumber = necRevisonNumber.Trim
		End If
		Return String.Format(ResourceStringResolver.GetString(358658433), AppPaths.GetDatabaseFile(), necRevisonNumber)
	End Function

End Class
