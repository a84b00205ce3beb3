' Finds the one department record that matches a resource-defined criterion with True as its
' parameter, warning the user when none exists. It also sends a department to the server and
' stores the server-assigned rid locally. GetDepartmentId wraps FindDepartment and yields 0 when
' nothing is found. SendDepartmentToServer parses the JSON reply and, only on a non-empty rid,
' writes it back through a separate UnitOfWork keyed by gid.
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports Newtonsoft.Json
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering

Public NotInheritable Class DepartmentSync

    Friend Shared Function GetDepartmentId(ByVal sessione As Session) As Integer
        Dim Dip As CALTEVEX.COM.dati.Dipartimenti = FindDepartment(sessione)
        If Dip IsNot Nothing Then
            Return Dip.idDipartimento
        End If
        ' 0 means no department; the warning has already been shown by FindDepartment.
        Return 0
    End Function

    Friend Shared Function FindDepartment(ByVal sessione As Session) As CALTEVEX.COM.dati.Dipartimenti
        Dim criterio As String = ResourceStringResolver.GetString(358661195)
        Dim Dip As CALTEVEX.COM.dati.Dipartimenti
        ' A one-element array supplies the single placeholder value in the parsed criterion.
        Dim parametri(0) As Object
        parametri(0) = True
        Dip = sessione.FindObject(Of CALTEVEX.COM.dati.Dipartimenti)(CriteriaOperator.Parse(criterio, parametri))
        If Dip Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358661049), ResourceStringResolver.GetString(358661068), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        Return Dip
    End Function

#Region " risultato chiamata  server  "

    ''' <summary>
    ''' invia al server lo smanettamento effettuato in modo
    ''' che su ogni PC abbiamo gli stessi id associati ai codici univoci
    ''' </summary>
    Friend Shared Function SendDepartmentToServer(ByVal Dip As CALTEVEX.COM.dati.Dipartimenti) As clsRisultatoOperazione
        Dim clss As New clsS_Dipartimento(Dip)
        Dim rx As clsRisultatoOperazione = Nothing

        Startup.WriteLogWithResult(String.Format(ResourceStringResolver.GetString(358660884), Dip.descrizione), clsWLog.LogLevel.trace)
        Dim Risposta As String = clss.sendToServer
        Try
            ' A malformed reply is reported and logged, then Nothing is returned.
            rx = JsonConvert.DeserializeObject(Of clsRisultatoOperazione)(Risposta)
        Catch exMsg As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358660988), exMsg, ResourceStringResolver.GetString(358634157))
            reporter.SendReport()
            Startup.WriteLogWithResult(ResourceStringResolver.GetString(358660933), clsWLog.LogLevel.errore)
            Return rx
        End Try

        ' No reply object or an empty rid means the server assigned nothing, so the database is
        ' left untouched.
        If rx Is Nothing OrElse rx.rid = Guid.Empty Then Return rx

        Dip.Session.Reload(Dip)  ' ricarico
        Using uow As New UnitOfWork
            Startup.WriteLogWithResult(ResourceStringResolver.GetString(358660776), clsWLog.LogLevel.trace)

            ' When the record is no longer found by gid, nothing is saved, yet success is still
            ' logged and rx returned.
            Dim loc_dip = uow.GetObjectByKey(Of CALTEVEX.COM.dati.Dipartimenti)(Dip.gid)
            If loc_dip IsNot Nothing Then
                loc_dip.rid = rx.rid
                loc_dip.Save()
                uow.CommitChanges()
            End If

            Startup.WriteLogWithResult(String.Format(ResourceStringResolver.GetString(358660858), Dip.descrizione), clsWLog.LogLevel.ok)
        End Using

        Return rx
    End Function

#End Region

End Class
