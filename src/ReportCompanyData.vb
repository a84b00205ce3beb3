' Supplies the current company's logo, description, street, CCP value and contact line, and writes
' them into hidden report parameters. Each getter returns Nothing or String.Empty when
' Startup.GetCurrentCompany() is Nothing. Otherwise it loads the Company record by gid in a new
' XPO Session. Every getter except GetLogo first reads the value off the current company object
' and falls back to that lookup only if the read throws. SetReportParameters creates any missing
' parameter and then fills every value from these getters. AddImageParameter only declares the
' logo parameter.
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters

''' <summary>
''' All members are Shared and keep no state, so every call asks Startup.GetCurrentCompany() again
''' and reflects whichever company is current at that moment.
''' </summary>
Public NotInheritable Class ReportCompanyData

#Region "Aziende"

    ''' <summary>
    ''' Unlike the other getters, this never reads the logo from the in-memory company object; it
    ''' always queries the stored Company record by gid. There is no Try here, so a failed
    ''' DirectCast to BASE_ALL reaches the caller.
    ''' </summary>
    Public Shared Function GetLogo() As Image
        If Startup.GetCurrentCompany() Is Nothing Then Return Nothing
        Dim ris As Image = Nothing
        Using session As New Session
            Dim myAz As Company = session.GetObjectByKey(Of Company)(DirectCast(Startup.GetCurrentCompany(), BASE_ALL).gid)
            If myAz Is Nothing Then Return ris
            ' The image reference is taken before the Using block disposes the session, then
            ' returned after it.
            ris = myAz.aziLogo
        End Using
        Return ris
    End Function

    ''' <summary>
    ''' The fast path needs the current company to be a BASE_ALL_DESC. If the cast or the read
    ''' throws, the Catch reloads the record by gid instead. An exception inside the Catch, such as
    ''' a failed BASE_ALL cast, is not handled.
    ''' </summary>
    Public Shared Function GetDescription() As String
        If Startup.GetCurrentCompany() Is Nothing Then Return String.Empty
        Dim ris As String = String.Empty
        Try
            ris = DirectCast(Startup.GetCurrentCompany(), BASE_ALL_DESC).descrizione
        Catch
            Using session As New Session
                Dim myAz As Company = session.GetObjectByKey(Of Company)(DirectCast(Startup.GetCurrentCompany(), BASE_ALL).gid)
                ' Returning inside Using still disposes the session, and ris is still String.Empty
                ' at this point.
                If myAz Is Nothing Then Return ris
                ris = myAz.descrizione
            End Using
        End Try
        Return ris
    End Function

    ''' <summary>
    ''' Reads siglaPV straight off the current company object without a cast, with the same
    ''' reload-by-gid fallback.
    ''' </summary>
    Public Shared Function GetSiglaPv() As String
        If Startup.GetCurrentCompany() Is Nothing Then Return String.Empty
        Dim ris As String = String.Empty
        Try
            ris = Startup.GetCurrentCompany().siglaPV
        Catch
            Using session As New Session
                Dim myAz As Company = session.GetObjectByKey(Of Company)(DirectCast(Startup.GetCurrentCompany(), BASE_ALL).gid)
                If myAz Is Nothing Then Return ris
                ris = myAz.siglaPV
            End Using
        End Try
        Return ris
    End Function

    ''' <summary>
    ''' Same two-step pattern as GetSiglaPv, applied to via.
    ''' </summary>
    Public Shared Function GetVia() As String
        If Startup.GetCurrentCompany() Is Nothing Then Return String.Empty
        Dim ris As String = String.Empty
        Try
            ris = Startup.GetCurrentCompany().via
        Catch
            Using session As New Session
                Dim myAz As Company = session.GetObjectByKey(Of Company)(DirectCast(Startup.GetCurrentCompany(), BASE_ALL).gid)
                If myAz Is Nothing Then Return ris
                ris = myAz.via
            End Using
        End Try
        Return ris
    End Function

    ''' <summary>
    ''' Same two-step pattern, applied to CCP.
    ''' </summary>
    Public Shared Function GetCcp() As String
        If Startup.GetCurrentCompany() Is Nothing Then Return String.Empty
        Dim ris As String = String.Empty
        Try
            ris = Startup.GetCurrentCompany().CCP
        Catch
            Using session As New Session
                Dim myAz As Company = session.GetObjectByKey(Of Company)(DirectCast(Startup.GetCurrentCompany(), BASE_ALL).gid)
                If myAz Is Nothing Then Return ris
                ris = myAz.CCP
            End Using
        End Try
        Return ris
    End Function

    ''' <summary>
    ''' Builds the contact line from a resource-string prefix plus each non-blank value. For
    ''' example, tel "123" with a blank email gives the tel prefix followed by "123". If both are
    ''' blank, the result is String.Empty.
    ''' </summary>
    Public Shared Function GetContactInfo() As String
        If Startup.GetCurrentCompany() Is Nothing Then Return String.Empty
        Dim ris As String = String.Empty
        Try
            Dim sb As New System.Text.StringBuilder
            ' Concatenating String.Empty turns a Nothing tel into "" before the blank check, so a
            ' missing value is simply skipped.
            If Not String.IsNullOrWhiteSpace(Startup.GetCurrentCompany().tel & String.Empty) Then sb.Append(ResourceStringResolver.GetString(358652323) & Startup.GetCurrentCompany().tel)
            If Not String.IsNullOrWhiteSpace(Startup.GetCurrentCompany().email & String.Empty) Then sb.Append(ResourceStringResolver.GetString(358652311) & Startup.GetCurrentCompany().email)
            ris = sb.ToString()
        Catch
            ' A builder left half-filled by an exception in the Try is discarded. The line is
            ' rebuilt entirely from the stored record.
            Using session As New Session
                Dim myAz As Company = session.GetObjectByKey(Of Company)(DirectCast(Startup.GetCurrentCompany(), BASE_ALL).gid)
                If myAz Is Nothing Then Return ris
                Dim sb As New System.Text.StringBuilder
                If Not String.IsNullOrWhiteSpace(myAz.tel & String.Empty) Then sb.Append(ResourceStringResolver.GetString(358652323) & myAz.tel)
                If Not String.IsNullOrWhiteSpace(myAz.email & String.Empty) Then sb.Append(ResourceStringResolver.GetString(358652311) & myAz.email)
                ris = sb.ToString()
            End Using
        End Try
        Return ris
    End Function

    ''' <summary>
    ''' Aggiunge al report il parametro del logo aziendale
    ''' </summary>
    ''' <param name="rp"></param>
    ''' <remarks></remarks>
    Friend Shared Sub AddImageParameter(ByVal rp As XtraReport)
        'Geometrie aziendali (dati associati al report)

        'Logo
        Dim prLogo As New DevExpress.XtraReports.Parameters.Parameter
        ' This parameter is typed as Image and hidden, so it is not prompted for. Unlike
        ' SetReportParameters, this method does not check for an existing parameter of the same
        ' name and assigns no value.
        prLogo.Type = GetType(System.Drawing.Image)
        prLogo.Name = ResourceStringResolver.GetString(358652294)
        prLogo.Visible = False
        rp.Parameters.Add(prLogo)

    End Sub

    ''' <summary>
    ''' Inserisce i parametri nel report se non già presenti e se un report senza parametri controlla e aggiunge parametri se non esistono
    ''' </summary>
    ''' <param name="rp"></param>
    ''' <remarks></remarks>
    Friend Shared Sub SetReportParameters(ByVal rp As XtraReport)
        'Geometrie aziendali (dati associati al report)

        'Logo
        If rp.Parameters(ResourceStringResolver.GetString(358652294)) Is Nothing Then
            ' A parameter is created only when the lookup by name returned Nothing, so a report
            ' that already defines it keeps its own definition.
            Dim prLogo As New DevExpress.XtraReports.Parameters.Parameter
            prLogo.Type = GetType(System.Drawing.Image)
            prLogo.Name = ResourceStringResolver.GetString(358652294)
            prLogo.Visible = False
            rp.Parameters.Add(prLogo)
        End If
        ' The value is assigned whether the parameter was just created or already existed. Each
        ' assignment runs its getter again, and GetLogo opens a database session every time.
        rp.Parameters(ResourceStringResolver.GetString(358652294)).Value = ReportCompanyData.GetLogo()

        'Intestazione azienda
        If rp.Parameters(ResourceStringResolver.GetString(358652405)) Is Nothing Then
            Dim pr As New DevExpress.XtraReports.Parameters.Parameter
            pr.Type = GetType(String)
            pr.Name = ResourceStringResolver.GetString(358652405)
            pr.Visible = False
            rp.Parameters.Add(pr)
        End If
        ' Gets the description from GetDescription, which falls back to the stored record if the
        ' cast to BASE_ALL_DESC fails.
        rp.Parameters(ResourceStringResolver.GetString(358652405)).Value = ReportCompanyData.GetDescription()

        'Via
        If rp.Parameters(ResourceStringResolver.GetString(358652375)) Is Nothing Then
            Dim pr As New DevExpress.XtraReports.Parameters.Parameter
            pr.Type = GetType(String)
            pr.Name = ResourceStringResolver.GetString(358652375)
            pr.Visible = False
            rp.Parameters.Add(pr)
        End If
        ' The street comes from GetVia and is String.Empty when no company is current.
        rp.Parameters(ResourceStringResolver.GetString(358652375)).Value = ReportCompanyData.GetVia()

        'Cittadina
        If rp.Parameters(ResourceStringResolver.GetString(358652367)) Is Nothing Then
            Dim pr As New DevExpress.XtraReports.Parameters.Parameter
            pr.Type = GetType(String)
            pr.Name = ResourceStringResolver.GetString(358652367)
            pr.Visible = False
            rp.Parameters.Add(pr)
        End If
        ' This parameter is filled with the value returned by GetCcp.
        rp.Parameters(ResourceStringResolver.GetString(358652367)).Value = ReportCompanyData.GetCcp()

        'Contatti
        If rp.Parameters(ResourceStringResolver.GetString(358652205)) Is Nothing Then
            Dim pr As New DevExpress.XtraReports.Parameters.Parameter
            pr.Type = GetType(String)
            pr.Name = ResourceStringResolver.GetString(358652205)
            pr.Visible = False
            rp.Parameters.Add(pr)
        End If
        ' Gets the contact line from GetContactInfo. Run this method again after the current
        ' company changes, because every value is copied in at call time.
        rp.Parameters(ResourceStringResolver.GetString(358652205)).Value = ReportCompanyData.GetContactInfo()

    End Sub

#End Region '-------------------------------------------------------------------------------------------------- Aziende


End Class
