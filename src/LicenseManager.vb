' Decides whether the application is licensed and which optional features are enabled.
' GetLicenseStatus and each HasFeature function first run the same module check through
' LicenseService, then the AppPaths state and clock checks. The feature functions also read the
' certificate's 'valido' tag, decrypt it with an embedded RSA public key in checkLicense, and test
' one bit of the resulting number. Nothing is cached, so every call repeats the check and the
' decryption. Separate helpers look for license files beside the executable and show the current
' status in message boxes.
Imports DevExpress.XtraEditors

''' <summary>
''' Routines utilizzate controllare la validità della licenza PICCOLI e GRANDI
''' </summary>
Public NotInheritable Class LicenseManager

    ''' <summary>
    ''' Controlla che ci sia il file di licenza certSoft.lic
    ''' Non controlla la validità del file di licenza
    ''' </summary>
    Friend Shared Function LicenseFileExists() As Boolean
        ' The file is looked for in the executable's own folder, not in the working directory.
        Dim fileLic As String = IO.Path.Combine(Application.StartupPath, "certSoft.lic")

        ' Only existence is checked, so an empty or damaged file still yields True.
        If Not System.IO.File.Exists(fileLic) Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Estra il codice utente dal campo "utente" della licenza
    ''' </summary>
    Friend Shared Function GetLicenseeName() As String
        ' The certificate is read only when GetLicenseStatus does not report NO_LICENSE, so an
        ' expired license still lets the name be read.
        If (GetLicenseStatus() <> LicenseStatus.NO_LICENSE) Then
            Dim utente As String = LicenseService.getTagFromCert("utente")

            ' Values without this prefix give String.Empty.
            If utente.StartsWith("NFL3") Then
                If utente.Length > 6 Then
                    ' The first six characters are dropped. For an 11-character value such as
                    ' 'NFL3ABCDEFG' the result is 'CDEFG'.
                    Return utente.Substring(6)
                Else
                    ' La licenza è vecchia, presente in alcune licenze
                    Return "00001"
                End If
            End If
        End If
        ' Reached both for NO_LICENSE and for values without the prefix.
        Return String.Empty

    End Function

    ''' <summary>
    ''' Verifica la licenza e la validità utilizzando lo schema di check normale
    ''' e non quello UTENTE che viene usato all'interno dell'applicazione
    ''' </summary>
    ''' <returns></returns>
    Friend Shared Function IsLicensed() As Boolean
        Dim ris As Boolean = False
        Dim result As LicenseStatus = GetLicenseStatus()

        ' The comparisons are evaluated before Or, giving (result = LICENSE_OK) Or (result =
        ' EXT_SUPPORT_EXPIRED). Or evaluates both sides, which is harmless here because both are
        ' plain comparisons.
        ris = result = LicenseStatus.LICENSE_OK Or result = LicenseStatus.EXT_SUPPORT_EXPIRED
        Return ris
    End Function
    ''' <summary>
    ''' Verifica la licenza e la validità utilizzando lo schema di check normale
    ''' e non quello UTENTE che viene usato all'interno dell'applicazione
    ''' Ritorna la licenza in formato interno mentre nei moduli occorre tradurre in format pubblico
    ''' </summary>
    ''' <returns></returns>
    Friend Shared Function GetLicenseStatus() As LicenseStatus
        ' Two enums share this name. Global.LicenseStatus is the type LicenseService works with,
        ' while the unqualified LicenseStatus returned here is the nested enum below, so the
        ' service's status is translated rather than passed through.
        Dim result As Global.LicenseStatus = Global.LicenseStatus.LICENSE_ERROR

        Try
            ' The service's answer is not returned directly; it is judged afterwards by
            ' AppPaths.IsStateAllowed.
            result = LicenseService.checkLicenseByModuleId(20, 14, True, False)
        Catch ex As Exception
            result = Global.LicenseStatus.LICENSE_ERROR
            ' Any exception from the service ends the method with NO_LICENSE at once, skipping the
            ' state and clock checks.
            Return LicenseStatus.NO_LICENSE
        End Try

        ' The mapping is: a state that is not allowed gives NO_LICENSE; an allowed state with the
        ' clock not expired gives LICENSE_OK; an allowed state with the clock expired gives
        ' LICENSE_EXIPRED. These three are the only values this method returns.
        If AppPaths.IsStateAllowed(result) Then
            If Not AppPaths.IsClockExpired() Then
                Return LicenseStatus.LICENSE_OK
            Else
                Return LicenseStatus.LICENSE_EXIPRED
            End If
        Else
            Return LicenseStatus.NO_LICENSE
        End If

    End Function


    ''' <summary>
    ''' Integer values are assigned explicitly. This nested enum is distinct from
    ''' Global.LicenseStatus, and inside this class the unqualified name resolves to it.
    ''' </summary>
    Friend Enum LicenseStatus
        ''' <summary>
        ''' La licenza non è stata trovata oppure è corrotta
        ''' </summary>
        NO_LICENSE = 0
        ''' <summary>
        ''' License(WS) scaduta
        ''' </summary>
        LICENSE_EXIPRED = 1

        ''' <summary>
        ''' License(WS) valida
        ''' </summary>
        LICENSE_OK = 2

        ''' <summary>
        ''' QAF supporto scaduto sulla licenza
        ''' OK per motivi particolari
        ''' </summary>
        EXT_SUPPORT_EXPIRED = 3
    End Enum

    ''' <summary>
    ''' Verifica il modulo PICCOLI (AUTOMAGAZZINO, RIFORNIMENTO, NECESSARIO)
    ''' </summary>
    ''' <returns></returns>
    Friend Shared Function HasFeature1() As Boolean
        Dim licenseNotValid As Boolean
        Dim result As Global.LicenseStatus = Global.LicenseStatus.LICENSE_ERROR
        ' Starts as not valid, so an exception, a disallowed state or an expired clock all leave
        ' the feature disabled.
        licenseNotValid = True

        Try
            result = LicenseService.checkLicenseByModuleId(20, 14, True, False)
        Catch ex As Exception
            ' Unlike in GetLicenseStatus, an exception here does not return early. LICENSE_ERROR
            ' is passed on to IsStateAllowed, which decides the outcome.
            result = Global.LicenseStatus.LICENSE_ERROR
        End Try

        If AppPaths.IsStateAllowed(result) Then
            If Not AppPaths.IsClockExpired() Then
                licenseNotValid = False
            Else
                licenseNotValid = True
            End If
        End If

        ' Only a valid, unexpired license lets the module tag be read at all.
        If licenseNotValid Then Return False

        ' The 'valido' tag holds the enabled modules as encrypted text, which checkLicense turns
        ' into a number.
        Dim licensedModules As String = LicenseService.getTagFromCert("valido")

        If String.IsNullOrWhiteSpace(licensedModules) Then Return False
        ' Blank or very short tags are treated as having no modules, without any attempt at
        ' decryption.
        If licensedModules.Length < 3 Then Return False

        Try
            ' Decryption or parsing failures throw and are handled by the Catch below.
            Dim modules As Long = checkLicense(licensedModules)

            ' Each HasFeature function tests one bit of the same number. For modules = 5 (binary
            ' 101), HasFeature1 and HasFeature4 return True, while HasFeature2 returns False.
            If (modules And 1) = 1 Then Return True
            Return False
        Catch ex As Exception
            ' This function and HasFeature4 report failures with a plain message box, while the
            ' others go through ErrorReporter. All of them return False after reporting.
            XtraMessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Verifica il modulo PICCOLI (GESTIONENEGOZIO CON ORDINI CON UPLOAD DOWNLOAD SU CLOUD)
    ''' </summary>
    ''' <returns></returns>
    Friend Shared Function HasFeature2() As Boolean
        Dim licenseNotValid As Boolean
        Dim result As Global.LicenseStatus = Global.LicenseStatus.LICENSE_ERROR
        licenseNotValid = True

        Try
            ' Same validity gate as HasFeature1. The feature functions differ only in the bit they
            ' test and in how they report errors.
            result = LicenseService.checkLicenseByModuleId(20, 14, True, False)
        Catch ex As Exception
            result = Global.LicenseStatus.LICENSE_ERROR
        End Try

        If AppPaths.IsStateAllowed(result) Then
            If Not AppPaths.IsClockExpired() Then
                licenseNotValid = False
            Else
                licenseNotValid = True
            End If
        End If

        If licenseNotValid Then Return False

        Dim licensedModules As String = LicenseService.getTagFromCert("valido")

        If String.IsNullOrWhiteSpace(licensedModules) Then Return False
        If licensedModules.Length < 3 Then Return False

        Try
            Dim modules As Long = checkLicense(licensedModules)

            ' Bit value 2, the second-lowest bit of the decrypted number.
            If (modules And 2) = 2 Then
                Return True
            End If
            Return False

        Catch ex As Exception
            ' The failure is shown through ErrorReporter's dialog instead of a message box, and
            ' the feature then reads as disabled.
            Dim lwe As New ErrorReporter("Errore su codice licenza", ex, "ak")
            lwe.ShowErrorDialog(True)
            Return False
        End Try
    End Function

    Friend Shared Function HasFeature4() As Boolean
        Dim licenseNotValid As Boolean
        Dim result As Global.LicenseStatus = Global.LicenseStatus.LICENSE_ERROR
        licenseNotValid = True

        Try
            result = LicenseService.checkLicenseByModuleId(20, 14, True, False)
        Catch ex As Exception
            result = Global.LicenseStatus.LICENSE_ERROR
        End Try

        If AppPaths.IsStateAllowed(result) Then
            If Not AppPaths.IsClockExpired() Then
                licenseNotValid = False
            Else
                licenseNotValid = True
            End If
        End If

        If licenseNotValid Then Return False

        Dim licensedModules As String = LicenseService.getTagFromCert("valido")

        If String.IsNullOrWhiteSpace(licensedModules) Then Return False
        If licensedModules.Length < 3 Then Return False

        Try
            Dim modules As Long = checkLicense(licensedModules)

            ' Bit value 4. With modules = 6 (binary 110) this returns True and HasFeature1 returns
            ' False.
            If (modules And 4) = 4 Then Return True
            Return False
        Catch ex As Exception
            ' Reported with a plain message box, as in HasFeature1.
            XtraMessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try
    End Function

    Friend Shared Function HasFeature8() As Boolean
        Dim licenseNotValid As Boolean
        Dim result As Global.LicenseStatus = Global.LicenseStatus.LICENSE_ERROR
        licenseNotValid = True

        Try
            result = LicenseService.checkLicenseByModuleId(20, 14, True, False)
        Catch ex As Exception
            result = Global.LicenseStatus.LICENSE_ERROR
        End Try

        If AppPaths.IsStateAllowed(result) Then
            If Not AppPaths.IsClockExpired() Then
                licenseNotValid = False
            Else
                licenseNotValid = True
            End If
        End If

        If licenseNotValid Then Return False

        Dim licensedModules As String = LicenseService.getTagFromCert("valido")

        If String.IsNullOrWhiteSpace(licensedModules) Then Return False
        If licensedModules.Length < 3 Then Return False

        Try
            Dim modules As Long = checkLicense(licensedModules)

            ' Bit value 8. modules = 12 (binary 1100) enables this and HasFeature4, but not
            ' HasFeature1 or HasFeature2.
            If (modules And 8) = 8 Then
                Return True
            End If
            Return False

        Catch ex As Exception
            ' From here on, the message passed to ErrorReporter is resolved from resources instead
            ' of being a literal.
            Dim lwe As New ErrorReporter(ResourceStringResolver.GetString(358688182), ex, "ak")
            lwe.ShowErrorDialog(True)
            Return False
        End Try
    End Function

    Friend Shared Function HasFeature16() As Boolean
        Dim licenseNotValid As Boolean
        Dim result As Global.LicenseStatus = Global.LicenseStatus.LICENSE_ERROR
        licenseNotValid = True

        Try
            result = LicenseService.checkLicenseByModuleId(20, 14, True, False)
        Catch ex As Exception
            result = Global.LicenseStatus.LICENSE_ERROR
        End Try

        If AppPaths.IsStateAllowed(result) Then
            If Not AppPaths.IsClockExpired() Then
                licenseNotValid = False
            Else
                licenseNotValid = True
            End If
        End If

        If licenseNotValid Then Return False

        Dim licensedModules As String = LicenseService.getTagFromCert("valido")

        If String.IsNullOrWhiteSpace(licensedModules) Then Return False
        If licensedModules.Length < 3 Then Return False

        Try
            Dim modules As Long = checkLicense(licensedModules)

            ' Bit value 16, the fifth-lowest bit.
            If (modules And 16) = 16 Then
                Return True
            End If
            Return False

        Catch ex As Exception
            Dim lwe As New ErrorReporter(ResourceStringResolver.GetString(358688128), ex, "ak")
            lwe.ShowErrorDialog(True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Declared Public, unlike the lower feature checks, so it can be called from outside the
    ''' assembly.
    ''' </summary>
    Public Shared Function HasFeature32() As Boolean
        Dim licenseNotValid As Boolean
        Dim result As Global.LicenseStatus = Global.LicenseStatus.LICENSE_ERROR
        licenseNotValid = True

        Try
            result = LicenseService.checkLicenseByModuleId(20, 14, True, False)
        Catch ex As Exception
            result = Global.LicenseStatus.LICENSE_ERROR
        End Try

        If AppPaths.IsStateAllowed(result) Then
            If Not AppPaths.IsClockExpired() Then
                licenseNotValid = False
            Else
                licenseNotValid = True
            End If
        End If

        If licenseNotValid Then Return False

        Dim licensedModules As String = LicenseService.getTagFromCert("valido")

        If String.IsNullOrWhiteSpace(licensedModules) Then Return False
        If licensedModules.Length < 3 Then Return False

        Try
            Dim modules As Long = checkLicense(licensedModules)

            If (modules And 32) = 32 Then
                Return True
            End If
            Return False

        Catch ex As Exception
            Dim lwe As New ErrorReporter(ResourceStringResolver.GetString(358688218), ex, "ak")
            lwe.ShowErrorDialog(True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Public like HasFeature32; it tests bit value 64.
    ''' </summary>
    Public Shared Function HasFeature64() As Boolean
        Dim licenseNotValid As Boolean
        Dim result As Global.LicenseStatus = Global.LicenseStatus.LICENSE_ERROR
        licenseNotValid = True

        Try
            result = LicenseService.checkLicenseByModuleId(20, 14, True, False)
        Catch ex As Exception
            result = Global.LicenseStatus.LICENSE_ERROR
        End Try

        If AppPaths.IsStateAllowed(result) Then
            If Not AppPaths.IsClockExpired() Then
                licenseNotValid = False
            Else
                licenseNotValid = True
            End If
        End If

        If licenseNotValid Then Return False

        Dim licensedModules As String = LicenseService.getTagFromCert("valido")

        If String.IsNullOrWhiteSpace(licensedModules) Then Return False
        If licensedModules.Length < 3 Then Return False

        Try
            Dim modules As Long = checkLicense(licensedModules)

            If (modules And 64) = 64 Then
                Return True
            End If
            Return False

        Catch ex As Exception
            Dim lwe As New ErrorReporter(ResourceStringResolver.GetString(358688020), ex, "ak")
            lwe.ShowErrorDialog(True)
            Return False
        End Try
    End Function

    Friend Shared Function HasFeature128() As Boolean
        Dim licenseNotValid As Boolean
        Dim result As Global.LicenseStatus = Global.LicenseStatus.LICENSE_ERROR
        licenseNotValid = True

        Try
            result = LicenseService.checkLicenseByModuleId(20, 14, True, False)
        Catch ex As Exception
            result = Global.LicenseStatus.LICENSE_ERROR
        End Try

        If AppPaths.IsStateAllowed(result) Then
            If Not AppPaths.IsClockExpired() Then
                licenseNotValid = False
            Else
                licenseNotValid = True
            End If
        End If

        If licenseNotValid Then Return False

        Dim licensedModules As String = LicenseService.getTagFromCert("valido")

        If String.IsNullOrWhiteSpace(licensedModules) Then Return False
        If licensedModules.Length < 3 Then Return False

        Try
            Dim modules As Long = checkLicense(licensedModules)

            If (modules And 128) = 128 Then
                Return True
            End If
            Return False

        Catch ex As Exception
            ' This function and HasFeature256 pass 'Errore' as the last ErrorReporter argument,
            ' where the others pass 'ak'.
            Dim lwe As New ErrorReporter(ResourceStringResolver.GetString(358688110), ex, "Errore")
            lwe.ShowErrorDialog(True)
            Return False
        End Try
    End Function

    Friend Shared Function HasFeature256() As Boolean
        Dim licenseNotValid As Boolean
        Dim result As Global.LicenseStatus = Global.LicenseStatus.LICENSE_ERROR
        licenseNotValid = True

        Try
            result = LicenseService.checkLicenseByModuleId(20, 14, True, False)
        Catch ex As Exception
            result = Global.LicenseStatus.LICENSE_ERROR
        End Try

        If AppPaths.IsStateAllowed(result) Then
            If Not AppPaths.IsClockExpired() Then
                licenseNotValid = False
            Else
                licenseNotValid = True
            End If
        End If

        If licenseNotValid Then Return False

        Dim licensedModules As String = LicenseService.getTagFromCert("valido")

        If String.IsNullOrWhiteSpace(licensedModules) Then Return False
        If licensedModules.Length < 3 Then Return False

        Try
            Dim modules As Long = checkLicense(licensedModules)

            If (modules And 256) = 256 Then
                Return True
            End If
            Return False

        Catch ex As Exception
            Dim lwe As New ErrorReporter(ResourceStringResolver.GetString(358688110), ex, "Errore")
            ' Only this function adds details to the report before showing it.
            lwe.SetDetails(ResourceStringResolver.GetString(358688066))
            lwe.ShowErrorDialog(True)
            Return False
        End Try
    End Function

    Friend Shared Function HasFeature512() As Boolean
        Dim licenseNotValid As Boolean
        Dim result As Global.LicenseStatus = Global.LicenseStatus.LICENSE_ERROR
        licenseNotValid = True

        Try
            result = LicenseService.checkLicenseByModuleId(20, 14, True, False)
        Catch ex As Exception
            result = Global.LicenseStatus.LICENSE_ERROR
        End Try

        If AppPaths.IsStateAllowed(result) Then
            If Not AppPaths.IsClockExpired() Then
                licenseNotValid = False
            Else
                licenseNotValid = True
            End If
        End If

        If licenseNotValid Then Return False

        Dim licensedModules As String = LicenseService.getTagFromCert("valido")

        If String.IsNullOrWhiteSpace(licensedModules) Then Return False
        If licensedModules.Length < 3 Then Return False

        Try
            Dim modules As Long = checkLicense(licensedModules)

            If (modules And 512) = 512 Then
                Return True
            End If
            Return False

        Catch ex As Exception
            Dim lwe As New ErrorReporter(ResourceStringResolver.GetString(358687916), ex, "ak")
            lwe.ShowErrorDialog(True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Public, as are HasFeature2048 and HasFeature4096; it tests bit value 1024.
    ''' </summary>
    Public Shared Function HasFeature1024() As Boolean
        Dim licenseNotValid As Boolean
        Dim result As Global.LicenseStatus = Global.LicenseStatus.LICENSE_ERROR
        licenseNotValid = True

        Try
            result = LicenseService.checkLicenseByModuleId(20, 14, True, False)
        Catch ex As Exception
            result = Global.LicenseStatus.LICENSE_ERROR
        End Try

        If AppPaths.IsStateAllowed(result) Then
            If Not AppPaths.IsClockExpired() Then
                licenseNotValid = False
            Else
                licenseNotValid = True
            End If
        End If

        If licenseNotValid Then Return False

        Dim licensedModules As String = LicenseService.getTagFromCert("valido")

        If String.IsNullOrWhiteSpace(licensedModules) Then Return False
        If licensedModules.Length < 3 Then Return False

        Try
            Dim modules As Long = checkLicense(licensedModules)

            If (modules And 1024) = 1024 Then
                Return True
            End If
            Return False

        Catch ex As Exception
            Dim lwe As New ErrorReporter(ResourceStringResolver.GetString(358687975), ex, "ak")
            lwe.ShowErrorDialog(True)
            Return False
        End Try
    End Function

    Public Shared Function HasFeature2048() As Boolean
        Dim licenseNotValid As Boolean
        Dim result As Global.LicenseStatus = Global.LicenseStatus.LICENSE_ERROR
        licenseNotValid = True

        Try
            result = LicenseService.checkLicenseByModuleId(20, 14, True, False)
        Catch ex As Exception
            result = Global.LicenseStatus.LICENSE_ERROR
        End Try

        If AppPaths.IsStateAllowed(result) Then
            If Not AppPaths.IsClockExpired() Then
                licenseNotValid = False
            Else
                licenseNotValid = True
            End If
        End If

        If licenseNotValid Then Return False

        Dim licensedModules As String = LicenseService.getTagFromCert("valido")

        If String.IsNullOrWhiteSpace(licensedModules) Then Return False
        If licensedModules.Length < 3 Then Return False

        Try
            Dim modules As Long = checkLicense(licensedModules)

            If (modules And 2048) = 2048 Then
                Return True
            End If
            Return False

        Catch ex As Exception
            Dim lwe As New ErrorReporter(ResourceStringResolver.GetString(358687806), ex, "ak")
            lwe.ShowErrorDialog(True)
            Return False
        End Try
    End Function

    Public Shared Function HasFeature4096() As Boolean
        Dim licenseNotValid As Boolean
        Dim result As Global.LicenseStatus = Global.LicenseStatus.LICENSE_ERROR
        licenseNotValid = True

        Try
            result = LicenseService.checkLicenseByModuleId(20, 14, True, False)
        Catch ex As Exception
            result = Global.LicenseStatus.LICENSE_ERROR
        End Try

        If AppPaths.IsStateAllowed(result) Then
            If Not AppPaths.IsClockExpired() Then
                licenseNotValid = False
            Else
                licenseNotValid = True
            End If
        End If

        If licenseNotValid Then Return False

        Dim licensedModules As String = LicenseService.getTagFromCert("valido")

        If String.IsNullOrWhiteSpace(licensedModules) Then Return False
        If licensedModules.Length < 3 Then Return False

        Try
            Dim modules As Long = checkLicense(licensedModules)

            ' 4096 is the highest mask tested in this class, the thirteenth bit. A decrypted value
            ' of 4096 alone enables only this feature.
            If (modules And 4096) = 4096 Then
                Return True
            End If
            Return False

        Catch ex As Exception
            Dim lwe As New ErrorReporter(ResourceStringResolver.GetString(358687753), ex, "ak")
            lwe.ShowErrorDialog(True)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Decifra con la chiave pubblica il valore dei moduli abilitati nella licenza
    ''' </summary>
    ''' <param name="licenza"></param>
    ''' <returns></returns>
    Private Shared Function checkLicense(ByVal licenza As String) As Long
        ' Both Chilkat objects are wrapped in Using, so they are disposed even when one of the
        ' checks below throws.
        Using prv As New Chilkat.Rsa
            Dim success As Boolean

            Using puk As New Chilkat.PublicKey

                ' The public key is an embedded resource whose bytes are decoded as UTF-8 PEM
                ' text. A load failure raises a plain Exception, which the calling HasFeature
                ' function catches and reports.
                success = puk.LoadOpenSslPem(System.Text.Encoding.UTF8.GetString(ImageResources.public_key))
                If Not success Then Throw New Exception("LoadOpenSslPem method failed")

                ' The encrypted license text is read as base64, and this mode must be set before
                ' DecryptStringENC runs.
                prv.EncodingMode = "base64"


                ' The key is moved into the Rsa object through its XML form.
                success = prv.ImportPublicKey(puk.GetXml)
                If Not success Then Throw New Exception("IMPORT Pub")

                ' Passing False makes Chilkat decrypt with the public key just imported, so the
                ' input must have been produced with the matching private key.
                Dim lic As String = prv.DecryptStringENC(licenza, False)

                ' Long.Parse throws on text that is not numeric or is out of range. The result is
                ' the module bitmask that the HasFeature functions test.
                Dim licenseValue As Long = Long.Parse(lic)

                Return licenseValue
            End Using
        End Using

    End Function


    ''' <summary>
    ''' Verifica se sulla corrente macchina è installato NegoFilUp attraverso l'uso del file .lic
    ''' </summary>
    ''' <returns></returns>
    Friend Shared Function VerifyLicenseFile() As Boolean
        ' Looks for a second license file in the executable's folder, separate from the one
        ' LicenseFileExists checks.
        Dim pathLic As String = IO.Path.Combine(Application.StartupPath, "iu.lic")

        If Not System.IO.File.Exists(pathLic) Then
            ' A missing file is reported in a dialog, and the check fails.
            Dim log As New ErrorReporter("Licenza non ok, accesso a modulo limitato", Nothing, ResourceStringResolver.GetString(358687541))
            log.ShowErrorDialog(True)
            Return False
        End If

        Try
            ' The file is run through CryptoHelper.ComputeFileHash and the result is compared,
            ' ignoring case, against a fixed text. Only a match passes.
            Dim result As String = CryptoHelper.ComputeFileHash(pathLic)

            If String.Compare(result, "_PICCOLI_UPLOAD_OK_", True) = 0 Then
                Return True
            End If
            ' A result that does not match is reported in a dialog, as in the missing-file case.
            Dim log As New ErrorReporter("Licenza non ok, accesso a modulo limitato", Nothing, ResourceStringResolver.GetString(358687278))
            log.ShowErrorDialog(True)
            Return False

        Catch ex As Exception
            ' Read or hashing errors are sent as a report without a dialog, and execution then
            ' falls through to the final Return False.
            Dim log As New ErrorReporter("Errore lettura file licenza, accesso a modulo limitato", ex, ResourceStringResolver.GetString(358687039))
            log.SendReport()
        End Try

        Return False

    End Function

    ''' <summary>
    ''' Shows the status reported by LicenseService.getCurrentLicenseStatus, rather than the module
    ''' check used by GetLicenseStatus and the HasFeature functions.
    ''' </summary>
    Friend Shared Sub ShowLicenseStatus()
        Try
            ' The statuses are tested in order, and each known case shows its own message and
            ' returns, so only one box appears per call.
            Dim result As Global.LicenseStatus = LicenseService.getCurrentLicenseStatus()
            If result = Global.LicenseStatus.NO_LICENSE Then
                XtraMessageBox.Show("Dati licenza non trovati! " & vbCrLf & "Contattare l'assistenza.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            If result = Global.LicenseStatus.LICENSE_EXPIRED Then
                ' The expired case uses the standard MessageBox with an information icon, while
                ' the other cases use XtraMessageBox.
                MessageBox.Show("La licenza è scaduta." & vbCrLf & "Collegarsi a Internet ed avviare Luca per rinnovare la licenza." & vbCrLf & "Dopo il rinnovo della licenza, chiudere e riaprire NegoFillUp", ResourceStringResolver.GetString(358686824), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            If result = Global.LicenseStatus.LICENSE_OK Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358686794), ResourceStringResolver.GetString(358690753), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            ' Any other status shows an error box whose caption ends with the enum's integer
            ' value. For example, a status whose underlying value is 5 gives a caption ending in
            ' '5'.
            XtraMessageBox.Show(ResourceStringResolver.GetString(358690607), ResourceStringResolver.GetString(358690471) & CStr(CInt(result)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            ' Any exception while reading or showing the status becomes a generic error box, and
            ' nothing is rethrown.
            XtraMessageBox.Show("Errore sistema licenze", ResourceStringResolver.GetString(358690391), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub


End Class
