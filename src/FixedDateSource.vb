''' <summary>
''' Returns a hard-coded date and time, the same on every call.
''' </summary>
Friend NotInheritable Class FixedDateSource
	''' <summary>
	'''  Data fissa
	''' </summary>
	Friend Shared Function GetFixedDate() As Date
		Dim fixedDate = New Date(2019, 6, 8, 8, 8, 8)
		Return fixedDate
	End Function
End Class
