' Sends a tgSistema record to a web catalog and writes the returned identifiers back to the local
' database; the file also holds a small immutable pair type with value equality.
' SyncWithWebCatalog validates the web description, posts through clsS_TgSistema and parses the
' JSON reply into clsRisultatoOperazione. When the reply carries a non-empty rid, it stores rid
' and a positive idWC through a separate UnitOfWork and reloads the caller's object. Outcomes are
' written through Startup's log methods, and the result object is returned. GetSystemId reads idWC
' from the database and falls back to 2 on any error.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Logger
Imports DevExpress.Data.Filtering

Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo.DB
Imports caltevex.com


Public NotInheritable Class WebCatalogSync
    '------------------------------- varie --------------------------
    Friend Shared Function GetSystemId() As Integer
        Try
            Dim wSession As New DevExpress.Xpo.Session
            Try
                ' Evaluates the idWC expression over tgSistema with no filter; a missing value
                ' gives Nothing, which Integer.Parse rejects, so that case also falls through to
                ' 2.
                Return Integer.Parse(CStr(wSession.Evaluate(Of tgSistema)(CriteriaOperator.Parse("idWC"), Nothing)))
            Finally
                wSession.Dispose()
            End Try
        Catch ex As Exception
            Return 2
        End Try
    End Function
    Friend Shared Function ValidateWebDescription(ByRef tgS As tgSistema) As CaltevexCom.clsRisultatoOperazione
        Dim wValidationResult As New clsRisultatoOperazione
        ' A blank web description fails with idWC set to -1 and is logged as an error before
        ' anything is sent.
        If String.IsNullOrWhiteSpace(tgS.descrizioneWeb) Then
            wValidationResult.idWC = -1
            wValidationResult.validationResult = False
            Startup.WriteLogWithResult("descrizione web non specificata", clsWLog.LogLevel.ERRORE)
            Return wValidationResult
        End If
        wValidationResult.validationResult = True
        Return wValidationResult
    End Function

    Friend Shared Function SyncWithWebCatalog(tgS As tgSistema) As CaltevexCom.clsRisultatoOperazione


        Dim wMsgOK As String : Dim wMsgKO As String
        ' A positive idWC picks the update messages; zero or negative picks the insert messages.
        If tgS.idWC > 0 Then
            wMsgOK = "descrizione web [{0}]  modificato ! idWC=[{1}]"
            wMsgKO = "modifica descrizione web [{0}]  non riuscita"
        Else
            wMsgOK = "descrizione [{0}]  inserito ! his.idWC=[{1}]"
            wMsgKO = "inserimento descrizione web [{0}]  non riuscito"
        End If
        Dim resultVal As clsRisultatoOperazione
        resultVal = ValidateWebDescription(tgS)
        If Not resultVal.validationResult Then
            Return resultVal
        End If

        Dim wc As New clsS_TgSistema(tgS)
        ' The reply is taken as raw text and only interpreted by the JSON parse below.
        Dim res As String = wc.sendToServer()
        Try
            ' A response that is not valid JSON leaves resultVal as the validation result, which
            ' is then marked as failed.
            resultVal = Newtonsoft.Json.JsonConvert.DeserializeObject(Of clsRisultatoOperazione)(res)

        Catch ex As Exception
            Dim myLog As New clsWLog
            resultVal.validationResult = False
            myLog.result = clsWLog.LogLevel.ERRORE
            myLog.logEntry = "impossibile comunicare al web; risposta anomala"
            Startup.WriteLogEntry(myLog)
            Startup.WriteLogWithResult(String.Format(wMsgKO, tgS.descrizione), clsWLog.LogLevel.ERRORE)
            Return resultVal
        End Try
        ' The write-back runs only when the server returns a non-empty rid; tgS is reloaded first
        ' so its session holds current data before the separate UnitOfWork changes the row.
        If resultVal IsNot Nothing AndAlso resultVal.rid <> Guid.Empty Then
            tgS.Session.Reload(tgS)
            Startup.WriteLogWithResult("connessione col web riuscira'", clsWLog.LogLevel.INFO)
            Dim uowRidOK As New UnitOfWork
            Try
                Startup.GetMainForm().SetWaitDescription("aggiornare lo stato rid su questo client")

                ' The record is fetched again by gid inside the new UnitOfWork; if it is not
                ' found, an error report is sent and nothing is committed.
                Dim newDataS As tgSistema = uowRidOK.GetObjectByKey(Of tgSistema)(tgS.gid)
                If newDataS IsNot Nothing Then
                    ' A zero or negative idWC from the server leaves the stored idWC unchanged,
                    ' while rid is always overwritten.
                    If resultVal.idWC > 0 Then
                        newDataS.idWC = resultVal.idWC
                    End If
                    newDataS.rid = resultVal.rid
                    newDataS.Save()
                    uowRidOK.CommitChanges()
                Else
                    Dim wError As New ErrorReporter("oggetto non trovato", Nothing, "SENDTO WC")
                    wError.SendReport()
                    Startup.WriteLogWithResult("oggetto non trovato", clsWLog.LogLevel.ERRORE)
                End If
            Finally
                uowRidOK.Dispose()
            End Try

            ' The second reload makes the caller's tgS pick up the values just committed by the
            ' other unit of work.
            tgS.Session.Reload(tgS)
        End If
        If resultVal IsNot Nothing Then
            ' An empty portalResult is logged as success, and a positive idWC adds the OK message;
            ' any other portalResult is logged as a failure.
            If resultVal.portalResult = "" Then
                Startup.WriteLogWithResult("pubblicato sul web su portale originale (!dn)", clsWLog.LogLevel.OK)
                If resultVal.idWC > 0 Then
                    Startup.WriteLogWithResult(String.Format(wMsgOK, tgS.descrizione, resultVal.idWC), clsWLog.LogLevel.OK)
                Else
                    Startup.WriteLogWithResult("error idWC>1 ? => [" & resultVal.WCmessage, clsWLog.LogLevel.AVVISO)
                End If
            Else
                Startup.WriteLogWithResult("ko: nessuna risposta da sito web", clsWLog.LogLevel.ERRORE)
                Startup.WriteLogWithResult(String.Format(wMsgKO, tgS.descrizione), clsWLog.LogLevel.ERRORE)
            End If
        Else
            ' A parse that yields Nothing ends here and the method returns Nothing.
            Startup.WriteLogWithResult("ko: errore sconosciuto", clsWLog.LogLevel.ERRORE)
            Startup.WriteLogWithResult(String.Format(wMsgKO, tgS.descrizione), clsWLog.LogLevel.ERRORE)
        End If
        Return resultVal
    End Function
End Class

''' <summary>
''' Immutable pair of two values compared by value; a member that is Nothing equals only another
''' Nothing in the same position.
''' </summary>
Friend NotInheritable Class EqualityPair(Of T0, T1)
    Implements IEquatable(Of EqualityPair(Of T0, T1))
    Public Sub New(ByVal first As T0, ByVal second As T1)
        Me.m_First = first
        Me.m_Second = second
    End Sub
    ''' <summary>
    ''' Compares First, then Second, returning False at the first mismatch, whether that is a null
    ''' on one side only or the values' own Equals being False.
    ''' </summary>
    Public Overloads Function Equals(ByVal other As EqualityPair(Of T0, T1)) As Boolean Implements IEquatable(Of EqualityPair(Of T0, T1)).Equals
        Dim equal As Boolean = True
        If other Is Nothing Then Return False
        Dim tmp = other
        Dim wCe As Boolean
        If m_First Is Nothing Then
            If tmp.m_First IsNot Nothing Then Return False
        Else
            If tmp.m_First Is Nothing Then Return False
        End If
        If (m_First IsNot Nothing) AndAlso (tmp.m_First IsNot Nothing) Then
            wCe = m_First.Equals(tmp.m_First)
            If Not wCe Then Return False
        End If
        If m_Second Is Nothing Then
            If tmp.m_Second IsNot Nothing Then Return False
        Else
            If tmp.m_Second Is Nothing Then Return False
        End If
        If (m_Second IsNot Nothing) AndAlso (tmp.m_Second IsNot Nothing) Then
            wCe = m_Second.Equals(tmp.m_Second)
            If Not wCe Then Return False
        End If
        tmp = Nothing
        Return equal
    End Function
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        ' TryCast gives Nothing for any other type, which the typed overload turns into False.
        Return Equals(TryCast(obj, EqualityPair(Of T0, T1)))
    End Function
    Public Overrides Function GetHashCode() As Integer
        ' Seed-and-multiply hash combining both members; a member that is Nothing adds nothing, so
        ' it hashes as zero.
        Dim hashCode As Integer = -1500730097
        ' The product is formed in Long and wrapped back, because a plain Integer overflow in
        ' Visual Basic would throw an OverflowException.
        hashCode = WrapToInteger(CLng(hashCode) * -1521134295)
        If m_First IsNot Nothing Then hashCode = WrapToInteger(CLng(hashCode) + m_First.GetHashCode())
        hashCode = WrapToInteger(CLng(hashCode) * -1521134295)
        If m_Second IsNot Nothing Then hashCode = WrapToInteger(CLng(hashCode) + m_Second.GetHashCode())
        Return hashCode
    End Function
    Private Shared Function WrapToInteger(ByVal value As Long) As Integer
        ' Keeps the first four bytes of the Long's BitConverter bytes, which on little-endian
        ' machines are its low 32 bits; for example 2147483648 wraps to -2147483648.
        Return BitConverter.ToInt32(BitConverter.GetBytes(value), 0)
    End Function
    Public Overrides Function ToString() As String
        ' For a pair (1, "x") this builds "{ Item1 = 1, Item2 = x}", with no space before the
        ' closing brace.
        Dim sb = New Text.StringBuilder("{ ")
        sb.AppendFormat("{0} = {1}", "Item1", m_First)
        sb.AppendFormat(", {0} = {1}", "Item2", m_Second)
        sb.Append("}"c)
        Return sb.ToString()
    End Function
    Public ReadOnly Property First() As T0
        Get
            Return m_First
        End Get
    End Property
    Private ReadOnly m_First As T0
    Public ReadOnly Property Second() As T1
        Get
            Return m_Second
        End Get
    End Property
    Private ReadOnly m_Second As T1
End Class
'--------------------- fine
