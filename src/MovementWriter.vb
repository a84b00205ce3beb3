Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo

'''<summary>
''' Classi per la registrazione dei movimenti
''' </summary>
Friend NotInheritable Class MovementWriter

  ''' <summary>
  ''' Crea un movimento con una sessione temporanea
  ''' </summary>
  ''' <param name="tipo">tipo del movimento</param>
  ''' <param name="qta">quantità </param>
  ''' <param name="art">articolo</param>
  ''' <param name="lot">lotto</param>
  Friend Shared Sub RecordMovement(tipo As String, qta As Decimal, chiamante As String, art As articolo, lot As CALTEVEX.COM.dati.lotto)

    ' The movement is saved inside this session, which is disposed as soon as the call returns.
    Using ses As New Session
      RecordMovementInSession(ses, tipo, qta, chiamante, art, lot)
    End Using

  End Sub


  ''' <summary>
  ''' crea un movimento e lo salva nel database
  ''' </summary>
  ''' <param name="tipo">tipo del movimento</param>
  ''' <param name="qta">quantità </param>
  ''' <param name="art">articolo</param>
  ''' <param name="lot">lotto</param>
  Friend Shared Sub RecordMovementInSession(ses As Session, tipo As String, qta As Decimal, chiamante As String, art As articolo, lot As CALTEVEX.COM.dati.lotto)

    ' A missing article is reported together with the caller's name in the details.
    If art Is Nothing Then
      Dim reporter As New ErrorReporter("20013", Nothing, "Articolo non trovato: movimento fallito ")
      reporter.SetDetails("Articolo non trovato: movimento fallito " & chiamante)
      reporter.SendReport()
      Return
    End If

    Dim nm As New logMov(ses)

    ' The comparison is exact and case-sensitive, so any type other than "VENDITA" gets the
    ' stock-load description.
    If tipo = "VENDITA" Then
      nm.descrizione = My.Resources.TnLogMov_creaMov_vendita
    Else
      nm.descrizione = My.Resources.TnLogMov_creaMov_carico
    End If
    nm.gid = Guid.NewGuid
    nm.dataCreazione = Date.Now
    nm.dataUltimaModifica = Date.Now

    nm.chiamante = chiamante
    nm.qta = qta
    nm.tipo = tipo
    ' Without a current document the user field stays unset.
    If Startup.GetCurrentOperator() IsNot Nothing Then
      nm.utente = ses.GetObjectByKey(Of staff)(Startup.GetCurrentOperator().GetGid())
    End If
    ' The stored application id must be in GUID format, otherwise the Guid constructor throws.
    nm.postazione = ses.GetObjectByKey(Of postazioni)(New Guid(AppPaths.LoadStoredAppId()))
    nm.articolo = art.gid
    If lot IsNot Nothing Then
      nm.lotto = lot.gid
    End If
    ' A failed save is reported and not rethrown, so the caller gets no error.
    Try
      nm.Save()
    Catch ex As Exception
      Dim reporter As New ErrorReporter("20018", ex, "Salvataggio movimento fallito: ")
      reporter.SendReport()
    End Try
  End Sub

End Class
