' Ensures that a fixed set of fidelity movement-type records exists in the database, and gives
' callers the keys of three of them. SeedMovementTypes looks up each record by a Guid key parsed
' from a resource string. It inserts the record only when that lookup returns nothing, so it can
' run on every start without creating duplicates. The three Get...Id functions parse the same
' resource strings again. A key changed in seeding must therefore be changed in the matching
' function too, or callers will point at a record that was never created.
Imports DevExpress.Xpo

''' <summary>
''' Only shared members are declared, and NotInheritable prevents subclassing, so callers use the
''' class without creating instances.
''' </summary>
Public NotInheritable Class FidelityMovementSeeder

#Region "TAB TIPI MOVIMENTO FIDELITY"

    ''' <summary>
    ''' Repeats the same lookup-then-insert block eight times on the session passed in, so every new
    ''' record is attached to that session. Save registers each new object. Whether the rows reach
    ''' the database at once or at a later commit depends on the kind of session the caller
    ''' supplies.
    ''' </summary>
    Friend Shared Sub SeedMovementTypes(dbSession As Session)
        With dbSession
            Dim tipoMovimento As Caltevex.COM.Dati.fidelityTipiMovimento
            Dim gid As Guid

            ' The Guid constructor throws FormatException if the resolved text is not a valid
            ' Guid, which stops seeding for this record and every record after it.
            gid = New Guid(ResourceStringResolver.GetString(358678910))
            ' GetObjectByKey returns Nothing when no row has this key, and that is the only signal
            ' used to decide whether to insert.
            tipoMovimento = .GetObjectByKey(Of Caltevex.COM.Dati.fidelityTipiMovimento)(gid)

            If (tipoMovimento Is Nothing) Then
                tipoMovimento = New Caltevex.COM.Dati.fidelityTipiMovimento(dbSession)
                With tipoMovimento
                    ' The key is parsed again from the same resource id used for the lookup. The
                    ' two must stay identical, otherwise the next run finds nothing under the
                    ' lookup key and inserts another record.
                    .gid = New Guid(ResourceStringResolver.GetString(358678910))
                    ' Date.Now is read twice, so the creation and modification stamps can differ
                    ' by a few ticks. Both are set only on insert, and existing records are never
                    ' updated here.
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .descrizione = "Accumulo punti fidelity."
                    ' Save is reached only for newly created records, so an existing record with
                    ' an outdated description is left as it is.
                    .Save()
                End With
            End If

            gid = New Guid(ResourceStringResolver.GetString(358678712))
            tipoMovimento = .GetObjectByKey(Of Caltevex.COM.Dati.fidelityTipiMovimento)(gid)
            If (tipoMovimento Is Nothing) Then
                tipoMovimento = New Caltevex.COM.Dati.fidelityTipiMovimento(dbSession)
                With tipoMovimento
                    .gid = New Guid(ResourceStringResolver.GetString(358678712))
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .descrizione = "Conversione punti in valore di sconto."
                    .Save()
                End With
            End If

            gid = New Guid(ResourceStringResolver.GetString(358678777))
            tipoMovimento = .GetObjectByKey(Of Caltevex.COM.Dati.fidelityTipiMovimento)(gid)
            If (tipoMovimento Is Nothing) Then
                tipoMovimento = New Caltevex.COM.Dati.fidelityTipiMovimento(dbSession)
                With tipoMovimento
                    .gid = New Guid(ResourceStringResolver.GetString(358678777))
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .descrizione = "Conversione punti in valore di sconto su acquisto articolo."
                    .Save()
                End With
            End If

            gid = New Guid(ResourceStringResolver.GetString(358678590))
            tipoMovimento = .GetObjectByKey(Of Caltevex.COM.Dati.fidelityTipiMovimento)(gid)
            If (tipoMovimento Is Nothing) Then
                tipoMovimento = New Caltevex.COM.Dati.fidelityTipiMovimento(dbSession)
                With tipoMovimento
                    .gid = New Guid(ResourceStringResolver.GetString(358678590))
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    ' From this record on, the description is also resolved from resources instead
                    ' of a literal.
                    .descrizione = ResourceStringResolver.GetString(358678533)
                    .Save()
                End With
            End If

            gid = New Guid(ResourceStringResolver.GetString(358678630))
            tipoMovimento = .GetObjectByKey(Of Caltevex.COM.Dati.fidelityTipiMovimento)(gid)
            If (tipoMovimento Is Nothing) Then
                tipoMovimento = New Caltevex.COM.Dati.fidelityTipiMovimento(dbSession)
                With tipoMovimento
                    .gid = New Guid(ResourceStringResolver.GetString(358678630))
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .descrizione = ResourceStringResolver.GetString(358678605)
                    .Save()
                End With
            End If

            gid = New Guid(ResourceStringResolver.GetString(358682528))
            tipoMovimento = .GetObjectByKey(Of Caltevex.COM.Dati.fidelityTipiMovimento)(gid)
            If (tipoMovimento Is Nothing) Then
                tipoMovimento = New Caltevex.COM.Dati.fidelityTipiMovimento(dbSession)
                With tipoMovimento
                    .gid = New Guid(ResourceStringResolver.GetString(358682528))
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .descrizione = ResourceStringResolver.GetString(358682615)
                    .Save()
                End With
            End If

            gid = New Guid(ResourceStringResolver.GetString(358682592))
            tipoMovimento = .GetObjectByKey(Of Caltevex.COM.Dati.fidelityTipiMovimento)(gid)
            If (tipoMovimento Is Nothing) Then
                tipoMovimento = New Caltevex.COM.Dati.fidelityTipiMovimento(dbSession)
                With tipoMovimento
                    .gid = New Guid(ResourceStringResolver.GetString(358682592))
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .descrizione = ResourceStringResolver.GetString(358682423)
                    .Save()
                End With
            End If

            gid = New Guid(ResourceStringResolver.GetString(358682412))
            tipoMovimento = .GetObjectByKey(Of Caltevex.COM.Dati.fidelityTipiMovimento)(gid)
            If (tipoMovimento Is Nothing) Then
                tipoMovimento = New Caltevex.COM.Dati.fidelityTipiMovimento(dbSession)
                With tipoMovimento
                    .gid = New Guid(ResourceStringResolver.GetString(358682412))
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .descrizione = ResourceStringResolver.GetString(358682483)
                    .Save()
                End With
            End If
        End With


    End Sub

    ''' <summary>
    ''' Ritorna la guid della tabella fidelityTipiMovimento che individua ACQUISTO.
    ''' Utilizzo la centralizzazione in funzione
    ''' </summary>
    Friend Shared Function GetFirstMovementTypeId() As System.Guid
        Dim gid As Guid

        ' Same resource id as the first seeded record, the one described as 'Accumulo punti
        ' fidelity.'. Seeding must have run before a lookup with this key can find a row.
        gid = New Guid(ResourceStringResolver.GetString(358678910))
        Return gid

    End Function

    ''' <summary>
    ''' Ritorna la guid della tabella fidelityTipiMovimento che individua la SostituzioneAcquistoArticolo.
    ''' Utilizzo la centralizzazione in funzione
    ''' </summary>
    Friend Shared Function GetSecondMovementTypeId() As System.Guid
        Dim gid As Guid

        ' Same resource id as the third seeded record, the one described as a discount conversion
        ' on an item purchase.
        gid = New Guid(ResourceStringResolver.GetString(358678777))

        Return gid

    End Function

#End Region

    ''' <summary>
    ''' Ritorna la guid della tabella fidelityTipiMovimento che individua l'uso della modalità SCONTO.
    ''' Utilizzo la centralizzazione in funzione
    ''' </summary>
    Friend Shared Function GetThirdMovementTypeId() As System.Guid
        Dim gid As Guid

        ' Same resource id as the second seeded record, described as converting points into a
        ' discount value. The numbering of these functions does not follow the seeding order.
        gid = New Guid(ResourceStringResolver.GetString(358678712))

        Return gid

    End Function

End Class
