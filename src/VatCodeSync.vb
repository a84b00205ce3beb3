''' <summary>
''' Finds the first enabled VAT code through an XPO session and sends a VAT code to a remote portal,
''' logging each step. GetVatPercentage builds on FindVatCode, which warns the user when no enabled
''' code exists. PublishVatCode sends the record and parses the JSON reply into an operation result.
''' It writes the returned rid and idWC back through a separate unit of work, then reloads the
''' caller's object so its session sees those values.
''' </summary>
Public NotInheritable Class VatCodeSync


    REM promozione a funzione
    Friend Shared Function GetVatPercentage(ByVal acll As DevExpress.Xpo.Session) As Decimal
        Dim codIva As CALTEVEX.COM.dati.codiciIVA = FindVatCode(acll)
        If codIva IsNot Nothing Then
            Return codIva.Percentuale
        Else
            ' The user has already seen FindVatCode's warning, so callers get a percentage of zero
            ' rather than a null code.
            Return 0

        End If
    End Function

    Friend Shared Function FindVatCode(ByVal acll As DevExpress.Xpo.Session) As CALTEVEX.COM.dati.codiciIVA
        ' The criteria only require Abilitato to be true, so when several codes are enabled, any
        ' one of them may come back.
        Dim iva As CALTEVEX.COM.dati.codiciIVA = acll.FindObject(Of CALTEVEX.COM.dati.codiciIVA)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Abilitato=?", True))
        If iva Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Verificare di avere almeno un'aliquota IVA abilitata", "codici IVA", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
        End If

        Return iva
    End Function


    Friend Shared Function PublishVatCode(ByVal d As CALTEVEX.COM.dati.codiciIVA) As CaltevexCom.clsRisultatoOperazione

        Dim RES_OP As New CaltevexCom.clsRisultatoOperazione
        Dim cliente As New CaltevexCom.clsS_CodiciIva(d)

        Dim iMsg_e As String = "Invio cliente {0}"
        Dim iMsg_s As String = "Invio cliente {0} completato"

        REM verifico se è un cliente esistente o un nuovo cliente
        If Not String.IsNullOrWhiteSpace(d.idWC) Then
            ' A non-blank idWC means the code already exists on the portal, so the log messages
            ' switch to update wording.
            iMsg_e = "Modifica CODICE IVA {0}"
            iMsg_s = "codice IVA ({0}) modificato"
        End If

        Startup.WriteLogMessage(String.Format(iMsg_e, d.descrizione))
        Dim ris = cliente.sendToServer

        Try
            RES_OP = Newtonsoft.Json.JsonConvert.DeserializeObject(Of CaltevexCom.clsRisultatoOperazione)(ris)
        Catch ex As Exception
            ' When the reply is not valid JSON, portalResult becomes "n.d." and the method returns
            ' early. A reply starting with "<br" is returned without an error log.
            RES_OP.portalResult = "n.d."
            If ris.StartsWith("<br") Then
                Return RES_OP
            Else
                Startup.WriteLogWithResult("problemi invio codice IVA al sito (errmsg:" & ex.Message & ")", CaltevexCom.clsWLog.LogLevel.err)
                Return RES_OP
            End If

        End Try


        ' Write-back happens only when the portal returned a non-empty rid.
        If RES_OP IsNot Nothing AndAlso RES_OP.rid <> Guid.Empty Then

            REM se ci ho fatto un update con i dati finali del servizio web salvo il rid qui, altrimenti salvero il rid sul servizio principale
            Using nuow As New DevExpress.Xpo.UnitOfWork
                Startup.WriteLogWithResult("salvo rid inviato da portale in codice IVA", CaltevexCom.clsWLog.LogLevel.info)
                ' The record is loaded by gid in a fresh unit of work, so the commit does not go
                ' through d's session. idWC is overwritten only when the portal sent a non-blank
                ' value.
                Dim hElemRem = nuow.GetObjectByKey(Of CALTEVEX.COM.dati.codiciIVA)(d.gid)
                If hElemRem IsNot Nothing Then
                    hElemRem.rid = RES_OP.rid


                    If Not String.IsNullOrWhiteSpace(RES_OP.idWC_str) Then
                        hElemRem.idWC = RES_OP.idWC_str
                    End If

                    hElemRem.Save()
                    nuow.CommitChanges()
                Else
                    Startup.WriteLogWithResult("record non trovato...valuto come errore da loggare", CaltevexCom.clsWLog.LogLevel.err)
                End If

            End Using
            ' Reloading d lets the caller see the rid and idWC just committed.
            d.Session.Reload(d)
        End If


        If RES_OP IsNot Nothing Then
            ' Success needs both "OK" and a non-blank slug. An "OK" reply without a slug is logged
            ' as an error with WCmessage.
            If RES_OP.portalResult = "OK" Then
                Startup.WriteLogWithResult("verificare nel servizio web sul portale lato clienti azien@ se ok", CaltevexCom.clsWLog.LogLevel.info)
                If Not String.IsNullOrWhiteSpace(RES_OP.slug) Then
                    Startup.WriteLogWithResult(String.Format(iMsg_s, d.descrizione), CaltevexCom.clsWLog.LogLevel.info)
                Else
                    Startup.WriteLogWithResult("errore aggiornamento codice IVA wc:" & RES_OP.WCmessage, CaltevexCom.clsWLog.LogLevel.err)
                End If
            Else
                Startup.WriteLogWithResult("codice IVA non inserito, verificare", CaltevexCom.clsWLog.LogLevel.warning)
            End If
        Else
            Startup.WriteLogWithResult("codice IVA non inserito, verificare", CaltevexCom.clsWLog.LogLevel.err)
        End If
        Return RES_OP

    End Function


End Class
