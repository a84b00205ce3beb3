Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports CALTEVEX.COM.dati

''' <summary>
''' classe che gestisce i contatori (contatori elettronici)
''' </summary>
Friend NotInheritable Class SequenceCounter
    Implements IDisposable

    Private ReadOnly _Session As ExplicitUnitOfWork
    Private _Contatore As Costanti = Nothing
    Private ReadOnly _Key As String = String.Empty
    Private ReadOnly _Descrizione As String = String.Empty
    Private ReadOnly _IdPostazione As Guid = Guid.Empty
    Private _bAlreadyDisposed As Boolean

#Region "Costruttori"
    ''' <summary>
    ''' costruttore default
    ''' </summary>
    ''' <param name="data_layer">database layer</param>
    ''' <param name="Key">chiave del dato da gestire</param>
    ''' <param name="Descrizione">descrizione utile per il DB (campo descriptvo, non in memoria)</param>
    ''' <param name="IdPostazione">Id della postazione da gestire</param>
    Public Sub New(ByVal data_layer As IDataLayer, ByVal Key As String, ByVal Descrizione As String, ByVal IdPostazione As Guid)
        _Session = New ExplicitUnitOfWork(data_layer)
        _Key = Key
        _Descrizione = Descrizione
        _IdPostazione = IdPostazione
    End Sub
#End Region

#Region "Metodi Pubblici"

    ''' <summary>
    ''' esegue la commit delle modifiche sul DB
    ''' </summary>
    Public Sub Save()
        _Session.CommitChanges()
    End Sub

#End Region

#Region "Metodi Privati"

    ''' <summary>
    ''' restituisce il criterio per filtrare la postazione
    ''' </summary>
    ''' <returns>criterio per filtare</returns>
    Private Function Getfiltro() As CriteriaOperator
        ' An empty Guid selects the shared counter, stored with no postazione. Any other id
        ' selects that workstation's own row under the same key.
        If _IdPostazione = Guid.Empty Then Return CriteriaOperator.Parse("idCostante == ? And postazione Is Null", _Key)
        Return CriteriaOperator.Parse("idCostante == ? And postazione == ?", _Key, _IdPostazione)
    End Function

    ''' <summary>
    ''' restituisce il valore corrente
    ''' </summary>
    ''' <param name="ContaSoloInData">
    ''' se vero, considera il valore 0 quando la data è diversa da oggi
    ''' </param>
    Friend Function GetValue(ByVal ContaSoloInData As Boolean) As Integer
        ' Repeats until a pass ends without a LockingException. Other exceptions propagate to the
        ' caller.
        While True
            Try
                If _Contatore Is Nothing Then
                    _Contatore = _Session.FindObject(Of Costanti)(Getfiltro())
                    If _Contatore Is Nothing Then
                        ' A missing counter is created with Valore 0 but only flushed or committed
                        ' by a later call. This call reports 0.
                        Registra()
                        _Contatore.Valore = 0
                        Return 0
                    End If
                End If
                If ContaSoloInData Then
                    If _Contatore.dataUltimaModifica.Date = Today Then
                        'restituisce l'ultimo valore del contatore
                        Return _Contatore.Valore
                    Else
                        'nuovo giorno, deve ripartire
                        SetValue(0)
                        ' Save commits the whole unit of work, including any pending changes made
                        ' earlier on this instance.
                        Save()
                        Return 0
                    End If
                Else
                    Return _Contatore.Valore
                End If
            Catch ex As DevExpress.Xpo.DB.Exceptions.LockingException
                ' Drops the cached objects and the loaded counter so the next pass reads the row
                ' as another user left it.
                _Session.DropIdentityMap()
                _Contatore = Nothing
            End Try
        End While
    End Function

    ''' <summary>
    ''' restituisce le prossimo valore se non viene modificato nulla
    ''' </summary>
    ''' <param name="ContaSoloInData">
    ''' se vero, considera il valore 0 quando la data è diversa da oggi
    ''' </param>
    ''' <returns></returns>
    Friend Function GetValuePlusOne(ByVal ContaSoloInData As Boolean) As Integer
        ' Reads without incrementing: a stored 7 gives 8. GetValue may still reset the counter on
        ' a new day or create it.
        Return GetValue(ContaSoloInData) + 1
    End Function

    ''' <summary>
    ''' si posiziona e setta il valore in esame
    ''' </summary>
    ''' <param name="Valore">valore da inserire</param>
    Friend Sub SetValue(ByVal Valore As Integer)
        While True
            Try
                If _Contatore Is Nothing Then
                    _Contatore = _Session.FindObject(Of Costanti)(Getfiltro())
                    If _Contatore Is Nothing Then
                        Registra()
                    End If
                End If
                ' aggiorna la data global
                _Contatore.Valore = Valore
                _Contatore.dataUltimaModifica = Date.Now
                ' Writes within the explicit unit of work without committing. Save makes the
                ' change permanent.
                _Session.FlushChanges()
                Exit While
            Catch ex As DevExpress.Xpo.DB.Exceptions.LockingException
                _Session.DropIdentityMap()
                _Contatore = Nothing
            End Try
        End While
    End Sub

    ''' <summary>
    ''' registra un contatore se non ce l'ha mai avuto
    ''' </summary>
    Private Sub Registra()
        ' The new counter starts at 1, so the first Increment on a missing key returns 1.
        _Contatore = New Costanti(_Session)
        _Contatore.gid = Guid.NewGuid
        _Contatore.idCostante = _Key
        _Contatore.descrizione = _Descrizione
        _Contatore.dataCreazione = Date.Now
        _Contatore.dataUltimaModifica = Date.Now
        _Contatore.Valore = 1
        'posizione
        If Not _IdPostazione = Guid.Empty Then
            Dim posrizione1 As postazioni = _Session.GetObjectByKey(Of postazioni)(_IdPostazione)
            If Not posrizione1 Is Nothing Then
                ' If the workstation is not found, the error is shown and the counter stays
                ' without a postazione.
                _Contatore.postazione = posrizione1
            Else
                Dim avviso As New ErrorReporter("la postazione non è stata trovata", Nothing, "Lamposide la postazione non è più presente nel database, ad una successiva connsessione non sarà più visibile")
                avviso.ShowErrorDialog(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' restituisce il prossimo valore incrementale considerando la modifica appena salvata, se non viene modificato nulla, rimane irrimediabilmente uguale
    ''' </summary>
    ''' <param name="ContaSoloInData">
    ''' se vero, considera il valore 0 quando la data è diversa da oggi
    ''' </param>
    Public Function Increment(ByVal ContaSoloInData As Boolean) As Integer
        ' The loop leaves only after valore is assigned, so -1 is never returned.
        Dim valore As Integer = -1
        While True
            Try
                If _Contatore Is Nothing Then
                    _Contatore = _Session.FindObject(Of Costanti)(Getfiltro())
                    If _Contatore Is Nothing Then
                        Registra()
                        valore = 1
                        _Session.FlushChanges()
                        Exit While
                    End If
                End If
                If ContaSoloInData Then
                    ' The last change was today, so counting continues: 42 becomes 43. The last
                    ' change was yesterday, so the counter restarts and returns 1.
                    If _Contatore.dataUltimaModifica.Date = Today Then
                        _Contatore.Valore += 1
                        valore = _Contatore.Valore
                    Else
                        _Contatore.Valore = 1
                        valore = 1
                    End If
                Else
                    _Contatore.Valore += 1
                    valore = _Contatore.Valore
                End If
                ' The date is refreshed on every increment so the next day-change check compares
                ' against this call.
                _Contatore.dataUltimaModifica = Date.Now
                _Session.FlushChanges()
                Exit While
            Catch ex As DevExpress.Xpo.DB.Exceptions.LockingException
                _Session.DropIdentityMap()
                _Contatore = Nothing
            End Try
        End While
        Return valore
    End Function

#End Region

#Region "IDisposable Members"

    ''' <summary>Dispone la classe</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>Dispose della classe sovraccaricato per i membri puri non gestiti</summary>
    ''' <param name="disposing">se è true dispone tutti gli elementi</param>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If Not _bAlreadyDisposed Then
            If disposing Then
                DisposeUnitOfWork()
            End If
        End If
        ' Set even when disposing is False, so a later Dispose(True) no longer releases the
        ' session.
        _bAlreadyDisposed = True
    End Sub

    ''' <summary>
    ''' dispone tutti gli elementi (trucco per non scrivere 2 volte le stesse istruzioni)
    ''' </summary>
    Public Sub DisposeUnitOfWork()
        If _Session IsNot Nothing Then _Session.Dispose()
    End Sub

#End Region

End Class
