' Stand-in for the outside licensing component LicenseService: there is no licence here, so every check refuses.

''' <summary>
''' Status checks answer NO_LICENSE; deactivating throws, as there is nothing to deactivate; the
''' clock check fails and the licence data is empty. Nothing is read that could make a check pass.
''' </summary>
Public NotInheritable Class LicenseService

    Public Enum ClockMode
        EQUAL
    End Enum

    Private Shared Function Refuse() As LicenseStatus
        Return LicenseStatus.NO_LICENSE
    End Function

    Public Shared Sub SetSubfolderName(name As String)
    End Sub

    Public Shared Sub SetStartupFilePath(path As String)
    End Sub

    ''' <summary>Deactivating needs a licence to deactivate.</summary>
    Public Shared Sub ead(keepLocal As Boolean)
        Throw New UnauthorizedAccessException("No licence.")
    End Sub

    ''' <summary>Clock check against the licence date: without a licence it never holds.</summary>
    Public Shared Function eal(dateText As String, mode As ClockMode) As Boolean
        Return False
    End Function

    ''' <summary>A value of the licence data; there is none.</summary>
    Public Shared Function eag(name As String) As String
        Return String.Empty
    End Function

    Public Shared Function getTagFromCert(tag As String) As String
        Return String.Empty
    End Function

    Public Shared Function GetRegKey() As String
        Return String.Empty
    End Function

    Public Shared Function getCurrentLicenseStatus() As LicenseStatus
        Return Refuse()
    End Function

    ' The status checks, under the names the callers use.
    Public Shared Function eao(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function CheckLicense(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function checkLicenseByModuleId(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function GetLicenseStatus(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function GetStatus(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function GetFeatureStatus(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function CheckStatus(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function CheckAccess(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function VerifyLicense(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function GetModuleStatus(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function GetAccessLevel(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function DaConfigurazione(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function CheckFeature(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function ufaLivelloAbilitazione(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function VerificaLicenzaClient(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function GetBaseFeaturesLicense(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function GeneraLicenzaECaricaAbilitazione(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function getLicense(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function ValidateLicenza(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function GetLicenseState(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function
    Public Shared Function CREDITI_LIVELLO5(productId As UInteger, moduleId As UInteger, flag1 As Boolean, flag2 As Boolean) As LicenseStatus
        Return Refuse()
    End Function

End Class
