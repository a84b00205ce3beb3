Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports CALTEVEX.COM.dati

Public NotInheritable Class PermissionStore

   Private gid As String
   Private uid As String
   Private nome As String
   Private idUtente As Guid
   Private fnegTipo As LabelCatalog.UserRole

   ''' <summary>
   ''' Set only by LoadRecords. The query and accessor methods below all read this one list.
   ''' </summary>
   Private carte As List(Of ModuleMessage)

   Private colore As Color

   ''' <summary>
   ''' When no color is passed, colore becomes Color.Empty. The nome field is not set here.
   ''' </summary>
   Friend Sub New(ByVal pidUtente As Guid, ByVal puid As String, ByVal pgid As String, ByVal pfnegTipo As LabelCatalog.UserRole, Optional ByVal pcolore As Color? = Nothing)
      Me.idUtente = pidUtente
      Me.uid = puid
      Me.gid = pgid
      Me.fnegTipo = pfnegTipo

      If (pcolore Is Nothing) Then
         colore = Color.Empty
      Else
         colore = CType(pcolore, Global.System.Drawing.Color)
      End If

      ' Loading runs last, so idUtente is already set when the lookup uses it.
      Call LoadRecords()
   End Sub

   Public Sub LoadRecords()

      Try

         Using cs As Session = New Session

            ' The criteria text comes from a resource and takes idUtente as its one parameter.
            ' Both save methods use the same criteria, so all three methods find the record by the
            ' same owner key.
            Dim perm As permesso = cs.FindObject(Of permesso)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358711492), Me.idUtente))

            ' With no stored record the user gets an empty list, so the filter methods below work
            ' on an empty set.
            If (perm Is Nothing) Then
               carte = New List(Of ModuleMessage)
               Exit Sub
            End If

            Using flusso As MemoryStream = New MemoryStream(perm.blocchi)

               Dim bf As BinaryFormatter = New BinaryFormatter
               carte = CType(bf.Deserialize(flusso), List(Of ModuleMessage))

            End Using

         End Using

      Catch ex As Exception

         ' If the read or the deserialize throws, carte keeps the value it had before this call.
         Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358711347), ex, ResourceStringResolver.GetString(358711311))

         Call reporter.SendReport()

         Call XtraMessageBox.Show(ResourceStringResolver.GetString(358715303), ResourceStringResolver.GetString(358715371), MessageBoxButtons.OK, MessageBoxIcon.Error)

      End Try

   End Sub

   ''' <summary>
   ''' Writes the permesso record for idUtente. A record that is found only gets blocchi replaced. A
   ''' new record also gets a new Guid, both timestamps, a description built from uid and gid, and
   ''' the staff link.
   ''' </summary>
   Public Sub SaveRecords()

      Dim perm As permesso

      Try

         Using cs As Session = New Session

            ' The staff row is looked up with idUtente as its primary key.
            Dim staff As staff = cs.GetObjectByKey(Of staff)(Me.idUtente)
            If staff Is Nothing Then

               Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358715340), Nothing, ResourceStringResolver.GetString(358715170))
               Call reporter.SetDetails(ResourceStringResolver.GetString(358715241) & idUtente.ToString)
               Call reporter.ShowErrorDialog(True)

            End If

            perm = cs.FindObject(Of permesso)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358711492), Me.idUtente))
            If perm Is Nothing Then

               perm = New permesso(cs)

               perm.gid = Guid.NewGuid
               perm.dataCreazione = DateTime.Now
               perm.dataUltimaModifica = DateTime.Now

               perm.descrizione = String.Format(ResourceStringResolver.GetString(358715207), uid, gid)
               perm.utente = staff

            End If

            ' The list is serialized whole, so the stored blob replaces the earlier one instead of
            ' merging with it.
            Using flusso As MemoryStream = New MemoryStream

               Dim bf As BinaryFormatter = New BinaryFormatter
               Call bf.Serialize(flusso, carte)
               perm.blocchi = flusso.ToArray

            End Using

            Call perm.Save()

         End Using

      Catch ex As Exception

         Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358715065), ex, ResourceStringResolver.GetString(358715123))

         Call reporter.SendReport()

         Call XtraMessageBox.Show(ResourceStringResolver.GetString(358715303), ResourceStringResolver.GetString(358715371), MessageBoxButtons.OK, MessageBoxIcon.Error)

      End Try

      ' This second serialization runs outside the Try, after the database step, whether that step
      ' succeeded or failed. An exception here reaches the caller.
      Using flusso As MemoryStream = New MemoryStream

         Dim bf As BinaryFormatter = New BinaryFormatter
         Call bf.Serialize(flusso, carte)

         Call ValueStore.SaveValue(ResourceStringResolver.GetString(358714903), flusso.ToArray)

      End Using

   End Sub

   ''' <summary>
   ''' Does the same write as SaveRecords, but for any staff and list passed in, keyed by
   ''' pstaff.gid. A new record's description uses the staff nome and descrizione, and nothing is
   ''' written to ValueStore. A Nothing pstaff raises an exception inside the Try, so it ends in the
   ''' report and the message box.
   ''' </summary>
   Public Shared Sub SaveRecordsFor(ByVal pcarte As List(Of ModuleMessage), ByVal pstaff As staff)

      Try

         Dim perm As permesso

         Using cs As Session = New Session

            Dim staff As staff = cs.GetObjectByKey(Of staff)(pstaff.gid)
            If staff Is Nothing Then

               Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358715340), Nothing, ResourceStringResolver.GetString(358715170))
               Call reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358714905), pstaff.gid, pstaff.dataCreazione))
               Call reporter.ShowErrorDialog(True)

            End If

            perm = cs.FindObject(Of permesso)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358711492), pstaff.gid))
            If perm Is Nothing Then

               perm = New permesso(cs)

               perm.gid = Guid.NewGuid
               perm.dataCreazione = DateTime.Now
               perm.dataUltimaModifica = DateTime.Now

               perm.utente = staff
               perm.descrizione = String.Format(ResourceStringResolver.GetString(358715207), pstaff.nome, pstaff.descrizione)

            End If

            Using flusso As MemoryStream = New MemoryStream

               Dim bf As BinaryFormatter = New BinaryFormatter
               Call bf.Serialize(flusso, pcarte)
               perm.blocchi = flusso.ToArray

            End Using

            Call perm.Save()

         End Using

      Catch ex As Exception

         Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358715065), ex, ResourceStringResolver.GetString(358715123))

         Call reporter.SendReport()

         Call XtraMessageBox.Show(ResourceStringResolver.GetString(358714993), ResourceStringResolver.GetString(358715371), MessageBoxButtons.OK, MessageBoxIcon.Error)

      End Try

   End Sub

   ''' <summary>
   ''' Produces the same bytes that go into blocchi, as Base64 text, so the result can be passed
   ''' back through FromBase64.
   ''' </summary>
   Public Shared Function ToBase64(ByVal pcarte As List(Of ModuleMessage)) As String

      Using flusso As MemoryStream = New MemoryStream

         Dim bf As BinaryFormatter = New BinaryFormatter
         Call bf.Serialize(flusso, pcarte)

         Return Convert.ToBase64String(flusso.ToArray)

      End Using

   End Function

   ''' <summary>
   ''' Reverses ToBase64. A string that is not valid Base64 makes Convert throw FormatException, and
   ''' this method does not catch it.
   ''' </summary>
   Public Shared Function FromBase64(ByVal pcarte As String) As List(Of ModuleMessage)

      Using flusso As MemoryStream = New MemoryStream(Convert.FromBase64String(pcarte))

         Dim bf As BinaryFormatter = New BinaryFormatter
         Return CType(bf.Deserialize(flusso), List(Of ModuleMessage))

      End Using

   End Function

   ''' <summary>The hidden tiles of the main window.</summary>
   Friend Function GetHiddenTiles() As List(Of ModuleMessage)

      ' Entries with Info severity count as hidden tiles. ToList builds a new list, so the result
      ' is empty when nothing matches.
      Dim result As List(Of ModuleMessage) = (From singola As ModuleMessage In Me.carte Where singola.GetSeverity() = ModuleMessage.Severity.Info).ToList

      If result Is Nothing Then Return New List(Of ModuleMessage)

      Return result

   End Function

   Friend Function GetSecondaryRecords() As List(Of ModuleMessage)

      ' Entries with Warning severity. Like GetHiddenTiles, this builds a new list, so changing
      ' the result leaves carte unchanged.
      Return (From singola As ModuleMessage In Me.carte Where singola.GetSeverity() = ModuleMessage.Severity.Warning).ToList

   End Function

   Public Function GetOwnerId() As System.Guid
      Return Me.idUtente
   End Function

   Public Sub SetOwnerId(ByVal value As Guid)
      idUtente = value
   End Sub

   Public Function GetNotes() As String
      Return nome
   End Function

   Public Sub SetNotes(ByVal value As String)
      nome = value
   End Sub

   Public Function GetSubjectName() As String
      Return uid
   End Function

   Public Sub SetSubjectName(ByVal value As String)
      uid = value
   End Sub

   ''' <summary>
   ''' Returns the gid string field, which the constructor takes from pgid.
   ''' </summary>
   Public Function GetSubjectRole() As String
      Return gid
   End Function

   Public Sub SetSubjectRole(ByVal value As String)
      gid = value
   End Sub

   Friend Sub SetRole(ByVal value As LabelCatalog.UserRole)
      fnegTipo = value
   End Sub

   Friend Function GetHighlightColor() As System.Drawing.Color
      Return colore
   End Function

   Friend Sub SetHighlightColor(ByVal value As System.Drawing.Color)
      colore = value
   End Sub

   ''' <summary>The denied items that the permission checks of LabelCatalog look through.</summary>
   Friend Function GetPermissions() As List(Of ModuleMessage)
      ' Returns the live list itself, so any change a caller makes to it is what SaveRecords later
      ' writes.
      Return carte
   End Function

   Friend Function GetRole() As LabelCatalog.UserRole
      Return fnegTipo
   End Function

   ''' <summary>
   ''' Returns idUtente, the same value that GetOwnerId gives.
   ''' </summary>
   Friend Function GetGid() As Guid
      Return idUtente
   End Function

End Class
