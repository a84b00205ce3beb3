' The program's application settings (My.Settings); AppSettingsAccessor hands out Settings.Default.
' The files read no setting from it.
Friend NotInheritable Class Settings
    Inherits System.Configuration.ApplicationSettingsBase

    Private Shared ReadOnly _default As Settings = CType(Synchronized(New Settings()), Settings)

    Public Shared ReadOnly Property [Default] As Settings
        Get
            Return _default
        End Get
    End Property
End Class
