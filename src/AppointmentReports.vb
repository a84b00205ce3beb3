''' <summary>
''' A sealed class that cannot be inherited and declares no members.
''' </summary>
Public NotInheritable Class AppointmentReports

End Class
