' Stand-in for the licensing component's LicenseStatus: the licence, access and edition states that
' LicenseService returns and the program tests (not LicenseManager's own nested LicenseStatus).
' NO_LICENSE is what the stand-in answers.
Public Enum LicenseStatus
    Invalid = 0
    LICENSE_ERROR = 1
    NO_LICENSE = 2
    FATTURA
    DDT
    SCONTRINO_CORTESIA
    Demo
    CheckFailed
    Unknown
    Unlicensed
    DESCRITTIVO
    prezzo_ingrosso
    LicenzaVarianteMagna
    Base
    LICENSE_OK
    EXT_SUPPORT_EXPIRED
    Nulla
    NonRegistrato
    NotLicensed
    NonAttivata
    NonValida
    prezzo_lordo_iva
    AddMode
    LICENSE_EXIPRED
    NOK
    nessuno
    eADMIN
    relCiclicaMensile
    NonValorizzato
    Gratuito
    Undefined
    Standard
    LITE
    regNonDefinito
    Unverified
    Generico
    LICENSE_EXPIRED
    Indeterminato
    CHIUSO
    NoAccess
    NotInitialized
    Registered
    Nessuna
    NonLicenziato
    Cancel
    InserimentoDatiNegozio
    edizioneSconosciuta
    Denied
    NO
    CODEVERIFY_ERROR
    Forbidden
    ND
    NONE
    licenzaNonLocale
    NotDefined
    Modifica
    NotValid
    NotValidated
    Trial
End Enum
